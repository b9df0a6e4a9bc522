Partial Friend Class frmVelviRel
	Inherits MdiChildForm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVelviRel))
		Me.ToolTip = New System.Windows.Forms.ToolTip(components)
		Me.cmdStart = New System.Windows.Forms.Button
		Me.cmdStop = New System.Windows.Forms.Button
		Me.cmbComPort = New System.Windows.Forms.ComboBox
		Me.cmdStartDataLogger = New System.Windows.Forms.Button
		Me.cmdWriteTDD = New System.Windows.Forms.Button
		Me.cmdFlowTransmitter = New System.Windows.Forms.Button
		Me.cmdWriteMessage = New System.Windows.Forms.Button
		Me.cmdSignal = New System.Windows.Forms.Button
		Me.picVelvirel = New System.Windows.Forms.PictureBox
		Me.Timer1 = New System.Windows.Forms.Timer(components)
		Me.lblDeviceSetup = New System.Windows.Forms.Label
		Me.lblDeviceInformation = New System.Windows.Forms.Label
		Me.lblSensorInformation = New System.Windows.Forms.Label
		Me.lblDeviceMessage = New System.Windows.Forms.Label
		Me.lblAnalogOutput = New System.Windows.Forms.Label
		Me.lblDeviceIdentification = New System.Windows.Forms.Label
		Me.lblProcessVariables = New System.Windows.Forms.Label
		Me.lblCommunication = New System.Windows.Forms.Label
		Me.grbCommunication = New System.Windows.Forms.GroupBox
		Me.lblState = New System.Windows.Forms.Label
		Me.lblStatus = New System.Windows.Forms.Label
		Me.lblPort = New System.Windows.Forms.Label
		Me.cmdExit = New System.Windows.Forms.Button
		Me.grbProcess = New System.Windows.Forms.GroupBox
		Me.txtUnit3 = New System.Windows.Forms.TextBox
		Me.txtPv3 = New System.Windows.Forms.TextBox
		Me.txtUnit2 = New System.Windows.Forms.TextBox
		Me.txtPv2 = New System.Windows.Forms.TextBox
		Me.txtUnit1 = New System.Windows.Forms.TextBox
		Me.txtPv1 = New System.Windows.Forms.TextBox
		Me.txtUnit0 = New System.Windows.Forms.TextBox
		Me.txtPv0 = New System.Windows.Forms.TextBox
		Me.lblUnit4 = New System.Windows.Forms.Label
		Me.lblP4 = New System.Windows.Forms.Label
		Me.lblUnit3 = New System.Windows.Forms.Label
		Me.lblP3 = New System.Windows.Forms.Label
		Me.lblUnit2 = New System.Windows.Forms.Label
		Me.lblP2 = New System.Windows.Forms.Label
		Me.lblUnit1 = New System.Windows.Forms.Label
		Me.lblP1 = New System.Windows.Forms.Label
		Me.grbCurrent = New System.Windows.Forms.GroupBox
		Me.txtAlarmSelect = New System.Windows.Forms.TextBox
		Me.txtRangeUnit = New System.Windows.Forms.TextBox
		Me.txtUpRange = New System.Windows.Forms.TextBox
		Me.txtLoRange = New System.Windows.Forms.TextBox
		Me.txtDamping = New System.Windows.Forms.TextBox
		Me.txtPercent = New System.Windows.Forms.TextBox
		Me.txtCurrent = New System.Windows.Forms.TextBox
		Me.lblAlarm = New System.Windows.Forms.Label
		Me.lblRangeTo = New System.Windows.Forms.Label
		Me.lblUnit5 = New System.Windows.Forms.Label
		Me.lblRangeFrom = New System.Windows.Forms.Label
		Me.lblSeconds = New System.Windows.Forms.Label
		Me.lblDamping = New System.Windows.Forms.Label
		Me.lblPercentA = New System.Windows.Forms.Label
		Me.lblmA = New System.Windows.Forms.Label
		Me.lblPercent = New System.Windows.Forms.Label
		Me.lblCurrent = New System.Windows.Forms.Label
		Me.grbDeviceIdentification = New System.Windows.Forms.GroupBox
		Me.txtYear = New System.Windows.Forms.TextBox
		Me.txtMonth = New System.Windows.Forms.TextBox
		Me.txtDay = New System.Windows.Forms.TextBox
		Me.txtDescriptor = New System.Windows.Forms.TextBox
		Me.txtTagName = New System.Windows.Forms.TextBox
		Me.lblDate = New System.Windows.Forms.Label
		Me.lblYear = New System.Windows.Forms.Label
		Me.lblMonth = New System.Windows.Forms.Label
		Me.lblDay = New System.Windows.Forms.Label
		Me.lblDescriptor = New System.Windows.Forms.Label
		Me.lblTagNumber = New System.Windows.Forms.Label
		Me.grbDeviceInformation = New System.Windows.Forms.GroupBox
		Me.lblRevisionSW = New System.Windows.Forms.Label
		Me.lblHardware = New System.Windows.Forms.Label
		Me.txtDeviceID = New System.Windows.Forms.TextBox
		Me.txtSoftwRev = New System.Windows.Forms.TextBox
		Me.txtHardwRev = New System.Windows.Forms.TextBox
		Me.txtDeviceRev = New System.Windows.Forms.TextBox
		Me.txtDeviceNumber = New System.Windows.Forms.TextBox
		Me.lblDeviceID = New System.Windows.Forms.Label
		Me.lblRevisionHW = New System.Windows.Forms.Label
		Me.lblSoftware = New System.Windows.Forms.Label
		Me.lblDeviceRevision = New System.Windows.Forms.Label
		Me.lblDeviceNumber = New System.Windows.Forms.Label
		Me.grbDeviceSetup = New System.Windows.Forms.GroupBox
		Me.grbDeviceMessage = New System.Windows.Forms.GroupBox
		Me.txtMessage = New System.Windows.Forms.TextBox
		Me.grbSensorInformation = New System.Windows.Forms.GroupBox
		Me.txtSensSerNum = New System.Windows.Forms.TextBox
		Me.txtLoSensLimit = New System.Windows.Forms.TextBox
		Me.txtUpSensLimit = New System.Windows.Forms.TextBox
		Me.txtSensLimitUnit = New System.Windows.Forms.TextBox
		Me.txtMinSpan = New System.Windows.Forms.TextBox
		Me.lblSerialNumber = New System.Windows.Forms.Label
		Me.lblLoLimit = New System.Windows.Forms.Label
		Me.lblHiLimit = New System.Windows.Forms.Label
		Me.lblUnit6 = New System.Windows.Forms.Label
		Me.lblMinimumSpan = New System.Windows.Forms.Label
		Me.picLogo = New System.Windows.Forms.PictureBox
		Me.HART = New AxBAHART5132Lib.AxBahart5132
		CType(Me.picVelvirel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grbCommunication.SuspendLayout()
		Me.grbProcess.SuspendLayout()
		Me.grbCurrent.SuspendLayout()
		Me.grbDeviceIdentification.SuspendLayout()
		Me.grbDeviceInformation.SuspendLayout()
		Me.grbDeviceSetup.SuspendLayout()
		Me.grbDeviceMessage.SuspendLayout()
		Me.grbSensorInformation.SuspendLayout()
		CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.HART, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmdStart
		'
		Me.cmdStart.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.cmdStart.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdStart.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdStart.Location = New System.Drawing.Point(16, 29)
		Me.cmdStart.Name = "cmdStart"
		Me.cmdStart.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdStart.Size = New System.Drawing.Size(49, 21)
		Me.cmdStart.TabIndex = 1
		Me.cmdStart.Tag = "cmdStart"
		Me.cmdStart.Text = "&Start "
		Me.ToolTip.SetToolTip(Me.cmdStart, "Click to start the communication")
		Me.cmdStart.UseVisualStyleBackColor = False
		'
		'cmdStop
		'
		Me.cmdStop.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.cmdStop.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdStop.Enabled = False
		Me.cmdStop.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdStop.Location = New System.Drawing.Point(80, 30)
		Me.cmdStop.Name = "cmdStop"
		Me.cmdStop.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdStop.Size = New System.Drawing.Size(49, 21)
		Me.cmdStop.TabIndex = 2
		Me.cmdStop.Tag = "cmdStop"
		Me.cmdStop.Text = "Sto&p"
		Me.ToolTip.SetToolTip(Me.cmdStop, "Click to stop the communication")
		Me.cmdStop.UseVisualStyleBackColor = False
		'
		'cmbComPort
		'
		Me.cmbComPort.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.cmbComPort.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbComPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbComPort.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbComPort.Location = New System.Drawing.Point(164, 30)
		Me.cmbComPort.Name = "cmbComPort"
		Me.cmbComPort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbComPort.Size = New System.Drawing.Size(64, 21)
		Me.cmbComPort.TabIndex = 24
		Me.ToolTip.SetToolTip(Me.cmbComPort, "Secect the field device communication port")
		'
		'cmdStartDataLogger
		'
		Me.cmdStartDataLogger.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.cmdStartDataLogger.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdStartDataLogger.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdStartDataLogger.Location = New System.Drawing.Point(62, 115)
		Me.cmdStartDataLogger.Name = "cmdStartDataLogger"
		Me.cmdStartDataLogger.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdStartDataLogger.Size = New System.Drawing.Size(121, 21)
		Me.cmdStartDataLogger.TabIndex = 105
		Me.cmdStartDataLogger.Tag = "cmdDataLogger"
		Me.cmdStartDataLogger.Text = "Start &Datalogger"
		Me.ToolTip.SetToolTip(Me.cmdStartDataLogger, "Samples the the Transmitter-Variables Data into an Excel file")
		Me.cmdStartDataLogger.UseVisualStyleBackColor = False
		Me.cmdStartDataLogger.Visible = False
		'
		'cmdWriteTDD
		'
		Me.cmdWriteTDD.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.cmdWriteTDD.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdWriteTDD.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdWriteTDD.Location = New System.Drawing.Point(62, 60)
		Me.cmdWriteTDD.Name = "cmdWriteTDD"
		Me.cmdWriteTDD.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdWriteTDD.Size = New System.Drawing.Size(129, 21)
		Me.cmdWriteTDD.TabIndex = 48
		Me.cmdWriteTDD.Text = "Write new &TDD"
		Me.ToolTip.SetToolTip(Me.cmdWriteTDD, "Upload a new TDD into the device")
		Me.cmdWriteTDD.UseVisualStyleBackColor = False
		'
		'cmdFlowTransmitter
		'
		Me.cmdFlowTransmitter.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.cmdFlowTransmitter.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdFlowTransmitter.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdFlowTransmitter.Location = New System.Drawing.Point(6, 21)
		Me.cmdFlowTransmitter.Name = "cmdFlowTransmitter"
		Me.cmdFlowTransmitter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdFlowTransmitter.Size = New System.Drawing.Size(193, 21)
		Me.cmdFlowTransmitter.TabIndex = 81
		Me.cmdFlowTransmitter.Tag = "cmdFlowTransmitter"
		Me.cmdFlowTransmitter.Text = "RHE 12/14 Flow Transmitter"
		Me.ToolTip.SetToolTip(Me.cmdFlowTransmitter, "Enter the RHE12/14 device setup")
		Me.cmdFlowTransmitter.UseVisualStyleBackColor = False
		'
		'cmdWriteMessage
		'
		Me.cmdWriteMessage.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.cmdWriteMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdWriteMessage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdWriteMessage.Location = New System.Drawing.Point(254, 21)
		Me.cmdWriteMessage.Name = "cmdWriteMessage"
		Me.cmdWriteMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdWriteMessage.Size = New System.Drawing.Size(137, 21)
		Me.cmdWriteMessage.TabIndex = 48
		Me.cmdWriteMessage.Text = "Write new &Message"
		Me.ToolTip.SetToolTip(Me.cmdWriteMessage, "Upload a new message into the device")
		Me.cmdWriteMessage.UseVisualStyleBackColor = False
		'
		'cmdSignal
		'
		Me.cmdSignal.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.cmdSignal.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSignal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSignal.Location = New System.Drawing.Point(278, 74)
		Me.cmdSignal.Name = "cmdSignal"
		Me.cmdSignal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSignal.Size = New System.Drawing.Size(113, 21)
		Me.cmdSignal.TabIndex = 98
		Me.cmdSignal.Tag = "cmdSignal"
		Me.cmdSignal.Text = "Sensor Signal"
		Me.ToolTip.SetToolTip(Me.cmdSignal, "Show the 4-20 mA Sensor Trend Signal")
		Me.cmdSignal.UseVisualStyleBackColor = False
		'
		'picVelvirel
		'
		Me.picVelvirel.BackColor = System.Drawing.SystemColors.Window
		Me.picVelvirel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picVelvirel.Cursor = System.Windows.Forms.Cursors.Default
		Me.picVelvirel.ForeColor = System.Drawing.SystemColors.WindowFrame
		Me.picVelvirel.Image = CType(resources.GetObject("picVelvirel.Image"), System.Drawing.Image)
		Me.picVelvirel.Location = New System.Drawing.Point(425, 408)
		Me.picVelvirel.Name = "picVelvirel"
		Me.picVelvirel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picVelvirel.Size = New System.Drawing.Size(208, 60)
		Me.picVelvirel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.picVelvirel.TabIndex = 85
		Me.picVelvirel.TabStop = False
		Me.picVelvirel.Tag = "picVelvirel"
		'
		'Timer1
		'
		Me.Timer1.Interval = 300
		Me.Timer1.Tag = "Timer1"
		'
		'lblDeviceSetup
		'
		Me.lblDeviceSetup.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.lblDeviceSetup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblDeviceSetup.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDeviceSetup.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.lblDeviceSetup.Location = New System.Drawing.Point(6, -1)
		Me.lblDeviceSetup.Name = "lblDeviceSetup"
		Me.lblDeviceSetup.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDeviceSetup.Size = New System.Drawing.Size(129, 17)
		Me.lblDeviceSetup.TabIndex = 81
		Me.lblDeviceSetup.Tag = "lblDeviceSetup"
		Me.lblDeviceSetup.Text = "Device Setup"
		Me.lblDeviceSetup.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblDeviceSetup.Visible = False
		'
		'lblDeviceInformation
		'
		Me.lblDeviceInformation.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.lblDeviceInformation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblDeviceInformation.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDeviceInformation.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.lblDeviceInformation.Location = New System.Drawing.Point(13, 0)
		Me.lblDeviceInformation.Name = "lblDeviceInformation"
		Me.lblDeviceInformation.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDeviceInformation.Size = New System.Drawing.Size(137, 17)
		Me.lblDeviceInformation.TabIndex = 79
		Me.lblDeviceInformation.Tag = "lblDeviceInformation"
		Me.lblDeviceInformation.Text = "Device  Information"
		Me.lblDeviceInformation.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblSensorInformation
		'
		Me.lblSensorInformation.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.lblSensorInformation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblSensorInformation.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSensorInformation.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.lblSensorInformation.Location = New System.Drawing.Point(16, 0)
		Me.lblSensorInformation.Name = "lblSensorInformation"
		Me.lblSensorInformation.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSensorInformation.Size = New System.Drawing.Size(129, 17)
		Me.lblSensorInformation.TabIndex = 64
		Me.lblSensorInformation.Tag = "lblSensorInformation"
		Me.lblSensorInformation.Text = "Sensor Information"
		Me.lblSensorInformation.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblDeviceMessage
		'
		Me.lblDeviceMessage.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.lblDeviceMessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblDeviceMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDeviceMessage.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.lblDeviceMessage.Location = New System.Drawing.Point(18, 0)
		Me.lblDeviceMessage.Name = "lblDeviceMessage"
		Me.lblDeviceMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDeviceMessage.Size = New System.Drawing.Size(129, 17)
		Me.lblDeviceMessage.TabIndex = 47
		Me.lblDeviceMessage.Tag = "lblDeviceMessage"
		Me.lblDeviceMessage.Text = "Device  Message"
		Me.lblDeviceMessage.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblAnalogOutput
		'
		Me.lblAnalogOutput.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.lblAnalogOutput.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAnalogOutput.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAnalogOutput.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.lblAnalogOutput.Location = New System.Drawing.Point(6, 0)
		Me.lblAnalogOutput.Name = "lblAnalogOutput"
		Me.lblAnalogOutput.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAnalogOutput.Size = New System.Drawing.Size(105, 17)
		Me.lblAnalogOutput.TabIndex = 44
		Me.lblAnalogOutput.Tag = "lblAnalogOutput"
		Me.lblAnalogOutput.Text = "Analog Output"
		Me.lblAnalogOutput.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblDeviceIdentification
		'
		Me.lblDeviceIdentification.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.lblDeviceIdentification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblDeviceIdentification.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDeviceIdentification.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.lblDeviceIdentification.Location = New System.Drawing.Point(16, 0)
		Me.lblDeviceIdentification.Name = "lblDeviceIdentification"
		Me.lblDeviceIdentification.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDeviceIdentification.Size = New System.Drawing.Size(145, 17)
		Me.lblDeviceIdentification.TabIndex = 37
		Me.lblDeviceIdentification.Tag = "lblDeviceIdentification"
		Me.lblDeviceIdentification.Text = "Device  Identification"
		Me.lblDeviceIdentification.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblProcessVariables
		'
		Me.lblProcessVariables.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.lblProcessVariables.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblProcessVariables.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblProcessVariables.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.lblProcessVariables.Location = New System.Drawing.Point(16, 0)
		Me.lblProcessVariables.Name = "lblProcessVariables"
		Me.lblProcessVariables.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblProcessVariables.Size = New System.Drawing.Size(129, 17)
		Me.lblProcessVariables.TabIndex = 21
		Me.lblProcessVariables.Tag = "lblProcessVariables"
		Me.lblProcessVariables.Text = "Process-Variables"
		Me.lblProcessVariables.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblCommunication
		'
		Me.lblCommunication.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.lblCommunication.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCommunication.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCommunication.ForeColor = System.Drawing.Color.White
		Me.lblCommunication.Location = New System.Drawing.Point(16, 0)
		Me.lblCommunication.Name = "lblCommunication"
		Me.lblCommunication.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCommunication.Size = New System.Drawing.Size(113, 17)
		Me.lblCommunication.TabIndex = 20
		Me.lblCommunication.Tag = "lblCommunication"
		Me.lblCommunication.Text = "Communication"
		Me.lblCommunication.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'grbCommunication
		'
		Me.grbCommunication.Controls.Add(Me.lblState)
		Me.grbCommunication.Controls.Add(Me.lblStatus)
		Me.grbCommunication.Controls.Add(Me.cmbComPort)
		Me.grbCommunication.Controls.Add(Me.lblPort)
		Me.grbCommunication.Controls.Add(Me.cmdStop)
		Me.grbCommunication.Controls.Add(Me.cmdStart)
		Me.grbCommunication.Controls.Add(Me.lblCommunication)
		Me.grbCommunication.Location = New System.Drawing.Point(8, 12)
		Me.grbCommunication.Name = "grbCommunication"
		Me.grbCommunication.Size = New System.Drawing.Size(369, 66)
		Me.grbCommunication.TabIndex = 136
		Me.grbCommunication.TabStop = False
		Me.grbCommunication.Tag = "grbCommunication"
		'
		'lblState
		'
		Me.lblState.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
		Me.lblState.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblState.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblState.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblState.Location = New System.Drawing.Point(249, 32)
		Me.lblState.Name = "lblState"
		Me.lblState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblState.Size = New System.Drawing.Size(114, 17)
		Me.lblState.TabIndex = 26
		'
		'lblStatus
		'
		Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblStatus.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStatus.ForeColor = System.Drawing.Color.Black
		Me.lblStatus.Location = New System.Drawing.Point(246, 11)
		Me.lblStatus.Name = "lblStatus"
		Me.lblStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStatus.Size = New System.Drawing.Size(41, 17)
		Me.lblStatus.TabIndex = 25
		Me.lblStatus.Tag = "lblStatus"
		Me.lblStatus.Text = "Status"
		'
		'lblPort
		'
		Me.lblPort.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblPort.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPort.ForeColor = System.Drawing.SystemColors.MenuText
		Me.lblPort.Location = New System.Drawing.Point(162, 11)
		Me.lblPort.Name = "lblPort"
		Me.lblPort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPort.Size = New System.Drawing.Size(33, 17)
		Me.lblPort.TabIndex = 23
		Me.lblPort.Tag = "lblPort"
		Me.lblPort.Text = "Port"
		'
		'cmdExit
		'
		Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdExit.Location = New System.Drawing.Point(520, 474)
		Me.cmdExit.Name = "cmdExit"
		Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdExit.Size = New System.Drawing.Size(113, 21)
		Me.cmdExit.TabIndex = 3
		Me.cmdExit.Tag = "cmdExit"
		Me.cmdExit.Text = "&Exit"
		Me.cmdExit.UseVisualStyleBackColor = False
		'
		'grbProcess
		'
		Me.grbProcess.Controls.Add(Me.cmdStartDataLogger)
		Me.grbProcess.Controls.Add(Me.txtUnit3)
		Me.grbProcess.Controls.Add(Me.txtPv3)
		Me.grbProcess.Controls.Add(Me.txtUnit2)
		Me.grbProcess.Controls.Add(Me.txtPv2)
		Me.grbProcess.Controls.Add(Me.txtUnit1)
		Me.grbProcess.Controls.Add(Me.txtPv1)
		Me.grbProcess.Controls.Add(Me.txtUnit0)
		Me.grbProcess.Controls.Add(Me.txtPv0)
		Me.grbProcess.Controls.Add(Me.lblUnit4)
		Me.grbProcess.Controls.Add(Me.lblP4)
		Me.grbProcess.Controls.Add(Me.lblUnit3)
		Me.grbProcess.Controls.Add(Me.lblP3)
		Me.grbProcess.Controls.Add(Me.lblUnit2)
		Me.grbProcess.Controls.Add(Me.lblP2)
		Me.grbProcess.Controls.Add(Me.lblUnit1)
		Me.grbProcess.Controls.Add(Me.lblP1)
		Me.grbProcess.Controls.Add(Me.lblProcessVariables)
		Me.grbProcess.Location = New System.Drawing.Point(8, 84)
		Me.grbProcess.Name = "grbProcess"
		Me.grbProcess.Size = New System.Drawing.Size(297, 144)
		Me.grbProcess.TabIndex = 137
		Me.grbProcess.TabStop = False
		Me.grbProcess.Tag = "grbProcess"
		'
		'txtUnit3
		'
		Me.txtUnit3.AcceptsReturn = True
		Me.txtUnit3.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtUnit3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtUnit3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUnit3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUnit3.Location = New System.Drawing.Point(190, 91)
		Me.txtUnit3.MaxLength = 0
		Me.txtUnit3.Name = "txtUnit3"
		Me.txtUnit3.ReadOnly = True
		Me.txtUnit3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUnit3.Size = New System.Drawing.Size(101, 20)
		Me.txtUnit3.TabIndex = 104
		Me.txtUnit3.TabStop = False
		Me.txtUnit3.Tag = "txtUnit3"
		'
		'txtPv3
		'
		Me.txtPv3.AcceptsReturn = True
		Me.txtPv3.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtPv3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtPv3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPv3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPv3.Location = New System.Drawing.Point(30, 91)
		Me.txtPv3.MaxLength = 0
		Me.txtPv3.Name = "txtPv3"
		Me.txtPv3.ReadOnly = True
		Me.txtPv3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPv3.Size = New System.Drawing.Size(117, 20)
		Me.txtPv3.TabIndex = 89
		Me.txtPv3.TabStop = False
		Me.txtPv3.Tag = "txtPv3"
		'
		'txtUnit2
		'
		Me.txtUnit2.AcceptsReturn = True
		Me.txtUnit2.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtUnit2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtUnit2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUnit2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUnit2.Location = New System.Drawing.Point(190, 67)
		Me.txtUnit2.MaxLength = 0
		Me.txtUnit2.Name = "txtUnit2"
		Me.txtUnit2.ReadOnly = True
		Me.txtUnit2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUnit2.Size = New System.Drawing.Size(101, 20)
		Me.txtUnit2.TabIndex = 102
		Me.txtUnit2.TabStop = False
		Me.txtUnit2.Tag = "txtUnit2"
		'
		'txtPv2
		'
		Me.txtPv2.AcceptsReturn = True
		Me.txtPv2.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtPv2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtPv2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPv2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPv2.Location = New System.Drawing.Point(30, 67)
		Me.txtPv2.MaxLength = 0
		Me.txtPv2.Name = "txtPv2"
		Me.txtPv2.ReadOnly = True
		Me.txtPv2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPv2.Size = New System.Drawing.Size(117, 20)
		Me.txtPv2.TabIndex = 100
		Me.txtPv2.TabStop = False
		Me.txtPv2.Tag = "txtPv2"
		'
		'txtUnit1
		'
		Me.txtUnit1.AcceptsReturn = True
		Me.txtUnit1.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtUnit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtUnit1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUnit1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUnit1.Location = New System.Drawing.Point(190, 43)
		Me.txtUnit1.MaxLength = 0
		Me.txtUnit1.Name = "txtUnit1"
		Me.txtUnit1.ReadOnly = True
		Me.txtUnit1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUnit1.Size = New System.Drawing.Size(101, 20)
		Me.txtUnit1.TabIndex = 98
		Me.txtUnit1.TabStop = False
		Me.txtUnit1.Tag = "txtUnit1"
		'
		'txtPv1
		'
		Me.txtPv1.AcceptsReturn = True
		Me.txtPv1.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtPv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtPv1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPv1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPv1.Location = New System.Drawing.Point(30, 43)
		Me.txtPv1.MaxLength = 0
		Me.txtPv1.Name = "txtPv1"
		Me.txtPv1.ReadOnly = True
		Me.txtPv1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPv1.Size = New System.Drawing.Size(117, 20)
		Me.txtPv1.TabIndex = 96
		Me.txtPv1.TabStop = False
		Me.txtPv1.Tag = "txtPv1"
		'
		'txtUnit0
		'
		Me.txtUnit0.AcceptsReturn = True
		Me.txtUnit0.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtUnit0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtUnit0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUnit0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUnit0.Location = New System.Drawing.Point(190, 19)
		Me.txtUnit0.MaxLength = 0
		Me.txtUnit0.Name = "txtUnit0"
		Me.txtUnit0.ReadOnly = True
		Me.txtUnit0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUnit0.Size = New System.Drawing.Size(101, 20)
		Me.txtUnit0.TabIndex = 94
		Me.txtUnit0.TabStop = False
		Me.txtUnit0.Tag = "txtUnit0"
		'
		'txtPv0
		'
		Me.txtPv0.AcceptsReturn = True
		Me.txtPv0.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtPv0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtPv0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPv0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPv0.Location = New System.Drawing.Point(30, 19)
		Me.txtPv0.MaxLength = 0
		Me.txtPv0.Name = "txtPv0"
		Me.txtPv0.ReadOnly = True
		Me.txtPv0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPv0.Size = New System.Drawing.Size(117, 20)
		Me.txtPv0.TabIndex = 92
		Me.txtPv0.TabStop = False
		Me.txtPv0.Tag = "txtPv0"
		'
		'lblUnit4
		'
		Me.lblUnit4.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.lblUnit4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblUnit4.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblUnit4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblUnit4.Location = New System.Drawing.Point(150, 91)
		Me.lblUnit4.Name = "lblUnit4"
		Me.lblUnit4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblUnit4.Size = New System.Drawing.Size(33, 17)
		Me.lblUnit4.TabIndex = 90
		Me.lblUnit4.Tag = "lblUnit4"
		Me.lblUnit4.Text = "Unit:"
		Me.lblUnit4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblP4
		'
		Me.lblP4.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.lblP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblP4.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblP4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblP4.Location = New System.Drawing.Point(6, 91)
		Me.lblP4.Name = "lblP4"
		Me.lblP4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblP4.Size = New System.Drawing.Size(21, 17)
		Me.lblP4.TabIndex = 103
		Me.lblP4.Tag = "lblP4"
		Me.lblP4.Text = "4:"
		Me.lblP4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblUnit3
		'
		Me.lblUnit3.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.lblUnit3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblUnit3.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblUnit3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblUnit3.Location = New System.Drawing.Point(150, 67)
		Me.lblUnit3.Name = "lblUnit3"
		Me.lblUnit3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblUnit3.Size = New System.Drawing.Size(33, 17)
		Me.lblUnit3.TabIndex = 101
		Me.lblUnit3.Tag = "lblUnit3"
		Me.lblUnit3.Text = "Unit:"
		Me.lblUnit3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblP3
		'
		Me.lblP3.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.lblP3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblP3.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblP3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblP3.Location = New System.Drawing.Point(6, 67)
		Me.lblP3.Name = "lblP3"
		Me.lblP3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblP3.Size = New System.Drawing.Size(21, 17)
		Me.lblP3.TabIndex = 99
		Me.lblP3.Tag = "lblP3"
		Me.lblP3.Text = "3:"
		Me.lblP3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblUnit2
		'
		Me.lblUnit2.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.lblUnit2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblUnit2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblUnit2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblUnit2.Location = New System.Drawing.Point(150, 43)
		Me.lblUnit2.Name = "lblUnit2"
		Me.lblUnit2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblUnit2.Size = New System.Drawing.Size(33, 17)
		Me.lblUnit2.TabIndex = 97
		Me.lblUnit2.Tag = "lblUnit2"
		Me.lblUnit2.Text = "Unit:"
		Me.lblUnit2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblP2
		'
		Me.lblP2.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.lblP2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblP2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblP2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblP2.Location = New System.Drawing.Point(6, 43)
		Me.lblP2.Name = "lblP2"
		Me.lblP2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblP2.Size = New System.Drawing.Size(21, 17)
		Me.lblP2.TabIndex = 95
		Me.lblP2.Tag = "lblP1"
		Me.lblP2.Text = "2:"
		Me.lblP2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblUnit1
		'
		Me.lblUnit1.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.lblUnit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblUnit1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblUnit1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblUnit1.Location = New System.Drawing.Point(150, 19)
		Me.lblUnit1.Name = "lblUnit1"
		Me.lblUnit1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblUnit1.Size = New System.Drawing.Size(33, 17)
		Me.lblUnit1.TabIndex = 93
		Me.lblUnit1.Tag = "lblUnit1"
		Me.lblUnit1.Text = "Unit:"
		Me.lblUnit1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblP1
		'
		Me.lblP1.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.lblP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblP1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblP1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblP1.Location = New System.Drawing.Point(6, 19)
		Me.lblP1.Name = "lblP1"
		Me.lblP1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblP1.Size = New System.Drawing.Size(21, 17)
		Me.lblP1.TabIndex = 91
		Me.lblP1.Tag = "lblP1"
		Me.lblP1.Text = "1:"
		Me.lblP1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'grbCurrent
		'
		Me.grbCurrent.Controls.Add(Me.txtAlarmSelect)
		Me.grbCurrent.Controls.Add(Me.txtRangeUnit)
		Me.grbCurrent.Controls.Add(Me.txtUpRange)
		Me.grbCurrent.Controls.Add(Me.txtLoRange)
		Me.grbCurrent.Controls.Add(Me.txtDamping)
		Me.grbCurrent.Controls.Add(Me.txtPercent)
		Me.grbCurrent.Controls.Add(Me.txtCurrent)
		Me.grbCurrent.Controls.Add(Me.lblAlarm)
		Me.grbCurrent.Controls.Add(Me.lblRangeTo)
		Me.grbCurrent.Controls.Add(Me.lblUnit5)
		Me.grbCurrent.Controls.Add(Me.lblRangeFrom)
		Me.grbCurrent.Controls.Add(Me.lblSeconds)
		Me.grbCurrent.Controls.Add(Me.lblDamping)
		Me.grbCurrent.Controls.Add(Me.lblPercentA)
		Me.grbCurrent.Controls.Add(Me.lblmA)
		Me.grbCurrent.Controls.Add(Me.lblPercent)
		Me.grbCurrent.Controls.Add(Me.lblCurrent)
		Me.grbCurrent.Controls.Add(Me.lblAnalogOutput)
		Me.grbCurrent.Location = New System.Drawing.Point(315, 84)
		Me.grbCurrent.Name = "grbCurrent"
		Me.grbCurrent.Size = New System.Drawing.Size(318, 119)
		Me.grbCurrent.TabIndex = 138
		Me.grbCurrent.TabStop = False
		Me.grbCurrent.Tag = "grbCurrent"
		'
		'txtAlarmSelect
		'
		Me.txtAlarmSelect.AcceptsReturn = True
		Me.txtAlarmSelect.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtAlarmSelect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtAlarmSelect.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAlarmSelect.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAlarmSelect.Location = New System.Drawing.Point(214, 43)
		Me.txtAlarmSelect.MaxLength = 0
		Me.txtAlarmSelect.Name = "txtAlarmSelect"
		Me.txtAlarmSelect.ReadOnly = True
		Me.txtAlarmSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAlarmSelect.Size = New System.Drawing.Size(97, 20)
		Me.txtAlarmSelect.TabIndex = 99
		'
		'txtRangeUnit
		'
		Me.txtRangeUnit.AcceptsReturn = True
		Me.txtRangeUnit.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtRangeUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtRangeUnit.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRangeUnit.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRangeUnit.Location = New System.Drawing.Point(214, 67)
		Me.txtRangeUnit.MaxLength = 0
		Me.txtRangeUnit.Name = "txtRangeUnit"
		Me.txtRangeUnit.ReadOnly = True
		Me.txtRangeUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRangeUnit.Size = New System.Drawing.Size(97, 20)
		Me.txtRangeUnit.TabIndex = 98
		Me.txtRangeUnit.Tag = "txtRangeUnit"
		'
		'txtUpRange
		'
		Me.txtUpRange.AcceptsReturn = True
		Me.txtUpRange.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtUpRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtUpRange.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUpRange.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUpRange.Location = New System.Drawing.Point(78, 91)
		Me.txtUpRange.MaxLength = 0
		Me.txtUpRange.Name = "txtUpRange"
		Me.txtUpRange.ReadOnly = True
		Me.txtUpRange.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUpRange.Size = New System.Drawing.Size(81, 20)
		Me.txtUpRange.TabIndex = 95
		'
		'txtLoRange
		'
		Me.txtLoRange.AcceptsReturn = True
		Me.txtLoRange.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtLoRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtLoRange.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtLoRange.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtLoRange.Location = New System.Drawing.Point(78, 67)
		Me.txtLoRange.MaxLength = 0
		Me.txtLoRange.Name = "txtLoRange"
		Me.txtLoRange.ReadOnly = True
		Me.txtLoRange.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtLoRange.Size = New System.Drawing.Size(81, 20)
		Me.txtLoRange.TabIndex = 94
		'
		'txtDamping
		'
		Me.txtDamping.AcceptsReturn = True
		Me.txtDamping.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtDamping.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtDamping.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDamping.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDamping.Location = New System.Drawing.Point(78, 43)
		Me.txtDamping.MaxLength = 0
		Me.txtDamping.Name = "txtDamping"
		Me.txtDamping.ReadOnly = True
		Me.txtDamping.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDamping.Size = New System.Drawing.Size(49, 20)
		Me.txtDamping.TabIndex = 90
		'
		'txtPercent
		'
		Me.txtPercent.AcceptsReturn = True
		Me.txtPercent.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtPercent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtPercent.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPercent.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPercent.Location = New System.Drawing.Point(214, 19)
		Me.txtPercent.MaxLength = 0
		Me.txtPercent.Name = "txtPercent"
		Me.txtPercent.ReadOnly = True
		Me.txtPercent.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPercent.Size = New System.Drawing.Size(41, 20)
		Me.txtPercent.TabIndex = 85
		'
		'txtCurrent
		'
		Me.txtCurrent.AcceptsReturn = True
		Me.txtCurrent.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtCurrent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtCurrent.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCurrent.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCurrent.Location = New System.Drawing.Point(78, 19)
		Me.txtCurrent.MaxLength = 0
		Me.txtCurrent.Name = "txtCurrent"
		Me.txtCurrent.ReadOnly = True
		Me.txtCurrent.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCurrent.Size = New System.Drawing.Size(49, 20)
		Me.txtCurrent.TabIndex = 84
		'
		'lblAlarm
		'
		Me.lblAlarm.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblAlarm.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAlarm.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAlarm.Location = New System.Drawing.Point(166, 43)
		Me.lblAlarm.Name = "lblAlarm"
		Me.lblAlarm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAlarm.Size = New System.Drawing.Size(45, 17)
		Me.lblAlarm.TabIndex = 100
		Me.lblAlarm.Tag = "lblAlarm"
		Me.lblAlarm.Text = "Alarm "
		'
		'lblRangeTo
		'
		Me.lblRangeTo.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblRangeTo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblRangeTo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRangeTo.Location = New System.Drawing.Point(54, 91)
		Me.lblRangeTo.Name = "lblRangeTo"
		Me.lblRangeTo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblRangeTo.Size = New System.Drawing.Size(17, 17)
		Me.lblRangeTo.TabIndex = 97
		Me.lblRangeTo.Tag = "lblRangeTo"
		Me.lblRangeTo.Text = "to"
		'
		'lblUnit5
		'
		Me.lblUnit5.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(192, Byte), CType(192, Byte))
		Me.lblUnit5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblUnit5.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblUnit5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblUnit5.Location = New System.Drawing.Point(174, 67)
		Me.lblUnit5.Name = "lblUnit5"
		Me.lblUnit5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblUnit5.Size = New System.Drawing.Size(33, 17)
		Me.lblUnit5.TabIndex = 96
		Me.lblUnit5.Tag = "lblUnit5"
		Me.lblUnit5.Text = "Unit:"
		Me.lblUnit5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblRangeFrom
		'
		Me.lblRangeFrom.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblRangeFrom.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblRangeFrom.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRangeFrom.Location = New System.Drawing.Point(6, 67)
		Me.lblRangeFrom.Name = "lblRangeFrom"
		Me.lblRangeFrom.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblRangeFrom.Size = New System.Drawing.Size(66, 17)
		Me.lblRangeFrom.TabIndex = 93
		Me.lblRangeFrom.Tag = "lblRangeFrom"
		Me.lblRangeFrom.Text = "Range  from"
		'
		'lblSeconds
		'
		Me.lblSeconds.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblSeconds.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSeconds.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSeconds.Location = New System.Drawing.Point(134, 43)
		Me.lblSeconds.Name = "lblSeconds"
		Me.lblSeconds.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSeconds.Size = New System.Drawing.Size(25, 17)
		Me.lblSeconds.TabIndex = 92
		Me.lblSeconds.Tag = "lblSeconds"
		Me.lblSeconds.Text = "sec"
		'
		'lblDamping
		'
		Me.lblDamping.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblDamping.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDamping.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDamping.Location = New System.Drawing.Point(6, 43)
		Me.lblDamping.Name = "lblDamping"
		Me.lblDamping.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDamping.Size = New System.Drawing.Size(57, 17)
		Me.lblDamping.TabIndex = 91
		Me.lblDamping.Tag = "lblDamping"
		Me.lblDamping.Text = "Damping"
		'
		'lblPercentA
		'
		Me.lblPercentA.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblPercentA.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPercentA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPercentA.Location = New System.Drawing.Point(262, 19)
		Me.lblPercentA.Name = "lblPercentA"
		Me.lblPercentA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPercentA.Size = New System.Drawing.Size(17, 17)
		Me.lblPercentA.TabIndex = 89
		Me.lblPercentA.Tag = "lblPercentA"
		Me.lblPercentA.Text = "%"
		'
		'lblmA
		'
		Me.lblmA.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblmA.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblmA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblmA.Location = New System.Drawing.Point(134, 19)
		Me.lblmA.Name = "lblmA"
		Me.lblmA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblmA.Size = New System.Drawing.Size(25, 17)
		Me.lblmA.TabIndex = 88
		Me.lblmA.Tag = "lblmA"
		Me.lblmA.Text = "mA"
		'
		'lblPercent
		'
		Me.lblPercent.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblPercent.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPercent.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPercent.Location = New System.Drawing.Point(166, 19)
		Me.lblPercent.Name = "lblPercent"
		Me.lblPercent.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPercent.Size = New System.Drawing.Size(45, 17)
		Me.lblPercent.TabIndex = 87
		Me.lblPercent.Tag = "lblPercent"
		Me.lblPercent.Text = "Percent"
		'
		'lblCurrent
		'
		Me.lblCurrent.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblCurrent.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCurrent.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCurrent.Location = New System.Drawing.Point(6, 19)
		Me.lblCurrent.Name = "lblCurrent"
		Me.lblCurrent.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCurrent.Size = New System.Drawing.Size(57, 17)
		Me.lblCurrent.TabIndex = 86
		Me.lblCurrent.Tag = "lblCurrent"
		Me.lblCurrent.Text = "Current"
		'
		'grbDeviceIdentification
		'
		Me.grbDeviceIdentification.Controls.Add(Me.cmdWriteTDD)
		Me.grbDeviceIdentification.Controls.Add(Me.txtYear)
		Me.grbDeviceIdentification.Controls.Add(Me.txtMonth)
		Me.grbDeviceIdentification.Controls.Add(Me.txtDay)
		Me.grbDeviceIdentification.Controls.Add(Me.txtDescriptor)
		Me.grbDeviceIdentification.Controls.Add(Me.txtTagName)
		Me.grbDeviceIdentification.Controls.Add(Me.lblDate)
		Me.grbDeviceIdentification.Controls.Add(Me.lblYear)
		Me.grbDeviceIdentification.Controls.Add(Me.lblMonth)
		Me.grbDeviceIdentification.Controls.Add(Me.lblDay)
		Me.grbDeviceIdentification.Controls.Add(Me.lblDescriptor)
		Me.grbDeviceIdentification.Controls.Add(Me.lblTagNumber)
		Me.grbDeviceIdentification.Controls.Add(Me.lblDeviceIdentification)
		Me.grbDeviceIdentification.Location = New System.Drawing.Point(8, 237)
		Me.grbDeviceIdentification.Name = "grbDeviceIdentification"
		Me.grbDeviceIdentification.Size = New System.Drawing.Size(400, 89)
		Me.grbDeviceIdentification.TabIndex = 139
		Me.grbDeviceIdentification.TabStop = False
		Me.grbDeviceIdentification.Tag = "grbDeviceIdentification"
		'
		'txtYear
		'
		Me.txtYear.AcceptsReturn = True
		Me.txtYear.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtYear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtYear.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtYear.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtYear.Location = New System.Drawing.Point(352, 36)
		Me.txtYear.MaxLength = 0
		Me.txtYear.Name = "txtYear"
		Me.txtYear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtYear.Size = New System.Drawing.Size(25, 20)
		Me.txtYear.TabIndex = 41
		'
		'txtMonth
		'
		Me.txtMonth.AcceptsReturn = True
		Me.txtMonth.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtMonth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtMonth.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMonth.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMonth.Location = New System.Drawing.Point(304, 36)
		Me.txtMonth.MaxLength = 0
		Me.txtMonth.Name = "txtMonth"
		Me.txtMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMonth.Size = New System.Drawing.Size(25, 20)
		Me.txtMonth.TabIndex = 40
		'
		'txtDay
		'
		Me.txtDay.AcceptsReturn = True
		Me.txtDay.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtDay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtDay.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDay.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDay.Location = New System.Drawing.Point(256, 36)
		Me.txtDay.MaxLength = 0
		Me.txtDay.Name = "txtDay"
		Me.txtDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDay.Size = New System.Drawing.Size(25, 20)
		Me.txtDay.TabIndex = 39
		'
		'txtDescriptor
		'
		Me.txtDescriptor.AcceptsReturn = True
		Me.txtDescriptor.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtDescriptor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtDescriptor.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDescriptor.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDescriptor.Location = New System.Drawing.Point(102, 36)
		Me.txtDescriptor.MaxLength = 0
		Me.txtDescriptor.Name = "txtDescriptor"
		Me.txtDescriptor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDescriptor.Size = New System.Drawing.Size(129, 20)
		Me.txtDescriptor.TabIndex = 38
		'
		'txtTagName
		'
		Me.txtTagName.AcceptsReturn = True
		Me.txtTagName.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtTagName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtTagName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTagName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTagName.Location = New System.Drawing.Point(6, 36)
		Me.txtTagName.MaxLength = 0
		Me.txtTagName.Name = "txtTagName"
		Me.txtTagName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTagName.Size = New System.Drawing.Size(73, 20)
		Me.txtTagName.TabIndex = 37
		'
		'lblDate
		'
		Me.lblDate.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblDate.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDate.Location = New System.Drawing.Point(302, 20)
		Me.lblDate.Name = "lblDate"
		Me.lblDate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDate.Size = New System.Drawing.Size(33, 17)
		Me.lblDate.TabIndex = 47
		Me.lblDate.Tag = "lblDate"
		Me.lblDate.Text = "Date"
		'
		'lblYear
		'
		Me.lblYear.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblYear.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblYear.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblYear.Location = New System.Drawing.Point(352, 60)
		Me.lblYear.Name = "lblYear"
		Me.lblYear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblYear.Size = New System.Drawing.Size(41, 17)
		Me.lblYear.TabIndex = 46
		Me.lblYear.Tag = "lblYear"
		Me.lblYear.Text = "Year"
		'
		'lblMonth
		'
		Me.lblMonth.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblMonth.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMonth.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMonth.Location = New System.Drawing.Point(296, 60)
		Me.lblMonth.Name = "lblMonth"
		Me.lblMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMonth.Size = New System.Drawing.Size(41, 17)
		Me.lblMonth.TabIndex = 45
		Me.lblMonth.Tag = "lblMonth"
		Me.lblMonth.Text = "Month"
		'
		'lblDay
		'
		Me.lblDay.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblDay.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDay.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDay.Location = New System.Drawing.Point(256, 60)
		Me.lblDay.Name = "lblDay"
		Me.lblDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDay.Size = New System.Drawing.Size(33, 17)
		Me.lblDay.TabIndex = 44
		Me.lblDay.Tag = "lblDay"
		Me.lblDay.Text = "Day"
		'
		'lblDescriptor
		'
		Me.lblDescriptor.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblDescriptor.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDescriptor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDescriptor.Location = New System.Drawing.Point(102, 20)
		Me.lblDescriptor.Name = "lblDescriptor"
		Me.lblDescriptor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDescriptor.Size = New System.Drawing.Size(73, 17)
		Me.lblDescriptor.TabIndex = 43
		Me.lblDescriptor.Tag = "lblDescriptor"
		Me.lblDescriptor.Text = "Descriptor"
		'
		'lblTagNumber
		'
		Me.lblTagNumber.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblTagNumber.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTagNumber.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTagNumber.Location = New System.Drawing.Point(6, 20)
		Me.lblTagNumber.Name = "lblTagNumber"
		Me.lblTagNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTagNumber.Size = New System.Drawing.Size(81, 17)
		Me.lblTagNumber.TabIndex = 42
		Me.lblTagNumber.Tag = "lblTagNumber"
		Me.lblTagNumber.Text = "Tag Number"
		'
		'grbDeviceInformation
		'
		Me.grbDeviceInformation.Controls.Add(Me.lblRevisionSW)
		Me.grbDeviceInformation.Controls.Add(Me.lblHardware)
		Me.grbDeviceInformation.Controls.Add(Me.txtDeviceID)
		Me.grbDeviceInformation.Controls.Add(Me.txtSoftwRev)
		Me.grbDeviceInformation.Controls.Add(Me.txtHardwRev)
		Me.grbDeviceInformation.Controls.Add(Me.txtDeviceRev)
		Me.grbDeviceInformation.Controls.Add(Me.txtDeviceNumber)
		Me.grbDeviceInformation.Controls.Add(Me.lblDeviceID)
		Me.grbDeviceInformation.Controls.Add(Me.lblRevisionHW)
		Me.grbDeviceInformation.Controls.Add(Me.lblSoftware)
		Me.grbDeviceInformation.Controls.Add(Me.lblDeviceRevision)
		Me.grbDeviceInformation.Controls.Add(Me.lblDeviceNumber)
		Me.grbDeviceInformation.Controls.Add(Me.lblDeviceInformation)
		Me.grbDeviceInformation.Location = New System.Drawing.Point(425, 210)
		Me.grbDeviceInformation.Name = "grbDeviceInformation"
		Me.grbDeviceInformation.Size = New System.Drawing.Size(208, 136)
		Me.grbDeviceInformation.TabIndex = 140
		Me.grbDeviceInformation.TabStop = False
		Me.grbDeviceInformation.Tag = "grbDeviceInformation"
		'
		'lblRevisionSW
		'
		Me.lblRevisionSW.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblRevisionSW.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblRevisionSW.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRevisionSW.Location = New System.Drawing.Point(109, 99)
		Me.lblRevisionSW.Name = "lblRevisionSW"
		Me.lblRevisionSW.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblRevisionSW.Size = New System.Drawing.Size(56, 17)
		Me.lblRevisionSW.TabIndex = 90
		Me.lblRevisionSW.Tag = "lblRevisionSW"
		Me.lblRevisionSW.Text = "Revision"
		'
		'lblHardware
		'
		Me.lblHardware.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblHardware.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHardware.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHardware.Location = New System.Drawing.Point(13, 115)
		Me.lblHardware.Name = "lblHardware"
		Me.lblHardware.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHardware.Size = New System.Drawing.Size(56, 17)
		Me.lblHardware.TabIndex = 89
		Me.lblHardware.Tag = "lblHardware"
		Me.lblHardware.Text = "Hardware"
		'
		'txtDeviceID
		'
		Me.txtDeviceID.AcceptsReturn = True
		Me.txtDeviceID.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtDeviceID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtDeviceID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDeviceID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDeviceID.Location = New System.Drawing.Point(165, 35)
		Me.txtDeviceID.MaxLength = 0
		Me.txtDeviceID.Name = "txtDeviceID"
		Me.txtDeviceID.ReadOnly = True
		Me.txtDeviceID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDeviceID.Size = New System.Drawing.Size(33, 20)
		Me.txtDeviceID.TabIndex = 87
		Me.txtDeviceID.Tag = "txtDeviceID"
		'
		'txtSoftwRev
		'
		Me.txtSoftwRev.AcceptsReturn = True
		Me.txtSoftwRev.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtSoftwRev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtSoftwRev.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSoftwRev.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSoftwRev.Location = New System.Drawing.Point(165, 104)
		Me.txtSoftwRev.MaxLength = 0
		Me.txtSoftwRev.Name = "txtSoftwRev"
		Me.txtSoftwRev.ReadOnly = True
		Me.txtSoftwRev.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSoftwRev.Size = New System.Drawing.Size(33, 20)
		Me.txtSoftwRev.TabIndex = 84
		Me.txtSoftwRev.Tag = "txtSoftwRev"
		'
		'txtHardwRev
		'
		Me.txtHardwRev.AcceptsReturn = True
		Me.txtHardwRev.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtHardwRev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtHardwRev.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtHardwRev.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtHardwRev.Location = New System.Drawing.Point(73, 104)
		Me.txtHardwRev.MaxLength = 0
		Me.txtHardwRev.Name = "txtHardwRev"
		Me.txtHardwRev.ReadOnly = True
		Me.txtHardwRev.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtHardwRev.Size = New System.Drawing.Size(33, 20)
		Me.txtHardwRev.TabIndex = 83
		'
		'txtDeviceRev
		'
		Me.txtDeviceRev.AcceptsReturn = True
		Me.txtDeviceRev.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtDeviceRev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtDeviceRev.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDeviceRev.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDeviceRev.Location = New System.Drawing.Point(13, 75)
		Me.txtDeviceRev.MaxLength = 0
		Me.txtDeviceRev.Name = "txtDeviceRev"
		Me.txtDeviceRev.ReadOnly = True
		Me.txtDeviceRev.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDeviceRev.Size = New System.Drawing.Size(113, 20)
		Me.txtDeviceRev.TabIndex = 81
		'
		'txtDeviceNumber
		'
		Me.txtDeviceNumber.AcceptsReturn = True
		Me.txtDeviceNumber.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtDeviceNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtDeviceNumber.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDeviceNumber.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDeviceNumber.Location = New System.Drawing.Point(13, 35)
		Me.txtDeviceNumber.MaxLength = 0
		Me.txtDeviceNumber.Name = "txtDeviceNumber"
		Me.txtDeviceNumber.ReadOnly = True
		Me.txtDeviceNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDeviceNumber.Size = New System.Drawing.Size(113, 20)
		Me.txtDeviceNumber.TabIndex = 79
		'
		'lblDeviceID
		'
		Me.lblDeviceID.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblDeviceID.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDeviceID.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDeviceID.Location = New System.Drawing.Point(137, 19)
		Me.lblDeviceID.Name = "lblDeviceID"
		Me.lblDeviceID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDeviceID.Size = New System.Drawing.Size(65, 15)
		Me.lblDeviceID.TabIndex = 88
		Me.lblDeviceID.Tag = "lblDeviceID"
		Me.lblDeviceID.Text = "Device ID"
		'
		'lblRevisionHW
		'
		Me.lblRevisionHW.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblRevisionHW.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblRevisionHW.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRevisionHW.Location = New System.Drawing.Point(13, 99)
		Me.lblRevisionHW.Name = "lblRevisionHW"
		Me.lblRevisionHW.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblRevisionHW.Size = New System.Drawing.Size(56, 17)
		Me.lblRevisionHW.TabIndex = 86
		Me.lblRevisionHW.Tag = "lblRevisionHW"
		Me.lblRevisionHW.Text = "Revision"
		'
		'lblSoftware
		'
		Me.lblSoftware.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblSoftware.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSoftware.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSoftware.Location = New System.Drawing.Point(109, 115)
		Me.lblSoftware.Name = "lblSoftware"
		Me.lblSoftware.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSoftware.Size = New System.Drawing.Size(50, 17)
		Me.lblSoftware.TabIndex = 85
		Me.lblSoftware.Tag = "lblSoftware"
		Me.lblSoftware.Text = "Software"
		'
		'lblDeviceRevision
		'
		Me.lblDeviceRevision.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblDeviceRevision.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDeviceRevision.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDeviceRevision.Location = New System.Drawing.Point(13, 59)
		Me.lblDeviceRevision.Name = "lblDeviceRevision"
		Me.lblDeviceRevision.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDeviceRevision.Size = New System.Drawing.Size(97, 17)
		Me.lblDeviceRevision.TabIndex = 82
		Me.lblDeviceRevision.Tag = "lblDeviceRevision"
		Me.lblDeviceRevision.Text = "Device Revision"
		'
		'lblDeviceNumber
		'
		Me.lblDeviceNumber.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblDeviceNumber.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDeviceNumber.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDeviceNumber.Location = New System.Drawing.Point(13, 19)
		Me.lblDeviceNumber.Name = "lblDeviceNumber"
		Me.lblDeviceNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDeviceNumber.Size = New System.Drawing.Size(97, 17)
		Me.lblDeviceNumber.TabIndex = 80
		Me.lblDeviceNumber.Tag = "lblDeviceNumber"
		Me.lblDeviceNumber.Text = "Device Number"
		'
		'grbDeviceSetup
		'
		Me.grbDeviceSetup.Controls.Add(Me.cmdFlowTransmitter)
		Me.grbDeviceSetup.Controls.Add(Me.lblDeviceSetup)
		Me.grbDeviceSetup.Location = New System.Drawing.Point(425, 352)
		Me.grbDeviceSetup.Name = "grbDeviceSetup"
		Me.grbDeviceSetup.Size = New System.Drawing.Size(208, 48)
		Me.grbDeviceSetup.TabIndex = 141
		Me.grbDeviceSetup.TabStop = False
		Me.grbDeviceSetup.Tag = "grbDeviceSetup"
		'
		'grbDeviceMessage
		'
		Me.grbDeviceMessage.Controls.Add(Me.cmdWriteMessage)
		Me.grbDeviceMessage.Controls.Add(Me.txtMessage)
		Me.grbDeviceMessage.Controls.Add(Me.lblDeviceMessage)
		Me.grbDeviceMessage.Location = New System.Drawing.Point(6, 332)
		Me.grbDeviceMessage.Name = "grbDeviceMessage"
		Me.grbDeviceMessage.Size = New System.Drawing.Size(402, 50)
		Me.grbDeviceMessage.TabIndex = 142
		Me.grbDeviceMessage.TabStop = False
		Me.grbDeviceMessage.Tag = "grbDeviceMessage"
		'
		'txtMessage
		'
		Me.txtMessage.AcceptsReturn = True
		Me.txtMessage.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtMessage.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMessage.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMessage.Location = New System.Drawing.Point(6, 21)
		Me.txtMessage.MaxLength = 0
		Me.txtMessage.Name = "txtMessage"
		Me.txtMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMessage.Size = New System.Drawing.Size(241, 20)
		Me.txtMessage.TabIndex = 47
		'
		'grbSensorInformation
		'
		Me.grbSensorInformation.Controls.Add(Me.cmdSignal)
		Me.grbSensorInformation.Controls.Add(Me.txtSensSerNum)
		Me.grbSensorInformation.Controls.Add(Me.txtLoSensLimit)
		Me.grbSensorInformation.Controls.Add(Me.txtUpSensLimit)
		Me.grbSensorInformation.Controls.Add(Me.txtSensLimitUnit)
		Me.grbSensorInformation.Controls.Add(Me.txtMinSpan)
		Me.grbSensorInformation.Controls.Add(Me.lblSerialNumber)
		Me.grbSensorInformation.Controls.Add(Me.lblLoLimit)
		Me.grbSensorInformation.Controls.Add(Me.lblHiLimit)
		Me.grbSensorInformation.Controls.Add(Me.lblUnit6)
		Me.grbSensorInformation.Controls.Add(Me.lblMinimumSpan)
		Me.grbSensorInformation.Controls.Add(Me.lblSensorInformation)
		Me.grbSensorInformation.Location = New System.Drawing.Point(8, 393)
		Me.grbSensorInformation.Name = "grbSensorInformation"
		Me.grbSensorInformation.Size = New System.Drawing.Size(402, 102)
		Me.grbSensorInformation.TabIndex = 143
		Me.grbSensorInformation.TabStop = False
		Me.grbSensorInformation.Tag = "grbSensorInformation"
		'
		'txtSensSerNum
		'
		Me.txtSensSerNum.AcceptsReturn = True
		Me.txtSensSerNum.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtSensSerNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtSensSerNum.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSensSerNum.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSensSerNum.Location = New System.Drawing.Point(142, 74)
		Me.txtSensSerNum.MaxLength = 0
		Me.txtSensSerNum.Name = "txtSensSerNum"
		Me.txtSensSerNum.ReadOnly = True
		Me.txtSensSerNum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSensSerNum.Size = New System.Drawing.Size(121, 20)
		Me.txtSensSerNum.TabIndex = 96
		Me.txtSensSerNum.Tag = "txtSensSerNum"
		'
		'txtLoSensLimit
		'
		Me.txtLoSensLimit.AcceptsReturn = True
		Me.txtLoSensLimit.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtLoSensLimit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtLoSensLimit.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtLoSensLimit.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtLoSensLimit.Location = New System.Drawing.Point(6, 34)
		Me.txtLoSensLimit.MaxLength = 0
		Me.txtLoSensLimit.Name = "txtLoSensLimit"
		Me.txtLoSensLimit.ReadOnly = True
		Me.txtLoSensLimit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtLoSensLimit.Size = New System.Drawing.Size(121, 20)
		Me.txtLoSensLimit.TabIndex = 91
		'
		'txtUpSensLimit
		'
		Me.txtUpSensLimit.AcceptsReturn = True
		Me.txtUpSensLimit.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtUpSensLimit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtUpSensLimit.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUpSensLimit.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUpSensLimit.Location = New System.Drawing.Point(142, 34)
		Me.txtUpSensLimit.MaxLength = 0
		Me.txtUpSensLimit.Name = "txtUpSensLimit"
		Me.txtUpSensLimit.ReadOnly = True
		Me.txtUpSensLimit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUpSensLimit.Size = New System.Drawing.Size(121, 20)
		Me.txtUpSensLimit.TabIndex = 90
		'
		'txtSensLimitUnit
		'
		Me.txtSensLimitUnit.AcceptsReturn = True
		Me.txtSensLimitUnit.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtSensLimitUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtSensLimitUnit.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSensLimitUnit.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSensLimitUnit.Location = New System.Drawing.Point(278, 34)
		Me.txtSensLimitUnit.MaxLength = 0
		Me.txtSensLimitUnit.Name = "txtSensLimitUnit"
		Me.txtSensLimitUnit.ReadOnly = True
		Me.txtSensLimitUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSensLimitUnit.Size = New System.Drawing.Size(113, 20)
		Me.txtSensLimitUnit.TabIndex = 89
		Me.txtSensLimitUnit.Tag = "txtSensLimitUnit"
		'
		'txtMinSpan
		'
		Me.txtMinSpan.AcceptsReturn = True
		Me.txtMinSpan.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.txtMinSpan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtMinSpan.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMinSpan.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMinSpan.Location = New System.Drawing.Point(6, 74)
		Me.txtMinSpan.MaxLength = 0
		Me.txtMinSpan.Name = "txtMinSpan"
		Me.txtMinSpan.ReadOnly = True
		Me.txtMinSpan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMinSpan.Size = New System.Drawing.Size(121, 20)
		Me.txtMinSpan.TabIndex = 88
		'
		'lblSerialNumber
		'
		Me.lblSerialNumber.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblSerialNumber.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSerialNumber.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSerialNumber.Location = New System.Drawing.Point(142, 58)
		Me.lblSerialNumber.Name = "lblSerialNumber"
		Me.lblSerialNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSerialNumber.Size = New System.Drawing.Size(105, 17)
		Me.lblSerialNumber.TabIndex = 97
		Me.lblSerialNumber.Tag = "lblSerialNumber"
		Me.lblSerialNumber.Text = "Serial Number"
		'
		'lblLoLimit
		'
		Me.lblLoLimit.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblLoLimit.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLoLimit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLoLimit.Location = New System.Drawing.Point(6, 18)
		Me.lblLoLimit.Name = "lblLoLimit"
		Me.lblLoLimit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLoLimit.Size = New System.Drawing.Size(73, 17)
		Me.lblLoLimit.TabIndex = 95
		Me.lblLoLimit.Tag = "lblLoLimit"
		Me.lblLoLimit.Text = "Lo Limit"
		'
		'lblHiLimit
		'
		Me.lblHiLimit.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblHiLimit.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHiLimit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHiLimit.Location = New System.Drawing.Point(142, 18)
		Me.lblHiLimit.Name = "lblHiLimit"
		Me.lblHiLimit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHiLimit.Size = New System.Drawing.Size(73, 17)
		Me.lblHiLimit.TabIndex = 94
		Me.lblHiLimit.Tag = "lblHiLimit"
		Me.lblHiLimit.Text = "Hi Limit"
		'
		'lblUnit6
		'
		Me.lblUnit6.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblUnit6.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblUnit6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblUnit6.Location = New System.Drawing.Point(278, 18)
		Me.lblUnit6.Name = "lblUnit6"
		Me.lblUnit6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblUnit6.Size = New System.Drawing.Size(33, 17)
		Me.lblUnit6.TabIndex = 93
		Me.lblUnit6.Tag = "lblUnit6"
		Me.lblUnit6.Text = "Unit"
		'
		'lblMinimumSpan
		'
		Me.lblMinimumSpan.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblMinimumSpan.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMinimumSpan.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMinimumSpan.Location = New System.Drawing.Point(6, 58)
		Me.lblMinimumSpan.Name = "lblMinimumSpan"
		Me.lblMinimumSpan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMinimumSpan.Size = New System.Drawing.Size(105, 17)
		Me.lblMinimumSpan.TabIndex = 92
		Me.lblMinimumSpan.Tag = "lblMinimumSpan"
		Me.lblMinimumSpan.Text = "Minimum  Span"
		'
		'picLogo
		'
		Me.picLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picLogo.Cursor = System.Windows.Forms.Cursors.Default
		Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
		Me.picLogo.Location = New System.Drawing.Point(393, 13)
		Me.picLogo.Name = "picLogo"
		Me.picLogo.Size = New System.Drawing.Size(240, 65)
		Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.picLogo.TabIndex = 144
		Me.picLogo.TabStop = False
		Me.picLogo.Tag = "picLogo"
		'
		'HART
		'
		Me.HART.Enabled = True
		Me.HART.Location = New System.Drawing.Point(321, 206)
		Me.HART.Name = "HART"
		Me.HART.OcxState = CType(resources.GetObject("HART.OcxState"), System.Windows.Forms.AxHost.State)
		Me.HART.Size = New System.Drawing.Size(33, 33)
		Me.HART.TabIndex = 86
		Me.HART.Visible = False
		'
		'frmVelviRel
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.ClientSize = New System.Drawing.Size(640, 506)
		Me.Controls.Add(Me.picLogo)
		Me.Controls.Add(Me.grbSensorInformation)
		Me.Controls.Add(Me.grbDeviceMessage)
		Me.Controls.Add(Me.grbDeviceSetup)
		Me.Controls.Add(Me.cmdExit)
		Me.Controls.Add(Me.grbDeviceInformation)
		Me.Controls.Add(Me.grbDeviceIdentification)
		Me.Controls.Add(Me.grbCurrent)
		Me.Controls.Add(Me.grbProcess)
		Me.Controls.Add(Me.grbCommunication)
		Me.Controls.Add(Me.picVelvirel)
		Me.Controls.Add(Me.HART)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(64, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(157, 153)
		Me.MaximizeBox = False
		Me.Name = "frmVelviRel"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Tag = "frmVelviRel"
		Me.Text = "  QUABEVEL´s  HART  Communicator"
		CType(Me.picVelvirel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grbCommunication.ResumeLayout(False)
		Me.grbProcess.ResumeLayout(False)
		Me.grbProcess.PerformLayout()
		Me.grbCurrent.ResumeLayout(False)
		Me.grbCurrent.PerformLayout()
		Me.grbDeviceIdentification.ResumeLayout(False)
		Me.grbDeviceIdentification.PerformLayout()
		Me.grbDeviceInformation.ResumeLayout(False)
		Me.grbDeviceInformation.PerformLayout()
		Me.grbDeviceSetup.ResumeLayout(False)
		Me.grbDeviceMessage.ResumeLayout(False)
		Me.grbDeviceMessage.PerformLayout()
		Me.grbSensorInformation.ResumeLayout(False)
		Me.grbSensorInformation.PerformLayout()
		CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.HART, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
