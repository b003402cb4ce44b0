''' <summary>
''' Wraps a fiscal printer driver COM object, keeping port, baud rate and protocol settings in
''' fields until Conectar or NewConectar pushes them to the driver and opens the link. Commands go
''' from EnviarComando to tools_send_data, which picks a path by protocol: compatible mode splits a
''' pipe-separated string into data fields and sends them with tools_send_command, which polls the
''' driver state until idle, while extended mode passes the whole string to
''' tools_send_command_string. Each send path returns the driver's LastError when nonzero and its
''' ReturnCode otherwise. ultimoError, ConsultarDescripcionDeError and ObtenerRespuestaExtendida
''' read the result of the latest command, so they only describe the send that came just before
''' them.
''' </summary>
Public Class EpsonFiscalTools

#Region "Objetos usados por la interface"

    ''' <summary>
    ''' Single driver instance shared by every method, so data fields and results from one command
    ''' stay in it until the next Purge or send.
    ''' </summary>
    Private EFD As New comEpsonFiscalDriverLib.EpsonFiscalDriver

#End Region

#Region "Constantes usadas por la interface"

    ''' <summary>
    ''' These values match indexes into errorList, which ConsultarDescripcionDeError looks up with
    ''' the driver's LastError.
    ''' </summary>
    Public Const ERROR_NONE = &H0
    Public Const ERROR_PORT_USED = &H3
    Public Const ERROR_PORT_CLOSED = &H6
    Public Const ERROR_INVALID_DATA_FIELD = &H8
    Public Const ERROR_OPERATION_PROGRESS = &H9
    Public Const ERROR_TIMEOUT = &HB
    Public Const ERROR_INVALID_INDEX = &HD
    Public Const ERROR_INVALID_FRAME_COMMAND = &HE
    Public Const ERROR_INVALID_DOC = &HF

    ''' <summary>
    ''' Driver State values; tools_send_command waits for EFPROT_IDLE before it reads the result.
    ''' </summary>
    Public Const EFPROT_CLOSED = &H0
    Public Const EFPROT_IDLE = &H1
    Public Const EFPROT_BUSY = &H2

    Public Const MAX_DESCRIPTION = 200
    Public Const SIZE_API_VERSION = 10
    ''' <summary>
    ''' tools_send_data compares myProtocolo with ProtocoloCompatible to choose how a command is
    ''' sent.
    ''' </summary>
    Public Const ProtocoloCompatible = &H0
    Public Const ProtocoloExtendido = &H1

#End Region

#Region "Variables usadas por la interface"

    Public errorList As String()
    Private myPortnumber As String
    Private myBaudRate As String
    Private myProtocolo As String
    ''' <summary>
    ''' Set by ConfigurarPuerto when the port text contains a dot; NewConectar then opens a LAN link
    ''' instead of USB or serial.
    ''' </summary>
    Private habIP As Boolean

#End Region

