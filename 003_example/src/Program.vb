' A console menu loop drives a fiscal controller through one FiscalDriver. Option 1 picks the
' transport and passes it to ConfigPort. Options 2–7 and 9 each open the driver, send a fixed
' series of CMDTemplates commands and close it again. One tFiscalResponse value is passed to every
' SendCommandVerify call and is read after the hardware report to build the firmware version. Any
' exception raised while an option runs prints its message and ends the process with exit code 1
' instead of returning to the menu.
Imports System.IO

Module Program
   Public Sub Main()
        ' Starts at 100 so the loop condition holds on first entry; any non-zero value would do.
        Dim opcion As Integer = 100
        ' These values live outside the loop, so they persist between menu choices; bauds keeps an
        ' earlier serial speed when USB or IP is chosen later.
        Dim puerto As String = ""
        Dim location As String = ""
        Dim bauds As String = ""
        Dim config As String = ""
        Dim puertoConfigurado As String
        ' Created once, so a port set with option 1 applies to every later action.
        Dim myFiscalDriver As FiscalDriver = New FiscalDriver("communication.log")
        Dim myFiscalResponse As tFiscalResponse = Nothing

        myFiscalResponse.Initialize()

        While opcion <> 0
            Console.WriteLine(" 1: Puerto(USB default)    ")
            Console.WriteLine(" 2: Salida Caj. X          ")
            Console.WriteLine(" 3: Cierre Z               ")
            Console.WriteLine(" 4: Tique                  ")
            Console.WriteLine(" 5: Tique NC               ")
            Console.WriteLine(" 6: DNF                    ")
            Console.WriteLine(" 7: Descarga CTD           ")
            Console.WriteLine(" 8: Version DLL            ")
            Console.WriteLine(" 9: Version IF             ")
            Console.WriteLine(" 0: Salir                  ")
            Console.WriteLine("")
            Console.Write("Seleccione una opcion numerica: ")
            Try
                ' Non-numeric or out-of-range text throws and is caught below, and the menu is
                ' shown again. At the end of input ReadLine gives Nothing, which Convert.ToInt32
                ' turns into 0, so the loop then exits.
                opcion = Convert.ToInt32(Console.ReadLine())
            Catch
                Console.WriteLine(String.Format("Opcion ingresada incorrecta.{0}", Environment.NewLine))
                Continue While
            End Try

            Try
                If opcion = 0 Then
                    Console.Write("Progama terminado, presione Enter para cerrar la consola.")
                    Console.Read()
                ElseIf opcion = 1 Then
                    ' Repeats until one of the four port codes 0 to 3 is entered; the end of the
                    ' input throws, which ends the program.
                    While 1
                        Console.Write("Ingrese el ( 0:usb, 1:serie, 2:http, 3:https ) puerto de comunicacion con controladora fiscal: ")
                        puerto = Console.ReadLine()
                        If puerto Is Nothing Then Throw New EndOfStreamException()
                        If puerto = "0" Or puerto = "1" Or puerto = "2" Or puerto = "3" Then
                            Exit While
                        End If
                        Console.WriteLine(String.Format("Opcion ingresada '{0}' incorrecta.", puerto))
                    End While
                    ' Maps the digit to the transport name ConfigPort receives. The serial device
                    ' and baud rate are taken as raw strings with no check.
                    If puerto = "0" Then
                        puerto = "usb"
                        location = "usb"
                    ElseIf puerto = "1" Then
                        puerto = "serie"
                        Console.Write("Ingrese el valor del puerto serie ( com1, /dev/ttyS1, /dev/ttyUSB0, ... ) de la controladora fiscal: ")
                        location = Console.ReadLine()
                        Console.Write("Ingrese el valor de la velocidad del puerto serie de la controladora fiscal: ")
                        bauds = Console.ReadLine()
                    ElseIf puerto = "2" Or puerto = "3" Then
                        If puerto = "2" Then
                            puerto = "http"
                            config = "'Jano 1.02' y 'Neptuno 1.03'"
                        Else
                            puerto = "https"
                            config = "'Neptuno 1.03'"
                        End If

                        Console.WriteLine(Environment.NewLine)
                        ' Pads the banner so both lines have the same width. For http the config
                        ' text is 28 characters, giving (54+28)/2 = 41 stars on each side:
                        ' 41+10+41 = 92 = 64+28. For https, 14 characters give 34+10+34 = 78.
                        Console.WriteLine(String.Format("{0}PRECAUCION{0}", New String("*"c, CInt((54 + config.Length) / 2))))
                        Console.WriteLine(String.Format("{0}Este metodo de comunicacion solo funciona en las versiones de {1}.{0}", Environment.NewLine, config))
                        Console.WriteLine(New String("*"c, 64 + config.Length))
                        Console.WriteLine(Environment.NewLine)
                        Console.Write("Ingrese el valor de la ip de la controladora fiscal: ")
                        location = Console.ReadLine()
                    End If

                    ' The returned name is what the confirmation message shows.
                    puertoConfigurado = myFiscalDriver.ConfigPort(puerto, location, bauds)

                    Console.WriteLine(String.Format("Puerto '{0}' configurado correctamente.{1}", puertoConfigurado, Environment.NewLine))
                Else
                    If opcion = 2 Then
                        ' Each action opens the driver, sends its commands and closes it, so no
                        ' connection stays open between menu choices.
                        myFiscalDriver.Open()
                        myFiscalDriver.SendCommandVerify(CMDTemplates.X_REPORT, myFiscalResponse)
                        myFiscalDriver.Close()
                    ElseIf opcion = 3 Then
                        myFiscalDriver.Open()
                        myFiscalDriver.SendCommandVerify(CMDTemplates.Z_REPORT, myFiscalResponse)
                        myFiscalDriver.Close()
                    ElseIf opcion = 4 Then
                        ' The commands go in the order of the fiscal document: open, item,
                        ' discount, payment, close.
                        myFiscalDriver.Open()
                        myFiscalDriver.SendCommandVerify(CMDTemplates.TICKET_OPEN, myFiscalResponse)
                        myFiscalDriver.SendCommandVerify(CMDTemplates.TICKET_ITEM, myFiscalResponse)
                        myFiscalDriver.SendCommandVerify(CMDTemplates.TICKET_DISCOUNT, myFiscalResponse)
                        myFiscalDriver.SendCommandVerify(CMDTemplates.TICKET_PAYMENT, myFiscalResponse)
                        myFiscalDriver.SendCommandVerify(CMDTemplates.TICKET_CLOSE, myFiscalResponse)
                        myFiscalDriver.Close()
                    ElseIf opcion = 5 Then
                        myFiscalDriver.Open()
                        ' Same five-step shape as the ticket, using the credit-note templates.
                        myFiscalDriver.SendCommandVerify(CMDTemplates.TICKET_NC_OPEN, myFiscalResponse)
                        myFiscalDriver.SendCommandVerify(CMDTemplates.TICKET_NC_ITEM, myFiscalResponse)
                        myFiscalDriver.SendCommandVerify(CMDTemplates.TICKET_NC_DISCOUNT, myFiscalResponse)
                        myFiscalDriver.SendCommandVerify(CMDTemplates.TICKET_NC_PAYMENT, myFiscalResponse)
                        myFiscalDriver.SendCommandVerify(CMDTemplates.TICKET_NC_CLOSE, myFiscalResponse)
                        myFiscalDriver.Close()
                    ElseIf opcion = 6 Then
                        myFiscalDriver.Open()
                        ' Non-fiscal document: open, item, barcode, close.
                        myFiscalDriver.SendCommandVerify(CMDTemplates.DNF_OPEN, myFiscalResponse)
                        myFiscalDriver.SendCommandVerify(CMDTemplates.DNF_ITEM, myFiscalResponse)
                        myFiscalDriver.SendCommandVerify(CMDTemplates.DNF_BARCODE, myFiscalResponse)
                        myFiscalDriver.SendCommandVerify(CMDTemplates.DNF_CLOSE, myFiscalResponse)
                        myFiscalDriver.Close()
                    ElseIf opcion = 7 Then
                        Dim certificado As String = ""
                        myFiscalDriver.Open()
                        ' The start, next and end templates are handed to the driver, which fills
                        ' certificado with the downloaded text.
                        myFiscalDriver.DownloadFileFromFp(CMDTemplates.START_DOWNLOAD, CMDTemplates.NEXT_DOWNLOAD, CMDTemplates.END_DOWNLOAD, certificado)
                        myFiscalDriver.Close()
                        ' Writes to the current working directory and replaces any earlier
                        ' descarga_ctd.pem, adding a trailing newline.
                        File.WriteAllText(Path.Combine(Directory.GetCurrentDirectory(), "descarga_ctd.pem"), String.Format("{0}{1}", certificado, Environment.NewLine))
                    ElseIf opcion = 8 Then
                        ' Needs no device access, so there is no Open or Close, and Continue skips
                        ' the generic success message.
                        Console.WriteLine(String.Format("DLL Version: {0}.{1}", myFiscalDriver.GetDLLVersion(), Environment.NewLine))
                        Continue While
                    ElseIf opcion = 9 Then
                        myFiscalDriver.Open()
                        myFiscalDriver.SendCommandVerify(CMDTemplates.HARDWARE_REPORT, myFiscalResponse)
                        myFiscalDriver.Close()
                        Dim fw_version As String
                        ' Joins three response fields. A name "X", major "1" and minor "3" give "X
                        ' 1.03", because the minor field is converted to an integer so {2:00} pads
                        ' it to two digits. A non-numeric minor field throws and ends the program.
                        fw_version = String.Format("{0} {1}.{2:00}", myFiscalResponse.list_fields(CMDTemplates.NUM_CAMPO_VERSION), myFiscalResponse.list_fields(CMDTemplates.NUM_CAMPO_VERSION_MAYOR), Convert.ToInt32(myFiscalResponse.list_fields(CMDTemplates.NUM_CAMPO_VERSION_MENOR)))
                        Console.WriteLine(String.Format("Firmware Version: {0}.{1}", fw_version, Environment.NewLine))
                        Continue While
                    Else
                        ' Covers any number outside 0 to 9.
                        Console.WriteLine(String.Format("Opcion ingresada incorrecta.{0}", Environment.NewLine))
                        Continue While
                    End If

                    ' Reached only after options 2 to 7. Option 1 prints its own confirmation.
                    Console.WriteLine(String.Format("La accion se realizo correctamente.{0}", Environment.NewLine))
                End If
            Catch ex As Exception
                ' Also catches the EndOfStreamException raised while the port code is being read.
                Console.WriteLine(ex.Message)
                Console.Write("Progama terminado, presione Enter para cerrar la consola.")
                Console.Read()
                ' A non-zero exit code lets a calling script tell failure from the normal exit
                ' through option 0.
                Environment.Exit(1)
            End Try
        End While
    End Sub
End Module
