Option Strict Off
Option Explicit On

Imports System.ComponentModel

Partial Class frmRHE12Setup
	Inherits MdiChildForm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRHE12Setup))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblAnalogSpanValue = New System.Windows.Forms.Label()
        Me.lblBasicSetup = New System.Windows.Forms.Label()
        Me.cmdSetupDownload = New System.Windows.Forms.Button()
        Me.cmdSetupDefault = New System.Windows.Forms.Button()
        Me.grbRange = New System.Windows.Forms.GroupBox()
        Me.lblFlowLowCutoff = New System.Windows.Forms.Label()
        Me.lblFlowUnits = New System.Windows.Forms.Label()
        Me.lblFlowRange = New System.Windows.Forms.Label()
        Me.cmbCutoff = New System.Windows.Forms.ComboBox()
        Me.cmbUnits = New System.Windows.Forms.ComboBox()
        Me.cmbRange = New System.Windows.Forms.ComboBox()
        Me.grbDamping = New System.Windows.Forms.GroupBox()
        Me.cmdSetAnalog = New System.Windows.Forms.Button()
        Me.numAnalog = New System.Windows.Forms.NumericUpDown()
        Me.lblFLowAnalogOutput = New System.Windows.Forms.Label()
        Me.lblFlowDampingValue = New System.Windows.Forms.Label()
        Me.lblFlowAnalogSpan = New System.Windows.Forms.Label()
        Me.cmbFilter = New System.Windows.Forms.ComboBox()
        Me.grbSensor = New System.Windows.Forms.GroupBox()
        Me.cmdSetCalibration = New System.Windows.Forms.Button()
        Me.numCalibration = New System.Windows.Forms.NumericUpDown()
        Me.lblSensorTComp = New System.Windows.Forms.Label()
        Me.lblSensorSerialNo = New System.Windows.Forms.Label()
        Me.lblSensorCalibarationD = New System.Windows.Forms.Label()
        Me.lblSensorCalibartionM = New System.Windows.Forms.Label()
        Me.cmdOutputTest = New System.Windows.Forms.Button()
        Me.cmbTComp = New System.Windows.Forms.ComboBox()
        Me.txtSensSerNum = New System.Windows.Forms.TextBox()
        Me.cmdWriteSerial = New System.Windows.Forms.Button()
        Me.cmdReadSerial = New System.Windows.Forms.Button()
        Me.cmbScaleM = New System.Windows.Forms.ComboBox()
        Me.grbSerial = New System.Windows.Forms.GroupBox()
        Me.lblTransmitterSelftestStatus = New System.Windows.Forms.Label()
        Me.lblPollingAddress = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.txtTransSerNum = New System.Windows.Forms.TextBox()
        Me.cmdWriteAssemblyNo = New System.Windows.Forms.Button()
        Me.cmdReadAssemblyNo = New System.Windows.Forms.Button()
        Me.cmdTransmitterReset = New System.Windows.Forms.Button()
        Me.cmdSelfCheck = New System.Windows.Forms.Button()
        Me.cmbPolling = New System.Windows.Forms.ComboBox()
        Me.lblTransmitterSerialNo = New System.Windows.Forms.Label()
        Me.grbVariables = New System.Windows.Forms.GroupBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdStartDataLogger = New System.Windows.Forms.Button()
        Me.lblDriveGain = New System.Windows.Forms.Label()
        Me.lblPhaseCounts = New System.Windows.Forms.Label()
        Me.lblZeroCounts = New System.Windows.Forms.Label()
        Me.lblTemperatureADC = New System.Windows.Forms.Label()
        Me.lblSymbPv3 = New System.Windows.Forms.Label()
        Me.lblSymbPv2 = New System.Windows.Forms.Label()
        Me.lblSymbPv1 = New System.Windows.Forms.Label()
        Me.lblSymbPv0 = New System.Windows.Forms.Label()
        Me.lblTransmitterVariables = New System.Windows.Forms.Label()
        Me.txtRuntime = New System.Windows.Forms.TextBox()
        Me.txtNumberReadings = New System.Windows.Forms.TextBox()
        Me.chkReadVariables = New System.Windows.Forms.CheckBox()
        Me.txtVar_0_Slot_3 = New System.Windows.Forms.TextBox()
        Me.txtVar_0_Slot_2 = New System.Windows.Forms.TextBox()
        Me.txtVar_0_Slot_1 = New System.Windows.Forms.TextBox()
        Me.txtVar_0_Slot_0 = New System.Windows.Forms.TextBox()
        Me.cmdReadVariables = New System.Windows.Forms.Button()
        Me.cmdCalibrateZero = New System.Windows.Forms.Button()
        Me.cmdResetRunTime = New System.Windows.Forms.Button()
        Me.cmdResetTotalizer = New System.Windows.Forms.Button()
        Me.lblHoursMinutes = New System.Windows.Forms.Label()
        Me.lblRuntimeCounter = New System.Windows.Forms.Label()
        Me.lblNoOfReadings = New System.Windows.Forms.Label()
        Me.grbSetup = New System.Windows.Forms.GroupBox()
        Me.staStatus = New System.Windows.Forms.StatusStrip()
        Me.staStatus0 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.grbRange.SuspendLayout()
        Me.grbDamping.SuspendLayout()
        CType(Me.numAnalog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbSensor.SuspendLayout()
        CType(Me.numCalibration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbSerial.SuspendLayout()
        Me.grbVariables.SuspendLayout()
        Me.grbSetup.SuspendLayout()
        Me.staStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblAnalogSpanValue
        '
        Me.lblAnalogSpanValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblAnalogSpanValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAnalogSpanValue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAnalogSpanValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnalogSpanValue.Location = New System.Drawing.Point(319, 30)
        Me.lblAnalogSpanValue.Name = "lblAnalogSpanValue"
        Me.lblAnalogSpanValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAnalogSpanValue.Size = New System.Drawing.Size(113, 17)
        Me.lblAnalogSpanValue.TabIndex = 63
        Me.lblAnalogSpanValue.Tag = "lblAnalogSpanValue"
        Me.ToolTip1.SetToolTip(Me.lblAnalogSpanValue, "This is the flow analog span according to the setting of flow analog output % of ra" & _
                "nge")
        '
        'lblBasicSetup
        '
        Me.lblBasicSetup.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblBasicSetup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBasicSetup.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBasicSetup.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblBasicSetup.Location = New System.Drawing.Point(13, 12)
        Me.lblBasicSetup.Name = "lblBasicSetup"
        Me.lblBasicSetup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBasicSetup.Size = New System.Drawing.Size(121, 17)
        Me.lblBasicSetup.TabIndex = 63
        Me.lblBasicSetup.Tag = "lblBasicSetup"
        Me.lblBasicSetup.Text = "Basic Actions"
        Me.ToolTip1.SetToolTip(Me.lblBasicSetup, "For a new modification of any setup parameter download the actual transmitter conf" & _
                "iguration first !")
        '
        'cmdSetupDownload
        '
        Me.cmdSetupDownload.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSetupDownload.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetupDownload.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetupDownload.Location = New System.Drawing.Point(165, 12)
        Me.cmdSetupDownload.Name = "cmdSetupDownload"
        Me.cmdSetupDownload.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetupDownload.Size = New System.Drawing.Size(129, 21)
        Me.cmdSetupDownload.TabIndex = 64
        Me.cmdSetupDownload.Tag = "cmdSetupDownload"
        Me.cmdSetupDownload.Text = "Read &Current Settings"
        Me.ToolTip1.SetToolTip(Me.cmdSetupDownload, "Download the RHE12/14 device parameters")
        Me.cmdSetupDownload.UseVisualStyleBackColor = False
        '
        'cmdSetupDefault
        '
        Me.cmdSetupDefault.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSetupDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetupDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetupDefault.Location = New System.Drawing.Point(317, 12)
        Me.cmdSetupDefault.Name = "cmdSetupDefault"
        Me.cmdSetupDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetupDefault.Size = New System.Drawing.Size(113, 21)
        Me.cmdSetupDefault.TabIndex = 65
        Me.cmdSetupDefault.Tag = "cmdSetupDefault"
        Me.cmdSetupDefault.Text = "Reset to &Default"
        Me.ToolTip1.SetToolTip(Me.cmdSetupDefault, "Reset the RHE12/14 device parameters")
        Me.cmdSetupDefault.UseVisualStyleBackColor = False
        '
        'grbRange
        '
        Me.grbRange.Controls.Add(Me.lblFlowLowCutoff)
        Me.grbRange.Controls.Add(Me.lblFlowUnits)
        Me.grbRange.Controls.Add(Me.lblFlowRange)
        Me.grbRange.Controls.Add(Me.cmbCutoff)
        Me.grbRange.Controls.Add(Me.cmbUnits)
        Me.grbRange.Controls.Add(Me.cmbRange)
        Me.grbRange.Location = New System.Drawing.Point(41, 40)
        Me.grbRange.Name = "grbRange"
        Me.grbRange.Size = New System.Drawing.Size(448, 55)
        Me.grbRange.TabIndex = 80
        Me.grbRange.TabStop = False
        Me.grbRange.Tag = "grbRange"
        '
        'lblFlowLowCutoff
        '
        Me.lblFlowLowCutoff.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblFlowLowCutoff.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFlowLowCutoff.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFlowLowCutoff.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblFlowLowCutoff.Location = New System.Drawing.Point(319, 12)
        Me.lblFlowLowCutoff.Name = "lblFlowLowCutoff"
        Me.lblFlowLowCutoff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFlowLowCutoff.Size = New System.Drawing.Size(113, 17)
        Me.lblFlowLowCutoff.TabIndex = 11
        Me.lblFlowLowCutoff.Tag = "lblFlowLowCutoff"
        Me.lblFlowLowCutoff.Text = "Flow Cutoff"
        '
        'lblFlowUnits
        '
        Me.lblFlowUnits.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblFlowUnits.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFlowUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFlowUnits.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblFlowUnits.Location = New System.Drawing.Point(169, 12)
        Me.lblFlowUnits.Name = "lblFlowUnits"
        Me.lblFlowUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFlowUnits.Size = New System.Drawing.Size(129, 17)
        Me.lblFlowUnits.TabIndex = 10
        Me.lblFlowUnits.Tag = "lblFlowUnits"
        Me.lblFlowUnits.Text = "Flow Units"
        '
        'lblFlowRange
        '
        Me.lblFlowRange.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblFlowRange.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFlowRange.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFlowRange.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblFlowRange.Location = New System.Drawing.Point(15, 12)
        Me.lblFlowRange.Name = "lblFlowRange"
        Me.lblFlowRange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFlowRange.Size = New System.Drawing.Size(121, 17)
        Me.lblFlowRange.TabIndex = 9
        Me.lblFlowRange.Tag = "lblFlowRange"
        Me.lblFlowRange.Text = "Flow Range"
        '
        'cmbCutoff
        '
        Me.cmbCutoff.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbCutoff.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbCutoff.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbCutoff.Location = New System.Drawing.Point(319, 29)
        Me.cmbCutoff.Name = "cmbCutoff"
        Me.cmbCutoff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbCutoff.Size = New System.Drawing.Size(113, 21)
        Me.cmbCutoff.TabIndex = 6
        Me.cmbCutoff.Text = "Select Cutoff"
        '
        'cmbUnits
        '
        Me.cmbUnits.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbUnits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbUnits.Location = New System.Drawing.Point(169, 29)
        Me.cmbUnits.Name = "cmbUnits"
        Me.cmbUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbUnits.Size = New System.Drawing.Size(129, 21)
        Me.cmbUnits.TabIndex = 4
        Me.cmbUnits.Text = "Select Units"
        '
        'cmbRange
        '
        Me.cmbRange.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbRange.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRange.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRange.Location = New System.Drawing.Point(15, 29)
        Me.cmbRange.Name = "cmbRange"
        Me.cmbRange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRange.Size = New System.Drawing.Size(121, 21)
        Me.cmbRange.TabIndex = 1
        Me.cmbRange.Text = "Select Range"
        '
        'grbDamping
        '
        Me.grbDamping.Controls.Add(Me.cmdSetAnalog)
        Me.grbDamping.Controls.Add(Me.numAnalog)
        Me.grbDamping.Controls.Add(Me.lblFLowAnalogOutput)
        Me.grbDamping.Controls.Add(Me.lblFlowDampingValue)
        Me.grbDamping.Controls.Add(Me.lblAnalogSpanValue)
        Me.grbDamping.Controls.Add(Me.lblFlowAnalogSpan)
        Me.grbDamping.Controls.Add(Me.cmbFilter)
        Me.grbDamping.Location = New System.Drawing.Point(41, 96)
        Me.grbDamping.Name = "grbDamping"
        Me.grbDamping.Size = New System.Drawing.Size(450, 55)
        Me.grbDamping.TabIndex = 82
        Me.grbDamping.TabStop = False
        Me.grbDamping.Tag = "grbDamping"
        '
        'cmdSetAnalog
        '
        Me.cmdSetAnalog.BackColor = System.Drawing.Color.Silver
        Me.cmdSetAnalog.Location = New System.Drawing.Point(226, 30)
        Me.cmdSetAnalog.Name = "cmdSetAnalog"
        Me.cmdSetAnalog.Size = New System.Drawing.Size(72, 21)
        Me.cmdSetAnalog.TabIndex = 68
        Me.cmdSetAnalog.Tag = "cmdSetAnalog"
        Me.cmdSetAnalog.Text = "Set !"
        Me.cmdSetAnalog.UseVisualStyleBackColor = False
        Me.cmdSetAnalog.Visible = False
        '
        'numAnalog
        '
        Me.numAnalog.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.numAnalog.Location = New System.Drawing.Point(169, 30)
        Me.numAnalog.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAnalog.Name = "numAnalog"
        Me.numAnalog.Size = New System.Drawing.Size(49, 20)
        Me.numAnalog.TabIndex = 67
        Me.numAnalog.Tag = "numAnalog"
        Me.numAnalog.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblFLowAnalogOutput
        '
        Me.lblFLowAnalogOutput.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblFLowAnalogOutput.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFLowAnalogOutput.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFLowAnalogOutput.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblFLowAnalogOutput.Location = New System.Drawing.Point(169, 12)
        Me.lblFLowAnalogOutput.Name = "lblFLowAnalogOutput"
        Me.lblFLowAnalogOutput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFLowAnalogOutput.Size = New System.Drawing.Size(129, 17)
        Me.lblFLowAnalogOutput.TabIndex = 65
        Me.lblFLowAnalogOutput.Tag = "lblFLowAnalogOutput"
        Me.lblFLowAnalogOutput.Text = "Flow Analog Outp. %"
        '
        'lblFlowDampingValue
        '
        Me.lblFlowDampingValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblFlowDampingValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFlowDampingValue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFlowDampingValue.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblFlowDampingValue.Location = New System.Drawing.Point(17, 12)
        Me.lblFlowDampingValue.Name = "lblFlowDampingValue"
        Me.lblFlowDampingValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFlowDampingValue.Size = New System.Drawing.Size(119, 17)
        Me.lblFlowDampingValue.TabIndex = 64
        Me.lblFlowDampingValue.Tag = "lblFlowDampingValue"
        Me.lblFlowDampingValue.Text = "Flow Damping Value"
        '
        'lblFlowAnalogSpan
        '
        Me.lblFlowAnalogSpan.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblFlowAnalogSpan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFlowAnalogSpan.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFlowAnalogSpan.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblFlowAnalogSpan.Location = New System.Drawing.Point(319, 12)
        Me.lblFlowAnalogSpan.Name = "lblFlowAnalogSpan"
        Me.lblFlowAnalogSpan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFlowAnalogSpan.Size = New System.Drawing.Size(113, 17)
        Me.lblFlowAnalogSpan.TabIndex = 62
        Me.lblFlowAnalogSpan.Tag = "lblFlowAnalogSpan"
        Me.lblFlowAnalogSpan.Text = "Flow Analog Span"
        '
        'cmbFilter
        '
        Me.cmbFilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbFilter.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbFilter.Location = New System.Drawing.Point(17, 29)
        Me.cmbFilter.Name = "cmbFilter"
        Me.cmbFilter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbFilter.Size = New System.Drawing.Size(119, 21)
        Me.cmbFilter.TabIndex = 8
        Me.cmbFilter.Tag = "cmbFilter"
        Me.cmbFilter.Text = "Select Damping "
        '
        'grbSensor
        '
        Me.grbSensor.Controls.Add(Me.cmdSetCalibration)
        Me.grbSensor.Controls.Add(Me.numCalibration)
        Me.grbSensor.Controls.Add(Me.lblSensorTComp)
        Me.grbSensor.Controls.Add(Me.lblSensorSerialNo)
        Me.grbSensor.Controls.Add(Me.lblSensorCalibarationD)
        Me.grbSensor.Controls.Add(Me.lblSensorCalibartionM)
        Me.grbSensor.Controls.Add(Me.cmdOutputTest)
        Me.grbSensor.Controls.Add(Me.cmbTComp)
        Me.grbSensor.Controls.Add(Me.txtSensSerNum)
        Me.grbSensor.Controls.Add(Me.cmdWriteSerial)
        Me.grbSensor.Controls.Add(Me.cmdReadSerial)
        Me.grbSensor.Controls.Add(Me.cmbScaleM)
        Me.grbSensor.Location = New System.Drawing.Point(41, 152)
        Me.grbSensor.Name = "grbSensor"
        Me.grbSensor.Size = New System.Drawing.Size(450, 111)
        Me.grbSensor.TabIndex = 84
        Me.grbSensor.TabStop = False
        Me.grbSensor.Tag = "grbSensor"
        '
        'cmdSetCalibration
        '
        Me.cmdSetCalibration.BackColor = System.Drawing.Color.Silver
        Me.cmdSetCalibration.Location = New System.Drawing.Point(226, 30)
        Me.cmdSetCalibration.Name = "cmdSetCalibration"
        Me.cmdSetCalibration.Size = New System.Drawing.Size(72, 21)
        Me.cmdSetCalibration.TabIndex = 88
        Me.cmdSetCalibration.Tag = "cmdSetCalibration"
        Me.cmdSetCalibration.Text = "Set !"
        Me.cmdSetCalibration.UseVisualStyleBackColor = False
        Me.cmdSetCalibration.Visible = False
        '
        'numCalibration
        '
        Me.numCalibration.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.numCalibration.Location = New System.Drawing.Point(169, 30)
        Me.numCalibration.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numCalibration.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCalibration.Name = "numCalibration"
        Me.numCalibration.Size = New System.Drawing.Size(49, 20)
        Me.numCalibration.TabIndex = 87
        Me.numCalibration.Tag = "numCalibration"
        Me.numCalibration.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblSensorTComp
        '
        Me.lblSensorTComp.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSensorTComp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSensorTComp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSensorTComp.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblSensorTComp.Location = New System.Drawing.Point(319, 12)
        Me.lblSensorTComp.Name = "lblSensorTComp"
        Me.lblSensorTComp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSensorTComp.Size = New System.Drawing.Size(113, 17)
        Me.lblSensorTComp.TabIndex = 86
        Me.lblSensorTComp.Tag = "lblSensorTComp"
        Me.lblSensorTComp.Text = "Sensor T-Comp."
        '
        'lblSensorSerialNo
        '
        Me.lblSensorSerialNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSensorSerialNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSensorSerialNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSensorSerialNo.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblSensorSerialNo.Location = New System.Drawing.Point(169, 62)
        Me.lblSensorSerialNo.Name = "lblSensorSerialNo"
        Me.lblSensorSerialNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSensorSerialNo.Size = New System.Drawing.Size(129, 17)
        Me.lblSensorSerialNo.TabIndex = 85
        Me.lblSensorSerialNo.Tag = "lblSensorSerialNo"
        Me.lblSensorSerialNo.Text = "Sensor Serial No."
        '
        'lblSensorCalibarationD
        '
        Me.lblSensorCalibarationD.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSensorCalibarationD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSensorCalibarationD.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSensorCalibarationD.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblSensorCalibarationD.Location = New System.Drawing.Point(169, 12)
        Me.lblSensorCalibarationD.Name = "lblSensorCalibarationD"
        Me.lblSensorCalibarationD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSensorCalibarationD.Size = New System.Drawing.Size(129, 17)
        Me.lblSensorCalibarationD.TabIndex = 84
        Me.lblSensorCalibarationD.Tag = "lblSensorCalibarationD"
        Me.lblSensorCalibarationD.Text = "Sensor Calibration D"
        '
        'lblSensorCalibartionM
        '
        Me.lblSensorCalibartionM.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSensorCalibartionM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSensorCalibartionM.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSensorCalibartionM.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblSensorCalibartionM.Location = New System.Drawing.Point(17, 12)
        Me.lblSensorCalibartionM.Name = "lblSensorCalibartionM"
        Me.lblSensorCalibartionM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSensorCalibartionM.Size = New System.Drawing.Size(119, 17)
        Me.lblSensorCalibartionM.TabIndex = 76
        Me.lblSensorCalibartionM.Tag = "lblSensorCalibartionM"
        Me.lblSensorCalibartionM.Text = "Sensor Calibration M"
        '
        'cmdOutputTest
        '
        Me.cmdOutputTest.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdOutputTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOutputTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOutputTest.Location = New System.Drawing.Point(319, 70)
        Me.cmdOutputTest.Name = "cmdOutputTest"
        Me.cmdOutputTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOutputTest.Size = New System.Drawing.Size(113, 21)
        Me.cmdOutputTest.TabIndex = 75
        Me.cmdOutputTest.Text = "&Loop Test mA "
        Me.cmdOutputTest.UseVisualStyleBackColor = False
        '
        'cmbTComp
        '
        Me.cmbTComp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbTComp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTComp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTComp.Location = New System.Drawing.Point(319, 30)
        Me.cmbTComp.Name = "cmbTComp"
        Me.cmbTComp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTComp.Size = New System.Drawing.Size(113, 21)
        Me.cmbTComp.TabIndex = 74
        Me.cmbTComp.Text = "Select Comp."
        '
        'txtSensSerNum
        '
        Me.txtSensSerNum.AcceptsReturn = True
        Me.txtSensSerNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSensSerNum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSensSerNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSensSerNum.Location = New System.Drawing.Point(169, 79)
        Me.txtSensSerNum.MaxLength = 0
        Me.txtSensSerNum.Name = "txtSensSerNum"
        Me.txtSensSerNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSensSerNum.Size = New System.Drawing.Size(129, 20)
        Me.txtSensSerNum.TabIndex = 70
        Me.txtSensSerNum.Tag = "txtSensSerNum"
        '
        'cmdWriteSerial
        '
        Me.cmdWriteSerial.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdWriteSerial.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWriteSerial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWriteSerial.Location = New System.Drawing.Point(15, 83)
        Me.cmdWriteSerial.Name = "cmdWriteSerial"
        Me.cmdWriteSerial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWriteSerial.Size = New System.Drawing.Size(121, 21)
        Me.cmdWriteSerial.TabIndex = 69
        Me.cmdWriteSerial.Text = "&Write Serial No."
        Me.cmdWriteSerial.UseVisualStyleBackColor = False
        '
        'cmdReadSerial
        '
        Me.cmdReadSerial.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdReadSerial.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReadSerial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReadSerial.Location = New System.Drawing.Point(15, 56)
        Me.cmdReadSerial.Name = "cmdReadSerial"
        Me.cmdReadSerial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReadSerial.Size = New System.Drawing.Size(121, 21)
        Me.cmdReadSerial.TabIndex = 68
        Me.cmdReadSerial.Text = "Read &Serial No."
        Me.cmdReadSerial.UseVisualStyleBackColor = False
        '
        'cmbScaleM
        '
        Me.cmbScaleM.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbScaleM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbScaleM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbScaleM.Location = New System.Drawing.Point(17, 29)
        Me.cmbScaleM.Name = "cmbScaleM"
        Me.cmbScaleM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbScaleM.Size = New System.Drawing.Size(119, 21)
        Me.cmbScaleM.TabIndex = 67
        Me.cmbScaleM.Text = "Select M "
        '
        'grbSerial
        '
        Me.grbSerial.Controls.Add(Me.lblTransmitterSelftestStatus)
        Me.grbSerial.Controls.Add(Me.lblPollingAddress)
        Me.grbSerial.Controls.Add(Me.cmbStatus)
        Me.grbSerial.Controls.Add(Me.txtTransSerNum)
        Me.grbSerial.Controls.Add(Me.cmdWriteAssemblyNo)
        Me.grbSerial.Controls.Add(Me.cmdReadAssemblyNo)
        Me.grbSerial.Controls.Add(Me.cmdTransmitterReset)
        Me.grbSerial.Controls.Add(Me.cmdSelfCheck)
        Me.grbSerial.Controls.Add(Me.cmbPolling)
        Me.grbSerial.Controls.Add(Me.lblTransmitterSerialNo)
        Me.grbSerial.Location = New System.Drawing.Point(41, 264)
        Me.grbSerial.Name = "grbSerial"
        Me.grbSerial.Size = New System.Drawing.Size(450, 119)
        Me.grbSerial.TabIndex = 85
        Me.grbSerial.TabStop = False
        Me.grbSerial.Tag = "grbSerial"
        '
        'lblTransmitterSelftestStatus
        '
        Me.lblTransmitterSelftestStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTransmitterSelftestStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTransmitterSelftestStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTransmitterSelftestStatus.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblTransmitterSelftestStatus.Location = New System.Drawing.Point(169, 69)
        Me.lblTransmitterSelftestStatus.Name = "lblTransmitterSelftestStatus"
        Me.lblTransmitterSelftestStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTransmitterSelftestStatus.Size = New System.Drawing.Size(201, 17)
        Me.lblTransmitterSelftestStatus.TabIndex = 74
        Me.lblTransmitterSelftestStatus.Tag = "lblTransmitterSelftestStatus"
        Me.lblTransmitterSelftestStatus.Text = "Transmitter Self Test Status"
        '
        'lblPollingAddress
        '
        Me.lblPollingAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPollingAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPollingAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPollingAddress.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblPollingAddress.Location = New System.Drawing.Point(319, 13)
        Me.lblPollingAddress.Name = "lblPollingAddress"
        Me.lblPollingAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPollingAddress.Size = New System.Drawing.Size(113, 17)
        Me.lblPollingAddress.TabIndex = 73
        Me.lblPollingAddress.Tag = "lblPollingAddress"
        Me.lblPollingAddress.Text = "Polling Address"
        '
        'cmbStatus
        '
        Me.cmbStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbStatus.Location = New System.Drawing.Point(169, 87)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbStatus.Size = New System.Drawing.Size(201, 21)
        Me.cmbStatus.TabIndex = 72
        '
        'txtTransSerNum
        '
        Me.txtTransSerNum.AcceptsReturn = True
        Me.txtTransSerNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTransSerNum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTransSerNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTransSerNum.Location = New System.Drawing.Point(169, 29)
        Me.txtTransSerNum.MaxLength = 0
        Me.txtTransSerNum.Name = "txtTransSerNum"
        Me.txtTransSerNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTransSerNum.Size = New System.Drawing.Size(129, 20)
        Me.txtTransSerNum.TabIndex = 71
        Me.txtTransSerNum.Tag = "txtTransSerNum"
        '
        'cmdWriteAssemblyNo
        '
        Me.cmdWriteAssemblyNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdWriteAssemblyNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWriteAssemblyNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWriteAssemblyNo.Location = New System.Drawing.Point(17, 39)
        Me.cmdWriteAssemblyNo.Name = "cmdWriteAssemblyNo"
        Me.cmdWriteAssemblyNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWriteAssemblyNo.Size = New System.Drawing.Size(121, 21)
        Me.cmdWriteAssemblyNo.TabIndex = 69
        Me.cmdWriteAssemblyNo.Tag = "cmdWriteAssemblyNo"
        Me.cmdWriteAssemblyNo.Text = "W&rite Serial No."
        Me.cmdWriteAssemblyNo.UseVisualStyleBackColor = False
        '
        'cmdReadAssemblyNo
        '
        Me.cmdReadAssemblyNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdReadAssemblyNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReadAssemblyNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReadAssemblyNo.Location = New System.Drawing.Point(17, 12)
        Me.cmdReadAssemblyNo.Name = "cmdReadAssemblyNo"
        Me.cmdReadAssemblyNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReadAssemblyNo.Size = New System.Drawing.Size(121, 21)
        Me.cmdReadAssemblyNo.TabIndex = 68
        Me.cmdReadAssemblyNo.Text = "R&ead Serial No."
        Me.cmdReadAssemblyNo.UseVisualStyleBackColor = False
        '
        'cmdTransmitterReset
        '
        Me.cmdTransmitterReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdTransmitterReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTransmitterReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTransmitterReset.Location = New System.Drawing.Point(17, 90)
        Me.cmdTransmitterReset.Name = "cmdTransmitterReset"
        Me.cmdTransmitterReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTransmitterReset.Size = New System.Drawing.Size(121, 21)
        Me.cmdTransmitterReset.TabIndex = 67
        Me.cmdTransmitterReset.Text = "Trans&mitter Reset"
        Me.cmdTransmitterReset.UseVisualStyleBackColor = False
        '
        'cmdSelfCheck
        '
        Me.cmdSelfCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSelfCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelfCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelfCheck.Location = New System.Drawing.Point(17, 66)
        Me.cmdSelfCheck.Name = "cmdSelfCheck"
        Me.cmdSelfCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelfCheck.Size = New System.Drawing.Size(121, 21)
        Me.cmdSelfCheck.TabIndex = 66
        Me.cmdSelfCheck.Text = "&Perform Self Test"
        Me.cmdSelfCheck.UseVisualStyleBackColor = False
        '
        'cmbPolling
        '
        Me.cmbPolling.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbPolling.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPolling.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbPolling.Location = New System.Drawing.Point(319, 29)
        Me.cmbPolling.Name = "cmbPolling"
        Me.cmbPolling.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbPolling.Size = New System.Drawing.Size(113, 21)
        Me.cmbPolling.TabIndex = 65
        Me.cmbPolling.Text = "Select Address"
        '
        'lblTransmitterSerialNo
        '
        Me.lblTransmitterSerialNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTransmitterSerialNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTransmitterSerialNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTransmitterSerialNo.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblTransmitterSerialNo.Location = New System.Drawing.Point(169, 12)
        Me.lblTransmitterSerialNo.Name = "lblTransmitterSerialNo"
        Me.lblTransmitterSerialNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTransmitterSerialNo.Size = New System.Drawing.Size(129, 17)
        Me.lblTransmitterSerialNo.TabIndex = 70
        Me.lblTransmitterSerialNo.Tag = "lblTransmitterSerialNo"
        Me.lblTransmitterSerialNo.Text = "Transmitter Serial No."
        '
        'grbVariables
        '
        Me.grbVariables.Controls.Add(Me.cmdExit)
        Me.grbVariables.Controls.Add(Me.cmdStartDataLogger)
        Me.grbVariables.Controls.Add(Me.lblDriveGain)
        Me.grbVariables.Controls.Add(Me.lblPhaseCounts)
        Me.grbVariables.Controls.Add(Me.lblZeroCounts)
        Me.grbVariables.Controls.Add(Me.lblTemperatureADC)
        Me.grbVariables.Controls.Add(Me.lblSymbPv3)
        Me.grbVariables.Controls.Add(Me.lblSymbPv2)
        Me.grbVariables.Controls.Add(Me.lblSymbPv1)
        Me.grbVariables.Controls.Add(Me.lblSymbPv0)
        Me.grbVariables.Controls.Add(Me.lblTransmitterVariables)
        Me.grbVariables.Controls.Add(Me.txtRuntime)
        Me.grbVariables.Controls.Add(Me.txtNumberReadings)
        Me.grbVariables.Controls.Add(Me.chkReadVariables)
        Me.grbVariables.Controls.Add(Me.txtVar_0_Slot_3)
        Me.grbVariables.Controls.Add(Me.txtVar_0_Slot_2)
        Me.grbVariables.Controls.Add(Me.txtVar_0_Slot_1)
        Me.grbVariables.Controls.Add(Me.txtVar_0_Slot_0)
        Me.grbVariables.Controls.Add(Me.cmdReadVariables)
        Me.grbVariables.Controls.Add(Me.cmdCalibrateZero)
        Me.grbVariables.Controls.Add(Me.cmdResetRunTime)
        Me.grbVariables.Controls.Add(Me.cmdResetTotalizer)
        Me.grbVariables.Controls.Add(Me.lblHoursMinutes)
        Me.grbVariables.Controls.Add(Me.lblRuntimeCounter)
        Me.grbVariables.Controls.Add(Me.lblNoOfReadings)
        Me.grbVariables.Location = New System.Drawing.Point(41, 384)
        Me.grbVariables.Name = "grbVariables"
        Me.grbVariables.Size = New System.Drawing.Size(450, 203)
        Me.grbVariables.TabIndex = 86
        Me.grbVariables.TabStop = False
        Me.grbVariables.Tag = "grbVariables"
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(319, 173)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(113, 21)
        Me.cmdExit.TabIndex = 94
        Me.cmdExit.Tag = "cmdExit"
        Me.cmdExit.Text = "&Exit "
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdStartDataLogger
        '
        Me.cmdStartDataLogger.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStartDataLogger.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStartDataLogger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStartDataLogger.Location = New System.Drawing.Point(19, 120)
        Me.cmdStartDataLogger.Name = "cmdStartDataLogger"
        Me.cmdStartDataLogger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStartDataLogger.Size = New System.Drawing.Size(121, 21)
        Me.cmdStartDataLogger.TabIndex = 93
        Me.cmdStartDataLogger.Tag = "cmdStartDataLogger"
        Me.cmdStartDataLogger.Text = "Start Datalogger"
        Me.cmdStartDataLogger.UseVisualStyleBackColor = False
        Me.cmdStartDataLogger.Visible = False
        '
        'lblDriveGain
        '
        Me.lblDriveGain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDriveGain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDriveGain.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDriveGain.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDriveGain.Location = New System.Drawing.Point(319, 35)
        Me.lblDriveGain.Name = "lblDriveGain"
        Me.lblDriveGain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDriveGain.Size = New System.Drawing.Size(113, 17)
        Me.lblDriveGain.TabIndex = 92
        Me.lblDriveGain.Tag = "lblDriveGain"
        Me.lblDriveGain.Text = "Drive Gain in %"
        Me.lblDriveGain.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPhaseCounts
        '
        Me.lblPhaseCounts.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPhaseCounts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPhaseCounts.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPhaseCounts.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPhaseCounts.Location = New System.Drawing.Point(319, 58)
        Me.lblPhaseCounts.Name = "lblPhaseCounts"
        Me.lblPhaseCounts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPhaseCounts.Size = New System.Drawing.Size(113, 17)
        Me.lblPhaseCounts.TabIndex = 91
        Me.lblPhaseCounts.Tag = "lblPhaseCounts"
        Me.lblPhaseCounts.Text = "Phase Counts"
        Me.lblPhaseCounts.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblZeroCounts
        '
        Me.lblZeroCounts.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblZeroCounts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblZeroCounts.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZeroCounts.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblZeroCounts.Location = New System.Drawing.Point(319, 82)
        Me.lblZeroCounts.Name = "lblZeroCounts"
        Me.lblZeroCounts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblZeroCounts.Size = New System.Drawing.Size(113, 17)
        Me.lblZeroCounts.TabIndex = 90
        Me.lblZeroCounts.Tag = "lblZeroCounts"
        Me.lblZeroCounts.Text = "Zero Counts"
        Me.lblZeroCounts.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTemperatureADC
        '
        Me.lblTemperatureADC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTemperatureADC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTemperatureADC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTemperatureADC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTemperatureADC.Location = New System.Drawing.Point(319, 106)
        Me.lblTemperatureADC.Name = "lblTemperatureADC"
        Me.lblTemperatureADC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTemperatureADC.Size = New System.Drawing.Size(113, 17)
        Me.lblTemperatureADC.TabIndex = 89
        Me.lblTemperatureADC.Tag = "lblTemperatureADC"
        Me.lblTemperatureADC.Text = "Temperature ADC"
        Me.lblTemperatureADC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSymbPv3
        '
        Me.lblSymbPv3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSymbPv3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSymbPv3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSymbPv3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblSymbPv3.Location = New System.Drawing.Point(146, 104)
        Me.lblSymbPv3.Name = "lblSymbPv3"
        Me.lblSymbPv3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSymbPv3.Size = New System.Drawing.Size(21, 17)
        Me.lblSymbPv3.TabIndex = 88
        Me.lblSymbPv3.Tag = "lblSymbPv3"
        Me.lblSymbPv3.Text = "4:"
        Me.lblSymbPv3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSymbPv2
        '
        Me.lblSymbPv2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSymbPv2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSymbPv2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSymbPv2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblSymbPv2.Location = New System.Drawing.Point(146, 80)
        Me.lblSymbPv2.Name = "lblSymbPv2"
        Me.lblSymbPv2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSymbPv2.Size = New System.Drawing.Size(21, 17)
        Me.lblSymbPv2.TabIndex = 87
        Me.lblSymbPv2.Tag = "lblSymbPv2"
        Me.lblSymbPv2.Text = "3:"
        Me.lblSymbPv2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSymbPv1
        '
        Me.lblSymbPv1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSymbPv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSymbPv1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSymbPv1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblSymbPv1.Location = New System.Drawing.Point(146, 56)
        Me.lblSymbPv1.Name = "lblSymbPv1"
        Me.lblSymbPv1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSymbPv1.Size = New System.Drawing.Size(21, 17)
        Me.lblSymbPv1.TabIndex = 86
        Me.lblSymbPv1.Tag = "lblSymbPv1"
        Me.lblSymbPv1.Text = "2:"
        Me.lblSymbPv1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSymbPv0
        '
        Me.lblSymbPv0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSymbPv0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSymbPv0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSymbPv0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblSymbPv0.Location = New System.Drawing.Point(146, 32)
        Me.lblSymbPv0.Name = "lblSymbPv0"
        Me.lblSymbPv0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSymbPv0.Size = New System.Drawing.Size(21, 17)
        Me.lblSymbPv0.TabIndex = 85
        Me.lblSymbPv0.Tag = "lblSymbPv0"
        Me.lblSymbPv0.Text = "1:"
        Me.lblSymbPv0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTransmitterVariables
        '
        Me.lblTransmitterVariables.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTransmitterVariables.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTransmitterVariables.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTransmitterVariables.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblTransmitterVariables.Location = New System.Drawing.Point(171, 12)
        Me.lblTransmitterVariables.Name = "lblTransmitterVariables"
        Me.lblTransmitterVariables.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTransmitterVariables.Size = New System.Drawing.Size(142, 17)
        Me.lblTransmitterVariables.TabIndex = 84
        Me.lblTransmitterVariables.Tag = "lblTransmitterVariables"
        Me.lblTransmitterVariables.Text = "Transmitter-Variables"
        '
        'txtRuntime
        '
        Me.txtRuntime.AcceptsReturn = True
        Me.txtRuntime.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtRuntime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRuntime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRuntime.Location = New System.Drawing.Point(171, 146)
        Me.txtRuntime.MaxLength = 0
        Me.txtRuntime.Name = "txtRuntime"
        Me.txtRuntime.ReadOnly = True
        Me.txtRuntime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRuntime.Size = New System.Drawing.Size(142, 20)
        Me.txtRuntime.TabIndex = 82
        Me.txtRuntime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumberReadings
        '
        Me.txtNumberReadings.AcceptsReturn = True
        Me.txtNumberReadings.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtNumberReadings.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumberReadings.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNumberReadings.Location = New System.Drawing.Point(19, 80)
        Me.txtNumberReadings.MaxLength = 0
        Me.txtNumberReadings.Name = "txtNumberReadings"
        Me.txtNumberReadings.ReadOnly = True
        Me.txtNumberReadings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNumberReadings.Size = New System.Drawing.Size(120, 20)
        Me.txtNumberReadings.TabIndex = 78
        '
        'chkReadVariables
        '
        Me.chkReadVariables.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkReadVariables.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkReadVariables.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReadVariables.Location = New System.Drawing.Point(19, 40)
        Me.chkReadVariables.Name = "chkReadVariables"
        Me.chkReadVariables.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkReadVariables.Size = New System.Drawing.Size(97, 17)
        Me.chkReadVariables.TabIndex = 77
        Me.chkReadVariables.Text = "continuous "
        Me.chkReadVariables.UseVisualStyleBackColor = False
        '
        'txtVar_0_Slot_3
        '
        Me.txtVar_0_Slot_3.AcceptsReturn = True
        Me.txtVar_0_Slot_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVar_0_Slot_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVar_0_Slot_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVar_0_Slot_3.Location = New System.Drawing.Point(171, 104)
        Me.txtVar_0_Slot_3.MaxLength = 0
        Me.txtVar_0_Slot_3.Name = "txtVar_0_Slot_3"
        Me.txtVar_0_Slot_3.ReadOnly = True
        Me.txtVar_0_Slot_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVar_0_Slot_3.Size = New System.Drawing.Size(142, 20)
        Me.txtVar_0_Slot_3.TabIndex = 76
        Me.txtVar_0_Slot_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVar_0_Slot_2
        '
        Me.txtVar_0_Slot_2.AcceptsReturn = True
        Me.txtVar_0_Slot_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVar_0_Slot_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVar_0_Slot_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVar_0_Slot_2.Location = New System.Drawing.Point(171, 80)
        Me.txtVar_0_Slot_2.MaxLength = 0
        Me.txtVar_0_Slot_2.Name = "txtVar_0_Slot_2"
        Me.txtVar_0_Slot_2.ReadOnly = True
        Me.txtVar_0_Slot_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVar_0_Slot_2.Size = New System.Drawing.Size(142, 20)
        Me.txtVar_0_Slot_2.TabIndex = 75
        Me.txtVar_0_Slot_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVar_0_Slot_1
        '
        Me.txtVar_0_Slot_1.AcceptsReturn = True
        Me.txtVar_0_Slot_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVar_0_Slot_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVar_0_Slot_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVar_0_Slot_1.Location = New System.Drawing.Point(171, 56)
        Me.txtVar_0_Slot_1.MaxLength = 0
        Me.txtVar_0_Slot_1.Name = "txtVar_0_Slot_1"
        Me.txtVar_0_Slot_1.ReadOnly = True
        Me.txtVar_0_Slot_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVar_0_Slot_1.Size = New System.Drawing.Size(142, 20)
        Me.txtVar_0_Slot_1.TabIndex = 74
        Me.txtVar_0_Slot_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVar_0_Slot_0
        '
        Me.txtVar_0_Slot_0.AcceptsReturn = True
        Me.txtVar_0_Slot_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVar_0_Slot_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVar_0_Slot_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVar_0_Slot_0.Location = New System.Drawing.Point(171, 32)
        Me.txtVar_0_Slot_0.MaxLength = 0
        Me.txtVar_0_Slot_0.Name = "txtVar_0_Slot_0"
        Me.txtVar_0_Slot_0.ReadOnly = True
        Me.txtVar_0_Slot_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVar_0_Slot_0.Size = New System.Drawing.Size(142, 20)
        Me.txtVar_0_Slot_0.TabIndex = 73
        Me.txtVar_0_Slot_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdReadVariables
        '
        Me.cmdReadVariables.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdReadVariables.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReadVariables.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReadVariables.Location = New System.Drawing.Point(19, 12)
        Me.cmdReadVariables.Name = "cmdReadVariables"
        Me.cmdReadVariables.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReadVariables.Size = New System.Drawing.Size(121, 21)
        Me.cmdReadVariables.TabIndex = 72
        Me.cmdReadVariables.Text = "Read &Variables"
        Me.cmdReadVariables.UseVisualStyleBackColor = False
        '
        'cmdCalibrateZero
        '
        Me.cmdCalibrateZero.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCalibrateZero.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCalibrateZero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCalibrateZero.Location = New System.Drawing.Point(19, 173)
        Me.cmdCalibrateZero.Name = "cmdCalibrateZero"
        Me.cmdCalibrateZero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCalibrateZero.Size = New System.Drawing.Size(121, 21)
        Me.cmdCalibrateZero.TabIndex = 71
        Me.cmdCalibrateZero.Tag = "cmdCalibrateZero"
        Me.cmdCalibrateZero.Text = "Calibrate &Zero"
        Me.cmdCalibrateZero.UseVisualStyleBackColor = False
        '
        'cmdResetRunTime
        '
        Me.cmdResetRunTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdResetRunTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdResetRunTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdResetRunTime.Location = New System.Drawing.Point(171, 173)
        Me.cmdResetRunTime.Name = "cmdResetRunTime"
        Me.cmdResetRunTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdResetRunTime.Size = New System.Drawing.Size(129, 21)
        Me.cmdResetRunTime.TabIndex = 70
        Me.cmdResetRunTime.Tag = "cmdResetRunTime"
        Me.cmdResetRunTime.Text = "Reset &Runtime"
        Me.cmdResetRunTime.UseVisualStyleBackColor = False
        '
        'cmdResetTotalizer
        '
        Me.cmdResetTotalizer.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdResetTotalizer.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdResetTotalizer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdResetTotalizer.Location = New System.Drawing.Point(19, 147)
        Me.cmdResetTotalizer.Name = "cmdResetTotalizer"
        Me.cmdResetTotalizer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdResetTotalizer.Size = New System.Drawing.Size(121, 21)
        Me.cmdResetTotalizer.TabIndex = 69
        Me.cmdResetTotalizer.Tag = "cmdResetTotalizer"
        Me.cmdResetTotalizer.Text = "Reset &Totalizer"
        Me.cmdResetTotalizer.UseVisualStyleBackColor = False
        '
        'lblHoursMinutes
        '
        Me.lblHoursMinutes.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHoursMinutes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHoursMinutes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHoursMinutes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHoursMinutes.Location = New System.Drawing.Point(319, 147)
        Me.lblHoursMinutes.Name = "lblHoursMinutes"
        Me.lblHoursMinutes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHoursMinutes.Size = New System.Drawing.Size(113, 17)
        Me.lblHoursMinutes.TabIndex = 83
        Me.lblHoursMinutes.Tag = "lblHoursMinutes"
        Me.lblHoursMinutes.Text = "Hours : Minutes"
        Me.lblHoursMinutes.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRuntimeCounter
        '
        Me.lblRuntimeCounter.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblRuntimeCounter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRuntimeCounter.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRuntimeCounter.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblRuntimeCounter.Location = New System.Drawing.Point(171, 129)
        Me.lblRuntimeCounter.Name = "lblRuntimeCounter"
        Me.lblRuntimeCounter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRuntimeCounter.Size = New System.Drawing.Size(142, 17)
        Me.lblRuntimeCounter.TabIndex = 81
        Me.lblRuntimeCounter.Tag = "lblRuntimeCounter"
        Me.lblRuntimeCounter.Text = "Runtime Counter"
        '
        'lblNoOfReadings
        '
        Me.lblNoOfReadings.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblNoOfReadings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNoOfReadings.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNoOfReadings.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblNoOfReadings.Location = New System.Drawing.Point(19, 63)
        Me.lblNoOfReadings.Name = "lblNoOfReadings"
        Me.lblNoOfReadings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNoOfReadings.Size = New System.Drawing.Size(121, 17)
        Me.lblNoOfReadings.TabIndex = 79
        Me.lblNoOfReadings.Tag = "lblNoOfReadings"
        Me.lblNoOfReadings.Text = "No. of readings"
        Me.lblNoOfReadings.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grbSetup
        '
        Me.grbSetup.Controls.Add(Me.cmdSetupDefault)
        Me.grbSetup.Controls.Add(Me.cmdSetupDownload)
        Me.grbSetup.Controls.Add(Me.lblBasicSetup)
        Me.grbSetup.Location = New System.Drawing.Point(43, 0)
        Me.grbSetup.Name = "grbSetup"
        Me.grbSetup.Size = New System.Drawing.Size(445, 39)
        Me.grbSetup.TabIndex = 87
        Me.grbSetup.TabStop = False
        Me.grbSetup.Tag = "grbSetup"
        '
        'staStatus
        '
        Me.staStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.staStatus0})
        Me.staStatus.Location = New System.Drawing.Point(0, 594)
        Me.staStatus.Name = "staStatus"
        Me.staStatus.Size = New System.Drawing.Size(527, 22)
        Me.staStatus.TabIndex = 88
        Me.staStatus.Tag = "staStatus"
        '
        'staStatus0
        '
        Me.staStatus0.AutoSize = False
        Me.staStatus0.BackColor = System.Drawing.SystemColors.Control
        Me.staStatus0.Name = "staStatus0"
        Me.staStatus0.Size = New System.Drawing.Size(100, 17)
        Me.staStatus0.Tag = "staStatus0"
        Me.staStatus0.Text = "Command:"
        Me.staStatus0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'frmRHE12Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(527, 616)
        Me.Controls.Add(Me.staStatus)
        Me.Controls.Add(Me.grbSetup)
        Me.Controls.Add(Me.grbVariables)
        Me.Controls.Add(Me.grbSerial)
        Me.Controls.Add(Me.grbSensor)
        Me.Controls.Add(Me.grbDamping)
        Me.Controls.Add(Me.grbRange)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(535, 650)
        Me.Name = "frmRHE12Setup"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "frmRHE12Setup"
        Me.Text = "RHE12/14 - SMART Transmitter Setup"
        Me.grbRange.ResumeLayout(False)
        Me.grbDamping.ResumeLayout(False)
        CType(Me.numAnalog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbSensor.ResumeLayout(False)
        Me.grbSensor.PerformLayout()
        CType(Me.numCalibration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbSerial.ResumeLayout(False)
        Me.grbSerial.PerformLayout()
        Me.grbVariables.ResumeLayout(False)
        Me.grbVariables.PerformLayout()
        Me.grbSetup.ResumeLayout(False)
        Me.staStatus.ResumeLayout(False)
        Me.staStatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
