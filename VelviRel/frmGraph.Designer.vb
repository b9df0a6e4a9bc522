<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmGraph
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip As System.Windows.Forms.ToolTip
    Public WithEvents cmdExitGraph As System.Windows.Forms.Button
    Public WithEvents txtMax As System.Windows.Forms.TextBox
    Public WithEvents txtLastMax As System.Windows.Forms.TextBox
    Public WithEvents txtLastMin As System.Windows.Forms.TextBox
    Public WithEvents txtMin As System.Windows.Forms.TextBox
    Public WithEvents grbMinMax As System.Windows.Forms.GroupBox
    Public WithEvents optMinutes As System.Windows.Forms.RadioButton
    Public WithEvents optSeconds As System.Windows.Forms.RadioButton
    Public WithEvents grbTimebase As System.Windows.Forms.GroupBox
    Public WithEvents picDraw As System.Windows.Forms.PictureBox
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents lblTime As System.Windows.Forms.Label
    Public WithEvents lblTimeLeft As System.Windows.Forms.Label
    Public WithEvents lblCurrent As System.Windows.Forms.Label
    Public WithEvents lblValue As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraph))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdExitGraph = New System.Windows.Forms.Button
        Me.txtMax = New System.Windows.Forms.TextBox
        Me.txtLastMax = New System.Windows.Forms.TextBox
        Me.txtLastMin = New System.Windows.Forms.TextBox
        Me.txtMin = New System.Windows.Forms.TextBox
        Me.grbMinMax = New System.Windows.Forms.GroupBox
        Me.optMinutes = New System.Windows.Forms.RadioButton
        Me.optSeconds = New System.Windows.Forms.RadioButton
        Me.grbTimebase = New System.Windows.Forms.GroupBox
        Me.picDraw = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblTimeLeft = New System.Windows.Forms.Label
        Me.lblCurrent = New System.Windows.Forms.Label
        Me.lblValue = New System.Windows.Forms.Label
        Me.grbTimebase.SuspendLayout()
        CType(Me.picDraw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdExitGraph
        '
        Me.cmdExitGraph.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdExitGraph.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExitGraph.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExitGraph.Location = New System.Drawing.Point(390, 479)
        Me.cmdExitGraph.Name = "cmdExitGraph"
        Me.cmdExitGraph.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExitGraph.Size = New System.Drawing.Size(113, 21)
        Me.cmdExitGraph.TabIndex = 13
        Me.cmdExitGraph.Text = "&Exit"
        Me.cmdExitGraph.UseVisualStyleBackColor = False
        '
        'txtMax
        '
        Me.txtMax.AcceptsReturn = True
        Me.txtMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMax.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMax.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMax.Location = New System.Drawing.Point(176, 96)
        Me.txtMax.MaxLength = 0
        Me.txtMax.Name = "txtMax"
        Me.txtMax.ReadOnly = True
        Me.txtMax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMax.Size = New System.Drawing.Size(81, 20)
        Me.txtMax.TabIndex = 12
        '
        'txtLastMax
        '
        Me.txtLastMax.AcceptsReturn = True
        Me.txtLastMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtLastMax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLastMax.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLastMax.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLastMax.Location = New System.Drawing.Point(72, 96)
        Me.txtLastMax.MaxLength = 0
        Me.txtLastMax.Name = "txtLastMax"
        Me.txtLastMax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLastMax.Size = New System.Drawing.Size(97, 13)
        Me.txtLastMax.TabIndex = 11
        Me.txtLastMax.Tag = "txtLastMax"
        Me.txtLastMax.Text = "last Maximum  :"
        '
        'txtLastMin
        '
        Me.txtLastMin.AcceptsReturn = True
        Me.txtLastMin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtLastMin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLastMin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLastMin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLastMin.Location = New System.Drawing.Point(72, 72)
        Me.txtLastMin.MaxLength = 0
        Me.txtLastMin.Name = "txtLastMin"
        Me.txtLastMin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLastMin.Size = New System.Drawing.Size(97, 13)
        Me.txtLastMin.TabIndex = 10
        Me.txtLastMin.Tag = "txtLastMin"
        Me.txtLastMin.Text = "last Minimum  :"
        '
        'txtMin
        '
        Me.txtMin.AcceptsReturn = True
        Me.txtMin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMin.Location = New System.Drawing.Point(176, 72)
        Me.txtMin.MaxLength = 0
        Me.txtMin.Name = "txtMin"
        Me.txtMin.ReadOnly = True
        Me.txtMin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMin.Size = New System.Drawing.Size(81, 20)
        Me.txtMin.TabIndex = 9
        '
        'grbMinMax
        '
        Me.grbMinMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grbMinMax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grbMinMax.Location = New System.Drawing.Point(40, 40)
        Me.grbMinMax.Name = "grbMinMax"
        Me.grbMinMax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbMinMax.Size = New System.Drawing.Size(240, 81)
        Me.grbMinMax.TabIndex = 8
        Me.grbMinMax.TabStop = False
        Me.grbMinMax.Tag = "grbMinMax"
        Me.grbMinMax.Text = "Graph"
        '
        'optMinutes
        '
        Me.optMinutes.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.optMinutes.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMinutes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMinutes.Location = New System.Drawing.Point(11, 45)
        Me.optMinutes.Name = "optMinutes"
        Me.optMinutes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMinutes.Size = New System.Drawing.Size(65, 25)
        Me.optMinutes.TabIndex = 7
        Me.optMinutes.Text = "minutes"
        Me.optMinutes.UseVisualStyleBackColor = False
        '
        'optSeconds
        '
        Me.optSeconds.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.optSeconds.Checked = True
        Me.optSeconds.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSeconds.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSeconds.Location = New System.Drawing.Point(11, 19)
        Me.optSeconds.Name = "optSeconds"
        Me.optSeconds.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSeconds.Size = New System.Drawing.Size(73, 25)
        Me.optSeconds.TabIndex = 6
        Me.optSeconds.TabStop = True
        Me.optSeconds.Text = "seconds"
        Me.optSeconds.UseVisualStyleBackColor = False
        '
        'grbTimebase
        '
        Me.grbTimebase.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grbTimebase.Controls.Add(Me.optSeconds)
        Me.grbTimebase.Controls.Add(Me.optMinutes)
        Me.grbTimebase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grbTimebase.Location = New System.Drawing.Point(320, 40)
        Me.grbTimebase.Name = "grbTimebase"
        Me.grbTimebase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbTimebase.Size = New System.Drawing.Size(180, 81)
        Me.grbTimebase.TabIndex = 5
        Me.grbTimebase.TabStop = False
        Me.grbTimebase.Tag = "grbTimeBase"
        Me.grbTimebase.Text = "Timebase"
        '
        'picDraw
        '
        Me.picDraw.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picDraw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picDraw.Cursor = System.Windows.Forms.Cursors.Default
        Me.picDraw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picDraw.Location = New System.Drawing.Point(40, 130)
        Me.picDraw.Name = "picDraw"
        Me.picDraw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picDraw.Size = New System.Drawing.Size(460, 340)
        Me.picDraw.TabIndex = 1
        Me.picDraw.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTime.Location = New System.Drawing.Point(320, 12)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTime.Size = New System.Drawing.Size(81, 17)
        Me.lblTime.TabIndex = 4
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTimeLeft
        '
        Me.lblTimeLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTimeLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTimeLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeLeft.Location = New System.Drawing.Point(241, 12)
        Me.lblTimeLeft.Name = "lblTimeLeft"
        Me.lblTimeLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTimeLeft.Size = New System.Drawing.Size(73, 17)
        Me.lblTimeLeft.TabIndex = 3
        Me.lblTimeLeft.Tag = "lblTimeLeft"
        Me.lblTimeLeft.Text = "Time [s]:"
        '
        'lblCurrent
        '
        Me.lblCurrent.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCurrent.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurrent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCurrent.Location = New System.Drawing.Point(40, 12)
        Me.lblCurrent.Name = "lblCurrent"
        Me.lblCurrent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurrent.Size = New System.Drawing.Size(81, 17)
        Me.lblCurrent.TabIndex = 2
        Me.lblCurrent.Tag = "lblCurrent"
        Me.lblCurrent.Text = "Current [mA]:"
        '
        'lblValue
        '
        Me.lblValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblValue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValue.Location = New System.Drawing.Point(127, 12)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblValue.Size = New System.Drawing.Size(81, 17)
        Me.lblValue.TabIndex = 0
        Me.lblValue.Tag = "lblValue"
        Me.lblValue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(540, 508)
        Me.Controls.Add(Me.cmdExitGraph)
        Me.Controls.Add(Me.txtMax)
        Me.Controls.Add(Me.txtLastMax)
        Me.Controls.Add(Me.txtLastMin)
        Me.Controls.Add(Me.txtMin)
        Me.Controls.Add(Me.grbMinMax)
        Me.Controls.Add(Me.grbTimebase)
        Me.Controls.Add(Me.picDraw)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblTimeLeft)
        Me.Controls.Add(Me.lblCurrent)
        Me.Controls.Add(Me.lblValue)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(548, 542)
        Me.Name = "frmGraph"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Tag = "frmGraph"
        Me.Text = "Sensor Signal"
        Me.grbTimebase.ResumeLayout(False)
        CType(Me.picDraw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
