Partial Public Class Main

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.gbManualInputs = New System.Windows.Forms.GroupBox
        Me.lblCable4Input = New System.Windows.Forms.Label
        Me.lblCable3Input = New System.Windows.Forms.Label
        Me.lblCable2Input = New System.Windows.Forms.Label
        Me.lblCable1Input = New System.Windows.Forms.Label
        Me.lblTableUpInput = New System.Windows.Forms.Label
        Me.lblTableDownInput = New System.Windows.Forms.Label
        Me.lblCycleStartInput = New System.Windows.Forms.Label
        Me.lblAutoModeInput = New System.Windows.Forms.Label
        Me.lblManualModeInput = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnClearResults = New System.Windows.Forms.Button
        Me.chkLogData = New System.Windows.Forms.CheckBox
        Me.btnGetValues = New System.Windows.Forms.Button
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtLoadCell60 = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtLoadCell59 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtLoadCell58 = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtLoadCell57 = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtLoadCell56 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtLoadCell55 = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txtLoadCell54 = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtLoadCell53 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.txtLoadCell52 = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.txtLoadCell51 = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.txtLoadCell50 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtLoadCell49 = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtLoadCell48 = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtLoadCell47 = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtLoadCell46 = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtLoadCell45 = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtLoadCell44 = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtLoadCell43 = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtLoadCell42 = New System.Windows.Forms.TextBox
        Me.txtLoadCell41 = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtLoadCell40 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtLoadCell39 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtLoadCell38 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtLoadCell37 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtLoadCell36 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtLoadCell35 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtLoadCell34 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtLoadCell33 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtLoadCell32 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtLoadCell31 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtLoadCell30 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtLoadCell29 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtLoadCell28 = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtLoadCell27 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtLoadCell26 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtLoadCell25 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtLoadCell24 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtLoadCell23 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtLoadCell22 = New System.Windows.Forms.TextBox
        Me.txtLoadCell21 = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtLoadCell20 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtLoadCell19 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtLoadCell18 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtLoadCell17 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtLoadCell16 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtLoadCell15 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtLoadCell14 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtLoadCell13 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtLoadCell12 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtLoadCell11 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtLoadCell10 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtLoadCell9 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtLoadCell8 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtLoadCell7 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtLoadCell6 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtLoadCell5 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtLoadCell4 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtLoadCell3 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtLoadCell2 = New System.Windows.Forms.TextBox
        Me.txtLoadCell1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.gbManualOutputs = New System.Windows.Forms.GroupBox
        Me.btnTableUpOutput = New System.Windows.Forms.Button
        Me.btnTableDownOutput = New System.Windows.Forms.Button
        Me.btnFanOutput = New System.Windows.Forms.Button
        Me.btnCycleStartRedOutput = New System.Windows.Forms.Button
        Me.btnCycleStartYellowOutput = New System.Windows.Forms.Button
        Me.btnCycleStartGreenOutput = New System.Windows.Forms.Button
        Me.tmrPLC = New System.Windows.Forms.Timer(Me.components)
        Me.lblFault = New System.Windows.Forms.Label
        Me.dgData = New System.Windows.Forms.DataGridView
        Me.lblTemp = New System.Windows.Forms.Label
        Me.gbManualInputs.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbManualOutputs.SuspendLayout()
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbManualInputs
        '
        Me.gbManualInputs.Controls.Add(Me.lblCable4Input)
        Me.gbManualInputs.Controls.Add(Me.lblCable3Input)
        Me.gbManualInputs.Controls.Add(Me.lblCable2Input)
        Me.gbManualInputs.Controls.Add(Me.lblCable1Input)
        Me.gbManualInputs.Controls.Add(Me.lblTableUpInput)
        Me.gbManualInputs.Controls.Add(Me.lblTableDownInput)
        Me.gbManualInputs.Controls.Add(Me.lblCycleStartInput)
        Me.gbManualInputs.Controls.Add(Me.lblAutoModeInput)
        Me.gbManualInputs.Controls.Add(Me.lblManualModeInput)
        Me.gbManualInputs.Location = New System.Drawing.Point(549, 10)
        Me.gbManualInputs.Name = "gbManualInputs"
        Me.gbManualInputs.Size = New System.Drawing.Size(269, 193)
        Me.gbManualInputs.TabIndex = 0
        Me.gbManualInputs.TabStop = False
        Me.gbManualInputs.Text = "Manual Inputs"
        '
        'lblCable4Input
        '
        Me.lblCable4Input.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCable4Input.Location = New System.Drawing.Point(144, 159)
        Me.lblCable4Input.Name = "lblCable4Input"
        Me.lblCable4Input.Size = New System.Drawing.Size(104, 22)
        Me.lblCable4Input.TabIndex = 8
        Me.lblCable4Input.Text = "Cable 4 Connected"
        Me.lblCable4Input.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCable3Input
        '
        Me.lblCable3Input.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCable3Input.Location = New System.Drawing.Point(20, 159)
        Me.lblCable3Input.Name = "lblCable3Input"
        Me.lblCable3Input.Size = New System.Drawing.Size(104, 22)
        Me.lblCable3Input.TabIndex = 7
        Me.lblCable3Input.Text = "Cable 3 Connected"
        Me.lblCable3Input.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCable2Input
        '
        Me.lblCable2Input.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCable2Input.Location = New System.Drawing.Point(144, 124)
        Me.lblCable2Input.Name = "lblCable2Input"
        Me.lblCable2Input.Size = New System.Drawing.Size(104, 22)
        Me.lblCable2Input.TabIndex = 6
        Me.lblCable2Input.Text = "Cable 2 Connected"
        Me.lblCable2Input.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCable1Input
        '
        Me.lblCable1Input.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCable1Input.Location = New System.Drawing.Point(20, 124)
        Me.lblCable1Input.Name = "lblCable1Input"
        Me.lblCable1Input.Size = New System.Drawing.Size(104, 22)
        Me.lblCable1Input.TabIndex = 5
        Me.lblCable1Input.Text = "Cable 1 Connected"
        Me.lblCable1Input.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTableUpInput
        '
        Me.lblTableUpInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTableUpInput.Location = New System.Drawing.Point(144, 89)
        Me.lblTableUpInput.Name = "lblTableUpInput"
        Me.lblTableUpInput.Size = New System.Drawing.Size(104, 22)
        Me.lblTableUpInput.TabIndex = 4
        Me.lblTableUpInput.Text = "Table Up"
        Me.lblTableUpInput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTableDownInput
        '
        Me.lblTableDownInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTableDownInput.Location = New System.Drawing.Point(20, 89)
        Me.lblTableDownInput.Name = "lblTableDownInput"
        Me.lblTableDownInput.Size = New System.Drawing.Size(104, 22)
        Me.lblTableDownInput.TabIndex = 3
        Me.lblTableDownInput.Text = "Table Down"
        Me.lblTableDownInput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCycleStartInput
        '
        Me.lblCycleStartInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCycleStartInput.Location = New System.Drawing.Point(20, 54)
        Me.lblCycleStartInput.Name = "lblCycleStartInput"
        Me.lblCycleStartInput.Size = New System.Drawing.Size(104, 22)
        Me.lblCycleStartInput.TabIndex = 2
        Me.lblCycleStartInput.Text = "Cycle Start"
        Me.lblCycleStartInput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAutoModeInput
        '
        Me.lblAutoModeInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAutoModeInput.Location = New System.Drawing.Point(144, 21)
        Me.lblAutoModeInput.Name = "lblAutoModeInput"
        Me.lblAutoModeInput.Size = New System.Drawing.Size(104, 22)
        Me.lblAutoModeInput.TabIndex = 1
        Me.lblAutoModeInput.Text = "Auto Mode"
        Me.lblAutoModeInput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblManualModeInput
        '
        Me.lblManualModeInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblManualModeInput.Location = New System.Drawing.Point(20, 21)
        Me.lblManualModeInput.Name = "lblManualModeInput"
        Me.lblManualModeInput.Size = New System.Drawing.Size(104, 22)
        Me.lblManualModeInput.TabIndex = 0
        Me.lblManualModeInput.Text = "Manual Mode"
        Me.lblManualModeInput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnClearResults)
        Me.GroupBox2.Controls.Add(Me.chkLogData)
        Me.GroupBox2.Controls.Add(Me.btnGetValues)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell60)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell59)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell58)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell57)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell56)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell55)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell54)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell53)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell52)
        Me.GroupBox2.Controls.Add(Me.Label57)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell51)
        Me.GroupBox2.Controls.Add(Me.Label58)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell50)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell49)
        Me.GroupBox2.Controls.Add(Me.Label60)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell48)
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell47)
        Me.GroupBox2.Controls.Add(Me.Label62)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell46)
        Me.GroupBox2.Controls.Add(Me.Label63)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell45)
        Me.GroupBox2.Controls.Add(Me.Label64)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell44)
        Me.GroupBox2.Controls.Add(Me.Label65)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell43)
        Me.GroupBox2.Controls.Add(Me.Label66)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell42)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell41)
        Me.GroupBox2.Controls.Add(Me.Label67)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell40)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell39)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell38)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell37)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell36)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell35)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell34)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell33)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell32)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell31)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell30)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell29)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell28)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell27)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell26)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell25)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell24)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell23)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell22)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell21)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell20)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell19)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell18)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell17)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell16)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell15)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell14)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell13)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell12)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell11)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell10)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell9)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell8)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell7)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell6)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell5)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell4)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell3)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell2)
        Me.GroupBox2.Controls.Add(Me.txtLoadCell1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(532, 583)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Load Cells"
        '
        'btnClearResults
        '
        Me.btnClearResults.Location = New System.Drawing.Point(14, 549)
        Me.btnClearResults.Name = "btnClearResults"
        Me.btnClearResults.Size = New System.Drawing.Size(104, 25)
        Me.btnClearResults.TabIndex = 122
        Me.btnClearResults.Text = "Clear Results"
        Me.btnClearResults.UseVisualStyleBackColor = True
        '
        'chkLogData
        '
        Me.chkLogData.AutoSize = True
        Me.chkLogData.Checked = True
        Me.chkLogData.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLogData.Location = New System.Drawing.Point(317, 557)
        Me.chkLogData.Name = "chkLogData"
        Me.chkLogData.Size = New System.Drawing.Size(70, 17)
        Me.chkLogData.TabIndex = 121
        Me.chkLogData.Text = "Log Data"
        Me.chkLogData.UseVisualStyleBackColor = True
        '
        'btnGetValues
        '
        Me.btnGetValues.Location = New System.Drawing.Point(418, 552)
        Me.btnGetValues.Name = "btnGetValues"
        Me.btnGetValues.Size = New System.Drawing.Size(104, 25)
        Me.btnGetValues.TabIndex = 120
        Me.btnGetValues.Text = "Get Values"
        Me.btnGetValues.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(364, 517)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(69, 13)
        Me.Label48.TabIndex = 119
        Me.Label48.Text = "Load Cell 60:"
        '
        'txtLoadCell60
        '
        Me.txtLoadCell60.Location = New System.Drawing.Point(433, 514)
        Me.txtLoadCell60.Name = "txtLoadCell60"
        Me.txtLoadCell60.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell60.TabIndex = 118
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(364, 491)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(69, 13)
        Me.Label49.TabIndex = 117
        Me.Label49.Text = "Load Cell 59:"
        '
        'txtLoadCell59
        '
        Me.txtLoadCell59.Location = New System.Drawing.Point(433, 488)
        Me.txtLoadCell59.Name = "txtLoadCell59"
        Me.txtLoadCell59.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell59.TabIndex = 116
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(364, 465)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(69, 13)
        Me.Label50.TabIndex = 115
        Me.Label50.Text = "Load Cell 58:"
        '
        'txtLoadCell58
        '
        Me.txtLoadCell58.Location = New System.Drawing.Point(433, 462)
        Me.txtLoadCell58.Name = "txtLoadCell58"
        Me.txtLoadCell58.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell58.TabIndex = 114
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(364, 439)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(69, 13)
        Me.Label51.TabIndex = 113
        Me.Label51.Text = "Load Cell 57:"
        '
        'txtLoadCell57
        '
        Me.txtLoadCell57.Location = New System.Drawing.Point(433, 436)
        Me.txtLoadCell57.Name = "txtLoadCell57"
        Me.txtLoadCell57.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell57.TabIndex = 112
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(364, 413)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(69, 13)
        Me.Label52.TabIndex = 111
        Me.Label52.Text = "Load Cell 56:"
        '
        'txtLoadCell56
        '
        Me.txtLoadCell56.Location = New System.Drawing.Point(433, 410)
        Me.txtLoadCell56.Name = "txtLoadCell56"
        Me.txtLoadCell56.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell56.TabIndex = 110
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(364, 387)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(69, 13)
        Me.Label53.TabIndex = 109
        Me.Label53.Text = "Load Cell 55:"
        '
        'txtLoadCell55
        '
        Me.txtLoadCell55.Location = New System.Drawing.Point(433, 384)
        Me.txtLoadCell55.Name = "txtLoadCell55"
        Me.txtLoadCell55.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell55.TabIndex = 108
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(364, 361)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(69, 13)
        Me.Label54.TabIndex = 107
        Me.Label54.Text = "Load Cell 54:"
        '
        'txtLoadCell54
        '
        Me.txtLoadCell54.Location = New System.Drawing.Point(433, 358)
        Me.txtLoadCell54.Name = "txtLoadCell54"
        Me.txtLoadCell54.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell54.TabIndex = 106
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(364, 335)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(69, 13)
        Me.Label55.TabIndex = 105
        Me.Label55.Text = "Load Cell 53:"
        '
        'txtLoadCell53
        '
        Me.txtLoadCell53.Location = New System.Drawing.Point(433, 332)
        Me.txtLoadCell53.Name = "txtLoadCell53"
        Me.txtLoadCell53.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell53.TabIndex = 104
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(364, 309)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(69, 13)
        Me.Label56.TabIndex = 103
        Me.Label56.Text = "Load Cell 52:"
        '
        'txtLoadCell52
        '
        Me.txtLoadCell52.Location = New System.Drawing.Point(433, 306)
        Me.txtLoadCell52.Name = "txtLoadCell52"
        Me.txtLoadCell52.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell52.TabIndex = 102
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(364, 283)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(69, 13)
        Me.Label57.TabIndex = 101
        Me.Label57.Text = "Load Cell 51:"
        '
        'txtLoadCell51
        '
        Me.txtLoadCell51.Location = New System.Drawing.Point(433, 280)
        Me.txtLoadCell51.Name = "txtLoadCell51"
        Me.txtLoadCell51.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell51.TabIndex = 100
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(364, 257)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(69, 13)
        Me.Label58.TabIndex = 99
        Me.Label58.Text = "Load Cell 50:"
        '
        'txtLoadCell50
        '
        Me.txtLoadCell50.Location = New System.Drawing.Point(433, 254)
        Me.txtLoadCell50.Name = "txtLoadCell50"
        Me.txtLoadCell50.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell50.TabIndex = 98
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(364, 231)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(69, 13)
        Me.Label59.TabIndex = 97
        Me.Label59.Text = "Load Cell 49:"
        '
        'txtLoadCell49
        '
        Me.txtLoadCell49.Location = New System.Drawing.Point(433, 228)
        Me.txtLoadCell49.Name = "txtLoadCell49"
        Me.txtLoadCell49.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell49.TabIndex = 96
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(364, 205)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(69, 13)
        Me.Label60.TabIndex = 95
        Me.Label60.Text = "Load Cell 48:"
        '
        'txtLoadCell48
        '
        Me.txtLoadCell48.Location = New System.Drawing.Point(433, 202)
        Me.txtLoadCell48.Name = "txtLoadCell48"
        Me.txtLoadCell48.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell48.TabIndex = 94
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(364, 179)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(69, 13)
        Me.Label61.TabIndex = 93
        Me.Label61.Text = "Load Cell 47:"
        '
        'txtLoadCell47
        '
        Me.txtLoadCell47.Location = New System.Drawing.Point(433, 176)
        Me.txtLoadCell47.Name = "txtLoadCell47"
        Me.txtLoadCell47.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell47.TabIndex = 92
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(364, 153)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(69, 13)
        Me.Label62.TabIndex = 91
        Me.Label62.Text = "Load Cell 46:"
        '
        'txtLoadCell46
        '
        Me.txtLoadCell46.Location = New System.Drawing.Point(433, 150)
        Me.txtLoadCell46.Name = "txtLoadCell46"
        Me.txtLoadCell46.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell46.TabIndex = 90
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(364, 127)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(69, 13)
        Me.Label63.TabIndex = 89
        Me.Label63.Text = "Load Cell 45:"
        '
        'txtLoadCell45
        '
        Me.txtLoadCell45.Location = New System.Drawing.Point(433, 124)
        Me.txtLoadCell45.Name = "txtLoadCell45"
        Me.txtLoadCell45.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell45.TabIndex = 88
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(364, 101)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(69, 13)
        Me.Label64.TabIndex = 87
        Me.Label64.Text = "Load Cell 44:"
        '
        'txtLoadCell44
        '
        Me.txtLoadCell44.Location = New System.Drawing.Point(433, 98)
        Me.txtLoadCell44.Name = "txtLoadCell44"
        Me.txtLoadCell44.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell44.TabIndex = 86
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(364, 75)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(69, 13)
        Me.Label65.TabIndex = 85
        Me.Label65.Text = "Load Cell 43:"
        '
        'txtLoadCell43
        '
        Me.txtLoadCell43.Location = New System.Drawing.Point(433, 72)
        Me.txtLoadCell43.Name = "txtLoadCell43"
        Me.txtLoadCell43.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell43.TabIndex = 84
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(364, 49)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(69, 13)
        Me.Label66.TabIndex = 83
        Me.Label66.Text = "Load Cell 42:"
        '
        'txtLoadCell42
        '
        Me.txtLoadCell42.Location = New System.Drawing.Point(433, 46)
        Me.txtLoadCell42.Name = "txtLoadCell42"
        Me.txtLoadCell42.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell42.TabIndex = 82
        '
        'txtLoadCell41
        '
        Me.txtLoadCell41.Location = New System.Drawing.Point(433, 20)
        Me.txtLoadCell41.Name = "txtLoadCell41"
        Me.txtLoadCell41.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell41.TabIndex = 81
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(364, 23)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(69, 13)
        Me.Label67.TabIndex = 80
        Me.Label67.Text = "Load Cell 41:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(185, 517)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(69, 13)
        Me.Label28.TabIndex = 79
        Me.Label28.Text = "Load Cell 40:"
        '
        'txtLoadCell40
        '
        Me.txtLoadCell40.Location = New System.Drawing.Point(254, 514)
        Me.txtLoadCell40.Name = "txtLoadCell40"
        Me.txtLoadCell40.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell40.TabIndex = 78
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(185, 491)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(69, 13)
        Me.Label29.TabIndex = 77
        Me.Label29.Text = "Load Cell 39:"
        '
        'txtLoadCell39
        '
        Me.txtLoadCell39.Location = New System.Drawing.Point(254, 488)
        Me.txtLoadCell39.Name = "txtLoadCell39"
        Me.txtLoadCell39.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell39.TabIndex = 76
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(185, 465)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(69, 13)
        Me.Label30.TabIndex = 75
        Me.Label30.Text = "Load Cell 38:"
        '
        'txtLoadCell38
        '
        Me.txtLoadCell38.Location = New System.Drawing.Point(254, 462)
        Me.txtLoadCell38.Name = "txtLoadCell38"
        Me.txtLoadCell38.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell38.TabIndex = 74
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(185, 439)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(69, 13)
        Me.Label31.TabIndex = 73
        Me.Label31.Text = "Load Cell 37:"
        '
        'txtLoadCell37
        '
        Me.txtLoadCell37.Location = New System.Drawing.Point(254, 436)
        Me.txtLoadCell37.Name = "txtLoadCell37"
        Me.txtLoadCell37.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell37.TabIndex = 72
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(185, 413)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(69, 13)
        Me.Label32.TabIndex = 71
        Me.Label32.Text = "Load Cell 36:"
        '
        'txtLoadCell36
        '
        Me.txtLoadCell36.Location = New System.Drawing.Point(254, 410)
        Me.txtLoadCell36.Name = "txtLoadCell36"
        Me.txtLoadCell36.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell36.TabIndex = 70
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(185, 387)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(69, 13)
        Me.Label33.TabIndex = 69
        Me.Label33.Text = "Load Cell 35:"
        '
        'txtLoadCell35
        '
        Me.txtLoadCell35.Location = New System.Drawing.Point(254, 384)
        Me.txtLoadCell35.Name = "txtLoadCell35"
        Me.txtLoadCell35.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell35.TabIndex = 68
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(185, 361)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(69, 13)
        Me.Label34.TabIndex = 67
        Me.Label34.Text = "Load Cell 34:"
        '
        'txtLoadCell34
        '
        Me.txtLoadCell34.Location = New System.Drawing.Point(254, 358)
        Me.txtLoadCell34.Name = "txtLoadCell34"
        Me.txtLoadCell34.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell34.TabIndex = 66
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(185, 335)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(69, 13)
        Me.Label35.TabIndex = 65
        Me.Label35.Text = "Load Cell 33:"
        '
        'txtLoadCell33
        '
        Me.txtLoadCell33.Location = New System.Drawing.Point(254, 332)
        Me.txtLoadCell33.Name = "txtLoadCell33"
        Me.txtLoadCell33.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell33.TabIndex = 64
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(185, 309)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(69, 13)
        Me.Label36.TabIndex = 63
        Me.Label36.Text = "Load Cell 32:"
        '
        'txtLoadCell32
        '
        Me.txtLoadCell32.Location = New System.Drawing.Point(254, 306)
        Me.txtLoadCell32.Name = "txtLoadCell32"
        Me.txtLoadCell32.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell32.TabIndex = 62
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(185, 283)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(69, 13)
        Me.Label37.TabIndex = 61
        Me.Label37.Text = "Load Cell 31:"
        '
        'txtLoadCell31
        '
        Me.txtLoadCell31.Location = New System.Drawing.Point(254, 280)
        Me.txtLoadCell31.Name = "txtLoadCell31"
        Me.txtLoadCell31.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell31.TabIndex = 60
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(185, 257)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(69, 13)
        Me.Label38.TabIndex = 59
        Me.Label38.Text = "Load Cell 30:"
        '
        'txtLoadCell30
        '
        Me.txtLoadCell30.Location = New System.Drawing.Point(254, 254)
        Me.txtLoadCell30.Name = "txtLoadCell30"
        Me.txtLoadCell30.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell30.TabIndex = 58
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(185, 231)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(69, 13)
        Me.Label39.TabIndex = 57
        Me.Label39.Text = "Load Cell 29:"
        '
        'txtLoadCell29
        '
        Me.txtLoadCell29.Location = New System.Drawing.Point(254, 228)
        Me.txtLoadCell29.Name = "txtLoadCell29"
        Me.txtLoadCell29.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell29.TabIndex = 56
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(185, 205)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(69, 13)
        Me.Label40.TabIndex = 55
        Me.Label40.Text = "Load Cell 28:"
        '
        'txtLoadCell28
        '
        Me.txtLoadCell28.Location = New System.Drawing.Point(254, 202)
        Me.txtLoadCell28.Name = "txtLoadCell28"
        Me.txtLoadCell28.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell28.TabIndex = 54
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(185, 179)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(69, 13)
        Me.Label41.TabIndex = 53
        Me.Label41.Text = "Load Cell 27:"
        '
        'txtLoadCell27
        '
        Me.txtLoadCell27.Location = New System.Drawing.Point(254, 176)
        Me.txtLoadCell27.Name = "txtLoadCell27"
        Me.txtLoadCell27.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell27.TabIndex = 52
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(185, 153)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(69, 13)
        Me.Label42.TabIndex = 51
        Me.Label42.Text = "Load Cell 26:"
        '
        'txtLoadCell26
        '
        Me.txtLoadCell26.Location = New System.Drawing.Point(254, 150)
        Me.txtLoadCell26.Name = "txtLoadCell26"
        Me.txtLoadCell26.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell26.TabIndex = 50
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(185, 127)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(69, 13)
        Me.Label43.TabIndex = 49
        Me.Label43.Text = "Load Cell 25:"
        '
        'txtLoadCell25
        '
        Me.txtLoadCell25.Location = New System.Drawing.Point(254, 124)
        Me.txtLoadCell25.Name = "txtLoadCell25"
        Me.txtLoadCell25.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell25.TabIndex = 48
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(185, 101)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(69, 13)
        Me.Label44.TabIndex = 47
        Me.Label44.Text = "Load Cell 24:"
        '
        'txtLoadCell24
        '
        Me.txtLoadCell24.Location = New System.Drawing.Point(254, 98)
        Me.txtLoadCell24.Name = "txtLoadCell24"
        Me.txtLoadCell24.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell24.TabIndex = 46
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(185, 75)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(69, 13)
        Me.Label45.TabIndex = 45
        Me.Label45.Text = "Load Cell 23:"
        '
        'txtLoadCell23
        '
        Me.txtLoadCell23.Location = New System.Drawing.Point(254, 72)
        Me.txtLoadCell23.Name = "txtLoadCell23"
        Me.txtLoadCell23.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell23.TabIndex = 44
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(185, 49)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(69, 13)
        Me.Label46.TabIndex = 43
        Me.Label46.Text = "Load Cell 22:"
        '
        'txtLoadCell22
        '
        Me.txtLoadCell22.Location = New System.Drawing.Point(254, 46)
        Me.txtLoadCell22.Name = "txtLoadCell22"
        Me.txtLoadCell22.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell22.TabIndex = 42
        '
        'txtLoadCell21
        '
        Me.txtLoadCell21.Location = New System.Drawing.Point(254, 20)
        Me.txtLoadCell21.Name = "txtLoadCell21"
        Me.txtLoadCell21.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell21.TabIndex = 41
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(185, 23)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(69, 13)
        Me.Label47.TabIndex = 40
        Me.Label47.Text = "Load Cell 21:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(11, 517)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(69, 13)
        Me.Label27.TabIndex = 39
        Me.Label27.Text = "Load Cell 20:"
        '
        'txtLoadCell20
        '
        Me.txtLoadCell20.Location = New System.Drawing.Point(80, 514)
        Me.txtLoadCell20.Name = "txtLoadCell20"
        Me.txtLoadCell20.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell20.TabIndex = 38
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(11, 491)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(69, 13)
        Me.Label26.TabIndex = 37
        Me.Label26.Text = "Load Cell 19:"
        '
        'txtLoadCell19
        '
        Me.txtLoadCell19.Location = New System.Drawing.Point(80, 488)
        Me.txtLoadCell19.Name = "txtLoadCell19"
        Me.txtLoadCell19.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell19.TabIndex = 36
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(11, 465)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(69, 13)
        Me.Label25.TabIndex = 35
        Me.Label25.Text = "Load Cell 18:"
        '
        'txtLoadCell18
        '
        Me.txtLoadCell18.Location = New System.Drawing.Point(80, 462)
        Me.txtLoadCell18.Name = "txtLoadCell18"
        Me.txtLoadCell18.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell18.TabIndex = 34
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(11, 439)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(69, 13)
        Me.Label24.TabIndex = 33
        Me.Label24.Text = "Load Cell 17:"
        '
        'txtLoadCell17
        '
        Me.txtLoadCell17.Location = New System.Drawing.Point(80, 436)
        Me.txtLoadCell17.Name = "txtLoadCell17"
        Me.txtLoadCell17.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell17.TabIndex = 32
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(11, 413)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(69, 13)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "Load Cell 16:"
        '
        'txtLoadCell16
        '
        Me.txtLoadCell16.Location = New System.Drawing.Point(80, 410)
        Me.txtLoadCell16.Name = "txtLoadCell16"
        Me.txtLoadCell16.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell16.TabIndex = 30
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(11, 387)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(69, 13)
        Me.Label22.TabIndex = 29
        Me.Label22.Text = "Load Cell 15:"
        '
        'txtLoadCell15
        '
        Me.txtLoadCell15.Location = New System.Drawing.Point(80, 384)
        Me.txtLoadCell15.Name = "txtLoadCell15"
        Me.txtLoadCell15.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell15.TabIndex = 28
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(11, 361)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 13)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "Load Cell 14:"
        '
        'txtLoadCell14
        '
        Me.txtLoadCell14.Location = New System.Drawing.Point(80, 358)
        Me.txtLoadCell14.Name = "txtLoadCell14"
        Me.txtLoadCell14.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell14.TabIndex = 26
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(11, 335)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(69, 13)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Load Cell 13:"
        '
        'txtLoadCell13
        '
        Me.txtLoadCell13.Location = New System.Drawing.Point(80, 332)
        Me.txtLoadCell13.Name = "txtLoadCell13"
        Me.txtLoadCell13.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell13.TabIndex = 24
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(11, 309)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 13)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "Load Cell 12:"
        '
        'txtLoadCell12
        '
        Me.txtLoadCell12.Location = New System.Drawing.Point(80, 306)
        Me.txtLoadCell12.Name = "txtLoadCell12"
        Me.txtLoadCell12.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell12.TabIndex = 22
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(11, 283)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(69, 13)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "Load Cell 11:"
        '
        'txtLoadCell11
        '
        Me.txtLoadCell11.Location = New System.Drawing.Point(80, 280)
        Me.txtLoadCell11.Name = "txtLoadCell11"
        Me.txtLoadCell11.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell11.TabIndex = 20
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(11, 257)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 13)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "Load Cell 10:"
        '
        'txtLoadCell10
        '
        Me.txtLoadCell10.Location = New System.Drawing.Point(80, 254)
        Me.txtLoadCell10.Name = "txtLoadCell10"
        Me.txtLoadCell10.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell10.TabIndex = 18
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(11, 231)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 13)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "Load Cell 9:"
        '
        'txtLoadCell9
        '
        Me.txtLoadCell9.Location = New System.Drawing.Point(80, 228)
        Me.txtLoadCell9.Name = "txtLoadCell9"
        Me.txtLoadCell9.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell9.TabIndex = 16
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(11, 205)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 13)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Load Cell 8:"
        '
        'txtLoadCell8
        '
        Me.txtLoadCell8.Location = New System.Drawing.Point(80, 202)
        Me.txtLoadCell8.Name = "txtLoadCell8"
        Me.txtLoadCell8.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell8.TabIndex = 14
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 179)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Load Cell 7:"
        '
        'txtLoadCell7
        '
        Me.txtLoadCell7.Location = New System.Drawing.Point(80, 176)
        Me.txtLoadCell7.Name = "txtLoadCell7"
        Me.txtLoadCell7.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell7.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 153)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Load Cell 6:"
        '
        'txtLoadCell6
        '
        Me.txtLoadCell6.Location = New System.Drawing.Point(80, 150)
        Me.txtLoadCell6.Name = "txtLoadCell6"
        Me.txtLoadCell6.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell6.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(11, 127)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Load Cell 5:"
        '
        'txtLoadCell5
        '
        Me.txtLoadCell5.Location = New System.Drawing.Point(80, 124)
        Me.txtLoadCell5.Name = "txtLoadCell5"
        Me.txtLoadCell5.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell5.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(11, 101)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Load Cell 4:"
        '
        'txtLoadCell4
        '
        Me.txtLoadCell4.Location = New System.Drawing.Point(80, 98)
        Me.txtLoadCell4.Name = "txtLoadCell4"
        Me.txtLoadCell4.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell4.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Load Cell 3:"
        '
        'txtLoadCell3
        '
        Me.txtLoadCell3.Location = New System.Drawing.Point(80, 72)
        Me.txtLoadCell3.Name = "txtLoadCell3"
        Me.txtLoadCell3.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell3.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Load Cell 2:"
        '
        'txtLoadCell2
        '
        Me.txtLoadCell2.Location = New System.Drawing.Point(80, 46)
        Me.txtLoadCell2.Name = "txtLoadCell2"
        Me.txtLoadCell2.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell2.TabIndex = 2
        '
        'txtLoadCell1
        '
        Me.txtLoadCell1.Location = New System.Drawing.Point(80, 20)
        Me.txtLoadCell1.Name = "txtLoadCell1"
        Me.txtLoadCell1.Size = New System.Drawing.Size(89, 20)
        Me.txtLoadCell1.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Load Cell 1:"
        '
        'gbManualOutputs
        '
        Me.gbManualOutputs.Controls.Add(Me.lblTemp)
        Me.gbManualOutputs.Controls.Add(Me.btnTableUpOutput)
        Me.gbManualOutputs.Controls.Add(Me.btnTableDownOutput)
        Me.gbManualOutputs.Controls.Add(Me.btnFanOutput)
        Me.gbManualOutputs.Controls.Add(Me.btnCycleStartRedOutput)
        Me.gbManualOutputs.Controls.Add(Me.btnCycleStartYellowOutput)
        Me.gbManualOutputs.Controls.Add(Me.btnCycleStartGreenOutput)
        Me.gbManualOutputs.Location = New System.Drawing.Point(549, 209)
        Me.gbManualOutputs.Name = "gbManualOutputs"
        Me.gbManualOutputs.Size = New System.Drawing.Size(269, 159)
        Me.gbManualOutputs.TabIndex = 2
        Me.gbManualOutputs.TabStop = False
        Me.gbManualOutputs.Text = "Manual Outputs"
        '
        'btnTableUpOutput
        '
        Me.btnTableUpOutput.Location = New System.Drawing.Point(144, 119)
        Me.btnTableUpOutput.Name = "btnTableUpOutput"
        Me.btnTableUpOutput.Size = New System.Drawing.Size(104, 25)
        Me.btnTableUpOutput.TabIndex = 14
        Me.btnTableUpOutput.Text = "Table Up"
        Me.btnTableUpOutput.UseVisualStyleBackColor = True
        '
        'btnTableDownOutput
        '
        Me.btnTableDownOutput.Location = New System.Drawing.Point(20, 119)
        Me.btnTableDownOutput.Name = "btnTableDownOutput"
        Me.btnTableDownOutput.Size = New System.Drawing.Size(104, 25)
        Me.btnTableDownOutput.TabIndex = 13
        Me.btnTableDownOutput.Text = "Table Down"
        Me.btnTableDownOutput.UseVisualStyleBackColor = True
        '
        'btnFanOutput
        '
        Me.btnFanOutput.Location = New System.Drawing.Point(20, 88)
        Me.btnFanOutput.Name = "btnFanOutput"
        Me.btnFanOutput.Size = New System.Drawing.Size(104, 25)
        Me.btnFanOutput.TabIndex = 12
        Me.btnFanOutput.Text = "Fan"
        Me.btnFanOutput.UseVisualStyleBackColor = True
        '
        'btnCycleStartRedOutput
        '
        Me.btnCycleStartRedOutput.Location = New System.Drawing.Point(20, 57)
        Me.btnCycleStartRedOutput.Name = "btnCycleStartRedOutput"
        Me.btnCycleStartRedOutput.Size = New System.Drawing.Size(104, 25)
        Me.btnCycleStartRedOutput.TabIndex = 11
        Me.btnCycleStartRedOutput.Text = "Cycle Start Red"
        Me.btnCycleStartRedOutput.UseVisualStyleBackColor = True
        '
        'btnCycleStartYellowOutput
        '
        Me.btnCycleStartYellowOutput.Location = New System.Drawing.Point(144, 26)
        Me.btnCycleStartYellowOutput.Name = "btnCycleStartYellowOutput"
        Me.btnCycleStartYellowOutput.Size = New System.Drawing.Size(104, 25)
        Me.btnCycleStartYellowOutput.TabIndex = 10
        Me.btnCycleStartYellowOutput.Text = "Cycle Start Yellow"
        Me.btnCycleStartYellowOutput.UseVisualStyleBackColor = True
        '
        'btnCycleStartGreenOutput
        '
        Me.btnCycleStartGreenOutput.Location = New System.Drawing.Point(20, 26)
        Me.btnCycleStartGreenOutput.Name = "btnCycleStartGreenOutput"
        Me.btnCycleStartGreenOutput.Size = New System.Drawing.Size(104, 25)
        Me.btnCycleStartGreenOutput.TabIndex = 9
        Me.btnCycleStartGreenOutput.Text = "Cycle Start Green"
        Me.btnCycleStartGreenOutput.UseVisualStyleBackColor = True
        '
        'lblFault
        '
        Me.lblFault.BackColor = System.Drawing.Color.Red
        Me.lblFault.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFault.ForeColor = System.Drawing.Color.White
        Me.lblFault.Location = New System.Drawing.Point(549, 383)
        Me.lblFault.Name = "lblFault"
        Me.lblFault.Size = New System.Drawing.Size(268, 203)
        Me.lblFault.TabIndex = 3
        Me.lblFault.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgData
        '
        Me.dgData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgData.Location = New System.Drawing.Point(-1, 599)
        Me.dgData.Name = "dgData"
        Me.dgData.Size = New System.Drawing.Size(815, 307)
        Me.dgData.TabIndex = 4
        '
        'lblTemp
        '
        Me.lblTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTemp.Location = New System.Drawing.Point(144, 75)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(104, 22)
        Me.lblTemp.TabIndex = 15
        Me.lblTemp.Text = "TEMP"
        Me.lblTemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(826, 918)
        Me.Controls.Add(Me.dgData)
        Me.Controls.Add(Me.lblFault)
        Me.Controls.Add(Me.gbManualOutputs)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gbManualInputs)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Main"
        Me.Text = "Waypoint Crucible Weigh Station"
        Me.gbManualInputs.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbManualOutputs.ResumeLayout(False)
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
