''' <summary>
''' The built example run as its users run it: mono, answers on standard input, the driver's
''' stand-in, in a folder of its own.
''' </summary>
Public Class ProgramTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own folder, created on construction. Dispose deletes it together
    ''' with the logs and downloads the program wrote there.
    ''' </summary>
    Private ReadOnly carpeta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' The exit code of the last Ejecutar run, which the tests check after it.
    ''' </summary>
    Private codigo As Integer

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(carpeta, True)
    End Sub

    ''' <summary>
    ''' Runs example.exe from the test output folder under mono, with carpeta as the working
    ''' directory. The variable is set only when one is given.
    ''' </summary>
    Private Function Ejecutar(entrada As String, Optional variable As String = "", Optional valor As String = "") As String
        Dim inicio As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "example.exe") & """")
        inicio.WorkingDirectory = carpeta
        inicio.UseShellExecute = False
        inicio.RedirectStandardInput = True
        inicio.RedirectStandardOutput = True
        If variable <> "" Then inicio.EnvironmentVariables(variable) = valor
        Using proceso = Process.Start(inicio)
            proceso.StandardInput.Write(entrada)
            ' Closing standard input ends the answers, so the program sees end of input after the
            ' last one.
            proceso.StandardInput.Close()
            ' Output is read to the end before WaitForExit, so a full output pipe cannot block the
            ' program.
            Dim salida = proceso.StandardOutput.ReadToEnd()
            proceso.WaitForExit()
            codigo = proceso.ExitCode
            Return salida
        End Using
    End Function

    <Theory>
    <InlineData("0", "usb:usb")>
    <InlineData("1" & vbLf & "/dev/ttyS1" & vbLf & "19200", "serial:/dev/ttyS1")>
    <InlineData("2" & vbLf & "127.0.0.1", "http:127.0.0.1")>
    <InlineData("3" & vbLf & "localhost", "https:localhost")>
    Public Sub Opcion1_ConfiguraElPuerto(respuestas As String, puerto As String)
        ' The answer "7" is rejected before the valid port answers are given. The final "2" asks
        ' for one more action.
        Dim salida = Ejecutar("1" & vbLf & "7" & vbLf & respuestas & vbLf & "2" & vbLf)
        Assert.Contains("Opcion ingresada '7' incorrecta.", salida)
        Assert.Contains(String.Format("Puerto '{0}' configurado correctamente.", puerto), salida)
        Assert.Contains("La accion se realizo correctamente.", salida)
    End Sub

    ''' <summary>X, Z, Tique, Tique NC and DNF, each closing what it opens.</summary>
    <Theory>
    <InlineData(2, "0802|0C01 -> 0000")>
    <InlineData(3, "0801|0C00 -> 0000")>
    <InlineData(4, "0A04|0000|Descuento|1000 -> 0000")>
    <InlineData(5, "0D04|0000|Descuento|1000 -> 0000")>
    <InlineData(6, "0E04|0000|Codigo de barras|7790001001054 -> 0000")>
    Public Sub Comandos(opcion As Integer, lineaDelLog As String)
        Dim salida = Ejecutar(opcion & vbLf & opcion & vbLf)
        ' Splitting on the message gives one more part than there are occurrences. Two successes
        ' give three parts, so the result is 2.
        Assert.Equal(2, salida.Split({"La accion se realizo correctamente."}, StringSplitOptions.None).Length - 1)
        Assert.Equal(0, codigo)
        Assert.Contains(lineaDelLog, File.ReadAllText(Path.Combine(carpeta, "communication.log")))
    End Sub

    <Fact>
    Public Sub Opcion7_DescargaElCertificado()
        Dim pem = "-----BEGIN CERTIFICATE-----" & vbLf & New String("A"c, 64) & vbLf & New String("B"c, 70) & vbLf & "-----END CERTIFICATE-----"
        File.WriteAllText(Path.Combine(carpeta, "dado.pem"), pem)
        Ejecutar("7" & vbLf, "FISCAL_STUB_CERTIFICATE", Path.Combine(carpeta, "dado.pem"))
        Assert.Equal(pem & Environment.NewLine, File.ReadAllText(Path.Combine(carpeta, "descarga_ctd.pem")))
    End Sub

    <Fact>
    Public Sub Opcion7_SinCertificadoTerminaConSuErrorYCodigo1()
        ' With no certificate, the program stops at the 0x043D error with exit code 1, and the
        ' following "2" never runs.
        Dim salida = Ejecutar("7" & vbLf & "2" & vbLf)
        Assert.Contains("0x043D: Cadena de certificados no encontrada", salida)
        Assert.DoesNotContain("La accion se realizo correctamente.", salida)
        Assert.Equal(1, codigo)
    End Sub

    <Fact>
    Public Sub PuertoInvalidoTerminaConElErrorDelDriver()
        ' An unusable address fails in the driver. Its error 2 ends the program with code 1.
        Dim salida = Ejecutar("1" & vbLf & "2" & vbLf & "XXX.XXX.XXX.XXX (IP)" & vbLf & "2" & vbLf)
        Assert.Contains("Error del driver: 2", salida)
        Assert.Equal(1, codigo)
    End Sub

    <Fact>
    Public Sub Opcion8_VersionDeDLL()
        Assert.Matches("DLL Version: \S+\.", Ejecutar("8" & vbLf))
    End Sub

    <Fact>
    Public Sub Opcion9_VersionDeFirmware()
        Assert.Contains("Firmware Version: Neptuno 1.03.", Ejecutar("9" & vbLf, "FISCAL_STUB_FIRMWARE", "Neptuno 1.3"))
    End Sub

    <Fact>
    Public Sub OpcionIncorrectaMuestraElMenuOtraVez()
        ' "abc" and "42" are each rejected, and each rejection shows the menu again. Counting the
        ' first showing, the menu appears three times, then "0" exits with code 0.
        Dim salida = Ejecutar("abc" & vbLf & "42" & vbLf & "0" & vbLf)
        Assert.Equal(2, salida.Split({"Opcion ingresada incorrecta."}, StringSplitOptions.None).Length - 1)
        Assert.Equal(3, salida.Split({" 0: Salir"}, StringSplitOptions.None).Length - 1)
        Assert.Equal(0, codigo)
    End Sub

    <Fact>
    Public Sub LogDeComunicacion()
        Ejecutar("9" & vbLf & "2" & vbLf)
        Dim log = File.ReadAllLines(Path.Combine(carpeta, "communication.log"))
        ' The log holds one line per command, with its return code, in the order the commands were
        ' sent.
        Assert.Equal({"020A|0000 -> 0000", "0802|0C01 -> 0000"}, log)
    End Sub
End Class
