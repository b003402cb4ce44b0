' Implements a demo form that drives a fiscal printer through the FP driver object: it connects by
' setting speed, port and protocol in turn, reads the library and printer versions, and only then
' enables the tab panels. The voucher buttons branch on cmbOpenVoucher and send command strings
' built from CountryCommandsSet, which ConectarFiscal primes with SetData before any command goes
' out. Every driver return code goes through MostrarMensaje, which writes a coloured entry to the
' log box. menuBoton is the state shared by the side-menu handlers, so the selected button keeps
' its highlight.
Imports System
Imports System.Windows.Forms


Public Class Form1
    Dim FP As New EpsonFiscalTools
    ''' <summary>
    ''' Index of the selected side-menu button (0, 1 or 2), matching the tab it opens; it starts at
    ''' 0 because Integer fields default to zero.
    ''' </summary>
    Dim menuBoton As Integer

    ''' <summary>
    ''' Repaints every side button through its MouseLeave handler, with Nothing for sender and args
    ''' since they are unused; each handler skips the button matching menuBoton, so only the
    ''' unselected ones go dark.
    ''' </summary>
    Private Sub cleanAllBoton()

        btnOperaciones_MouseLeave(Nothing, Nothing)
        btnConsultas_MouseLeave(Nothing, Nothing)
        btnContactenos_MouseLeave(Nothing, Nothing)

    End Sub

    Private Sub btnOperaciones_MouseEnter(sender As Object, e As EventArgs) Handles btnOperaciones.MouseEnter

        Me.btnOperaciones.BackColor = Color.FromArgb(217, 227, 236)
        Me.btnOperaciones.ForeColor = Color.Black


    End Sub

    Private Sub btnOperaciones_MouseLeave(sender As Object, e As EventArgs) Handles btnOperaciones.MouseLeave

        ' The selected button stays light after the pointer leaves; any other button goes back to
        ' white on black.
        If menuBoton <> 0 Then

            Me.btnOperaciones.BackColor = Color.Black
            Me.btnOperaciones.ForeColor = Color.White

        End If


    End Sub

    Private Sub btnConsultas_MouseEnter(sender As Object, e As EventArgs) Handles btnConsultas.MouseEnter

        Me.btnConsultas.BackColor = Color.FromArgb(217, 227, 236)
        Me.btnConsultas.ForeColor = Color.Black

    End Sub

    Private Sub btnConsultas_MouseLeave(sender As Object, e As EventArgs) Handles btnConsultas.MouseLeave

        If menuBoton <> 1 Then

            Me.btnConsultas.BackColor = Color.Black
            Me.btnConsultas.ForeColor = Color.White

        End If


    End Sub

    Private Sub btnContactenos_MouseEnter(sender As Object, e As EventArgs) Handles btnContactenos.MouseEnter

        Me.btnContactenos.BackColor = Color.FromArgb(217, 227, 236)
        Me.btnContactenos.ForeColor = Color.Black

    End Sub

    Private Sub btnContactenos_MouseLeave(sender As Object, e As EventArgs) Handles btnContactenos.MouseLeave

        If menuBoton <> 2 Then

            Me.btnContactenos.BackColor = Color.Black
            Me.btnContactenos.ForeColor = Color.White

        End If


    End Sub


    Private Sub btnOperaciones_Click(sender As Object, e As EventArgs) Handles btnOperaciones.Click

        Me.TabControl1.SelectedIndex = 0
        ' menuBoton must be set before cleanAllBoton, or the new selection would be darkened and
        ' the old one left light.
        menuBoton = 0
        cleanAllBoton()

    End Sub

    Private Sub btnConsultas_Click(sender As Object, e As EventArgs) Handles btnConsultas.Click

        Me.TabControl1.SelectedIndex = 1
        menuBoton = 1
        cleanAllBoton()

    End Sub

    Private Sub btnContactenos_Click(sender As Object, e As EventArgs) Handles btnContactenos.Click

        Me.TabControl1.SelectedIndex = 2
        menuBoton = 2
        cleanAllBoton()

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Paints the first menu button light before selecting it, since the pointer is not over it
        ' at load and Click alone would leave it dark.
        btnOperaciones_MouseEnter(sender, e)
        btnOperaciones_Click(sender, e)

        cmbPort.SelectedIndex = 0
        cmbBaudRate.SelectedIndex = 0

        btnDisconnect.Enabled = False

        ' Protocol and equipment default to index 1; ConectarFiscal passes these indexes to
        ' CountryCommandsSet.SetData and ConfigurarProtocolo.
        cmbProtocolo.SelectedIndex = 1
        cmbEquipo.SelectedIndex = 1

        ' Panels stay disabled until btnConnect_Click completes the whole connect sequence.
        DeshabilitarPaneles()

        ReiniciarBarraDeEstado()

    End Sub

    ''' <summary>
    ''' Parameters are untyped, so they arrive as Object. On zero it logs the given text as
    ''' information. On any other code it ignores the text and logs the number with the driver's own
    ''' error description, or a fixed note when that description is empty. GetFPVersion passes 1 and
    ''' "" just to log that description.
    ''' </summary>
    Private Sub MostrarMensaje(retorno, mensaje)
        If (retorno = 0) Then
            MsgLogAgregar(mensaje, MsgBoxStyle.Information, "Información")
        Else
            Dim msgerror = FP.ConsultarDescripcionDeError
            If msgerror = "" Then
                MsgLogAgregar("Error: " & retorno & vbNewLine & "Descripción: " & "No definido en el listado de errores", MsgBoxStyle.OkOnly, "Error!")
            Else
                MsgLogAgregar("Error: " & retorno & vbNewLine & "Descripción: " & msgerror, MsgBoxStyle.OkOnly, "Error!")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Non-information entries beep. The title is written in blue for information and red
    ''' otherwise, then the saved colour is restored so the message body keeps the box's normal
    ''' colour. Each entry ends with a blank line.
    ''' </summary>
    Private Sub MsgLogAgregar(ByVal mensaje As String, ByVal tipo As MsgBoxStyle, ByVal titulo As String)

        Dim selColor = ctrlRichTextBoxLog.SelectionColor

        Dim azul As Color = Color.Blue
        Dim rojo As Color = Color.Red

        If (tipo <> MsgBoxStyle.Information) Then
            Beep()
        End If

        ' Moving the caret to the end first makes the colour apply to the appended text rather
        ' than to an older selection.
        ctrlRichTextBoxLog.SelectionStart = ctrlRichTextBoxLog.Text.Length
        ctrlRichTextBoxLog.SelectionLength = 0
        ctrlRichTextBoxLog.Focus()
        If (tipo = MsgBoxStyle.Information) Then
            ctrlRichTextBoxLog.SelectionColor = azul
        Else
            ctrlRichTextBoxLog.SelectionColor = rojo
        End If

        ctrlRichTextBoxLog.AppendText(titulo)
        ctrlRichTextBoxLog.SelectionColor = selColor
        ctrlRichTextBoxLog.AppendText(vbNewLine)
        ctrlRichTextBoxLog.AppendText(mensaje)
        ctrlRichTextBoxLog.AppendText(vbNewLine)
        ctrlRichTextBoxLog.AppendText(vbNewLine)

        ' Putting the caret at the end again after focusing keeps the newest entry in view.
        ctrlRichTextBoxLog.SelectionStart = ctrlRichTextBoxLog.Text.Length
        ctrlRichTextBoxLog.SelectionLength = 0
        ctrlRichTextBoxLog.Focus()

    End Sub

    Private Sub HabilitarPaneles()
            TabControl1.Enabled = True
    End Sub

    Private Sub DeshabilitarPaneles()
            TabControl1.Enabled = False
    End Sub

    Private Sub ReiniciarBarraDeEstado()
        ToolStripStatusLabel1.Text = "                Epson Latin America                "
        ToolStripStatusLabel2.Text = "     ---     "
        ToolStripStatusLabel3.Text = "     ---     "
        ToolStripStatusLabel4.Text = "     ---     "
    End Sub

    Private Sub btnClearLog_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearLog.Click
        ctrlRichTextBoxLog.Clear()
    End Sub

    Function ConectarFiscal() As Integer

        ' Selects the command set before any driver call, so every later CountryCommandsSet
        ' constant matches the chosen protocol and equipment.
        CountryCommandsSet.SetData(cmbProtocolo.SelectedIndex, cmbEquipo.SelectedIndex)
        Dim portNumber As String
        Dim retorno As Integer

        ' A single-pass loop: each step leaves with Exit Do on a non-zero code, so retorno holds
        ' the first failure, or 0 after the final Exit Do.
        Do

            ' Val turns the speed text into a number, for example "19200" into 19200.
            retorno = FP.ConfigurarVelocidad(Val(cmbBaudRate.Text))
            If (retorno <> 0) Then
                Exit Do
            End If

            ' Combo index 0 gives -1 and the typed text is used as the port; index 3 gives puerto
            ' 2, sent as "2".
            Dim puerto As Integer = cmbPort.SelectedIndex - 1

            If (puerto >= 0) Then
                portNumber = puerto.ToString
            Else
                portNumber = cmbPort.Text
            End If

            retorno = FP.ConfigurarPuerto(portNumber)
            If (retorno <> 0) Then
                Exit Do
            End If

            retorno = FP.ConfigurarProtocolo(cmbProtocolo.SelectedIndex)
            If (retorno <> 0) Then
                Exit Do
            End If

            retorno = FP.NewConectar

            If (retorno <> 0) Then

                Exit Do

            End If

            ' Port labels follow the same offset: index 1 (port "0") shows USB, indexes 2 to 11
            ' show COM1 to COM10, and index 0 matches no case, so the label is unchanged.
            Select Case cmbPort.SelectedIndex - 1
                Case 0
                ToolStripStatusLabel2.Text = "     USB     "
                Case 1
                ToolStripStatusLabel2.Text = "     COM1     "
                Case 2
                ToolStripStatusLabel2.Text = "     COM2     "
                Case 3
                ToolStripStatusLabel2.Text = "     COM3     "
                Case 4
                ToolStripStatusLabel2.Text = "     COM4     "
                Case 5
                ToolStripStatusLabel2.Text = "     COM5     "
                Case 6
                ToolStripStatusLabel2.Text = "     COM6     "
                Case 7
                ToolStripStatusLabel2.Text = "     COM7     "
                Case 8
                ToolStripStatusLabel2.Text = "     COM8     "
                Case 9
                ToolStripStatusLabel2.Text = "     COM9     "
                Case 10
                ToolStripStatusLabel2.Text = "     COM10     "

            End Select

            ' The speed label is only set when the USB entry is not selected; baud indexes 0 to 4
            ' map to 9600 through 115200.
            If cmbPort.SelectedIndex <> 1 Then
                Select Case cmbBaudRate.SelectedIndex
                    Case 0
                        ToolStripStatusLabel3.Text = "     9600     "
                    Case 1
                        ToolStripStatusLabel3.Text = "     19200     "
                    Case 2
                        ToolStripStatusLabel3.Text = "     38400     "
                    Case 3
                        ToolStripStatusLabel3.Text = "     57600     "
                    Case 4
                        ToolStripStatusLabel3.Text = "     115200     "
                End Select

            End If

            Exit Do
        Loop


        ' On success this logs the connected message; on failure it logs the first failing step's
        ' code and description instead.
        MostrarMensaje(retorno, "Host vinculado a la impresora fiscal.")

        Return retorno

     End Function

    Private Sub ObtenerVersion()
        ' Shows the driver library version, as opposed to the printer firmware that GetFPVersion
        ' reads.
        Dim dllVersion = FP.ConsultarVersion()
        MostrarMensaje(0, "Versión: " & dllVersion)
        Me.ToolStripStatusLabel4.Text = "Versión: v.: " & dllVersion
    End Sub

    ''' <summary>
    ''' No return type is declared, so it returns Object; callers compare the boxed 0 or 1 with 0.
    ''' </summary>
    Private Function GetFPVersion()
            ' Sends the firmware query, with the field positions for the full, major and minor
            ' version taken from the active command set.
            Dim strIFFPVersion As String = FP.ConsultarVersionIF(CountryCommandsSet.GET_FIRMWARE_VERSION, CountryCommandsSet.NUM_CAMPO_VERSION, CountryCommandsSet.NUM_CAMPO_VERSION_MAYOR, CountryCommandsSet.NUM_CAMPO_VERSION_MENOR)

            ' An empty answer counts as failure: the driver's error description is logged and 1 is
            ' returned.
            If (strIFFPVersion = "") Then

                MostrarMensaje(1, "")
                Return 1

            Else

                MostrarMensaje(0, "Versión de la impresora fiscal --> " & strIFFPVersion)


                Me.ToolStripStatusLabel5.Text = strIFFPVersion
                Return 0

            End If

    End Function

    Private Sub btnConnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnConnect.Click

        Dim retorno As Integer

        retorno = ConectarFiscal()

            If (retorno <> 0) Then
                Exit Sub
            End If

            ' Order is connect, library version, then printer version; a printer that does not
            ' answer the firmware query is disconnected again before the panels open.
            ObtenerVersion()


            retorno = GetFPVersion()

            If retorno <> 0 Then
                btnDisconnect_Click(sender, e)
                Exit Sub
            End If


            ' Button and panel state only changes after every step has succeeded.
            btnDisconnect.Enabled = True
            btnConnect.Enabled = False
            HabilitarPaneles()

    End Sub

    Private Sub btnDisconnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDisconnect.Click

            Dim Respuesta As Integer

            Respuesta = FP.Desconectar()
            ' UI state is reset only when the driver confirms the disconnect; on failure the error
            ' is logged and the form stays as it was.
            If (Respuesta = 0) Then

                DeshabilitarPaneles()
                ReiniciarBarraDeEstado()
                btnDisconnect.Enabled = False
                btnConnect.Enabled = True

                MostrarMensaje(Respuesta, "Host desconectado de la impresora fiscal.")

            Else
                MostrarMensaje(Respuesta, "")
            End If

    End Sub

    Private Sub btnX_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnX.Click

            Dim Respuesta As Integer
            ' The command constant is sent as is, with no field block appended.
            Dim strComm = CountryCommandsSet.X_REPORT
            Respuesta = FP.EnviarComando(strComm)
            MostrarMensaje(Respuesta, "Cambio de cajero.")

    End Sub

    Private Sub btnZ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnZ.Click

            Dim Respuesta As Integer
            Dim strComm = CountryCommandsSet.Z_REPORT
            Respuesta = FP.EnviarComando(strComm)
            MostrarMensaje(Respuesta, "Jornada cerrada.")

    End Sub

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpen.Click
            ' Indexes 0, 1 and 2 select ticket, credit-note ticket and DNF. The item, payment and
            ' close buttons use the same mapping, so the selection must not change partway through
            ' a voucher. Any other index, including -1 for no selection, does nothing.
            Select Case cmbOpenVoucher.SelectedIndex
                Case 0
                    AbrirTique()
                Case 1
                    AbrirTiqueNC()
                Case 2
                    AbrirDNF()
                Case Else
                    'Do Nothing
            End Select

    End Sub

    Private Sub AbrirTique()

            Dim Respuesta As Integer
            Dim strComm = CountryCommandsSet.TICKET_OPEN
            Respuesta = FP.EnviarComando(strComm)
            MostrarMensaje(Respuesta, "Tiquet abierto.")

    End Sub


    Private Sub AbrirTiqueNC()

            Dim Respuesta As Integer
            ' The command name is followed by its preset field block; the open-ticket and DNF
            ' commands take no fields here.
            Dim strComm = CountryCommandsSet.TICKET_NC_OPEN + CountryCommandsSet.TICKET_NC_OPEN_FIELDS
            Respuesta = FP.EnviarComando(strComm)
            MostrarMensaje(Respuesta, "Tiquet nota de credito abierto.")

    End Sub

    Private Sub AbrirDNF()

            Dim Respuesta As Integer
            Dim strComm = CountryCommandsSet.DNF_OPEN
            Respuesta = FP.EnviarComando(strComm)
            MostrarMensaje(Respuesta, "Tiquet DNF abierto.")

    End Sub


    Private Sub btnItemUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnItemUp.Click
        Select Case cmbOpenVoucher.SelectedIndex
            Case 0
                ItemTique()
            Case 1
                ItemTiqueNC()
            Case 2
                ItemDNF()
            Case Else
                'Do Nothing
        End Select

    End Sub

    Private Sub ItemTique()

            Dim Respuesta As Integer
            Dim strComm = CountryCommandsSet.TICKET_ITEM + CountryCommandsSet.TICKET_ITEM_FIELDS
            Respuesta = FP.EnviarComando(strComm)
            MostrarMensaje(Respuesta, "Item enviado")

    End Sub

    Private Sub ItemTiqueNC()

            Dim Respuesta As Integer
            Dim strComm = CountryCommandsSet.TICKET_NC_ITEM + CountryCommandsSet.TICKET_NC_ITEM_FIELDS
            Respuesta = FP.EnviarComando(strComm)
            MostrarMensaje(Respuesta, "Item nota de credito enviado")

    End Sub

    Private Sub ItemDNF()

            Dim Respuesta As Integer
            Dim strComm = CountryCommandsSet.DNF_ITEM + CountryCommandsSet.DNF_ITEM_FIELDS
            Respuesta = FP.EnviarComando(strComm)
            MostrarMensaje(Respuesta, "Item DNF enviado")

    End Sub

    Private Sub btnPayment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPayment.Click
        ' There is no DNF branch here, so index 2 sends nothing.
        Select Case cmbOpenVoucher.SelectedIndex
            Case 0
                pagoTique()
            Case 1
                pagoTiqueNC()
            Case Else
                'Do Nothing
        End Select
    End Sub

    Private Sub pagoTique()

            Dim Respuesta As Integer
            Dim strComm = CountryCommandsSet.TICKET_PAYMENT + CountryCommandsSet.TICKET_PAYMENT_FIELDS
            Respuesta = FP.EnviarComando(strComm)
            MostrarMensaje(Respuesta, "Pago tiquet enviado")

    End Sub

    Private Sub pagoTiqueNC()

            Dim Respuesta As Integer
            Dim strComm = CountryCommandsSet.TICKET_NC_PAYMENT + CountryCommandsSet.TICKET_NC_PAYMENT_FIELDS
            Respuesta = FP.EnviarComando(strComm)
            MostrarMensaje(Respuesta, "Pago tiquet nota de credito enviado")

    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Select Case cmbOpenVoucher.SelectedIndex
            Case 0
                cerrarTique()
            Case 1
                cerrarTiqueNC()
            Case 2
                cerrarDNF()
            Case Else
                'Do Nothing
        End Select
    End Sub

    Private Sub cerrarTique()

            Dim Respuesta As Integer
            Dim strComm = CountryCommandsSet.TICKET_CLOSE + CountryCommandsSet.TICKET_CLOSE_FIELDS
            Respuesta = FP.EnviarComando(strComm)
            MostrarMensaje(Respuesta, "Tiquet cerrado.")

    End Sub

    Private Sub cerrarTiqueNC()

            Dim Respuesta As Integer
            Dim strComm = CountryCommandsSet.TICKET_NC_CLOSE + CountryCommandsSet.TICKET_NC_CLOSE_FIELDS
            Respuesta = FP.EnviarComando(strComm)
            MostrarMensaje(Respuesta, "Tiquet nota de credito cerrado.")

    End Sub

    Private Sub cerrarDNF()

            Dim Respuesta As Integer
            Dim strComm = CountryCommandsSet.DNF_CLOSE + CountryCommandsSet.DNF_CLOSE_FIELDS
            Respuesta = FP.EnviarComando(strComm)
            MostrarMensaje(Respuesta, "Tiquet DNF cerrado.")

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

        Dim webAddress As String = "https://epson.com.ar/Soporte/Punto-de-venta/sh/s5"
        ' Passes the fixed web address straight to Process.Start.
        Process.Start(webAddress)

    End Sub

    Private Sub btnDllVersion_Click(sender As Object, e As EventArgs) Handles btnDllVersion.Click
        ObtenerVersion()
    End Sub

    Private Sub btnGetFPVersion_Click(sender As Object, e As EventArgs) Handles btnGetFPVersion.Click
        GetFPVersion()
    End Sub

    Private Sub btnFiscalStatus_Click(sender As Object, e As EventArgs) Handles btnFiscalStatus.Click

        Dim retorno As Integer

        retorno = FP.ConsultarEstadoFiscal()
        ' The status word is logged on the information path and never treated as an error; X4 pads
        ' to at least four hex digits, for example 1536 becomes "0600", and a negative value shows
        ' eight digits.
        MostrarMensaje(0, "Estado fiscal: " & String.Format("{0:X4}", retorno))

    End Sub

    Private Sub btnPrinterStatus_Click(sender As Object, e As EventArgs) Handles btnPrinterStatus.Click

        Dim retorno As Integer

        retorno = FP.ConsultarEstadoImpresora()
        MostrarMensaje(0, "Estado de impresora: " & String.Format("{0:X4}", retorno))

    End Sub

    Private Sub btnLastError_Click(sender As Object, e As EventArgs) Handles btnLastError.Click
        Dim retorno As String

        ' The code is logged through the info path, even when it is non-zero: a driver error as
        ' its number, else the printer's return code as four hex digits.
        retorno = FP.ultimoError()
        MostrarMensaje(0, "Ultimo error: " & retorno)

    End Sub

    Private Sub btnErrorDescription_Click(sender As Object, e As EventArgs) Handles btnErrorDescription.Click
        Dim Respuesta As String

        Respuesta = FP.ConsultarDescripcionDeError
        ' Logged as information even when the description is empty.
        MostrarMensaje(0, "Descripción de error: " & Respuesta)

    End Sub
End Class
