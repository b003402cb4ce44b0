<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbEquipo = New System.Windows.Forms.ComboBox()
        Me.cmbProtocolo = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnDisconnect = New System.Windows.Forms.Button()
        Me.labelVersion = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.cmbBaudRate = New System.Windows.Forms.ComboBox()
        Me.cmbPort = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.saveLogo = New System.Windows.Forms.Timer(Me.components)
        Me.descargaReportes = New System.Windows.Forms.Timer(Me.components)
        Me.duplicadoDescarga = New System.Windows.Forms.Timer(Me.components)
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnErrorDescription = New System.Windows.Forms.Button()
        Me.btnLastError = New System.Windows.Forms.Button()
        Me.btnPrinterStatus = New System.Windows.Forms.Button()
        Me.btnFiscalStatus = New System.Windows.Forms.Button()
        Me.btnGetFPVersion = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnZ = New System.Windows.Forms.Button()
        Me.btnX = New System.Windows.Forms.Button()
        Me.cmbOpenVoucher = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnPayment = New System.Windows.Forms.Button()
        Me.btnItemUp = New System.Windows.Forms.Button()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnDllVersion = New System.Windows.Forms.Button()
        Me.btnClearLog = New System.Windows.Forms.Button()
        Me.ctrlRichTextBoxLog = New System.Windows.Forms.RichTextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnContactenos = New System.Windows.Forms.Button()
        Me.btnConsultas = New System.Windows.Forms.Button()
        Me.btnOperaciones = New System.Windows.Forms.Button()
        Me.descargaPeriodoPendiente = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbEquipo)
        Me.GroupBox1.Controls.Add(Me.cmbProtocolo)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.btnDisconnect)
        Me.GroupBox1.Controls.Add(Me.labelVersion)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.btnConnect)
        Me.GroupBox1.Controls.Add(Me.cmbBaudRate)
        Me.GroupBox1.Controls.Add(Me.cmbPort)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 100)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(759, 81)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Configuración"
        '
        'cmbEquipo
        '
        Me.cmbEquipo.FormattingEnabled = True
        Me.cmbEquipo.Items.AddRange(New Object() {"Demeter", "Ceres - Vesta"})
        Me.cmbEquipo.Location = New System.Drawing.Point(273, 52)
        Me.cmbEquipo.Name = "cmbEquipo"
        Me.cmbEquipo.Size = New System.Drawing.Size(130, 21)
        Me.cmbEquipo.TabIndex = 11
        Me.cmbEquipo.Text = "Ceres - Vesta"
        '
        'cmbProtocolo
        '
        Me.cmbProtocolo.FormattingEnabled = True
        Me.cmbProtocolo.Items.AddRange(New Object() {"Compatible", "Extendido"})
        Me.cmbProtocolo.Location = New System.Drawing.Point(273, 20)
        Me.cmbProtocolo.Name = "cmbProtocolo"
        Me.cmbProtocolo.Size = New System.Drawing.Size(130, 21)
        Me.cmbProtocolo.TabIndex = 9
        Me.cmbProtocolo.Text = "Extendido"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(212, 55)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(42, 13)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "Modelo"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(214, 23)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(52, 13)
        Me.Label34.TabIndex = 8
        Me.Label34.Text = "Protocolo"
        '
        'btnDisconnect
        '
        Me.btnDisconnect.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnDisconnect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDisconnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisconnect.ForeColor = System.Drawing.SystemColors.Window
        Me.btnDisconnect.Location = New System.Drawing.Point(409, 45)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(125, 30)
        Me.btnDisconnect.TabIndex = 4
        Me.btnDisconnect.Text = "Desconectar"
        Me.btnDisconnect.UseVisualStyleBackColor = False
        '
        'labelVersion
        '
        Me.labelVersion.AutoSize = True
        Me.labelVersion.ForeColor = System.Drawing.Color.Navy
        Me.labelVersion.Location = New System.Drawing.Point(711, 48)
        Me.labelVersion.Name = "labelVersion"
        Me.labelVersion.Size = New System.Drawing.Size(43, 13)
        Me.labelVersion.TabIndex = 7
        Me.labelVersion.Text = "v.001.2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(540, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(162, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "comEpsonFiscalIDriverLib (COM)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(537, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(210, 20)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "EPSON LATIN AMERICA"
        '
        'btnConnect
        '
        Me.btnConnect.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnConnect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConnect.ForeColor = System.Drawing.SystemColors.Window
        Me.btnConnect.Location = New System.Drawing.Point(409, 11)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(125, 30)
        Me.btnConnect.TabIndex = 3
        Me.btnConnect.Text = "Conectar"
        Me.btnConnect.UseVisualStyleBackColor = False
        '
        'cmbBaudRate
        '
        Me.cmbBaudRate.FormattingEnabled = True
        Me.cmbBaudRate.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "115200"})
        Me.cmbBaudRate.Location = New System.Drawing.Point(64, 49)
        Me.cmbBaudRate.Name = "cmbBaudRate"
        Me.cmbBaudRate.Size = New System.Drawing.Size(144, 21)
        Me.cmbBaudRate.TabIndex = 2
        Me.cmbBaudRate.Text = "9600"
        '
        'cmbPort
        '
        Me.cmbPort.FormattingEnabled = True
        Me.cmbPort.Items.AddRange(New Object() {"XXX.XXX.XXX.XXX (IP)", "0 (USB)", "1 (COM 1)", "2 (COM 2)", "3 (COM 3)", "4 (COM 4)", "5 (COM 5)", "6 (COM 6)", "7 (COM 7)", "8 (COM 8)", "9 (COM 9)", "10 (COM 10)"})
        Me.cmbPort.Location = New System.Drawing.Point(64, 17)
        Me.cmbPort.Name = "cmbPort"
        Me.cmbPort.Size = New System.Drawing.Size(144, 21)
        Me.cmbPort.TabIndex = 1
        Me.cmbPort.Text = "XXX.XXX.XXX.XXX (IP)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Velocidad: "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Puerto: "
        '
        'saveLogo
        '
        Me.saveLogo.Interval = 10
        '
        'descargaReportes
        '
        Me.descargaReportes.Interval = 10
        '
        'duplicadoDescarga
        '
        Me.duplicadoDescarga.Interval = 10
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.RichTextBox1)
        Me.TabPage5.Controls.Add(Me.PictureBox2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(751, 427)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Contáctenos"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(20, 127)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(716, 248)
        Me.RichTextBox1.TabIndex = 2
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.contactenos
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(749, 100)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5})
        Me.StatusStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 640)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1022, 26)
        Me.StatusStrip1.TabIndex = 13
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(56, 19)
        Me.ToolStripStatusLabel1.Text = "Empresa"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(46, 19)
        Me.ToolStripStatusLabel2.Text = "Puerto"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(53, 19)
        Me.ToolStripStatusLabel3.Text = "Baudios"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(72, 19)
        Me.ToolStripStatusLabel4.Text = "Verison DLL"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(61, 19)
        Me.ToolStripStatusLabel5.Text = "Versión IF"
        '
        'btnErrorDescription
        '
        Me.btnErrorDescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnErrorDescription.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnErrorDescription.ForeColor = System.Drawing.SystemColors.Window
        Me.btnErrorDescription.Location = New System.Drawing.Point(273, 54)
        Me.btnErrorDescription.Name = "btnErrorDescription"
        Me.btnErrorDescription.Size = New System.Drawing.Size(125, 30)
        Me.btnErrorDescription.TabIndex = 41
        Me.btnErrorDescription.Text = "Descripción de error"
        Me.btnErrorDescription.UseVisualStyleBackColor = False
        '
        'btnLastError
        '
        Me.btnLastError.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnLastError.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLastError.ForeColor = System.Drawing.SystemColors.Window
        Me.btnLastError.Location = New System.Drawing.Point(273, 18)
        Me.btnLastError.Name = "btnLastError"
        Me.btnLastError.Size = New System.Drawing.Size(125, 30)
        Me.btnLastError.TabIndex = 36
        Me.btnLastError.Text = "Último error"
        Me.btnLastError.UseVisualStyleBackColor = False
        '
        'btnPrinterStatus
        '
        Me.btnPrinterStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnPrinterStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrinterStatus.ForeColor = System.Drawing.SystemColors.Window
        Me.btnPrinterStatus.Location = New System.Drawing.Point(142, 54)
        Me.btnPrinterStatus.Name = "btnPrinterStatus"
        Me.btnPrinterStatus.Size = New System.Drawing.Size(125, 30)
        Me.btnPrinterStatus.TabIndex = 40
        Me.btnPrinterStatus.Text = "Estado de Impresora"
        Me.btnPrinterStatus.UseVisualStyleBackColor = False
        '
        'btnFiscalStatus
        '
        Me.btnFiscalStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnFiscalStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFiscalStatus.ForeColor = System.Drawing.SystemColors.Window
        Me.btnFiscalStatus.Location = New System.Drawing.Point(142, 18)
        Me.btnFiscalStatus.Name = "btnFiscalStatus"
        Me.btnFiscalStatus.Size = New System.Drawing.Size(125, 30)
        Me.btnFiscalStatus.TabIndex = 35
        Me.btnFiscalStatus.Text = "Estado Fiscal"
        Me.btnFiscalStatus.UseVisualStyleBackColor = False
        '
        'btnGetFPVersion
        '
        Me.btnGetFPVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnGetFPVersion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGetFPVersion.ForeColor = System.Drawing.SystemColors.Window
        Me.btnGetFPVersion.Location = New System.Drawing.Point(11, 54)
        Me.btnGetFPVersion.Name = "btnGetFPVersion"
        Me.btnGetFPVersion.Size = New System.Drawing.Size(125, 30)
        Me.btnGetFPVersion.TabIndex = 37
        Me.btnGetFPVersion.Text = "Versión de IF"
        Me.btnGetFPVersion.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(0, 184)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(759, 453)
        Me.TabControl1.TabIndex = 11
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.btnZ)
        Me.TabPage1.Controls.Add(Me.btnX)
        Me.TabPage1.Controls.Add(Me.cmbOpenVoucher)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.btnClose)
        Me.TabPage1.Controls.Add(Me.btnPayment)
        Me.TabPage1.Controls.Add(Me.btnItemUp)
        Me.TabPage1.Controls.Add(Me.btnOpen)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(751, 427)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Operaciones"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(234, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 16)
        Me.Label15.TabIndex = 50
        Me.Label15.Text = "Reportes de cierre"
        '
        'btnZ
        '
        Me.btnZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnZ.ForeColor = System.Drawing.SystemColors.Window
        Me.btnZ.Location = New System.Drawing.Point(324, 28)
        Me.btnZ.Name = "btnZ"
        Me.btnZ.Size = New System.Drawing.Size(89, 30)
        Me.btnZ.TabIndex = 23
        Me.btnZ.Text = "Z"
        Me.btnZ.UseVisualStyleBackColor = False
        '
        'btnX
        '
        Me.btnX.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnX.ForeColor = System.Drawing.SystemColors.Window
        Me.btnX.Location = New System.Drawing.Point(231, 28)
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(89, 30)
        Me.btnX.TabIndex = 22
        Me.btnX.Text = "X"
        Me.btnX.UseVisualStyleBackColor = False
        '
        'cmbOpenVoucher
        '
        Me.cmbOpenVoucher.BackColor = System.Drawing.Color.White
        Me.cmbOpenVoucher.DropDownHeight = 270
        Me.cmbOpenVoucher.DropDownWidth = 200
        Me.cmbOpenVoucher.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOpenVoucher.FormattingEnabled = True
        Me.cmbOpenVoucher.IntegralHeight = False
        Me.cmbOpenVoucher.Items.AddRange(New Object() {"Tique", "Tique NC", "DNF"})
        Me.cmbOpenVoucher.Location = New System.Drawing.Point(12, 28)
        Me.cmbOpenVoucher.Name = "cmbOpenVoucher"
        Me.cmbOpenVoucher.Size = New System.Drawing.Size(184, 24)
        Me.cmbOpenVoucher.TabIndex = 6
        Me.cmbOpenVoucher.Text = "Tique"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(138, 16)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Tipo de comprobante"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.ForeColor = System.Drawing.SystemColors.Window
        Me.btnClose.Location = New System.Drawing.Point(11, 166)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(89, 30)
        Me.btnClose.TabIndex = 20
        Me.btnClose.Text = "Cerrar"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnPayment
        '
        Me.btnPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnPayment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPayment.ForeColor = System.Drawing.SystemColors.Window
        Me.btnPayment.Location = New System.Drawing.Point(12, 130)
        Me.btnPayment.Name = "btnPayment"
        Me.btnPayment.Size = New System.Drawing.Size(89, 30)
        Me.btnPayment.TabIndex = 17
        Me.btnPayment.Text = "Pago"
        Me.btnPayment.UseVisualStyleBackColor = False
        '
        'btnItemUp
        '
        Me.btnItemUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnItemUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnItemUp.ForeColor = System.Drawing.SystemColors.Window
        Me.btnItemUp.Location = New System.Drawing.Point(12, 93)
        Me.btnItemUp.Name = "btnItemUp"
        Me.btnItemUp.Size = New System.Drawing.Size(89, 30)
        Me.btnItemUp.TabIndex = 9
        Me.btnItemUp.Text = "Item+"
        Me.btnItemUp.UseVisualStyleBackColor = False
        '
        'btnOpen
        '
        Me.btnOpen.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOpen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpen.ForeColor = System.Drawing.SystemColors.Window
        Me.btnOpen.Location = New System.Drawing.Point(12, 57)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(89, 30)
        Me.btnOpen.TabIndex = 7
        Me.btnOpen.Text = "Abrir"
        Me.btnOpen.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnErrorDescription)
        Me.TabPage2.Controls.Add(Me.btnLastError)
        Me.TabPage2.Controls.Add(Me.btnPrinterStatus)
        Me.TabPage2.Controls.Add(Me.btnFiscalStatus)
        Me.TabPage2.Controls.Add(Me.btnGetFPVersion)
        Me.TabPage2.Controls.Add(Me.btnDllVersion)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(751, 427)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Consultas"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnDllVersion
        '
        Me.btnDllVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnDllVersion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDllVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDllVersion.ForeColor = System.Drawing.SystemColors.Window
        Me.btnDllVersion.Location = New System.Drawing.Point(11, 18)
        Me.btnDllVersion.Name = "btnDllVersion"
        Me.btnDllVersion.Size = New System.Drawing.Size(125, 30)
        Me.btnDllVersion.TabIndex = 32
        Me.btnDllVersion.Text = "Versión de DLL"
        Me.btnDllVersion.UseVisualStyleBackColor = False
        '
        'btnClearLog
        '
        Me.btnClearLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClearLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearLog.ForeColor = System.Drawing.SystemColors.Window
        Me.btnClearLog.Location = New System.Drawing.Point(6, 501)
        Me.btnClearLog.Name = "btnClearLog"
        Me.btnClearLog.Size = New System.Drawing.Size(245, 30)
        Me.btnClearLog.TabIndex = 2
        Me.btnClearLog.Text = "Borrar log"
        Me.btnClearLog.UseVisualStyleBackColor = False
        '
        'ctrlRichTextBoxLog
        '
        Me.ctrlRichTextBoxLog.BackColor = System.Drawing.Color.White
        Me.ctrlRichTextBoxLog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctrlRichTextBoxLog.Location = New System.Drawing.Point(2, 17)
        Me.ctrlRichTextBoxLog.Name = "ctrlRichTextBoxLog"
        Me.ctrlRichTextBoxLog.ReadOnly = True
        Me.ctrlRichTextBoxLog.Size = New System.Drawing.Size(251, 475)
        Me.ctrlRichTextBoxLog.TabIndex = 0
        Me.ctrlRichTextBoxLog.Text = ""
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnClearLog)
        Me.GroupBox7.Controls.Add(Me.ctrlRichTextBoxLog)
        Me.GroupBox7.Location = New System.Drawing.Point(763, 100)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(257, 537)
        Me.GroupBox7.TabIndex = 12
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Log"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.btnContactenos)
        Me.Panel1.Controls.Add(Me.btnConsultas)
        Me.Panel1.Controls.Add(Me.btnOperaciones)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1024, 100)
        Me.Panel1.TabIndex = 9
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.Epson_logo
        Me.PictureBox1.Location = New System.Drawing.Point(55, 21)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(166, 57)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btnContactenos
        '
        Me.btnContactenos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnContactenos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContactenos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContactenos.ForeColor = System.Drawing.Color.White
        Me.btnContactenos.Location = New System.Drawing.Point(721, -1)
        Me.btnContactenos.Name = "btnContactenos"
        Me.btnContactenos.Size = New System.Drawing.Size(140, 102)
        Me.btnContactenos.TabIndex = 8
        Me.btnContactenos.Text = "Contáctenos"
        Me.btnContactenos.UseVisualStyleBackColor = True
        '
        'btnConsultas
        '
        Me.btnConsultas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConsultas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConsultas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsultas.ForeColor = System.Drawing.Color.White
        Me.btnConsultas.Location = New System.Drawing.Point(582, -1)
        Me.btnConsultas.Name = "btnConsultas"
        Me.btnConsultas.Size = New System.Drawing.Size(140, 102)
        Me.btnConsultas.TabIndex = 3
        Me.btnConsultas.Text = "Consultas"
        Me.btnConsultas.UseVisualStyleBackColor = True
        '
        'btnOperaciones
        '
        Me.btnOperaciones.BackColor = System.Drawing.Color.Black
        Me.btnOperaciones.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOperaciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOperaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOperaciones.ForeColor = System.Drawing.Color.White
        Me.btnOperaciones.Location = New System.Drawing.Point(443, -1)
        Me.btnOperaciones.Name = "btnOperaciones"
        Me.btnOperaciones.Size = New System.Drawing.Size(140, 102)
        Me.btnOperaciones.TabIndex = 1
        Me.btnOperaciones.Text = "Operaciones"
        Me.btnOperaciones.UseVisualStyleBackColor = False
        '
        'descargaPeriodoPendiente
        '
        Me.descargaPeriodoPendiente.Interval = 10
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1022, 666)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ejemplo  VB.NET Lib Epson Bajo Nivel | comEpsonFiscalDriver  (COM)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDisconnect As System.Windows.Forms.Button
    Friend WithEvents labelVersion As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents cmbBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents saveLogo As System.Windows.Forms.Timer
    Friend WithEvents descargaReportes As System.Windows.Forms.Timer
    Friend WithEvents duplicadoDescarga As System.Windows.Forms.Timer
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnErrorDescription As System.Windows.Forms.Button
    Friend WithEvents btnLastError As System.Windows.Forms.Button
    Friend WithEvents btnPrinterStatus As System.Windows.Forms.Button
    Friend WithEvents btnFiscalStatus As System.Windows.Forms.Button
    Friend WithEvents btnGetFPVersion As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnDllVersion As System.Windows.Forms.Button
    Friend WithEvents btnClearLog As System.Windows.Forms.Button
    Friend WithEvents ctrlRichTextBoxLog As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnContactenos As System.Windows.Forms.Button
    Friend WithEvents btnConsultas As System.Windows.Forms.Button
    Friend WithEvents btnOperaciones As System.Windows.Forms.Button
    Friend WithEvents descargaPeriodoPendiente As System.Windows.Forms.Timer
    Friend WithEvents cmbEquipo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbProtocolo As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label15 As Label
    Friend WithEvents btnZ As System.Windows.Forms.Button
    Friend WithEvents btnX As System.Windows.Forms.Button
    Friend WithEvents cmbOpenVoucher As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPayment As System.Windows.Forms.Button
    Friend WithEvents btnItemUp As System.Windows.Forms.Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents cmbPort As System.Windows.Forms.ComboBox

End Class
