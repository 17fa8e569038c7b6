Partial Class frmSampleRate
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.cmdSave = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.fraRateControlMethod = New System.Windows.Forms.GroupBox
		Me.lblPer = New System.Windows.Forms.Label
		Me.lstRate = New System.Windows.Forms.ComboBox
		Me.lstUnits = New System.Windows.Forms.ComboBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.chkLatchedESD = New System.Windows.Forms.CheckBox
		Me.optFlowBased = New System.Windows.Forms.RadioButton
		Me.optTimeBased = New System.Windows.Forms.RadioButton
		Me.fraFlowInput = New System.Windows.Forms.GroupBox
		Me.chkSquareRoot = New System.Windows.Forms.CheckBox
		Me.lblResistor = New System.Windows.Forms.Label
		Me.fraVoltsScale = New System.Windows.Forms.Panel
		Me.lblPercentFlow = New System.Windows.Forms.Label
		Me.lblUnitsAvgFlow = New System.Windows.Forms.Label
		Me.txtAverageFlow = New System.Windows.Forms.TextBox
		Me.Label18 = New System.Windows.Forms.Label
		Me.lblUnitsVoltsLow = New System.Windows.Forms.Label
		Me.txtScaleLow = New System.Windows.Forms.TextBox
		Me.lblUnitsVoltsHigh = New System.Windows.Forms.Label
		Me.txtScaleHigh = New System.Windows.Forms.TextBox
		Me.lblHighFlow = New System.Windows.Forms.Label
		Me.lblLowFlow = New System.Windows.Forms.Label
		Me.fraPulseScale = New System.Windows.Forms.Panel
		Me.lblUnitsPulse = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.lstPulseTrigger = New System.Windows.Forms.ComboBox
		Me.txtPulseScale = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.optCurrent = New System.Windows.Forms.RadioButton
		Me.optVolts = New System.Windows.Forms.RadioButton
		Me.optPulses = New System.Windows.Forms.RadioButton
		Me.fraSamplingParameters = New System.Windows.Forms.GroupBox
		Me.txtSampleFor = New System.Windows.Forms.NumericUpDown
		Me.lblSampleForUnits = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.lblUnitsDailyFlow = New System.Windows.Forms.Label
		Me.lblUnits = New System.Windows.Forms.Label
		Me.lblSecondsBetweenSamples = New System.Windows.Forms.Label
		Me.lblPresetBetweenSamples = New System.Windows.Forms.Label
		Me.lblNumberOfSamples = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.txtBiteSize = New System.Windows.Forms.TextBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.txtVolumeBetweenSamples = New System.Windows.Forms.TextBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.txtAverageDailyFlow = New System.Windows.Forms.TextBox
		Me.txtDaysInPeriod = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.chk80Percent = New System.Windows.Forms.CheckBox
		Me.lstCylinderSize = New System.Windows.Forms.ComboBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.lblTagName = New System.Windows.Forms.Label
		Me.fraRateControlMethod.SuspendLayout()
		Me.fraFlowInput.SuspendLayout()
		Me.fraVoltsScale.SuspendLayout()
		Me.fraPulseScale.SuspendLayout()
		Me.fraSamplingParameters.SuspendLayout()
		CType(Me.txtSampleFor, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmdSave
		'
		Me.cmdSave.Location = New System.Drawing.Point(528, 456)
		Me.cmdSave.Name = "cmdSave"
		Me.cmdSave.Size = New System.Drawing.Size(80, 24)
		Me.cmdSave.TabIndex = 21
		Me.cmdSave.Text = "&Save"
		'
		'cmdCancel
		'
		Me.cmdCancel.Location = New System.Drawing.Point(440, 456)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.Size = New System.Drawing.Size(80, 24)
		Me.cmdCancel.TabIndex = 20
		Me.cmdCancel.Text = "&Cancel"
		'
		'fraRateControlMethod
		'
		Me.fraRateControlMethod.Controls.Add(Me.lblPer)
		Me.fraRateControlMethod.Controls.Add(Me.lstRate)
		Me.fraRateControlMethod.Controls.Add(Me.lstUnits)
		Me.fraRateControlMethod.Controls.Add(Me.Label2)
		Me.fraRateControlMethod.Controls.Add(Me.chkLatchedESD)
		Me.fraRateControlMethod.Controls.Add(Me.optFlowBased)
		Me.fraRateControlMethod.Controls.Add(Me.optTimeBased)
		Me.fraRateControlMethod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.fraRateControlMethod.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraRateControlMethod.Location = New System.Drawing.Point(16, 16)
		Me.fraRateControlMethod.Name = "fraRateControlMethod"
		Me.fraRateControlMethod.Size = New System.Drawing.Size(128, 184)
		Me.fraRateControlMethod.TabIndex = 3
		Me.fraRateControlMethod.TabStop = False
		Me.fraRateControlMethod.Text = "Rate Control Method"
		'
		'lblPer
		'
		Me.lblPer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPer.Location = New System.Drawing.Point(16, 104)
		Me.lblPer.Name = "lblPer"
		Me.lblPer.Size = New System.Drawing.Size(40, 16)
		Me.lblPer.TabIndex = 91
		Me.lblPer.Text = "Per"
		Me.lblPer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lstRate
		'
		Me.lstRate.BackColor = System.Drawing.SystemColors.Window
		Me.lstRate.Items.AddRange(New Object() {"Second", "Minute", "Hour", "Day"})
		Me.lstRate.Location = New System.Drawing.Point(16, 120)
		Me.lstRate.Name = "lstRate"
		Me.lstRate.Size = New System.Drawing.Size(88, 21)
		Me.lstRate.TabIndex = 3
		Me.lstRate.Text = "Hour"
		'
		'lstUnits
		'
		Me.lstUnits.BackColor = System.Drawing.SystemColors.Window
		Me.lstUnits.Items.AddRange(New Object() {"MMCF", "MCF", "Barrels", "Gallons", "Pounds"})
		Me.lstUnits.Location = New System.Drawing.Point(16, 80)
		Me.lstUnits.Name = "lstUnits"
		Me.lstUnits.Size = New System.Drawing.Size(88, 21)
		Me.lstUnits.TabIndex = 2
		Me.lstUnits.Text = "MMCF"
		'
		'Label2
		'
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(16, 64)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(88, 16)
		Me.Label2.TabIndex = 82
		Me.Label2.Text = "Flow Units:"
		'
		'chkLatchedESD
		'
		Me.chkLatchedESD.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkLatchedESD.Location = New System.Drawing.Point(8, 160)
		Me.chkLatchedESD.Name = "chkLatchedESD"
		Me.chkLatchedESD.Size = New System.Drawing.Size(96, 16)
		Me.chkLatchedESD.TabIndex = 4
		Me.chkLatchedESD.Text = "Latched ESD"
		'
		'optFlowBased
		'
		Me.optFlowBased.Checked = True
		Me.optFlowBased.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optFlowBased.Location = New System.Drawing.Point(16, 24)
		Me.optFlowBased.Name = "optFlowBased"
		Me.optFlowBased.Size = New System.Drawing.Size(88, 16)
		Me.optFlowBased.TabIndex = 0
		Me.optFlowBased.TabStop = True
		Me.optFlowBased.Text = "Flow Based"
		'
		'optTimeBased
		'
		Me.optTimeBased.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTimeBased.Location = New System.Drawing.Point(16, 40)
		Me.optTimeBased.Name = "optTimeBased"
		Me.optTimeBased.Size = New System.Drawing.Size(88, 16)
		Me.optTimeBased.TabIndex = 1
		Me.optTimeBased.Text = "Time Based"
		'
		'fraFlowInput
		'
		Me.fraFlowInput.Controls.Add(Me.chkSquareRoot)
		Me.fraFlowInput.Controls.Add(Me.lblResistor)
		Me.fraFlowInput.Controls.Add(Me.fraVoltsScale)
		Me.fraFlowInput.Controls.Add(Me.fraPulseScale)
		Me.fraFlowInput.Controls.Add(Me.optCurrent)
		Me.fraFlowInput.Controls.Add(Me.optVolts)
		Me.fraFlowInput.Controls.Add(Me.optPulses)
		Me.fraFlowInput.Cursor = System.Windows.Forms.Cursors.Default
		Me.fraFlowInput.ForeColor = System.Drawing.Color.Blue
		Me.fraFlowInput.Location = New System.Drawing.Point(152, 16)
		Me.fraFlowInput.Name = "fraFlowInput"
		Me.fraFlowInput.Size = New System.Drawing.Size(456, 184)
		Me.fraFlowInput.TabIndex = 11
		Me.fraFlowInput.TabStop = False
		Me.fraFlowInput.Text = "Flow Input"
		'
		'chkSquareRoot
		'
		Me.chkSquareRoot.Location = New System.Drawing.Point(8, 80)
		Me.chkSquareRoot.Name = "chkSquareRoot"
		Me.chkSquareRoot.Size = New System.Drawing.Size(88, 16)
		Me.chkSquareRoot.TabIndex = 98
		Me.chkSquareRoot.Text = "Square Root"
		'
		'lblResistor
		'
		Me.lblResistor.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblResistor.ForeColor = System.Drawing.SystemColors.Highlight
		Me.lblResistor.Location = New System.Drawing.Point(8, 160)
		Me.lblResistor.Name = "lblResistor"
		Me.lblResistor.Size = New System.Drawing.Size(240, 16)
		Me.lblResistor.TabIndex = 75
		Me.lblResistor.Text = "250 ohm resistor required across FLOW input."
		Me.lblResistor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblResistor.Visible = False
		'
		'fraVoltsScale
		'
		Me.fraVoltsScale.Controls.Add(Me.lblPercentFlow)
		Me.fraVoltsScale.Controls.Add(Me.lblUnitsAvgFlow)
		Me.fraVoltsScale.Controls.Add(Me.txtAverageFlow)
		Me.fraVoltsScale.Controls.Add(Me.Label18)
		Me.fraVoltsScale.Controls.Add(Me.lblUnitsVoltsLow)
		Me.fraVoltsScale.Controls.Add(Me.txtScaleLow)
		Me.fraVoltsScale.Controls.Add(Me.lblUnitsVoltsHigh)
		Me.fraVoltsScale.Controls.Add(Me.txtScaleHigh)
		Me.fraVoltsScale.Controls.Add(Me.lblHighFlow)
		Me.fraVoltsScale.Controls.Add(Me.lblLowFlow)
		Me.fraVoltsScale.Location = New System.Drawing.Point(120, 88)
		Me.fraVoltsScale.Name = "fraVoltsScale"
		Me.fraVoltsScale.Size = New System.Drawing.Size(320, 96)
		Me.fraVoltsScale.TabIndex = 74
		'
		'lblPercentFlow
		'
		Me.lblPercentFlow.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPercentFlow.Location = New System.Drawing.Point(120, 80)
		Me.lblPercentFlow.Name = "lblPercentFlow"
		Me.lblPercentFlow.Size = New System.Drawing.Size(72, 16)
		Me.lblPercentFlow.TabIndex = 96
		Me.lblPercentFlow.Text = "50%"
		Me.lblPercentFlow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblUnitsAvgFlow
		'
		Me.lblUnitsAvgFlow.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblUnitsAvgFlow.Location = New System.Drawing.Point(192, 56)
		Me.lblUnitsAvgFlow.Name = "lblUnitsAvgFlow"
		Me.lblUnitsAvgFlow.Size = New System.Drawing.Size(120, 16)
		Me.lblUnitsAvgFlow.TabIndex = 95
		Me.lblUnitsAvgFlow.Text = "MMCF / Hour"
		Me.lblUnitsAvgFlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtAverageFlow
		'
		Me.txtAverageFlow.Location = New System.Drawing.Point(120, 56)
		Me.txtAverageFlow.Name = "txtAverageFlow"
		Me.txtAverageFlow.Size = New System.Drawing.Size(64, 20)
		Me.txtAverageFlow.TabIndex = 12
		Me.txtAverageFlow.Text = "50"
		Me.txtAverageFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label18
		'
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(16, 56)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(104, 16)
		Me.Label18.TabIndex = 93
		Me.Label18.Text = "Average Flow Rate:"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblUnitsVoltsLow
		'
		Me.lblUnitsVoltsLow.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblUnitsVoltsLow.Location = New System.Drawing.Point(192, 8)
		Me.lblUnitsVoltsLow.Name = "lblUnitsVoltsLow"
		Me.lblUnitsVoltsLow.Size = New System.Drawing.Size(120, 16)
		Me.lblUnitsVoltsLow.TabIndex = 92
		Me.lblUnitsVoltsLow.Text = "MMCF / Hour"
		Me.lblUnitsVoltsLow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtScaleLow
		'
		Me.txtScaleLow.Location = New System.Drawing.Point(120, 8)
		Me.txtScaleLow.Name = "txtScaleLow"
		Me.txtScaleLow.Size = New System.Drawing.Size(64, 20)
		Me.txtScaleLow.TabIndex = 10
		Me.txtScaleLow.Text = "0"
		Me.txtScaleLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'lblUnitsVoltsHigh
		'
		Me.lblUnitsVoltsHigh.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblUnitsVoltsHigh.Location = New System.Drawing.Point(192, 32)
		Me.lblUnitsVoltsHigh.Name = "lblUnitsVoltsHigh"
		Me.lblUnitsVoltsHigh.Size = New System.Drawing.Size(120, 16)
		Me.lblUnitsVoltsHigh.TabIndex = 88
		Me.lblUnitsVoltsHigh.Text = "MMCF / Hour"
		Me.lblUnitsVoltsHigh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtScaleHigh
		'
		Me.txtScaleHigh.Location = New System.Drawing.Point(120, 32)
		Me.txtScaleHigh.Name = "txtScaleHigh"
		Me.txtScaleHigh.Size = New System.Drawing.Size(64, 20)
		Me.txtScaleHigh.TabIndex = 11
		Me.txtScaleHigh.Text = "100"
		Me.txtScaleHigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'lblHighFlow
		'
		Me.lblHighFlow.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHighFlow.Location = New System.Drawing.Point(16, 32)
		Me.lblHighFlow.Name = "lblHighFlow"
		Me.lblHighFlow.Size = New System.Drawing.Size(96, 16)
		Me.lblHighFlow.TabIndex = 84
		Me.lblHighFlow.Text = "5 Volts (100%)  ="
		Me.lblHighFlow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblLowFlow
		'
		Me.lblLowFlow.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLowFlow.Location = New System.Drawing.Point(16, 8)
		Me.lblLowFlow.Name = "lblLowFlow"
		Me.lblLowFlow.Size = New System.Drawing.Size(96, 16)
		Me.lblLowFlow.TabIndex = 81
		Me.lblLowFlow.Text = "1 Volt (0%)  ="
		Me.lblLowFlow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fraPulseScale
		'
		Me.fraPulseScale.Controls.Add(Me.lblUnitsPulse)
		Me.fraPulseScale.Controls.Add(Me.Label5)
		Me.fraPulseScale.Controls.Add(Me.lstPulseTrigger)
		Me.fraPulseScale.Controls.Add(Me.txtPulseScale)
		Me.fraPulseScale.Controls.Add(Me.Label3)
		Me.fraPulseScale.Location = New System.Drawing.Point(120, 8)
		Me.fraPulseScale.Name = "fraPulseScale"
		Me.fraPulseScale.Size = New System.Drawing.Size(320, 80)
		Me.fraPulseScale.TabIndex = 73
		'
		'lblUnitsPulse
		'
		Me.lblUnitsPulse.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblUnitsPulse.Location = New System.Drawing.Point(224, 16)
		Me.lblUnitsPulse.Name = "lblUnitsPulse"
		Me.lblUnitsPulse.Size = New System.Drawing.Size(72, 16)
		Me.lblUnitsPulse.TabIndex = 80
		Me.lblUnitsPulse.Text = "MMCF"
		Me.lblUnitsPulse.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'Label5
		'
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(32, 40)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(112, 16)
		Me.Label5.TabIndex = 79
		Me.Label5.Text = "Pulse Trigger Level:"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'lstPulseTrigger
		'
		Me.lstPulseTrigger.Location = New System.Drawing.Point(144, 40)
		Me.lstPulseTrigger.Name = "lstPulseTrigger"
		Me.lstPulseTrigger.Size = New System.Drawing.Size(72, 21)
		Me.lstPulseTrigger.TabIndex = 9
		Me.lstPulseTrigger.Text = "1.0V"
		'
		'txtPulseScale
		'
		Me.txtPulseScale.Location = New System.Drawing.Point(144, 16)
		Me.txtPulseScale.Name = "txtPulseScale"
		Me.txtPulseScale.Size = New System.Drawing.Size(72, 20)
		Me.txtPulseScale.TabIndex = 8
		Me.txtPulseScale.Text = "0.001"
		'
		'Label3
		'
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(64, 16)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(72, 16)
		Me.Label3.TabIndex = 75
		Me.Label3.Text = "1 Pulse = "
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'optCurrent
		'
		Me.optCurrent.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optCurrent.Location = New System.Drawing.Point(16, 56)
		Me.optCurrent.Name = "optCurrent"
		Me.optCurrent.Size = New System.Drawing.Size(72, 16)
		Me.optCurrent.TabIndex = 7
		Me.optCurrent.Text = "4 - 20 mA"
		'
		'optVolts
		'
		Me.optVolts.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optVolts.Location = New System.Drawing.Point(16, 40)
		Me.optVolts.Name = "optVolts"
		Me.optVolts.Size = New System.Drawing.Size(80, 16)
		Me.optVolts.TabIndex = 6
		Me.optVolts.Text = "1 - 5 Volts"
		'
		'optPulses
		'
		Me.optPulses.Checked = True
		Me.optPulses.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPulses.Location = New System.Drawing.Point(16, 24)
		Me.optPulses.Name = "optPulses"
		Me.optPulses.Size = New System.Drawing.Size(64, 16)
		Me.optPulses.TabIndex = 5
		Me.optPulses.TabStop = True
		Me.optPulses.Text = "Pulses"
		'
		'fraSamplingParameters
		'
		Me.fraSamplingParameters.Controls.Add(Me.txtSampleFor)
		Me.fraSamplingParameters.Controls.Add(Me.lblSampleForUnits)
		Me.fraSamplingParameters.Controls.Add(Me.Label15)
		Me.fraSamplingParameters.Controls.Add(Me.Label1)
		Me.fraSamplingParameters.Controls.Add(Me.Label6)
		Me.fraSamplingParameters.Controls.Add(Me.lblUnitsDailyFlow)
		Me.fraSamplingParameters.Controls.Add(Me.lblUnits)
		Me.fraSamplingParameters.Controls.Add(Me.lblSecondsBetweenSamples)
		Me.fraSamplingParameters.Controls.Add(Me.lblPresetBetweenSamples)
		Me.fraSamplingParameters.Controls.Add(Me.lblNumberOfSamples)
		Me.fraSamplingParameters.Controls.Add(Me.Label14)
		Me.fraSamplingParameters.Controls.Add(Me.Label13)
		Me.fraSamplingParameters.Controls.Add(Me.Label12)
		Me.fraSamplingParameters.Controls.Add(Me.Label11)
		Me.fraSamplingParameters.Controls.Add(Me.txtBiteSize)
		Me.fraSamplingParameters.Controls.Add(Me.Label10)
		Me.fraSamplingParameters.Controls.Add(Me.txtVolumeBetweenSamples)
		Me.fraSamplingParameters.Controls.Add(Me.Label9)
		Me.fraSamplingParameters.Controls.Add(Me.txtAverageDailyFlow)
		Me.fraSamplingParameters.Controls.Add(Me.txtDaysInPeriod)
		Me.fraSamplingParameters.Controls.Add(Me.Label8)
		Me.fraSamplingParameters.Controls.Add(Me.chk80Percent)
		Me.fraSamplingParameters.Controls.Add(Me.lstCylinderSize)
		Me.fraSamplingParameters.Controls.Add(Me.Label7)
		Me.fraSamplingParameters.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraSamplingParameters.Location = New System.Drawing.Point(16, 208)
		Me.fraSamplingParameters.Name = "fraSamplingParameters"
		Me.fraSamplingParameters.Size = New System.Drawing.Size(592, 240)
		Me.fraSamplingParameters.TabIndex = 13
		Me.fraSamplingParameters.TabStop = False
		Me.fraSamplingParameters.Text = "Sampling Parameters"
		'
		'txtSampleFor
		'
		Me.txtSampleFor.Location = New System.Drawing.Point(448, 192)
		Me.txtSampleFor.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
		Me.txtSampleFor.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.txtSampleFor.Name = "txtSampleFor"
		Me.txtSampleFor.Size = New System.Drawing.Size(40, 20)
		Me.txtSampleFor.TabIndex = 83
		Me.txtSampleFor.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'lblSampleForUnits
		'
		Me.lblSampleForUnits.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSampleForUnits.Location = New System.Drawing.Point(496, 192)
		Me.lblSampleForUnits.Name = "lblSampleForUnits"
		Me.lblSampleForUnits.Size = New System.Drawing.Size(72, 16)
		Me.lblSampleForUnits.TabIndex = 82
		Me.lblSampleForUnits.Text = "Seconds"
		Me.lblSampleForUnits.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'Label15
		'
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(376, 192)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(64, 16)
		Me.Label15.TabIndex = 81
		Me.Label15.Text = "Sample for"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'Label1
		'
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
		Me.Label1.Location = New System.Drawing.Point(360, 120)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(32, 16)
		Me.Label1.TabIndex = 79
		Me.Label1.Text = "Info..."
		'
		'Label6
		'
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(448, 64)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(120, 16)
		Me.Label6.TabIndex = 78
		Me.Label6.Text = "Interceptor 0.5cc Max"
		'
		'lblUnitsDailyFlow
		'
		Me.lblUnitsDailyFlow.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblUnitsDailyFlow.Location = New System.Drawing.Point(360, 72)
		Me.lblUnitsDailyFlow.Name = "lblUnitsDailyFlow"
		Me.lblUnitsDailyFlow.Size = New System.Drawing.Size(72, 16)
		Me.lblUnitsDailyFlow.TabIndex = 72
		Me.lblUnitsDailyFlow.Text = "MMCF"
		Me.lblUnitsDailyFlow.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'lblUnits
		'
		Me.lblUnits.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblUnits.Location = New System.Drawing.Point(360, 96)
		Me.lblUnits.Name = "lblUnits"
		Me.lblUnits.Size = New System.Drawing.Size(72, 16)
		Me.lblUnits.TabIndex = 66
		Me.lblUnits.Text = "MMCF"
		Me.lblUnits.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'lblSecondsBetweenSamples
		'
		Me.lblSecondsBetweenSamples.BackColor = System.Drawing.SystemColors.ControlLight
		Me.lblSecondsBetweenSamples.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblSecondsBetweenSamples.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSecondsBetweenSamples.Location = New System.Drawing.Point(264, 192)
		Me.lblSecondsBetweenSamples.Name = "lblSecondsBetweenSamples"
		Me.lblSecondsBetweenSamples.Size = New System.Drawing.Size(88, 20)
		Me.lblSecondsBetweenSamples.TabIndex = 64
		Me.lblSecondsBetweenSamples.Text = "864"
		Me.lblSecondsBetweenSamples.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblPresetBetweenSamples
		'
		Me.lblPresetBetweenSamples.BackColor = System.Drawing.SystemColors.ControlLight
		Me.lblPresetBetweenSamples.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblPresetBetweenSamples.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPresetBetweenSamples.Location = New System.Drawing.Point(264, 168)
		Me.lblPresetBetweenSamples.Name = "lblPresetBetweenSamples"
		Me.lblPresetBetweenSamples.Size = New System.Drawing.Size(88, 20)
		Me.lblPresetBetweenSamples.TabIndex = 63
		Me.lblPresetBetweenSamples.Text = "00:14:24"
		Me.lblPresetBetweenSamples.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblNumberOfSamples
		'
		Me.lblNumberOfSamples.BackColor = System.Drawing.SystemColors.ControlLight
		Me.lblNumberOfSamples.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblNumberOfSamples.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNumberOfSamples.Location = New System.Drawing.Point(264, 144)
		Me.lblNumberOfSamples.Name = "lblNumberOfSamples"
		Me.lblNumberOfSamples.Size = New System.Drawing.Size(88, 20)
		Me.lblNumberOfSamples.TabIndex = 62
		Me.lblNumberOfSamples.Text = "3,100"
		Me.lblNumberOfSamples.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label14
		'
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(112, 192)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(152, 16)
		Me.Label14.TabIndex = 61
		Me.Label14.Text = "Seconds Between Samples:"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'Label13
		'
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(128, 168)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(136, 16)
		Me.Label13.TabIndex = 60
		Me.Label13.Text = "Preset Between Samples:"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'Label12
		'
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(104, 144)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(160, 16)
		Me.Label12.TabIndex = 59
		Me.Label12.Text = "Number of Samples in Period:"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'Label11
		'
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(120, 120)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(144, 16)
		Me.Label11.TabIndex = 58
		Me.Label11.Text = "Bite Size in cc's:"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'txtBiteSize
		'
		Me.txtBiteSize.Location = New System.Drawing.Point(264, 120)
		Me.txtBiteSize.Name = "txtBiteSize"
		Me.txtBiteSize.Size = New System.Drawing.Size(88, 20)
		Me.txtBiteSize.TabIndex = 19
		Me.txtBiteSize.Text = "0.097"
		'
		'Label10
		'
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(120, 96)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(144, 16)
		Me.Label10.TabIndex = 56
		Me.Label10.Text = "Volume between samples:"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'txtVolumeBetweenSamples
		'
		Me.txtVolumeBetweenSamples.Location = New System.Drawing.Point(264, 96)
		Me.txtVolumeBetweenSamples.Name = "txtVolumeBetweenSamples"
		Me.txtVolumeBetweenSamples.Size = New System.Drawing.Size(88, 20)
		Me.txtVolumeBetweenSamples.TabIndex = 18
		Me.txtVolumeBetweenSamples.Text = "15"
		'
		'Label9
		'
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(120, 72)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(144, 16)
		Me.Label9.TabIndex = 54
		Me.Label9.Text = "Average Daily Flow:"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'txtAverageDailyFlow
		'
		Me.txtAverageDailyFlow.Location = New System.Drawing.Point(264, 72)
		Me.txtAverageDailyFlow.Name = "txtAverageDailyFlow"
		Me.txtAverageDailyFlow.Size = New System.Drawing.Size(88, 20)
		Me.txtAverageDailyFlow.TabIndex = 17
		Me.txtAverageDailyFlow.Tag = "0"
		Me.txtAverageDailyFlow.Text = "100"
		'
		'txtDaysInPeriod
		'
		Me.txtDaysInPeriod.Location = New System.Drawing.Point(264, 48)
		Me.txtDaysInPeriod.Name = "txtDaysInPeriod"
		Me.txtDaysInPeriod.Size = New System.Drawing.Size(88, 20)
		Me.txtDaysInPeriod.TabIndex = 16
		Me.txtDaysInPeriod.Text = "30"
		'
		'Label8
		'
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(120, 48)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(144, 16)
		Me.Label8.TabIndex = 50
		Me.Label8.Text = "Days in Sample Period:"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'chk80Percent
		'
		Me.chk80Percent.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chk80Percent.Location = New System.Drawing.Point(360, 24)
		Me.chk80Percent.Name = "chk80Percent"
		Me.chk80Percent.Size = New System.Drawing.Size(64, 16)
		Me.chk80Percent.TabIndex = 15
		Me.chk80Percent.Text = "80% Fill"
		'
		'lstCylinderSize
		'
		Me.lstCylinderSize.Items.AddRange(New Object() {"50 cc", "100 cc", "150 cc", "300 cc", "500 cc", "1000 cc", "1.5 gal", "3 gal", "5 gal", "7 gal"})
		Me.lstCylinderSize.Location = New System.Drawing.Point(264, 24)
		Me.lstCylinderSize.Name = "lstCylinderSize"
		Me.lstCylinderSize.Size = New System.Drawing.Size(88, 21)
		Me.lstCylinderSize.TabIndex = 14
		Me.lstCylinderSize.Text = "300 cc"
		'
		'Label7
		'
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(120, 24)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(144, 16)
		Me.Label7.TabIndex = 47
		Me.Label7.Text = "Sample Cylinder Size:"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'lblTagName
		'
		Me.lblTagName.Location = New System.Drawing.Point(8, 464)
		Me.lblTagName.Name = "lblTagName"
		Me.lblTagName.Size = New System.Drawing.Size(416, 16)
		Me.lblTagName.TabIndex = 22
		Me.lblTagName.Text = "Tag or File Name"
		'
		'frmSampleRate
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(632, 508)
		Me.ControlBox = False
		Me.Controls.Add(Me.lblTagName)
		Me.Controls.Add(Me.fraSamplingParameters)
		Me.Controls.Add(Me.fraFlowInput)
		Me.Controls.Add(Me.fraRateControlMethod)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdSave)
		Me.Cursor = System.Windows.Forms.Cursors.Hand
		Me.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.HelpButton = True
		Me.Name = "frmSampleRate"
		Me.Padding = New System.Windows.Forms.Padding(10)
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Sample Rate Setup"
		Me.TopMost = True
		Me.fraRateControlMethod.ResumeLayout(False)
		Me.fraFlowInput.ResumeLayout(False)
		Me.fraVoltsScale.ResumeLayout(False)
		Me.fraVoltsScale.PerformLayout()
		Me.fraPulseScale.ResumeLayout(False)
		Me.fraPulseScale.PerformLayout()
		Me.fraSamplingParameters.ResumeLayout(False)
		Me.fraSamplingParameters.PerformLayout()
		CType(Me.txtSampleFor, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents lstCylinderSize As System.Windows.Forms.ComboBox
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents fraRateControlMethod As System.Windows.Forms.GroupBox
	Friend WithEvents optFlowBased As System.Windows.Forms.RadioButton
	Friend WithEvents optTimeBased As System.Windows.Forms.RadioButton
	Friend WithEvents fraFlowInput As System.Windows.Forms.GroupBox
	Friend WithEvents optCurrent As System.Windows.Forms.RadioButton
	Friend WithEvents optVolts As System.Windows.Forms.RadioButton
	Friend WithEvents optPulses As System.Windows.Forms.RadioButton
	Friend WithEvents fraSamplingParameters As System.Windows.Forms.GroupBox
	Friend WithEvents lblUnits As System.Windows.Forms.Label
	Friend WithEvents lblPresetBetweenSamples As System.Windows.Forms.Label
	Friend WithEvents lblNumberOfSamples As System.Windows.Forms.Label
	Friend WithEvents txtVolumeBetweenSamples As System.Windows.Forms.TextBox
	Friend WithEvents txtAverageDailyFlow As System.Windows.Forms.TextBox
	Friend WithEvents txtDaysInPeriod As System.Windows.Forms.TextBox
	Friend WithEvents chk80Percent As System.Windows.Forms.CheckBox
	Friend WithEvents cmdSave As System.Windows.Forms.Button
	Friend WithEvents lblUnitsDailyFlow As System.Windows.Forms.Label
	Friend WithEvents fraPulseScale As System.Windows.Forms.Panel
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents fraVoltsScale As System.Windows.Forms.Panel
	Friend WithEvents lblHighFlow As System.Windows.Forms.Label
	Friend WithEvents lblLowFlow As System.Windows.Forms.Label
	Friend WithEvents txtPulseScale As System.Windows.Forms.TextBox
	Friend WithEvents lblSecondsBetweenSamples As System.Windows.Forms.Label
	Friend WithEvents txtBiteSize As System.Windows.Forms.TextBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents lstUnits As System.Windows.Forms.ComboBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents lblUnitsVoltsLow As System.Windows.Forms.Label
	Friend WithEvents lblUnitsVoltsHigh As System.Windows.Forms.Label
	Friend WithEvents lblUnitsPulse As System.Windows.Forms.Label
	Friend WithEvents lstRate As System.Windows.Forms.ComboBox
	Friend WithEvents lblUnitsAvgFlow As System.Windows.Forms.Label
	Friend WithEvents txtAverageFlow As System.Windows.Forms.TextBox
	Friend WithEvents txtScaleLow As System.Windows.Forms.TextBox
	Friend WithEvents txtScaleHigh As System.Windows.Forms.TextBox
	Friend WithEvents lstPulseTrigger As System.Windows.Forms.ComboBox
	Friend WithEvents lblResistor As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents lblPer As System.Windows.Forms.Label
	Friend WithEvents lblPercentFlow As System.Windows.Forms.Label
	Friend WithEvents chkSquareRoot As System.Windows.Forms.CheckBox
	Friend WithEvents lblTagName As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents lblSampleForUnits As System.Windows.Forms.Label
	Friend WithEvents chkLatchedESD As System.Windows.Forms.CheckBox
	Friend WithEvents txtSampleFor As System.Windows.Forms.NumericUpDown
#End Region 
End Class
