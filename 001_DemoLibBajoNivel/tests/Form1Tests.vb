Imports System.IO
Imports System.Reflection
Imports Demo_Lib_Bajo_Nivel

''' <summary>
''' Form1 as the program starts it, driven as a user clicks it, through the driver's stand-in.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test gets its own Form1 and
    ''' none of them sees another test's log, tab or connection.
    ''' </summary>
    Private ReadOnly form As New Form1

    ''' <summary>
    ''' Showing the form creates its handles and raises Load before any test reads or clicks a
    ''' control. PerformClick only raises Click on a button that can be selected, which means it is
    ''' visible and enabled.
    ''' </summary>
    Public Sub New()
        form.Show()
    End Sub

    ''' <summary>
    ''' xUnit calls this after each test, so the form built for that test is released.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Searches every nested container, such as tab pages and panels, and takes the first match. A
    ''' missing name throws IndexOutOfRangeException, and a control of another type throws
    ''' InvalidCastException.
    ''' </summary>
    Private Function Find(Of T As Control)(name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Goes through the button's own Click handlers as a user click does. On a disabled button, or
    ''' one on a tab page that is not shown, it does nothing.
    ''' </summary>
    Private Sub Click(name As String)
        Find(Of Button)(name).PerformClick()
    End Sub

    ''' <summary>
    ''' OnMouseEnter and OnMouseLeave are protected members of Control, so reflection calls them
    ''' with EventArgs.Empty. This raises the button's MouseEnter or MouseLeave handlers as a
    ''' pointer would.
    ''' </summary>
    Private Sub Hover(name As String, evento As String)
        GetType(Control).GetMethod(evento, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Find(Of Button)(name), {EventArgs.Empty})
    End Sub

    Private Function Log() As String
        Return Find(Of RichTextBox)("ctrlRichTextBoxLog").Text
    End Function

    ''' <summary>
    ''' Status labels are found by name: n = 2 reads "ToolStripStatusLabel2". A missing label gives
    ''' Nothing, so reading Text throws.
    ''' </summary>
    Private Function Estado(n As Integer) As String
        Return Find(Of StatusStrip)("StatusStrip1").Items("ToolStripStatusLabel" & n).Text
    End Function

    ''' <summary>
    ''' The tabs are enabled only while a link is open, so the tests treat this value as the
    ''' connection state.
    ''' </summary>
    Private Function Paneles() As Boolean
        Return Find(Of TabControl)("TabControl1").Enabled
    End Function

    ''' <summary>
    ''' A port that is in the list is selected. Any other value, such as an address or the
    ''' placeholder, is typed into the box as text. The selection changes run before the connect
    ''' button is clicked.
    ''' </summary>
    Private Sub Conectar(puerto As String, Optional protocolo As Integer = 1, Optional modelo As Integer = 1, Optional velocidad As Integer = 0)
        Dim cmb = Find(Of ComboBox)("cmbPort")
        If cmb.Items.Contains(puerto) Then cmb.SelectedIndex = cmb.Items.IndexOf(puerto) Else cmb.Text = puerto
        Find(Of ComboBox)("cmbProtocolo").SelectedIndex = protocolo
        Find(Of ComboBox)("cmbEquipo").SelectedIndex = modelo
        Find(Of ComboBox)("cmbBaudRate").SelectedIndex = velocidad
        Click("btnConnect")
    End Sub

    ''' <summary>
    ''' The consultas button brings its buttons into view, so PerformClick on them works. Clearing
    ''' the log means the assertions see only what boton writes.
    ''' </summary>
    Private Sub Consultar(boton As String)
        Click("btnConsultas")
        Click("btnClearLog")
        Click(boton)
    End Sub

    <Fact>
    Public Sub Inicio()
        ' Before any connection, btnOperaciones has the highlight colour, the first tab is shown,
        ' the tabs are disabled and the port status shows the placeholder.
        Assert.Equal(Color.FromArgb(217, 227, 236), Find(Of Button)("btnOperaciones").BackColor)
        Assert.Equal(0, Find(Of TabControl)("TabControl1").SelectedIndex)
        Assert.False(Paneles())
        Assert.Equal("     ---     ", Estado(2))
        Assert.Equal("XXX.XXX.XXX.XXX (IP)", Find(Of ComboBox)("cmbPort").Text)
        Assert.Equal("9600", Find(Of ComboBox)("cmbBaudRate").Text)
        Assert.Equal("Extendido", Find(Of ComboBox)("cmbProtocolo").Text)
        Assert.Equal("Ceres - Vesta", Find(Of ComboBox)("cmbEquipo").Text)
    End Sub

    <Fact>
    Public Sub Menu()
        ' Each menu button keeps the highlight colour after the pointer leaves, because it is the
        ' button last clicked.
        For Each item In {"btnConsultas", "btnContactenos", "btnOperaciones"}
            Hover(item, "OnMouseEnter")
            Click(item)
            Hover(item, "OnMouseLeave")
            Assert.Equal(Color.FromArgb(217, 227, 236), Find(Of Button)(item).BackColor)
        Next
        ' Once btnOperaciones has been clicked last, btnContactenos is no longer current and goes
        ' back to black.
        Assert.Equal(Color.Black, Find(Of Button)("btnContactenos").BackColor)
        Click("btnContactenos")
        Assert.Equal(2, Find(Of TabControl)("TabControl1").SelectedIndex)
        Assert.Equal(749, Find(Of PictureBox)("PictureBox2").Image.Width)
        Assert.Contains("https://", Find(Of RichTextBox)("RichTextBox1").Text)
    End Sub

    <Theory>
    <InlineData("127.0.0.1", "     ---     ")>
    <InlineData("0 (USB)", "     USB     ")>
    <InlineData("10 (COM 10)", "     COM10     ")>
    Public Sub Conectar_AbreElEnlace(puerto As String, estadoPuerto As String)
        ' The status text follows the port kind: an address gives "---", "0 (USB)" gives "USB" and
        ' "10 (COM 10)" gives "COM10".
        Conectar(puerto)
        Assert.Contains("Host vinculado a la impresora fiscal.", Log())
        Assert.Contains("Versión de la impresora fiscal --> Versión IF: ", Log())
        Assert.Equal(estadoPuerto, Estado(2))
        Assert.Matches("^Versión: v\.: \S+$", Estado(4))
        Assert.True(Paneles())
        ' The connect button stays disabled while a link is open, so a second connect cannot be
        ' started.
        Assert.False(Find(Of Button)("btnConnect").Enabled)
    End Sub

    <Fact>
    Public Sub Conectar_EntradaIPSinCambiarRegistraElErrorDelDriver()
        ' The untouched placeholder reaches the driver, the driver's error text appears in the log
        ' and the tabs stay disabled.
        Conectar("XXX.XXX.XXX.XXX (IP)")
        Assert.Contains("Numero de puerto invalido", Log())
        Assert.False(Paneles())
    End Sub

    <Fact>
    Public Sub Conectar_CompatibleConCeresVuelveACerrarElEnlace()
        ' Protocol index 0 with model index 1 is rejected by the printer. The form then closes the
        ' link and enables connect again.
        Conectar("0 (USB)", 0, 1)
        Assert.Contains("datos de comando invalido", Log())
        Assert.Contains("Host desconectado de la impresora fiscal.", Log())
        Assert.False(Paneles())
        Assert.True(Find(Of Button)("btnConnect").Enabled)
    End Sub

    <Fact>
    Public Sub Conectar_BarraDeEstadoMuestraPuertoYVelocidad()
        ' Over USB the speed label stays "---" even with speed index 1. Disconnecting is required
        ' before the next Conectar, because connect is disabled while linked.
        Conectar("0 (USB)", velocidad:=1)
        Assert.Equal("     ---     ", Estado(3))
        ' Over COM3 the same speed index 1 shows as 19200.
        Click("btnDisconnect")
        Conectar("3 (COM 3)", velocidad:=1)
        Assert.Equal("     COM3     ", Estado(2))
        Assert.Equal("     19200     ", Estado(3))
    End Sub

    <Fact>
    Public Sub Desconectar()
        Conectar("0 (USB)")
        Click("btnDisconnect")
        Assert.Contains("Host desconectado de la impresora fiscal.", Log())
        Assert.Equal("     ---     ", Estado(2))
        Assert.False(Paneles())
    End Sub

    ''' <summary>X (cambio de cajero) and Z (cierre de jornada), in both protocols.</summary>
    <Theory>
    <InlineData("btnX", "Cambio de cajero.", 0, 0)>
    <InlineData("btnX", "Cambio de cajero.", 1, 0)>
    <InlineData("btnX", "Cambio de cajero.", 1, 1)>
    <InlineData("btnZ", "Jornada cerrada.", 0, 0)>
    <InlineData("btnZ", "Jornada cerrada.", 1, 0)>
    <InlineData("btnZ", "Jornada cerrada.", 1, 1)>
    Public Sub Reportes(boton As String, mensaje As String, protocolo As Integer, modelo As Integer)
        ' The message alone is not enough: the log must also hold no "Error!" from any step.
        Conectar("0 (USB)", protocolo, modelo)
        Click(boton)
        Assert.Contains(mensaje, Log())
        Assert.DoesNotContain("Error!", Log())
    End Sub

    ''' <summary>Abrir, Item+, Pago and Cerrar for Tique, Tique NC and DNF.</summary>
    <Theory>
    <InlineData(0, 0)>
    <InlineData(1, 0)>
    <InlineData(1, 1)>
    Public Sub Comprobantes(protocolo As Integer, modelo As Integer)
        ' Voucher types 0, 1 and 2 are Tique, Tique NC and DNF. Each gets the same four clicks.
        ' The expected list has no DNF payment message, so for DNF only the absence of "Error!"
        ' covers that click.
        Conectar("0 (USB)", protocolo, modelo)
        For Each tipo In {0, 1, 2}
            Find(Of ComboBox)("cmbOpenVoucher").SelectedIndex = tipo
            For Each boton In {"btnOpen", "btnItemUp", "btnPayment", "btnClose"}
                Click(boton)
            Next
        Next
        For Each mensaje In {"Tiquet abierto.", "Item enviado", "Pago tiquet enviado", "Tiquet cerrado.",
                             "Tiquet nota de credito abierto.", "Item nota de credito enviado", "Pago tiquet nota de credito enviado", "Tiquet nota de credito cerrado.",
                             "Tiquet DNF abierto.", "Item DNF enviado", "Tiquet DNF cerrado."}
            Assert.Contains(mensaje, Log())
        Next
        Assert.DoesNotContain("Error!", Log())
    End Sub

    <Fact>
    Public Sub ItemSinComprobanteRegistraElCodigoDeRetorno()
        ' With no voucher open, the printer answers the item with return code 0102, which the form
        ' logs.
        Conectar("0 (USB)")
        Click("btnItemUp")
        Assert.Contains("Codigo de retorno(0102)", Log())
    End Sub

    <Fact>
    Public Sub UltimoError()
        ' The failed item leaves 0102 as the last error, which the query then reports.
        Conectar("0 (USB)")
        Click("btnItemUp")
        Consultar("btnLastError")
        Assert.Contains("Ultimo error: 0102", Log())
    End Sub

    <Fact>
    Public Sub DescripcionDeError()
        Conectar("0 (USB)")
        Click("btnItemUp")
        Consultar("btnErrorDescription")
        Assert.Contains("Descripción de error: Codigo de retorno(0102)", Log())
    End Sub

    <Fact>
    Public Sub VersionDeDLL()
        Conectar("0 (USB)")
        Consultar("btnDllVersion")
        Assert.Matches("Versión: \S+", Log())
    End Sub

    <Fact>
    Public Sub VersionDeIF()
        Environment.SetEnvironmentVariable("FISCAL_STUB_FIRMWARE", "Prueba 3.04")
        Try
            Conectar("0 (USB)")
            Consultar("btnGetFPVersion")
            Assert.Contains("Versión IF: Prueba, Versión Mayor: 3, Versión Menor: 04", Log())
        Finally
            Environment.SetEnvironmentVariable("FISCAL_STUB_FIRMWARE", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub EstadoFiscal()
        Conectar("0 (USB)")
        Consultar("btnFiscalStatus")
        ' The log from the query with no voucher open, kept to compare against the one taken with
        ' a Tique open.
        Dim cerrado = Log()
        ' The Open button only responds once the operaciones tab is shown again.
        Click("btnOperaciones")
        Click("btnOpen")
        Consultar("btnFiscalStatus")
        Assert.Matches("Estado fiscal: [0-9A-F]{4}", Log())
        ' Opening a Tique changes the fiscal status word, so the two logs differ.
        Assert.NotEqual(cerrado, Log())
    End Sub

    <Fact>
    Public Sub EstadoDeImpresora()
        Conectar("0 (USB)")
        Consultar("btnPrinterStatus")
        Assert.Matches("Estado de impresora: [0-9A-F]{4}", Log())
    End Sub

    <Fact>
    Public Sub BorrarLog()
        Conectar("0 (USB)")
        ' Clearing leaves the text empty, even after the connect messages.
        Click("btnClearLog")
        Assert.Equal("", Log())
    End Sub

    ''' <summary>Runs prueba with a new temporary folder, where the driver's log goes, as the working directory.</summary>
    Private Sub EnCarpetaTemporal(prueba As Action(Of String))
        ' A random name under the temp path. The working directory is process-wide, so it is
        ' restored before the folder is deleted with all its files.
        Dim carpeta = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim anterior = Directory.GetCurrentDirectory()
        Directory.CreateDirectory(carpeta)
        Directory.SetCurrentDirectory(carpeta)
        Try
            prueba(carpeta)
        Finally
            Directory.SetCurrentDirectory(anterior)
            Directory.Delete(carpeta, True)
        End Try
    End Sub

    ''' <summary>Compatible protocol: the Tique NC item, with its run of empty fields, reaches the printer as composed.</summary>
    <Fact>
    Public Sub ItemTiqueNCCompatibleLlegaComoSeCompuso()
        EnCarpetaTemporal(
            Sub(carpeta)
                Conectar("0 (USB)", 0, 0)
                ' FP is a private field, so reflection fetches the form's EpsonFiscalTools to
                ' start its log. The log lands in the current directory, which is the temporary
                ' folder, so exactly one file is found there.
                CType(GetType(Form1).GetField("FP", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), EpsonFiscalTools).ComenzarLog()
                Find(Of ComboBox)("cmbOpenVoucher").SelectedIndex = 1
                Click("btnOpen")
                Click("btnItemUp")
                ' The empty fields keep their positions, and the printer's code 0000 follows the
                ' arrow.
                Assert.Contains("b|Descripcion de item|20000|1200|2100|M|00000|00000000|Linea 1 de descripcion|||0000|000000000000000 -> 0000",
                                File.ReadAllText(Directory.GetFiles(carpeta).Single()))
            End Sub)
    End Sub

    ''' <summary>The calls of EpsonFiscalTools that the form does not make.</summary>
    <Fact>
    Public Sub EpsonFiscalTools_OtrasLlamadas()
        EnCarpetaTemporal(
            Sub(carpeta)
                ' EpsonFiscalTools is used without the form: it is configured, then Conectar must
                ' return 0.
                Dim FP As New EpsonFiscalTools
                FP.ConfigurarVelocidad(19200)
                FP.ConfigurarProtocolo(EpsonFiscalTools.ProtocoloExtendido)
                FP.ConfigurarPuerto("0")
                Assert.Equal(0, FP.Conectar())
                ' The speeds and protocols read back from the object and from the printer must
                ' both match what was configured.
                Assert.Equal({19200, 19200, 1, 1}, {FP.ObtenerVelocidad(), FP.ObtenerVelocidadFP(), FP.ObtenerProtocolo(), FP.ObtenerProtocoloFP()})
                FP.ComenzarLog()
                Assert.Equal(0, FP.EnviarComando("0801|0C00"))
                ' Only commands sent between ComenzarLog and DetenerLog are logged, so 0801 is
                ' written and the later 0802 is not.
                FP.DetenerLog()
                Assert.Equal("1", FP.ObtenerRespuestaExtendida(1))
                FP.EnviarComando("0802|0C01")
                Dim log = File.ReadAllText(Directory.GetFiles(carpeta).Single())
                Assert.Contains("0801|0C00", log)
                Assert.DoesNotContain("0802", log)
            End Sub)
    End Sub
End Class
