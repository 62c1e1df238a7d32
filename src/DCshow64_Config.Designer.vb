<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DCshow64_Config
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DCshow64_Config))
        Me.listCOM = New System.Windows.Forms.ListBox
        Me.CardNum = New System.Windows.Forms.ListBox
        Me.SendConfig = New System.Windows.Forms.Button
        Me.SerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.ComStatus = New System.Windows.Forms.Label
        Me.Out1ILim = New System.Windows.Forms.ComboBox
        Me.Out1Curve = New System.Windows.Forms.ComboBox
        Me.Out1Mode = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Out1LevCh = New System.Windows.Forms.NumericUpDown
        Me.Out1DirCh = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Out3ILim = New System.Windows.Forms.ComboBox
        Me.Out3Curve = New System.Windows.Forms.ComboBox
        Me.Out3Mode = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Out3LevCh = New System.Windows.Forms.NumericUpDown
        Me.Out3DirCh = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Out2ILim = New System.Windows.Forms.ComboBox
        Me.Out2Curve = New System.Windows.Forms.ComboBox
        Me.Out2Mode = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Out2LevCh = New System.Windows.Forms.NumericUpDown
        Me.Out2DirCh = New System.Windows.Forms.NumericUpDown
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Out4ILim = New System.Windows.Forms.ComboBox
        Me.Out4Curve = New System.Windows.Forms.ComboBox
        Me.Out4Mode = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Out4LevCh = New System.Windows.Forms.NumericUpDown
        Me.Out4DirCh = New System.Windows.Forms.NumericUpDown
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GlobalEnChan = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.GlobalDampTime = New System.Windows.Forms.ComboBox
        Me.GlobalCardType = New System.Windows.Forms.ComboBox
        Me.DebugSend = New System.Windows.Forms.Label
        Me.DebugRec = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.fwVersion = New System.Windows.Forms.TextBox
        Me.Amps1 = New System.Windows.Forms.TextBox
        Me.Amps2 = New System.Windows.Forms.TextBox
        Me.Amps3 = New System.Windows.Forms.TextBox
        Me.Amps4 = New System.Windows.Forms.TextBox
        Me.Ftemp4 = New System.Windows.Forms.TextBox
        Me.Ftemp3 = New System.Windows.Forms.TextBox
        Me.Ftemp2 = New System.Windows.Forms.TextBox
        Me.Ftemp1 = New System.Windows.Forms.TextBox
        Me.Volts = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Out1Box = New System.Windows.Forms.GroupBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Out1Scale = New System.Windows.Forms.NumericUpDown
        Me.Out2Box = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Out2Scale = New System.Windows.Forms.NumericUpDown
        Me.Out3Box = New System.Windows.Forms.GroupBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Out3Scale = New System.Windows.Forms.NumericUpDown
        Me.Out4Box = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Out4Scale = New System.Windows.Forms.NumericUpDown
        Me.GlobalBox = New System.Windows.Forms.GroupBox
        Me.StatusBox = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        CType(Me.Out1LevCh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Out1DirCh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Out3LevCh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Out3DirCh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Out2LevCh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Out2DirCh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Out4LevCh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Out4DirCh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GlobalEnChan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Out1Box.SuspendLayout()
        CType(Me.Out1Scale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Out2Box.SuspendLayout()
        CType(Me.Out2Scale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Out3Box.SuspendLayout()
        CType(Me.Out3Scale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Out4Box.SuspendLayout()
        CType(Me.Out4Scale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GlobalBox.SuspendLayout()
        Me.StatusBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'listCOM
        '
        Me.listCOM.FormattingEnabled = True
        Me.listCOM.ItemHeight = 14
        Me.listCOM.Location = New System.Drawing.Point(10, 25)
        Me.listCOM.Name = "listCOM"
        Me.listCOM.Size = New System.Drawing.Size(85, 88)
        Me.listCOM.TabIndex = 33
        '
        'CardNum
        '
        Me.CardNum.FormattingEnabled = True
        Me.CardNum.ItemHeight = 14
        Me.CardNum.Items.AddRange(New Object() {"(select below)", "Card 1", "Card 2", "Card 3", "Card 4", "Card 5", "Card 6", "Card 7", "Card 8", "Card 9", "Card 10", "Card 11", "Card 12", "Card 13", "Card 14", "Card 15", "Card 16"})
        Me.CardNum.Location = New System.Drawing.Point(10, 168)
        Me.CardNum.Name = "CardNum"
        Me.CardNum.Size = New System.Drawing.Size(84, 200)
        Me.CardNum.TabIndex = 37
        '
        'SendConfig
        '
        Me.SendConfig.Location = New System.Drawing.Point(650, 390)
        Me.SendConfig.Name = "SendConfig"
        Me.SendConfig.Size = New System.Drawing.Size(70, 34)
        Me.SendConfig.TabIndex = 76
        Me.SendConfig.Text = "Set Card"
        Me.SendConfig.UseVisualStyleBackColor = True
        '
        'SerialPort
        '
        Me.SerialPort.BaudRate = 57600
        Me.SerialPort.ReadBufferSize = 64
        Me.SerialPort.ReadTimeout = 500
        Me.SerialPort.StopBits = System.IO.Ports.StopBits.Two
        Me.SerialPort.WriteBufferSize = 22
        '
        'ComStatus
        '
        Me.ComStatus.AutoSize = True
        Me.ComStatus.Location = New System.Drawing.Point(10, 116)
        Me.ComStatus.Name = "ComStatus"
        Me.ComStatus.Size = New System.Drawing.Size(60, 14)
        Me.ComStatus.TabIndex = 98
        Me.ComStatus.Text = "Port Status"
        '
        'Out1ILim
        '
        Me.Out1ILim.FormattingEnabled = True
        Me.Out1ILim.Items.AddRange(New Object() {"6A", "8A", "10A", "12A", "14A", "16A", "18A"})
        Me.Out1ILim.Location = New System.Drawing.Point(80, 123)
        Me.Out1ILim.MaxDropDownItems = 7
        Me.Out1ILim.Name = "Out1ILim"
        Me.Out1ILim.Size = New System.Drawing.Size(114, 22)
        Me.Out1ILim.TabIndex = 116
        '
        'Out1Curve
        '
        Me.Out1Curve.FormattingEnabled = True
        Me.Out1Curve.Items.AddRange(New Object() {"Linear", "Inverse Square Law", "Non-Dim"})
        Me.Out1Curve.Location = New System.Drawing.Point(80, 97)
        Me.Out1Curve.MaxDropDownItems = 3
        Me.Out1Curve.Name = "Out1Curve"
        Me.Out1Curve.Size = New System.Drawing.Size(114, 22)
        Me.Out1Curve.TabIndex = 115
        '
        'Out1Mode
        '
        Me.Out1Mode.FormattingEnabled = True
        Me.Out1Mode.Items.AddRange(New Object() {"Fixed CW", "Fixed CCW", "Bidir1 Center Off", "Bidir2 2 DMX Chans"})
        Me.Out1Mode.Location = New System.Drawing.Point(80, 70)
        Me.Out1Mode.MaxDropDownItems = 4
        Me.Out1Mode.Name = "Out1Mode"
        Me.Out1Mode.Size = New System.Drawing.Size(114, 22)
        Me.Out1Mode.TabIndex = 114
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 126)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 14)
        Me.Label7.TabIndex = 112
        Me.Label7.Text = "Current Limit"
        '
        'Out1LevCh
        '
        Me.Out1LevCh.Location = New System.Drawing.Point(80, 19)
        Me.Out1LevCh.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.Out1LevCh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Out1LevCh.Name = "Out1LevCh"
        Me.Out1LevCh.Size = New System.Drawing.Size(51, 20)
        Me.Out1LevCh.TabIndex = 109
        Me.Out1LevCh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Out1DirCh
        '
        Me.Out1DirCh.Location = New System.Drawing.Point(80, 45)
        Me.Out1DirCh.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.Out1DirCh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Out1DirCh.Name = "Out1DirCh"
        Me.Out1DirCh.Size = New System.Drawing.Size(51, 20)
        Me.Out1DirCh.TabIndex = 108
        Me.Out1DirCh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 14)
        Me.Label8.TabIndex = 107
        Me.Label8.Text = "Driver Mode"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 100)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 14)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "Power Curve"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 14)
        Me.Label10.TabIndex = 105
        Me.Label10.Text = "DMX Lev Ch"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 14)
        Me.Label12.TabIndex = 103
        Me.Label12.Text = "DMX Dir Ch"
        '
        'Out3ILim
        '
        Me.Out3ILim.FormattingEnabled = True
        Me.Out3ILim.Items.AddRange(New Object() {"6A", "8A", "10A", "12A", "14A", "16A", "18A"})
        Me.Out3ILim.Location = New System.Drawing.Point(80, 123)
        Me.Out3ILim.Name = "Out3ILim"
        Me.Out3ILim.Size = New System.Drawing.Size(114, 22)
        Me.Out3ILim.TabIndex = 122
        '
        'Out3Curve
        '
        Me.Out3Curve.FormattingEnabled = True
        Me.Out3Curve.Items.AddRange(New Object() {"Linear", "Inverse Square Law", "Non-Dim"})
        Me.Out3Curve.Location = New System.Drawing.Point(80, 97)
        Me.Out3Curve.Name = "Out3Curve"
        Me.Out3Curve.Size = New System.Drawing.Size(114, 22)
        Me.Out3Curve.TabIndex = 121
        '
        'Out3Mode
        '
        Me.Out3Mode.FormattingEnabled = True
        Me.Out3Mode.Items.AddRange(New Object() {"Fixed CW", "Fixed CCW", "Bidir1 Center Off", "Bidir2 2 DMX Chans"})
        Me.Out3Mode.Location = New System.Drawing.Point(80, 70)
        Me.Out3Mode.Name = "Out3Mode"
        Me.Out3Mode.Size = New System.Drawing.Size(114, 22)
        Me.Out3Mode.TabIndex = 120
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 126)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 14)
        Me.Label13.TabIndex = 119
        Me.Label13.Text = "Current Limit"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 14)
        Me.Label14.TabIndex = 118
        Me.Label14.Text = "Driver Mode"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(5, 100)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 14)
        Me.Label18.TabIndex = 117
        Me.Label18.Text = "Power Curve"
        '
        'Out3LevCh
        '
        Me.Out3LevCh.Location = New System.Drawing.Point(80, 18)
        Me.Out3LevCh.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.Out3LevCh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Out3LevCh.Name = "Out3LevCh"
        Me.Out3LevCh.Size = New System.Drawing.Size(51, 20)
        Me.Out3LevCh.TabIndex = 109
        Me.Out3LevCh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Out3DirCh
        '
        Me.Out3DirCh.Location = New System.Drawing.Point(80, 44)
        Me.Out3DirCh.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.Out3DirCh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Out3DirCh.Name = "Out3DirCh"
        Me.Out3DirCh.Size = New System.Drawing.Size(51, 20)
        Me.Out3DirCh.TabIndex = 108
        Me.Out3DirCh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(5, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 14)
        Me.Label15.TabIndex = 105
        Me.Label15.Text = "DMX Lev Ch"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(5, 46)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 14)
        Me.Label17.TabIndex = 103
        Me.Label17.Text = "DMX Dir Ch"
        '
        'Out2ILim
        '
        Me.Out2ILim.FormattingEnabled = True
        Me.Out2ILim.Items.AddRange(New Object() {"6A", "8A", "10A", "12A", "14A", "16A", "18A"})
        Me.Out2ILim.Location = New System.Drawing.Point(85, 123)
        Me.Out2ILim.Name = "Out2ILim"
        Me.Out2ILim.Size = New System.Drawing.Size(114, 22)
        Me.Out2ILim.TabIndex = 122
        '
        'Out2Curve
        '
        Me.Out2Curve.FormattingEnabled = True
        Me.Out2Curve.Items.AddRange(New Object() {"Linear", "Inverse Square Law", "Non-Dim"})
        Me.Out2Curve.Location = New System.Drawing.Point(85, 97)
        Me.Out2Curve.Name = "Out2Curve"
        Me.Out2Curve.Size = New System.Drawing.Size(114, 22)
        Me.Out2Curve.TabIndex = 121
        '
        'Out2Mode
        '
        Me.Out2Mode.FormattingEnabled = True
        Me.Out2Mode.Items.AddRange(New Object() {"Fixed CW", "Fixed CCW", "Bidir1 Center Off", "Bidir2 2 DMX Chans"})
        Me.Out2Mode.Location = New System.Drawing.Point(85, 70)
        Me.Out2Mode.Name = "Out2Mode"
        Me.Out2Mode.Size = New System.Drawing.Size(114, 22)
        Me.Out2Mode.TabIndex = 120
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 14)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "Current Limit"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 14)
        Me.Label5.TabIndex = 118
        Me.Label5.Text = "Driver Mode"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 14)
        Me.Label6.TabIndex = 117
        Me.Label6.Text = "Power Curve"
        '
        'Out2LevCh
        '
        Me.Out2LevCh.Location = New System.Drawing.Point(85, 19)
        Me.Out2LevCh.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.Out2LevCh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Out2LevCh.Name = "Out2LevCh"
        Me.Out2LevCh.Size = New System.Drawing.Size(51, 20)
        Me.Out2LevCh.TabIndex = 109
        Me.Out2LevCh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Out2DirCh
        '
        Me.Out2DirCh.Location = New System.Drawing.Point(85, 45)
        Me.Out2DirCh.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.Out2DirCh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Out2DirCh.Name = "Out2DirCh"
        Me.Out2DirCh.Size = New System.Drawing.Size(51, 20)
        Me.Out2DirCh.TabIndex = 108
        Me.Out2DirCh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(66, 14)
        Me.Label23.TabIndex = 105
        Me.Label23.Text = "DMX Lev Ch"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 47)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 14)
        Me.Label25.TabIndex = 103
        Me.Label25.Text = "DMX Dir Ch"
        '
        'Out4ILim
        '
        Me.Out4ILim.FormattingEnabled = True
        Me.Out4ILim.Items.AddRange(New Object() {"6A", "8A", "10A", "12A", "14A", "16A", "18A"})
        Me.Out4ILim.Location = New System.Drawing.Point(83, 121)
        Me.Out4ILim.Name = "Out4ILim"
        Me.Out4ILim.Size = New System.Drawing.Size(114, 22)
        Me.Out4ILim.TabIndex = 122
        '
        'Out4Curve
        '
        Me.Out4Curve.FormattingEnabled = True
        Me.Out4Curve.Items.AddRange(New Object() {"Linear", "Inverse Square Law", "Non-Dim"})
        Me.Out4Curve.Location = New System.Drawing.Point(83, 95)
        Me.Out4Curve.Name = "Out4Curve"
        Me.Out4Curve.Size = New System.Drawing.Size(114, 22)
        Me.Out4Curve.TabIndex = 121
        '
        'Out4Mode
        '
        Me.Out4Mode.FormattingEnabled = True
        Me.Out4Mode.Items.AddRange(New Object() {"Fixed CW", "Fixed CCW", "Bidir1 Center Off", "Bidir2 2 DMX Chans"})
        Me.Out4Mode.Location = New System.Drawing.Point(83, 68)
        Me.Out4Mode.Name = "Out4Mode"
        Me.Out4Mode.Size = New System.Drawing.Size(114, 22)
        Me.Out4Mode.TabIndex = 120
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 124)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 14)
        Me.Label19.TabIndex = 119
        Me.Label19.Text = "Current Limit"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 71)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 14)
        Me.Label20.TabIndex = 118
        Me.Label20.Text = "Driver Mode"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 98)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(71, 14)
        Me.Label21.TabIndex = 117
        Me.Label21.Text = "Power Curve"
        '
        'Out4LevCh
        '
        Me.Out4LevCh.Location = New System.Drawing.Point(83, 16)
        Me.Out4LevCh.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.Out4LevCh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Out4LevCh.Name = "Out4LevCh"
        Me.Out4LevCh.Size = New System.Drawing.Size(51, 20)
        Me.Out4LevCh.TabIndex = 109
        Me.Out4LevCh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Out4DirCh
        '
        Me.Out4DirCh.Location = New System.Drawing.Point(83, 42)
        Me.Out4DirCh.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.Out4DirCh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Out4DirCh.Name = "Out4DirCh"
        Me.Out4DirCh.Size = New System.Drawing.Size(51, 20)
        Me.Out4DirCh.TabIndex = 108
        Me.Out4DirCh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(66, 14)
        Me.Label31.TabIndex = 105
        Me.Label31.Text = "DMX Lev Ch"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(8, 44)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 14)
        Me.Label33.TabIndex = 103
        Me.Label33.Text = "DMX Dir Ch"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 14)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "Card Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 14)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = "Damping Time"
        '
        'GlobalEnChan
        '
        Me.GlobalEnChan.Location = New System.Drawing.Point(81, 19)
        Me.GlobalEnChan.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.GlobalEnChan.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GlobalEnChan.Name = "GlobalEnChan"
        Me.GlobalEnChan.Size = New System.Drawing.Size(51, 20)
        Me.GlobalEnChan.TabIndex = 121
        Me.GlobalEnChan.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 14)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "Enable Ch"
        '
        'GlobalDampTime
        '
        Me.GlobalDampTime.FormattingEnabled = True
        Me.GlobalDampTime.Items.AddRange(New Object() {"0 - Fast", "1", "2", "3", "4", "5", "6 - Slow"})
        Me.GlobalDampTime.Location = New System.Drawing.Point(81, 43)
        Me.GlobalDampTime.Name = "GlobalDampTime"
        Me.GlobalDampTime.Size = New System.Drawing.Size(105, 22)
        Me.GlobalDampTime.TabIndex = 126
        '
        'GlobalCardType
        '
        Me.GlobalCardType.DropDownHeight = 1
        Me.GlobalCardType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.GlobalCardType.DropDownWidth = 1
        Me.GlobalCardType.FormattingEnabled = True
        Me.GlobalCardType.IntegralHeight = False
        Me.GlobalCardType.Items.AddRange(New Object() {"(unknown)", "Unidir 4 Chan", "Bidir 4 Chan", "Bidir 1 Chan", "-"})
        Me.GlobalCardType.Location = New System.Drawing.Point(68, 16)
        Me.GlobalCardType.MaxDropDownItems = 4
        Me.GlobalCardType.Name = "GlobalCardType"
        Me.GlobalCardType.Size = New System.Drawing.Size(114, 22)
        Me.GlobalCardType.TabIndex = 128
        '
        'DebugSend
        '
        Me.DebugSend.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DebugSend.Location = New System.Drawing.Point(10, 378)
        Me.DebugSend.Name = "DebugSend"
        Me.DebugSend.Size = New System.Drawing.Size(634, 20)
        Me.DebugSend.TabIndex = 124
        Me.DebugSend.Text = "[debug: outbound configuration packet data]"
        '
        'DebugRec
        '
        Me.DebugRec.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DebugRec.Location = New System.Drawing.Point(10, 404)
        Me.DebugRec.Name = "DebugRec"
        Me.DebugRec.Size = New System.Drawing.Size(634, 20)
        Me.DebugRec.TabIndex = 127
        Me.DebugRec.Text = "[debug: incoming configuration packet data]"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 47)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(51, 14)
        Me.Label22.TabIndex = 130
        Me.Label22.Text = "f/w Vers"
        '
        'fwVersion
        '
        Me.fwVersion.BackColor = System.Drawing.SystemColors.Window
        Me.fwVersion.Location = New System.Drawing.Point(68, 44)
        Me.fwVersion.Name = "fwVersion"
        Me.fwVersion.ReadOnly = True
        Me.fwVersion.Size = New System.Drawing.Size(85, 20)
        Me.fwVersion.TabIndex = 131
        '
        'Amps1
        '
        Me.Amps1.BackColor = System.Drawing.SystemColors.Window
        Me.Amps1.Location = New System.Drawing.Point(68, 97)
        Me.Amps1.Name = "Amps1"
        Me.Amps1.ReadOnly = True
        Me.Amps1.Size = New System.Drawing.Size(52, 20)
        Me.Amps1.TabIndex = 132
        '
        'Amps2
        '
        Me.Amps2.BackColor = System.Drawing.SystemColors.Window
        Me.Amps2.Location = New System.Drawing.Point(68, 123)
        Me.Amps2.Name = "Amps2"
        Me.Amps2.ReadOnly = True
        Me.Amps2.Size = New System.Drawing.Size(52, 20)
        Me.Amps2.TabIndex = 133
        '
        'Amps3
        '
        Me.Amps3.BackColor = System.Drawing.SystemColors.Window
        Me.Amps3.Location = New System.Drawing.Point(68, 150)
        Me.Amps3.Name = "Amps3"
        Me.Amps3.ReadOnly = True
        Me.Amps3.Size = New System.Drawing.Size(52, 20)
        Me.Amps3.TabIndex = 134
        '
        'Amps4
        '
        Me.Amps4.BackColor = System.Drawing.SystemColors.Window
        Me.Amps4.Location = New System.Drawing.Point(68, 177)
        Me.Amps4.Name = "Amps4"
        Me.Amps4.ReadOnly = True
        Me.Amps4.Size = New System.Drawing.Size(52, 20)
        Me.Amps4.TabIndex = 135
        '
        'Ftemp4
        '
        Me.Ftemp4.BackColor = System.Drawing.SystemColors.Window
        Me.Ftemp4.Location = New System.Drawing.Point(130, 177)
        Me.Ftemp4.Name = "Ftemp4"
        Me.Ftemp4.ReadOnly = True
        Me.Ftemp4.Size = New System.Drawing.Size(52, 20)
        Me.Ftemp4.TabIndex = 139
        '
        'Ftemp3
        '
        Me.Ftemp3.BackColor = System.Drawing.SystemColors.Window
        Me.Ftemp3.Location = New System.Drawing.Point(130, 150)
        Me.Ftemp3.Name = "Ftemp3"
        Me.Ftemp3.ReadOnly = True
        Me.Ftemp3.Size = New System.Drawing.Size(52, 20)
        Me.Ftemp3.TabIndex = 138
        '
        'Ftemp2
        '
        Me.Ftemp2.BackColor = System.Drawing.SystemColors.Window
        Me.Ftemp2.Location = New System.Drawing.Point(130, 123)
        Me.Ftemp2.Name = "Ftemp2"
        Me.Ftemp2.ReadOnly = True
        Me.Ftemp2.Size = New System.Drawing.Size(52, 20)
        Me.Ftemp2.TabIndex = 137
        '
        'Ftemp1
        '
        Me.Ftemp1.BackColor = System.Drawing.SystemColors.Window
        Me.Ftemp1.Location = New System.Drawing.Point(130, 97)
        Me.Ftemp1.Name = "Ftemp1"
        Me.Ftemp1.ReadOnly = True
        Me.Ftemp1.Size = New System.Drawing.Size(52, 20)
        Me.Ftemp1.TabIndex = 136
        '
        'Volts
        '
        Me.Volts.BackColor = System.Drawing.SystemColors.Window
        Me.Volts.Location = New System.Drawing.Point(68, 70)
        Me.Volts.Name = "Volts"
        Me.Volts.ReadOnly = True
        Me.Volts.Size = New System.Drawing.Size(52, 20)
        Me.Volts.TabIndex = 140
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(30, 73)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 14)
        Me.Label26.TabIndex = 141
        Me.Label26.Text = "Volts"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(17, 100)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 14)
        Me.Label27.TabIndex = 142
        Me.Label27.Text = "Driver 1"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(17, 126)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 14)
        Me.Label28.TabIndex = 143
        Me.Label28.Text = "Driver 2"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(17, 153)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 14)
        Me.Label29.TabIndex = 144
        Me.Label29.Text = "Driver 3"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(17, 180)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(45, 14)
        Me.Label30.TabIndex = 145
        Me.Label30.Text = "Driver 4"
        '
        'Out1Box
        '
        Me.Out1Box.BackColor = System.Drawing.SystemColors.Control
        Me.Out1Box.Controls.Add(Me.Label32)
        Me.Out1Box.Controls.Add(Me.Out1Scale)
        Me.Out1Box.Controls.Add(Me.Out1ILim)
        Me.Out1Box.Controls.Add(Me.Out1Mode)
        Me.Out1Box.Controls.Add(Me.Out1Curve)
        Me.Out1Box.Controls.Add(Me.Label12)
        Me.Out1Box.Controls.Add(Me.Label10)
        Me.Out1Box.Controls.Add(Me.Label7)
        Me.Out1Box.Controls.Add(Me.Label9)
        Me.Out1Box.Controls.Add(Me.Out1LevCh)
        Me.Out1Box.Controls.Add(Me.Label8)
        Me.Out1Box.Controls.Add(Me.Out1DirCh)
        Me.Out1Box.Location = New System.Drawing.Point(299, 8)
        Me.Out1Box.Name = "Out1Box"
        Me.Out1Box.Size = New System.Drawing.Size(205, 178)
        Me.Out1Box.TabIndex = 148
        Me.Out1Box.TabStop = False
        Me.Out1Box.Text = "Output 1"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 153)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(68, 14)
        Me.Label32.TabIndex = 119
        Me.Label32.Text = "Lev Scale %"
        '
        'Out1Scale
        '
        Me.Out1Scale.Location = New System.Drawing.Point(80, 151)
        Me.Out1Scale.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Out1Scale.Name = "Out1Scale"
        Me.Out1Scale.Size = New System.Drawing.Size(51, 20)
        Me.Out1Scale.TabIndex = 117
        Me.Out1Scale.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Out2Box
        '
        Me.Out2Box.Controls.Add(Me.Label24)
        Me.Out2Box.Controls.Add(Me.Out2Scale)
        Me.Out2Box.Controls.Add(Me.Out2ILim)
        Me.Out2Box.Controls.Add(Me.Out2LevCh)
        Me.Out2Box.Controls.Add(Me.Out2Curve)
        Me.Out2Box.Controls.Add(Me.Label25)
        Me.Out2Box.Controls.Add(Me.Out2Mode)
        Me.Out2Box.Controls.Add(Me.Label23)
        Me.Out2Box.Controls.Add(Me.Label3)
        Me.Out2Box.Controls.Add(Me.Out2DirCh)
        Me.Out2Box.Controls.Add(Me.Label5)
        Me.Out2Box.Controls.Add(Me.Label6)
        Me.Out2Box.Location = New System.Drawing.Point(510, 8)
        Me.Out2Box.Name = "Out2Box"
        Me.Out2Box.Size = New System.Drawing.Size(210, 178)
        Me.Out2Box.TabIndex = 149
        Me.Out2Box.TabStop = False
        Me.Out2Box.Text = "Output 2"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(11, 153)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(68, 14)
        Me.Label24.TabIndex = 124
        Me.Label24.Text = "Lev Scale %"
        '
        'Out2Scale
        '
        Me.Out2Scale.Location = New System.Drawing.Point(85, 151)
        Me.Out2Scale.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Out2Scale.Name = "Out2Scale"
        Me.Out2Scale.Size = New System.Drawing.Size(51, 20)
        Me.Out2Scale.TabIndex = 123
        Me.Out2Scale.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Out3Box
        '
        Me.Out3Box.Controls.Add(Me.Label34)
        Me.Out3Box.Controls.Add(Me.Out3Scale)
        Me.Out3Box.Controls.Add(Me.Out3ILim)
        Me.Out3Box.Controls.Add(Me.Out3Mode)
        Me.Out3Box.Controls.Add(Me.Out3Curve)
        Me.Out3Box.Controls.Add(Me.Label17)
        Me.Out3Box.Controls.Add(Me.Label15)
        Me.Out3Box.Controls.Add(Me.Label13)
        Me.Out3Box.Controls.Add(Me.Out3DirCh)
        Me.Out3Box.Controls.Add(Me.Label14)
        Me.Out3Box.Controls.Add(Me.Out3LevCh)
        Me.Out3Box.Controls.Add(Me.Label18)
        Me.Out3Box.Location = New System.Drawing.Point(299, 192)
        Me.Out3Box.Name = "Out3Box"
        Me.Out3Box.Size = New System.Drawing.Size(205, 179)
        Me.Out3Box.TabIndex = 150
        Me.Out3Box.TabStop = False
        Me.Out3Box.Text = "Output 3"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 153)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(68, 14)
        Me.Label34.TabIndex = 124
        Me.Label34.Text = "Lev Scale %"
        '
        'Out3Scale
        '
        Me.Out3Scale.Location = New System.Drawing.Point(80, 151)
        Me.Out3Scale.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Out3Scale.Name = "Out3Scale"
        Me.Out3Scale.Size = New System.Drawing.Size(51, 20)
        Me.Out3Scale.TabIndex = 123
        Me.Out3Scale.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Out4Box
        '
        Me.Out4Box.Controls.Add(Me.Label35)
        Me.Out4Box.Controls.Add(Me.Out4Scale)
        Me.Out4Box.Controls.Add(Me.Out4ILim)
        Me.Out4Box.Controls.Add(Me.Out4Mode)
        Me.Out4Box.Controls.Add(Me.Out4Curve)
        Me.Out4Box.Controls.Add(Me.Label33)
        Me.Out4Box.Controls.Add(Me.Label31)
        Me.Out4Box.Controls.Add(Me.Label19)
        Me.Out4Box.Controls.Add(Me.Out4DirCh)
        Me.Out4Box.Controls.Add(Me.Label20)
        Me.Out4Box.Controls.Add(Me.Out4LevCh)
        Me.Out4Box.Controls.Add(Me.Label21)
        Me.Out4Box.Location = New System.Drawing.Point(510, 192)
        Me.Out4Box.Name = "Out4Box"
        Me.Out4Box.Size = New System.Drawing.Size(210, 179)
        Me.Out4Box.TabIndex = 151
        Me.Out4Box.TabStop = False
        Me.Out4Box.Text = "Output 4"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(9, 153)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(68, 14)
        Me.Label35.TabIndex = 124
        Me.Label35.Text = "Lev Scale %"
        '
        'Out4Scale
        '
        Me.Out4Scale.Location = New System.Drawing.Point(83, 151)
        Me.Out4Scale.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Out4Scale.Name = "Out4Scale"
        Me.Out4Scale.Size = New System.Drawing.Size(51, 20)
        Me.Out4Scale.TabIndex = 123
        Me.Out4Scale.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'GlobalBox
        '
        Me.GlobalBox.Controls.Add(Me.GlobalDampTime)
        Me.GlobalBox.Controls.Add(Me.Label1)
        Me.GlobalBox.Controls.Add(Me.GlobalEnChan)
        Me.GlobalBox.Controls.Add(Me.Label2)
        Me.GlobalBox.Location = New System.Drawing.Point(101, 8)
        Me.GlobalBox.Name = "GlobalBox"
        Me.GlobalBox.Size = New System.Drawing.Size(192, 108)
        Me.GlobalBox.TabIndex = 152
        Me.GlobalBox.TabStop = False
        Me.GlobalBox.Text = "Global Card Settings"
        '
        'StatusBox
        '
        Me.StatusBox.Controls.Add(Me.GlobalCardType)
        Me.StatusBox.Controls.Add(Me.Label4)
        Me.StatusBox.Controls.Add(Me.Label22)
        Me.StatusBox.Controls.Add(Me.fwVersion)
        Me.StatusBox.Controls.Add(Me.Amps1)
        Me.StatusBox.Controls.Add(Me.Amps2)
        Me.StatusBox.Controls.Add(Me.Amps3)
        Me.StatusBox.Controls.Add(Me.Label30)
        Me.StatusBox.Controls.Add(Me.Amps4)
        Me.StatusBox.Controls.Add(Me.Label29)
        Me.StatusBox.Controls.Add(Me.Ftemp1)
        Me.StatusBox.Controls.Add(Me.Label28)
        Me.StatusBox.Controls.Add(Me.Ftemp2)
        Me.StatusBox.Controls.Add(Me.Label27)
        Me.StatusBox.Controls.Add(Me.Ftemp3)
        Me.StatusBox.Controls.Add(Me.Label26)
        Me.StatusBox.Controls.Add(Me.Ftemp4)
        Me.StatusBox.Controls.Add(Me.Volts)
        Me.StatusBox.Location = New System.Drawing.Point(101, 122)
        Me.StatusBox.Name = "StatusBox"
        Me.StatusBox.Size = New System.Drawing.Size(192, 249)
        Me.StatusBox.TabIndex = 153
        Me.StatusBox.TabStop = False
        Me.StatusBox.Text = "Status"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 14)
        Me.Label11.TabIndex = 154
        Me.Label11.Text = "Select Port:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 151)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 14)
        Me.Label16.TabIndex = 155
        Me.Label16.Text = "Select Card:"
        '
        'DCshow64_Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(729, 435)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.StatusBox)
        Me.Controls.Add(Me.GlobalBox)
        Me.Controls.Add(Me.Out4Box)
        Me.Controls.Add(Me.Out3Box)
        Me.Controls.Add(Me.Out2Box)
        Me.Controls.Add(Me.Out1Box)
        Me.Controls.Add(Me.DebugRec)
        Me.Controls.Add(Me.DebugSend)
        Me.Controls.Add(Me.ComStatus)
        Me.Controls.Add(Me.SendConfig)
        Me.Controls.Add(Me.CardNum)
        Me.Controls.Add(Me.listCOM)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.Name = "DCshow64_Config"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "DCshow64 Config"
        CType(Me.Out1LevCh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Out1DirCh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Out3LevCh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Out3DirCh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Out2LevCh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Out2DirCh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Out4LevCh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Out4DirCh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GlobalEnChan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Out1Box.ResumeLayout(False)
        Me.Out1Box.PerformLayout()
        CType(Me.Out1Scale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Out2Box.ResumeLayout(False)
        Me.Out2Box.PerformLayout()
        CType(Me.Out2Scale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Out3Box.ResumeLayout(False)
        Me.Out3Box.PerformLayout()
        CType(Me.Out3Scale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Out4Box.ResumeLayout(False)
        Me.Out4Box.PerformLayout()
        CType(Me.Out4Scale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GlobalBox.ResumeLayout(False)
        Me.GlobalBox.PerformLayout()
        Me.StatusBox.ResumeLayout(False)
        Me.StatusBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents listCOM As System.Windows.Forms.ListBox
    Friend WithEvents CardNum As System.Windows.Forms.ListBox
    Friend WithEvents SendConfig As System.Windows.Forms.Button
    Friend WithEvents SerialPort As System.IO.Ports.SerialPort
    Friend WithEvents ComStatus As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Out1LevCh As System.Windows.Forms.NumericUpDown
    Friend WithEvents Out1DirCh As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Out3LevCh As System.Windows.Forms.NumericUpDown
    Friend WithEvents Out3DirCh As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Out2LevCh As System.Windows.Forms.NumericUpDown
    Friend WithEvents Out2DirCh As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Out4LevCh As System.Windows.Forms.NumericUpDown
    Friend WithEvents Out4DirCh As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GlobalEnChan As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Out1Mode As System.Windows.Forms.ComboBox
    Friend WithEvents Out1ILim As System.Windows.Forms.ComboBox
    Friend WithEvents Out1Curve As System.Windows.Forms.ComboBox
    Friend WithEvents Out2ILim As System.Windows.Forms.ComboBox
    Friend WithEvents Out2Curve As System.Windows.Forms.ComboBox
    Friend WithEvents Out2Mode As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Out3ILim As System.Windows.Forms.ComboBox
    Friend WithEvents Out3Curve As System.Windows.Forms.ComboBox
    Friend WithEvents Out3Mode As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Out4ILim As System.Windows.Forms.ComboBox
    Friend WithEvents Out4Curve As System.Windows.Forms.ComboBox
    Friend WithEvents Out4Mode As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GlobalDampTime As System.Windows.Forms.ComboBox
    Friend WithEvents GlobalCardType As System.Windows.Forms.ComboBox
    Friend WithEvents DebugSend As System.Windows.Forms.Label
    Friend WithEvents DebugRec As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents fwVersion As System.Windows.Forms.TextBox
    Friend WithEvents Amps1 As System.Windows.Forms.TextBox
    Friend WithEvents Amps2 As System.Windows.Forms.TextBox
    Friend WithEvents Amps3 As System.Windows.Forms.TextBox
    Friend WithEvents Amps4 As System.Windows.Forms.TextBox
    Friend WithEvents Ftemp4 As System.Windows.Forms.TextBox
    Friend WithEvents Ftemp3 As System.Windows.Forms.TextBox
    Friend WithEvents Ftemp2 As System.Windows.Forms.TextBox
    Friend WithEvents Ftemp1 As System.Windows.Forms.TextBox
    Friend WithEvents Volts As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Out1Box As System.Windows.Forms.GroupBox
    Friend WithEvents Out2Box As System.Windows.Forms.GroupBox
    Friend WithEvents Out3Box As System.Windows.Forms.GroupBox
    Friend WithEvents Out4Box As System.Windows.Forms.GroupBox
    Friend WithEvents GlobalBox As System.Windows.Forms.GroupBox
    Friend WithEvents StatusBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Out1Scale As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Out2Scale As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Out3Scale As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Out4Scale As System.Windows.Forms.NumericUpDown

End Class
