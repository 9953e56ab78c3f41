<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.StatusBar = New System.Windows.Forms.StatusStrip
        Me.lblNIASampleRate = New System.Windows.Forms.ToolStripStatusLabel
        Me.timStatus = New System.Windows.Forms.Timer(Me.components)
        Me.grpDMXSerialPort = New System.Windows.Forms.GroupBox
        Me.cboDMXPort = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.tblMain = New System.Windows.Forms.TableLayoutPanel
        Me.prgRaw = New System.Windows.Forms.ProgressBar
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboDMXChRawMSB = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboDMXChRawLSB = New System.Windows.Forms.ComboBox
        Me.lblChannelEnabled = New System.Windows.Forms.Label
        Me.chkRawEnabled = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.prgAlpha1 = New System.Windows.Forms.ProgressBar
        Me.prgAlpha2 = New System.Windows.Forms.ProgressBar
        Me.prgAlpha3 = New System.Windows.Forms.ProgressBar
        Me.prgBeta1 = New System.Windows.Forms.ProgressBar
        Me.prgBeta2 = New System.Windows.Forms.ProgressBar
        Me.prgBeta3 = New System.Windows.Forms.ProgressBar
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboDMXChAlpha1MSB = New System.Windows.Forms.ComboBox
        Me.cboDMXChAlpha2MSB = New System.Windows.Forms.ComboBox
        Me.cboDMXChAlpha3MSB = New System.Windows.Forms.ComboBox
        Me.cboDMXChBeta1MSB = New System.Windows.Forms.ComboBox
        Me.cboDMXChBeta2MSB = New System.Windows.Forms.ComboBox
        Me.cboDMXChBeta3MSB = New System.Windows.Forms.ComboBox
        Me.cboDMXChAlpha1LSB = New System.Windows.Forms.ComboBox
        Me.cboDMXChAlpha2LSB = New System.Windows.Forms.ComboBox
        Me.cboDMXChAlpha3LSB = New System.Windows.Forms.ComboBox
        Me.cboDMXChBeta1LSB = New System.Windows.Forms.ComboBox
        Me.cboDMXChBeta2LSB = New System.Windows.Forms.ComboBox
        Me.cboDMXChBeta3LSB = New System.Windows.Forms.ComboBox
        Me.chkAlpha1Enabled = New System.Windows.Forms.CheckBox
        Me.chkAlpha2Enabled = New System.Windows.Forms.CheckBox
        Me.chkAlpha3Enabled = New System.Windows.Forms.CheckBox
        Me.chkBeta1Enabled = New System.Windows.Forms.CheckBox
        Me.chkBeta2Enabled = New System.Windows.Forms.CheckBox
        Me.chkBeta3Enabled = New System.Windows.Forms.CheckBox
        Me.nudFreqAlpha1 = New System.Windows.Forms.NumericUpDown
        Me.nudFreqAlpha2 = New System.Windows.Forms.NumericUpDown
        Me.nudFreqAlpha3 = New System.Windows.Forms.NumericUpDown
        Me.nudFreqBeta1 = New System.Windows.Forms.NumericUpDown
        Me.nudFreqBeta2 = New System.Windows.Forms.NumericUpDown
        Me.nudFreqBeta3 = New System.Windows.Forms.NumericUpDown
        Me.nudMultAlpha1 = New System.Windows.Forms.NumericUpDown
        Me.nudMultAlpha2 = New System.Windows.Forms.NumericUpDown
        Me.nudMultAlpha3 = New System.Windows.Forms.NumericUpDown
        Me.nudMultBeta1 = New System.Windows.Forms.NumericUpDown
        Me.nudMultBeta2 = New System.Windows.Forms.NumericUpDown
        Me.nudMultBeta3 = New System.Windows.Forms.NumericUpDown
        Me.lblMultiplier = New System.Windows.Forms.Label
        Me.picRaw = New System.Windows.Forms.PictureBox
        Me.MenuBar = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFile_OpenConfiguration = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFile_SaveConfiguration = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFile_SaveConfigurationAs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFile_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp_About = New System.Windows.Forms.ToolStripMenuItem
        Me.dlgSaveConfig = New System.Windows.Forms.SaveFileDialog
        Me.dlgOpenConfig = New System.Windows.Forms.OpenFileDialog
        Me.lblNIADisconnected = New System.Windows.Forms.Label
        Me.grpOptions = New System.Windows.Forms.GroupBox
        Me.chkEnableGraph = New System.Windows.Forms.CheckBox
        Me.chkAutoMultiplier = New System.Windows.Forms.CheckBox
        Me.nudSmoothing = New System.Windows.Forms.NumericUpDown
        Me.lblSmoothing = New System.Windows.Forms.Label
        Me.timProcess = New System.Windows.Forms.Timer(Me.components)
        Me.timDMXOut = New System.Windows.Forms.Timer(Me.components)
        Me.StatusBar.SuspendLayout()
        Me.grpDMXSerialPort.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tblMain.SuspendLayout()
        CType(Me.nudFreqAlpha1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFreqAlpha2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFreqAlpha3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFreqBeta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFreqBeta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFreqBeta3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMultAlpha1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMultAlpha2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMultAlpha3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMultBeta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMultBeta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMultBeta3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRaw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuBar.SuspendLayout()
        Me.grpOptions.SuspendLayout()
        CType(Me.nudSmoothing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblNIASampleRate})
        Me.StatusBar.Location = New System.Drawing.Point(0, 481)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(794, 22)
        Me.StatusBar.TabIndex = 2
        Me.StatusBar.Text = "StatusStrip1"
        '
        'lblNIASampleRate
        '
        Me.lblNIASampleRate.Name = "lblNIASampleRate"
        Me.lblNIASampleRate.Size = New System.Drawing.Size(107, 17)
        Me.lblNIASampleRate.Text = "Sample Rate: 100 Hz"
        '
        'timStatus
        '
        Me.timStatus.Enabled = True
        Me.timStatus.Interval = 500
        '
        'grpDMXSerialPort
        '
        Me.grpDMXSerialPort.Controls.Add(Me.cboDMXPort)
        Me.grpDMXSerialPort.Location = New System.Drawing.Point(12, 27)
        Me.grpDMXSerialPort.Name = "grpDMXSerialPort"
        Me.grpDMXSerialPort.Size = New System.Drawing.Size(210, 49)
        Me.grpDMXSerialPort.TabIndex = 3
        Me.grpDMXSerialPort.TabStop = False
        Me.grpDMXSerialPort.Text = "DMX Serial Port"
        '
        'cboDMXPort
        '
        Me.cboDMXPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXPort.FormattingEnabled = True
        Me.cboDMXPort.Location = New System.Drawing.Point(7, 20)
        Me.cboDMXPort.Name = "cboDMXPort"
        Me.cboDMXPort.Size = New System.Drawing.Size(197, 21)
        Me.cboDMXPort.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tblMain)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 137)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(770, 277)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Signal Components and MIDI Routing"
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 8
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.970976!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.35884!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.906647!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.498681!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.58047!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.05277!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.575198!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.728232!))
        Me.tblMain.Controls.Add(Me.prgRaw, 1, 1)
        Me.tblMain.Controls.Add(Me.Label3, 2, 0)
        Me.tblMain.Controls.Add(Me.Label4, 4, 0)
        Me.tblMain.Controls.Add(Me.cboDMXChRawMSB, 4, 1)
        Me.tblMain.Controls.Add(Me.Label5, 5, 0)
        Me.tblMain.Controls.Add(Me.cboDMXChRawLSB, 5, 1)
        Me.tblMain.Controls.Add(Me.lblChannelEnabled, 7, 0)
        Me.tblMain.Controls.Add(Me.chkRawEnabled, 7, 1)
        Me.tblMain.Controls.Add(Me.Label1, 0, 1)
        Me.tblMain.Controls.Add(Me.prgAlpha1, 1, 2)
        Me.tblMain.Controls.Add(Me.prgAlpha2, 1, 3)
        Me.tblMain.Controls.Add(Me.prgAlpha3, 1, 4)
        Me.tblMain.Controls.Add(Me.prgBeta1, 1, 5)
        Me.tblMain.Controls.Add(Me.prgBeta2, 1, 6)
        Me.tblMain.Controls.Add(Me.prgBeta3, 1, 7)
        Me.tblMain.Controls.Add(Me.Label6, 0, 2)
        Me.tblMain.Controls.Add(Me.Label7, 0, 3)
        Me.tblMain.Controls.Add(Me.Label8, 0, 4)
        Me.tblMain.Controls.Add(Me.Label9, 0, 5)
        Me.tblMain.Controls.Add(Me.Label10, 0, 6)
        Me.tblMain.Controls.Add(Me.Label11, 0, 7)
        Me.tblMain.Controls.Add(Me.cboDMXChAlpha1MSB, 4, 2)
        Me.tblMain.Controls.Add(Me.cboDMXChAlpha2MSB, 4, 3)
        Me.tblMain.Controls.Add(Me.cboDMXChAlpha3MSB, 4, 4)
        Me.tblMain.Controls.Add(Me.cboDMXChBeta1MSB, 4, 5)
        Me.tblMain.Controls.Add(Me.cboDMXChBeta2MSB, 4, 6)
        Me.tblMain.Controls.Add(Me.cboDMXChBeta3MSB, 4, 7)
        Me.tblMain.Controls.Add(Me.cboDMXChAlpha1LSB, 5, 2)
        Me.tblMain.Controls.Add(Me.cboDMXChAlpha2LSB, 5, 3)
        Me.tblMain.Controls.Add(Me.cboDMXChAlpha3LSB, 5, 4)
        Me.tblMain.Controls.Add(Me.cboDMXChBeta1LSB, 5, 5)
        Me.tblMain.Controls.Add(Me.cboDMXChBeta2LSB, 5, 6)
        Me.tblMain.Controls.Add(Me.cboDMXChBeta3LSB, 5, 7)
        Me.tblMain.Controls.Add(Me.chkAlpha1Enabled, 7, 2)
        Me.tblMain.Controls.Add(Me.chkAlpha2Enabled, 7, 3)
        Me.tblMain.Controls.Add(Me.chkAlpha3Enabled, 7, 4)
        Me.tblMain.Controls.Add(Me.chkBeta1Enabled, 7, 5)
        Me.tblMain.Controls.Add(Me.chkBeta2Enabled, 7, 6)
        Me.tblMain.Controls.Add(Me.chkBeta3Enabled, 7, 7)
        Me.tblMain.Controls.Add(Me.nudFreqAlpha1, 2, 2)
        Me.tblMain.Controls.Add(Me.nudFreqAlpha2, 2, 3)
        Me.tblMain.Controls.Add(Me.nudFreqAlpha3, 2, 4)
        Me.tblMain.Controls.Add(Me.nudFreqBeta1, 2, 5)
        Me.tblMain.Controls.Add(Me.nudFreqBeta2, 2, 6)
        Me.tblMain.Controls.Add(Me.nudFreqBeta3, 2, 7)
        Me.tblMain.Controls.Add(Me.nudMultAlpha1, 3, 2)
        Me.tblMain.Controls.Add(Me.nudMultAlpha2, 3, 3)
        Me.tblMain.Controls.Add(Me.nudMultAlpha3, 3, 4)
        Me.tblMain.Controls.Add(Me.nudMultBeta1, 3, 5)
        Me.tblMain.Controls.Add(Me.nudMultBeta2, 3, 6)
        Me.tblMain.Controls.Add(Me.nudMultBeta3, 3, 7)
        Me.tblMain.Controls.Add(Me.lblMultiplier, 3, 0)
        Me.tblMain.Location = New System.Drawing.Point(6, 19)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 8
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tblMain.Size = New System.Drawing.Size(758, 253)
        Me.tblMain.TabIndex = 5
        '
        'prgRaw
        '
        Me.prgRaw.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.prgRaw.Location = New System.Drawing.Point(71, 35)
        Me.prgRaw.Maximum = 65536
        Me.prgRaw.Name = "prgRaw"
        Me.prgRaw.Size = New System.Drawing.Size(118, 23)
        Me.prgRaw.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(199, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Freq. (Hz)"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(359, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "DMX Channel MSB"
        '
        'cboDMXChRawMSB
        '
        Me.cboDMXChRawMSB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboDMXChRawMSB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXChRawMSB.FormattingEnabled = True
        Me.cboDMXChRawMSB.Location = New System.Drawing.Point(336, 36)
        Me.cboDMXChRawMSB.Name = "cboDMXChRawMSB"
        Me.cboDMXChRawMSB.Size = New System.Drawing.Size(145, 21)
        Me.cboDMXChRawMSB.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(515, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "DMX Channel LSB"
        '
        'cboDMXChRawLSB
        '
        Me.cboDMXChRawLSB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboDMXChRawLSB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXChRawLSB.FormattingEnabled = True
        Me.cboDMXChRawLSB.Location = New System.Drawing.Point(490, 36)
        Me.cboDMXChRawLSB.Name = "cboDMXChRawLSB"
        Me.cboDMXChRawLSB.Size = New System.Drawing.Size(145, 21)
        Me.cboDMXChRawLSB.TabIndex = 9
        '
        'lblChannelEnabled
        '
        Me.lblChannelEnabled.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblChannelEnabled.AutoSize = True
        Me.lblChannelEnabled.Location = New System.Drawing.Point(708, 9)
        Me.lblChannelEnabled.Name = "lblChannelEnabled"
        Me.lblChannelEnabled.Size = New System.Drawing.Size(46, 13)
        Me.lblChannelEnabled.TabIndex = 6
        Me.lblChannelEnabled.Text = "Enabled"
        '
        'chkRawEnabled
        '
        Me.chkRawEnabled.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkRawEnabled.AutoSize = True
        Me.chkRawEnabled.Location = New System.Drawing.Point(723, 39)
        Me.chkRawEnabled.Name = "chkRawEnabled"
        Me.chkRawEnabled.Size = New System.Drawing.Size(15, 14)
        Me.chkRawEnabled.TabIndex = 5
        Me.chkRawEnabled.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Raw Signal"
        '
        'prgAlpha1
        '
        Me.prgAlpha1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.prgAlpha1.Location = New System.Drawing.Point(71, 66)
        Me.prgAlpha1.Maximum = 65536
        Me.prgAlpha1.Name = "prgAlpha1"
        Me.prgAlpha1.Size = New System.Drawing.Size(118, 23)
        Me.prgAlpha1.TabIndex = 11
        '
        'prgAlpha2
        '
        Me.prgAlpha2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.prgAlpha2.Location = New System.Drawing.Point(71, 97)
        Me.prgAlpha2.Maximum = 65536
        Me.prgAlpha2.Name = "prgAlpha2"
        Me.prgAlpha2.Size = New System.Drawing.Size(118, 23)
        Me.prgAlpha2.TabIndex = 11
        '
        'prgAlpha3
        '
        Me.prgAlpha3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.prgAlpha3.Location = New System.Drawing.Point(71, 128)
        Me.prgAlpha3.Maximum = 65536
        Me.prgAlpha3.Name = "prgAlpha3"
        Me.prgAlpha3.Size = New System.Drawing.Size(118, 23)
        Me.prgAlpha3.TabIndex = 11
        '
        'prgBeta1
        '
        Me.prgBeta1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.prgBeta1.Location = New System.Drawing.Point(71, 159)
        Me.prgBeta1.Maximum = 65536
        Me.prgBeta1.Name = "prgBeta1"
        Me.prgBeta1.Size = New System.Drawing.Size(118, 23)
        Me.prgBeta1.TabIndex = 11
        '
        'prgBeta2
        '
        Me.prgBeta2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.prgBeta2.Location = New System.Drawing.Point(71, 190)
        Me.prgBeta2.Maximum = 65536
        Me.prgBeta2.Name = "prgBeta2"
        Me.prgBeta2.Size = New System.Drawing.Size(118, 23)
        Me.prgBeta2.TabIndex = 11
        '
        'prgBeta3
        '
        Me.prgBeta3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.prgBeta3.Location = New System.Drawing.Point(71, 223)
        Me.prgBeta3.Maximum = 65536
        Me.prgBeta3.Name = "prgBeta3"
        Me.prgBeta3.Size = New System.Drawing.Size(118, 23)
        Me.prgBeta3.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Alpha 1"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 102)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Alpha 2"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 133)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Alpha 3"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 164)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Beta 1"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 195)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Beta 2"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 228)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Beta 3"
        '
        'cboDMXChAlpha1MSB
        '
        Me.cboDMXChAlpha1MSB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboDMXChAlpha1MSB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXChAlpha1MSB.FormattingEnabled = True
        Me.cboDMXChAlpha1MSB.Location = New System.Drawing.Point(336, 67)
        Me.cboDMXChAlpha1MSB.Name = "cboDMXChAlpha1MSB"
        Me.cboDMXChAlpha1MSB.Size = New System.Drawing.Size(145, 21)
        Me.cboDMXChAlpha1MSB.TabIndex = 2
        '
        'cboDMXChAlpha2MSB
        '
        Me.cboDMXChAlpha2MSB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboDMXChAlpha2MSB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXChAlpha2MSB.FormattingEnabled = True
        Me.cboDMXChAlpha2MSB.Location = New System.Drawing.Point(336, 98)
        Me.cboDMXChAlpha2MSB.Name = "cboDMXChAlpha2MSB"
        Me.cboDMXChAlpha2MSB.Size = New System.Drawing.Size(145, 21)
        Me.cboDMXChAlpha2MSB.TabIndex = 2
        '
        'cboDMXChAlpha3MSB
        '
        Me.cboDMXChAlpha3MSB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboDMXChAlpha3MSB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXChAlpha3MSB.FormattingEnabled = True
        Me.cboDMXChAlpha3MSB.Location = New System.Drawing.Point(336, 129)
        Me.cboDMXChAlpha3MSB.Name = "cboDMXChAlpha3MSB"
        Me.cboDMXChAlpha3MSB.Size = New System.Drawing.Size(145, 21)
        Me.cboDMXChAlpha3MSB.TabIndex = 2
        '
        'cboDMXChBeta1MSB
        '
        Me.cboDMXChBeta1MSB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboDMXChBeta1MSB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXChBeta1MSB.FormattingEnabled = True
        Me.cboDMXChBeta1MSB.Location = New System.Drawing.Point(336, 160)
        Me.cboDMXChBeta1MSB.Name = "cboDMXChBeta1MSB"
        Me.cboDMXChBeta1MSB.Size = New System.Drawing.Size(145, 21)
        Me.cboDMXChBeta1MSB.TabIndex = 2
        '
        'cboDMXChBeta2MSB
        '
        Me.cboDMXChBeta2MSB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboDMXChBeta2MSB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXChBeta2MSB.FormattingEnabled = True
        Me.cboDMXChBeta2MSB.Location = New System.Drawing.Point(336, 191)
        Me.cboDMXChBeta2MSB.Name = "cboDMXChBeta2MSB"
        Me.cboDMXChBeta2MSB.Size = New System.Drawing.Size(145, 21)
        Me.cboDMXChBeta2MSB.TabIndex = 2
        '
        'cboDMXChBeta3MSB
        '
        Me.cboDMXChBeta3MSB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboDMXChBeta3MSB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXChBeta3MSB.FormattingEnabled = True
        Me.cboDMXChBeta3MSB.Location = New System.Drawing.Point(336, 224)
        Me.cboDMXChBeta3MSB.Name = "cboDMXChBeta3MSB"
        Me.cboDMXChBeta3MSB.Size = New System.Drawing.Size(145, 21)
        Me.cboDMXChBeta3MSB.TabIndex = 2
        '
        'cboDMXChAlpha1LSB
        '
        Me.cboDMXChAlpha1LSB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboDMXChAlpha1LSB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXChAlpha1LSB.FormattingEnabled = True
        Me.cboDMXChAlpha1LSB.Location = New System.Drawing.Point(490, 67)
        Me.cboDMXChAlpha1LSB.Name = "cboDMXChAlpha1LSB"
        Me.cboDMXChAlpha1LSB.Size = New System.Drawing.Size(145, 21)
        Me.cboDMXChAlpha1LSB.TabIndex = 9
        '
        'cboDMXChAlpha2LSB
        '
        Me.cboDMXChAlpha2LSB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboDMXChAlpha2LSB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXChAlpha2LSB.FormattingEnabled = True
        Me.cboDMXChAlpha2LSB.Location = New System.Drawing.Point(490, 98)
        Me.cboDMXChAlpha2LSB.Name = "cboDMXChAlpha2LSB"
        Me.cboDMXChAlpha2LSB.Size = New System.Drawing.Size(145, 21)
        Me.cboDMXChAlpha2LSB.TabIndex = 9
        '
        'cboDMXChAlpha3LSB
        '
        Me.cboDMXChAlpha3LSB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboDMXChAlpha3LSB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXChAlpha3LSB.FormattingEnabled = True
        Me.cboDMXChAlpha3LSB.Location = New System.Drawing.Point(490, 129)
        Me.cboDMXChAlpha3LSB.Name = "cboDMXChAlpha3LSB"
        Me.cboDMXChAlpha3LSB.Size = New System.Drawing.Size(145, 21)
        Me.cboDMXChAlpha3LSB.TabIndex = 9
        '
        'cboDMXChBeta1LSB
        '
        Me.cboDMXChBeta1LSB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboDMXChBeta1LSB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXChBeta1LSB.FormattingEnabled = True
        Me.cboDMXChBeta1LSB.Location = New System.Drawing.Point(490, 160)
        Me.cboDMXChBeta1LSB.Name = "cboDMXChBeta1LSB"
        Me.cboDMXChBeta1LSB.Size = New System.Drawing.Size(145, 21)
        Me.cboDMXChBeta1LSB.TabIndex = 9
        '
        'cboDMXChBeta2LSB
        '
        Me.cboDMXChBeta2LSB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboDMXChBeta2LSB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXChBeta2LSB.FormattingEnabled = True
        Me.cboDMXChBeta2LSB.Location = New System.Drawing.Point(490, 191)
        Me.cboDMXChBeta2LSB.Name = "cboDMXChBeta2LSB"
        Me.cboDMXChBeta2LSB.Size = New System.Drawing.Size(145, 21)
        Me.cboDMXChBeta2LSB.TabIndex = 9
        '
        'cboDMXChBeta3LSB
        '
        Me.cboDMXChBeta3LSB.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboDMXChBeta3LSB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDMXChBeta3LSB.FormattingEnabled = True
        Me.cboDMXChBeta3LSB.Location = New System.Drawing.Point(490, 224)
        Me.cboDMXChBeta3LSB.Name = "cboDMXChBeta3LSB"
        Me.cboDMXChBeta3LSB.Size = New System.Drawing.Size(145, 21)
        Me.cboDMXChBeta3LSB.TabIndex = 9
        '
        'chkAlpha1Enabled
        '
        Me.chkAlpha1Enabled.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkAlpha1Enabled.AutoSize = True
        Me.chkAlpha1Enabled.Location = New System.Drawing.Point(723, 70)
        Me.chkAlpha1Enabled.Name = "chkAlpha1Enabled"
        Me.chkAlpha1Enabled.Size = New System.Drawing.Size(15, 14)
        Me.chkAlpha1Enabled.TabIndex = 5
        Me.chkAlpha1Enabled.UseVisualStyleBackColor = True
        '
        'chkAlpha2Enabled
        '
        Me.chkAlpha2Enabled.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkAlpha2Enabled.AutoSize = True
        Me.chkAlpha2Enabled.Location = New System.Drawing.Point(723, 101)
        Me.chkAlpha2Enabled.Name = "chkAlpha2Enabled"
        Me.chkAlpha2Enabled.Size = New System.Drawing.Size(15, 14)
        Me.chkAlpha2Enabled.TabIndex = 5
        Me.chkAlpha2Enabled.UseVisualStyleBackColor = True
        '
        'chkAlpha3Enabled
        '
        Me.chkAlpha3Enabled.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkAlpha3Enabled.AutoSize = True
        Me.chkAlpha3Enabled.Location = New System.Drawing.Point(723, 132)
        Me.chkAlpha3Enabled.Name = "chkAlpha3Enabled"
        Me.chkAlpha3Enabled.Size = New System.Drawing.Size(15, 14)
        Me.chkAlpha3Enabled.TabIndex = 5
        Me.chkAlpha3Enabled.UseVisualStyleBackColor = True
        '
        'chkBeta1Enabled
        '
        Me.chkBeta1Enabled.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBeta1Enabled.AutoSize = True
        Me.chkBeta1Enabled.Location = New System.Drawing.Point(723, 163)
        Me.chkBeta1Enabled.Name = "chkBeta1Enabled"
        Me.chkBeta1Enabled.Size = New System.Drawing.Size(15, 14)
        Me.chkBeta1Enabled.TabIndex = 5
        Me.chkBeta1Enabled.UseVisualStyleBackColor = True
        '
        'chkBeta2Enabled
        '
        Me.chkBeta2Enabled.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBeta2Enabled.AutoSize = True
        Me.chkBeta2Enabled.Location = New System.Drawing.Point(723, 194)
        Me.chkBeta2Enabled.Name = "chkBeta2Enabled"
        Me.chkBeta2Enabled.Size = New System.Drawing.Size(15, 14)
        Me.chkBeta2Enabled.TabIndex = 5
        Me.chkBeta2Enabled.UseVisualStyleBackColor = True
        '
        'chkBeta3Enabled
        '
        Me.chkBeta3Enabled.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkBeta3Enabled.AutoSize = True
        Me.chkBeta3Enabled.Location = New System.Drawing.Point(723, 228)
        Me.chkBeta3Enabled.Name = "chkBeta3Enabled"
        Me.chkBeta3Enabled.Size = New System.Drawing.Size(15, 14)
        Me.chkBeta3Enabled.TabIndex = 5
        Me.chkBeta3Enabled.UseVisualStyleBackColor = True
        '
        'nudFreqAlpha1
        '
        Me.nudFreqAlpha1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudFreqAlpha1.DecimalPlaces = 1
        Me.nudFreqAlpha1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudFreqAlpha1.Location = New System.Drawing.Point(195, 67)
        Me.nudFreqAlpha1.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.nudFreqAlpha1.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.nudFreqAlpha1.Name = "nudFreqAlpha1"
        Me.nudFreqAlpha1.Size = New System.Drawing.Size(61, 20)
        Me.nudFreqAlpha1.TabIndex = 13
        Me.nudFreqAlpha1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFreqAlpha1.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'nudFreqAlpha2
        '
        Me.nudFreqAlpha2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudFreqAlpha2.DecimalPlaces = 1
        Me.nudFreqAlpha2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudFreqAlpha2.Location = New System.Drawing.Point(195, 98)
        Me.nudFreqAlpha2.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.nudFreqAlpha2.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.nudFreqAlpha2.Name = "nudFreqAlpha2"
        Me.nudFreqAlpha2.Size = New System.Drawing.Size(61, 20)
        Me.nudFreqAlpha2.TabIndex = 14
        Me.nudFreqAlpha2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFreqAlpha2.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nudFreqAlpha3
        '
        Me.nudFreqAlpha3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudFreqAlpha3.DecimalPlaces = 1
        Me.nudFreqAlpha3.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudFreqAlpha3.Location = New System.Drawing.Point(195, 129)
        Me.nudFreqAlpha3.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.nudFreqAlpha3.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.nudFreqAlpha3.Name = "nudFreqAlpha3"
        Me.nudFreqAlpha3.Size = New System.Drawing.Size(61, 20)
        Me.nudFreqAlpha3.TabIndex = 15
        Me.nudFreqAlpha3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFreqAlpha3.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'nudFreqBeta1
        '
        Me.nudFreqBeta1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudFreqBeta1.DecimalPlaces = 1
        Me.nudFreqBeta1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudFreqBeta1.Location = New System.Drawing.Point(195, 160)
        Me.nudFreqBeta1.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.nudFreqBeta1.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.nudFreqBeta1.Name = "nudFreqBeta1"
        Me.nudFreqBeta1.Size = New System.Drawing.Size(61, 20)
        Me.nudFreqBeta1.TabIndex = 16
        Me.nudFreqBeta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFreqBeta1.Value = New Decimal(New Integer() {14, 0, 0, 0})
        '
        'nudFreqBeta2
        '
        Me.nudFreqBeta2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudFreqBeta2.DecimalPlaces = 1
        Me.nudFreqBeta2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudFreqBeta2.Location = New System.Drawing.Point(195, 191)
        Me.nudFreqBeta2.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.nudFreqBeta2.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.nudFreqBeta2.Name = "nudFreqBeta2"
        Me.nudFreqBeta2.Size = New System.Drawing.Size(61, 20)
        Me.nudFreqBeta2.TabIndex = 17
        Me.nudFreqBeta2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFreqBeta2.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'nudFreqBeta3
        '
        Me.nudFreqBeta3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudFreqBeta3.DecimalPlaces = 1
        Me.nudFreqBeta3.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudFreqBeta3.Location = New System.Drawing.Point(195, 225)
        Me.nudFreqBeta3.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.nudFreqBeta3.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.nudFreqBeta3.Name = "nudFreqBeta3"
        Me.nudFreqBeta3.Size = New System.Drawing.Size(61, 20)
        Me.nudFreqBeta3.TabIndex = 18
        Me.nudFreqBeta3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFreqBeta3.Value = New Decimal(New Integer() {18, 0, 0, 0})
        '
        'nudMultAlpha1
        '
        Me.nudMultAlpha1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMultAlpha1.Location = New System.Drawing.Point(262, 67)
        Me.nudMultAlpha1.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudMultAlpha1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMultAlpha1.Name = "nudMultAlpha1"
        Me.nudMultAlpha1.Size = New System.Drawing.Size(66, 20)
        Me.nudMultAlpha1.TabIndex = 19
        Me.nudMultAlpha1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMultAlpha1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudMultAlpha2
        '
        Me.nudMultAlpha2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMultAlpha2.Location = New System.Drawing.Point(262, 98)
        Me.nudMultAlpha2.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudMultAlpha2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMultAlpha2.Name = "nudMultAlpha2"
        Me.nudMultAlpha2.Size = New System.Drawing.Size(66, 20)
        Me.nudMultAlpha2.TabIndex = 20
        Me.nudMultAlpha2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMultAlpha2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudMultAlpha3
        '
        Me.nudMultAlpha3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMultAlpha3.Location = New System.Drawing.Point(262, 129)
        Me.nudMultAlpha3.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudMultAlpha3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMultAlpha3.Name = "nudMultAlpha3"
        Me.nudMultAlpha3.Size = New System.Drawing.Size(66, 20)
        Me.nudMultAlpha3.TabIndex = 21
        Me.nudMultAlpha3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMultAlpha3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudMultBeta1
        '
        Me.nudMultBeta1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMultBeta1.Location = New System.Drawing.Point(262, 160)
        Me.nudMultBeta1.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudMultBeta1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMultBeta1.Name = "nudMultBeta1"
        Me.nudMultBeta1.Size = New System.Drawing.Size(66, 20)
        Me.nudMultBeta1.TabIndex = 22
        Me.nudMultBeta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMultBeta1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudMultBeta2
        '
        Me.nudMultBeta2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMultBeta2.Location = New System.Drawing.Point(262, 191)
        Me.nudMultBeta2.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudMultBeta2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMultBeta2.Name = "nudMultBeta2"
        Me.nudMultBeta2.Size = New System.Drawing.Size(66, 20)
        Me.nudMultBeta2.TabIndex = 23
        Me.nudMultBeta2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMultBeta2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudMultBeta3
        '
        Me.nudMultBeta3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMultBeta3.Location = New System.Drawing.Point(262, 225)
        Me.nudMultBeta3.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudMultBeta3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMultBeta3.Name = "nudMultBeta3"
        Me.nudMultBeta3.Size = New System.Drawing.Size(66, 20)
        Me.nudMultBeta3.TabIndex = 24
        Me.nudMultBeta3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMultBeta3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblMultiplier
        '
        Me.lblMultiplier.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMultiplier.AutoSize = True
        Me.lblMultiplier.Location = New System.Drawing.Point(271, 9)
        Me.lblMultiplier.Name = "lblMultiplier"
        Me.lblMultiplier.Size = New System.Drawing.Size(48, 13)
        Me.lblMultiplier.TabIndex = 25
        Me.lblMultiplier.Text = "Multiplier"
        '
        'picRaw
        '
        Me.picRaw.BackColor = System.Drawing.Color.Black
        Me.picRaw.Location = New System.Drawing.Point(228, 27)
        Me.picRaw.Name = "picRaw"
        Me.picRaw.Size = New System.Drawing.Size(554, 104)
        Me.picRaw.TabIndex = 5
        Me.picRaw.TabStop = False
        '
        'MenuBar
        '
        Me.MenuBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuHelp})
        Me.MenuBar.Location = New System.Drawing.Point(0, 0)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(794, 24)
        Me.MenuBar.TabIndex = 7
        Me.MenuBar.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile_OpenConfiguration, Me.mnuFile_SaveConfiguration, Me.mnuFile_SaveConfigurationAs, Me.ToolStripMenuItem1, Me.mnuFile_Exit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "File"
        '
        'mnuFile_OpenConfiguration
        '
        Me.mnuFile_OpenConfiguration.Name = "mnuFile_OpenConfiguration"
        Me.mnuFile_OpenConfiguration.Size = New System.Drawing.Size(204, 22)
        Me.mnuFile_OpenConfiguration.Text = "Open Configuration..."
        '
        'mnuFile_SaveConfiguration
        '
        Me.mnuFile_SaveConfiguration.Name = "mnuFile_SaveConfiguration"
        Me.mnuFile_SaveConfiguration.Size = New System.Drawing.Size(204, 22)
        Me.mnuFile_SaveConfiguration.Text = "Save Configuration"
        '
        'mnuFile_SaveConfigurationAs
        '
        Me.mnuFile_SaveConfigurationAs.Name = "mnuFile_SaveConfigurationAs"
        Me.mnuFile_SaveConfigurationAs.Size = New System.Drawing.Size(204, 22)
        Me.mnuFile_SaveConfigurationAs.Text = "Save Configuration As..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(201, 6)
        '
        'mnuFile_Exit
        '
        Me.mnuFile_Exit.Name = "mnuFile_Exit"
        Me.mnuFile_Exit.Size = New System.Drawing.Size(204, 22)
        Me.mnuFile_Exit.Text = "Exit"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelp_About})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelp_About
        '
        Me.mnuHelp_About.Name = "mnuHelp_About"
        Me.mnuHelp_About.Size = New System.Drawing.Size(114, 22)
        Me.mnuHelp_About.Text = "About"
        '
        'dlgSaveConfig
        '
        Me.dlgSaveConfig.DefaultExt = "mmm"
        Me.dlgSaveConfig.Filter = "MindMaster MIDI Configuration Files (*.mmm)|*.mmm|All Files (*.*)|*.*"
        Me.dlgSaveConfig.Title = "Save Configuration As"
        '
        'dlgOpenConfig
        '
        Me.dlgOpenConfig.FileName = "OpenFileDialog1"
        Me.dlgOpenConfig.Filter = "MindMaster MIDI Configuration Files (*.mmm)|*.mmm|All Files (*.*)|*.*"
        '
        'lblNIADisconnected
        '
        Me.lblNIADisconnected.AutoSize = True
        Me.lblNIADisconnected.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblNIADisconnected.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNIADisconnected.ForeColor = System.Drawing.Color.White
        Me.lblNIADisconnected.Location = New System.Drawing.Point(310, 47)
        Me.lblNIADisconnected.Name = "lblNIADisconnected"
        Me.lblNIADisconnected.Size = New System.Drawing.Size(409, 55)
        Me.lblNIADisconnected.TabIndex = 8
        Me.lblNIADisconnected.Text = "NIA Disconnected"
        '
        'grpOptions
        '
        Me.grpOptions.Controls.Add(Me.chkEnableGraph)
        Me.grpOptions.Controls.Add(Me.chkAutoMultiplier)
        Me.grpOptions.Controls.Add(Me.nudSmoothing)
        Me.grpOptions.Controls.Add(Me.lblSmoothing)
        Me.grpOptions.Location = New System.Drawing.Point(12, 420)
        Me.grpOptions.Name = "grpOptions"
        Me.grpOptions.Size = New System.Drawing.Size(770, 48)
        Me.grpOptions.TabIndex = 9
        Me.grpOptions.TabStop = False
        Me.grpOptions.Text = "Options"
        '
        'chkEnableGraph
        '
        Me.chkEnableGraph.AutoSize = True
        Me.chkEnableGraph.Checked = True
        Me.chkEnableGraph.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnableGraph.Location = New System.Drawing.Point(272, 19)
        Me.chkEnableGraph.Name = "chkEnableGraph"
        Me.chkEnableGraph.Size = New System.Drawing.Size(91, 17)
        Me.chkEnableGraph.TabIndex = 3
        Me.chkEnableGraph.Text = "Enable Graph"
        Me.chkEnableGraph.UseVisualStyleBackColor = True
        '
        'chkAutoMultiplier
        '
        Me.chkAutoMultiplier.AutoSize = True
        Me.chkAutoMultiplier.Checked = True
        Me.chkAutoMultiplier.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoMultiplier.Location = New System.Drawing.Point(142, 19)
        Me.chkAutoMultiplier.Name = "chkAutoMultiplier"
        Me.chkAutoMultiplier.Size = New System.Drawing.Size(124, 17)
        Me.chkAutoMultiplier.TabIndex = 2
        Me.chkAutoMultiplier.Text = "Auto-Adjust Multiplier"
        Me.chkAutoMultiplier.UseVisualStyleBackColor = True
        '
        'nudSmoothing
        '
        Me.nudSmoothing.Location = New System.Drawing.Point(73, 18)
        Me.nudSmoothing.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudSmoothing.Name = "nudSmoothing"
        Me.nudSmoothing.Size = New System.Drawing.Size(48, 20)
        Me.nudSmoothing.TabIndex = 1
        Me.nudSmoothing.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudSmoothing.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblSmoothing
        '
        Me.lblSmoothing.AutoSize = True
        Me.lblSmoothing.Location = New System.Drawing.Point(7, 20)
        Me.lblSmoothing.Name = "lblSmoothing"
        Me.lblSmoothing.Size = New System.Drawing.Size(60, 13)
        Me.lblSmoothing.TabIndex = 0
        Me.lblSmoothing.Text = "Smoothing:"
        '
        'timProcess
        '
        Me.timProcess.Interval = 10
        '
        'timDMXOut
        '
        Me.timDMXOut.Enabled = True
        Me.timDMXOut.Interval = 50
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 503)
        Me.Controls.Add(Me.grpOptions)
        Me.Controls.Add(Me.lblNIADisconnected)
        Me.Controls.Add(Me.picRaw)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpDMXSerialPort)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MenuBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuBar
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "MindMaster DMX BETA - See http://www.updates.example for updates"
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.grpDMXSerialPort.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.tblMain.ResumeLayout(False)
        Me.tblMain.PerformLayout()
        CType(Me.nudFreqAlpha1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFreqAlpha2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFreqAlpha3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFreqBeta1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFreqBeta2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFreqBeta3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMultAlpha1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMultAlpha2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMultAlpha3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMultBeta1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMultBeta2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMultBeta3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRaw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuBar.ResumeLayout(False)
        Me.MenuBar.PerformLayout()
        Me.grpOptions.ResumeLayout(False)
        Me.grpOptions.PerformLayout()
        CType(Me.nudSmoothing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents timStatus As System.Windows.Forms.Timer
    Friend WithEvents lblNIASampleRate As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents grpDMXSerialPort As System.Windows.Forms.GroupBox
    Friend WithEvents cboDMXPort As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tblMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picRaw As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkRawEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents cboDMXChRawMSB As System.Windows.Forms.ComboBox
    Friend WithEvents lblChannelEnabled As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboDMXChRawLSB As System.Windows.Forms.ComboBox
    Friend WithEvents prgRaw As System.Windows.Forms.ProgressBar
    Friend WithEvents prgAlpha1 As System.Windows.Forms.ProgressBar
    Friend WithEvents prgAlpha2 As System.Windows.Forms.ProgressBar
    Friend WithEvents prgAlpha3 As System.Windows.Forms.ProgressBar
    Friend WithEvents prgBeta1 As System.Windows.Forms.ProgressBar
    Friend WithEvents prgBeta2 As System.Windows.Forms.ProgressBar
    Friend WithEvents prgBeta3 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboDMXChAlpha1MSB As System.Windows.Forms.ComboBox
    Friend WithEvents cboDMXChAlpha2MSB As System.Windows.Forms.ComboBox
    Friend WithEvents cboDMXChAlpha3MSB As System.Windows.Forms.ComboBox
    Friend WithEvents cboDMXChBeta1MSB As System.Windows.Forms.ComboBox
    Friend WithEvents cboDMXChBeta2MSB As System.Windows.Forms.ComboBox
    Friend WithEvents cboDMXChBeta3MSB As System.Windows.Forms.ComboBox
    Friend WithEvents cboDMXChAlpha1LSB As System.Windows.Forms.ComboBox
    Friend WithEvents cboDMXChAlpha2LSB As System.Windows.Forms.ComboBox
    Friend WithEvents cboDMXChAlpha3LSB As System.Windows.Forms.ComboBox
    Friend WithEvents cboDMXChBeta1LSB As System.Windows.Forms.ComboBox
    Friend WithEvents cboDMXChBeta2LSB As System.Windows.Forms.ComboBox
    Friend WithEvents cboDMXChBeta3LSB As System.Windows.Forms.ComboBox
    Friend WithEvents chkAlpha1Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlpha2Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlpha3Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkBeta1Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkBeta2Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkBeta3Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents MenuBar As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFile_OpenConfiguration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFile_SaveConfiguration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFile_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nudFreqAlpha1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFreqAlpha2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFreqAlpha3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFreqBeta1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFreqBeta2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFreqBeta3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMultAlpha1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMultAlpha2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMultAlpha3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMultBeta1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMultBeta2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMultBeta3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMultiplier As System.Windows.Forms.Label
    Friend WithEvents mnuFile_SaveConfigurationAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgSaveConfig As System.Windows.Forms.SaveFileDialog
    Friend WithEvents dlgOpenConfig As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblNIADisconnected As System.Windows.Forms.Label
    Friend WithEvents grpOptions As System.Windows.Forms.GroupBox
    Friend WithEvents lblSmoothing As System.Windows.Forms.Label
    Friend WithEvents nudSmoothing As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkAutoMultiplier As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableGraph As System.Windows.Forms.CheckBox
    Friend WithEvents timProcess As System.Windows.Forms.Timer
    Friend WithEvents timDMXOut As System.Windows.Forms.Timer

End Class