#Region "Funciones Tools usadas por Interface"

    ''' <summary>
    ''' Splits cmd on "|" so that n pipes always give n+1 fields, empty ones added with length 0:
    ''' "A|B" gives A and B, "A||B" gives A, "" and B, a trailing "A|" gives A and "", and an empty
    ''' cmd gives one empty field.
    ''' </summary>
    Public Function tools_load_command(ByVal cmd As String) As Integer
        Dim dato As String
        Dim posicion As Integer
        Dim long_dat As Integer
        ' Clears fields left from an earlier command before the new ones are added.
        EFD.Purge()
        dato = ""
        long_dat = Len(cmd)
        posicion = 1
        Do Until posicion > long_dat
            If Mid(cmd, posicion, 1) = "|" Then
                EFD.AddDataField(dato, Len(dato))
                dato = ""
                posicion = posicion + 1
                If posicion > long_dat Then Exit Do
            End If
            ' A second pipe right after the first means an empty field between them.
            If Mid(cmd, posicion, 1) = "|" Then
                dato = ""
                EFD.AddDataField(dato, 0)
            Else
                dato = dato + Mid(cmd, posicion, 1)
            End If
        posicion = posicion + 1
        Loop
        ' Adds the text after the last pipe, or an empty field when cmd ends with a pipe or is
        ' empty.
        If dato = "" Then
            EFD.AddDataField(dato, 0)
        Else
            EFD.AddDataField(dato, Len(dato))
        End If
        tools_load_command = tools_send_command()
    End Function

    ''' <summary>
    ''' Sends the fields already loaded, then polls State until idle; a wait of three 3000 ms
    ''' windows, about 9 s, without idle yields ERROR_TIMEOUT (11) instead of the driver's result.
    ''' </summary>
    Public Function tools_send_command() As Integer
        Dim ret As Integer
        Dim timeout As Integer
        Dim count As Byte
        Dim elapsedWindows As Byte
        Dim stopWatchTime As Integer
        Dim stopWatchPivot As Integer
        Dim sw As System.Diagnostics.Stopwatch
        sw = System.Diagnostics.Stopwatch.StartNew
        ' The Do block runs once and only gives Exit Do a way to leave early.
        Do
            EFD.SendCommand()
            ret = EFD.LastError
            ' A send error is returned straight away without waiting for the printer.
            If ret <> 0 Then Exit Do
            timeout = 3
            count = 3
            timeout = timeout * 1000
            elapsedWindows = 0
            stopWatchPivot = 0
            sw.Start()

            Do While elapsedWindows < count

                If EFD.State = EFPROT_IDLE Then
                    Exit Do
                Else
                    stopWatchTime = sw.Elapsed.TotalMilliseconds
                    ' elapsedWindows counts whole 3 s windows that pass while the state is not
                    ' idle.
                    If stopWatchTime - stopWatchPivot >= timeout Then
                        stopWatchPivot = stopWatchTime
                        elapsedWindows += 1
                    End If
                End If

            Loop
            sw.Stop()

            If elapsedWindows = count Then
                ret = ERROR_TIMEOUT
                Exit Do
            End If
            ' Once idle, a nonzero LastError wins; otherwise the printer's ReturnCode is the
            ' result.
            ret = EFD.LastError
            If ret = 0 Then
                ret = EFD.ReturnCode
            End If
            Exit Do
        Loop

        tools_send_command = ret
    End Function

    ''' <summary>
    ''' Sends cmd as one complete frame without splitting or state polling; an empty cmd returns
    ''' ERROR_INVALID_FRAME_COMMAND (14) before the driver is touched.
    ''' </summary>
    Public Function tools_send_command_string(ByVal cmd As String) As Integer
        Dim ret As Integer
        Do
            If cmd = "" Then
                ret = ERROR_INVALID_FRAME_COMMAND
                Exit Do
            End If
            EFD.Purge()
            EFD.SendCommandComplete(cmd)
            ret = EFD.LastError
            If ret = 0 Then
                ret = EFD.ReturnCode
            End If
            Exit Do
        Loop
        tools_send_command_string = ret
    End Function

    ''' <summary>
    ''' Dispatches on the stored protocol, not the driver's ProtocolType, so ConfigurarProtocolo or
    ''' the constructor default decides the path.
    ''' </summary>
    Public Function tools_send_data(ByVal cmd As String) As Integer
        Dim ret As Integer
        If myProtocolo = ProtocoloCompatible Then
            ret = tools_load_command(cmd)
        Else
            ret = tools_send_command_string(cmd)
        End If
        tools_send_data = ret
    End Function

#End Region

    Public Sub New()
        'errores handler by Interface
        errorList = New String() {"Exito", "Puerto en uso", "Numero de puerto invalido", "Puerto abierto", "Puerto cerrado", "retorno de inicializacion", "Puerto cerrado", "Maximo tamaño alcanzado", "Campo de datos invalido", "Operacion en progreso", "retorno de escritura", "retorno en tiempo de espera", "respuesta de rechazo recibida (NACK '0x15')", "Index invalido", "datos de comando invalido", "documento invalido"}
        ' Port "0" makes NewConectar open USB; extended protocol is the default send path.
        myPortnumber = "0"
        myBaudRate = 9600
        myProtocolo = ProtocoloExtendido
    End Sub

    ''' <summary>
    ''' Returns the ReturnCode as four hex digits when LastError is 0 (255 gives "00FF"), otherwise
    ''' the LastError number as decimal text (11 gives "11").
    ''' </summary>
    Public Function ultimoError() As String
        Dim ret As Integer
        ret = EFD.LastError
        If ret = 0 Then
            ret = EFD.ReturnCode
            Return String.Format("{0:X4}", ret)
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Describes LastError through errorList, so it must lie within 0 to 15; with LastError 0 a
    ''' nonzero ReturnCode replaces the text with its hex code, 257 giving "Codigo de
    ''' retorno(0101)...".
    ''' </summary>
    Public Function ConsultarDescripcionDeError() As String
        Dim ret As String
        Dim e_last As Integer
        e_last = EFD.LastError
        ret = errorList(e_last)
        If e_last = 0 Then
            e_last = EFD.ReturnCode
            If e_last <> 0 Then
                ret = "Codigo de retorno(" + String.Format("{0:X4}", e_last) + "). Ver manual de la impresora (Codigos de retorno)."
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Both log methods pass the same path "./" and differ only in the flag 1 or 0.
    ''' </summary>
    Public Sub ComenzarLog()
        EFD.SetLog("./", 1)
    End Sub

    Public Sub DetenerLog()
        EFD.SetLog("./", 0)
    End Sub

    ''' <summary>
    ''' Updates both the stored value used by later connects and the driver at once; always returns
    ''' ERROR_NONE.
    ''' </summary>
    Public Function ConfigurarVelocidad(ByVal velocidad) As Integer
        myBaudRate = velocidad
        EFD.BaudRate = velocidad
        Return ERROR_NONE
    End Function

    ''' <summary>
    ''' Returns the stored setting, while ObtenerVelocidadFP reads what the driver currently holds.
    ''' </summary>
    Public Function ObtenerVelocidad() As Integer
        Return myBaudRate
    End Function

    Public Function ObtenerVelocidadFP() As Integer
        Return EFD.BaudRate
    End Function

    ''' <summary>
    ''' A dotted port is kept only for NewConectar and not written to the driver's ComPort; any
    ''' other value is also set on the driver right away.
    ''' </summary>
    Public Function ConfigurarPuerto(ByVal puerto As String) As Integer
        myPortnumber = puerto
        If puerto.IndexOf(".") >= 0 Then
            habIP = True
        Else
            habIP = False
            EFD.ComPort = myPortnumber
        End If
        Return ERROR_NONE
    End Function

    Public Function ConfigurarProtocolo(ByVal tipoProtocolo As String) As Integer
        myProtocolo = tipoProtocolo
        EFD.ProtocolType = myProtocolo
        Return ERROR_NONE
    End Function

    Public Function ObtenerProtocolo() As Integer
        Return myProtocolo
    End Function

    Public Function ObtenerProtocoloFP() As Integer
        Return EFD.ProtocolType
    End Function

    ''' <summary>
    ''' Pushes all stored settings to the driver and opens ComPort directly, ignoring habIP; purging
    ''' before and after keeps old fields out of the next command.
    ''' </summary>
    Public Function Conectar() As Integer
        Dim ret As Integer
        EFD.ProtocolType = myProtocolo
        EFD.BaudRate = myBaudRate
        EFD.ComPort = myPortnumber
        EFD.Purge()
        EFD.OpenPort()
        ret = EFD.LastError
        EFD.Purge()
        Return ret
    End Function

    ''' <summary>
    ''' Builds a port name: a dotted port gives "lan:" plus the text, "0" gives "usb:USB", and "3"
    ''' gives "serial:COM3".
    ''' </summary>
    Public Function NewConectar() As Integer
        Dim ret As Integer
        Dim order As String
        EFD.ProtocolType = myProtocolo
        EFD.BaudRate = myBaudRate
        If habIP Then
            order = "lan:" & myPortnumber
        ElseIf myPortnumber = "0" Then
            order = "usb:USB"
        Else
            order = "serial:COM" & myPortnumber
        End If
        EFD.Purge()
        EFD.OpenPortByName(order)
        ret = EFD.LastError
        EFD.Purge()
        Return ret
    End Function

    Public Function Desconectar() As Integer
        EFD.ClosePort()
        Return EFD.LastError
    End Function

    Public Function EnviarComando(ByVal cmd As String) As Integer
        Return tools_send_data(cmd)
    End Function

    ''' <summary>
    ''' Reads a field from the response to the latest command, so it should follow a send that
    ''' returned 0.
    ''' </summary>
    Public Function ObtenerRespuestaExtendida(ByVal numero_campo As Integer) As String
        Return EFD.GetExtraField(numero_campo)
    End Function

    Public Function ConsultarVersion() As String
        Return EFD.APIVersion
    End Function

    ''' <summary>
    ''' Returns an empty string when the send fails; the error code is not returned, so callers read
    ''' it through ultimoError. A field number of 0 skips that part.
    ''' </summary>
    Public Function ConsultarVersionIF(ByVal cmd As String, ByVal num_camp_ver As Integer, ByVal num_cam_ver_may As Integer, ByVal num_cam_ver_men As Integer)
        Dim ret As Integer
        Dim result As String = ""
        Do
            ret = tools_send_data(cmd)
            If ret <> 0 Then Exit Do
            If num_camp_ver <> 0 Then
                result = "Versión IF: " + ObtenerRespuestaExtendida(num_camp_ver)
            End If
            If num_cam_ver_may <> 0 Then
                result = result + ", Versión Mayor: " + ObtenerRespuestaExtendida(num_cam_ver_may)
            End If
            If num_cam_ver_men <> 0 Then
                result = result + ", Versión Menor: " + ObtenerRespuestaExtendida(num_cam_ver_men)
            End If
            Exit Do
        Loop
        Return result
    End Function

    ''' <summary>
    ''' Both status queries return status words held by the driver from its latest exchange with the
    ''' printer.
    ''' </summary>
    Public Function ConsultarEstadoImpresora() As Integer
        Return EFD.PrinterStatus
    End Function

    Public Function ConsultarEstadoFiscal() As Integer
        Return EFD.FiscalStatus
    End Function

End Class
