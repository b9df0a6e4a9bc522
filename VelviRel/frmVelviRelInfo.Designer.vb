<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVelviRelInfo
	Inherits MdiChildForm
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
	Public WithEvents prgProgress As System.Windows.Forms.ProgressBar
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents lblVelviRelInfo As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
	Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVelviRelInfo))
	Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
	Me.prgProgress = New System.Windows.Forms.ProgressBar
	Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
	Me.lblVelviRelInfo = New System.Windows.Forms.Label
	Me.SuspendLayout()
	'
	'prgProgress
	'
	Me.prgProgress.Location = New System.Drawing.Point(16, 48)
	Me.prgProgress.Name = "prgProgress"
	Me.prgProgress.Size = New System.Drawing.Size(201, 17)
	Me.prgProgress.TabIndex = 1
	Me.prgProgress.Tag = "prgProgress"
	'
	'Timer1
	'
	Me.Timer1.Enabled = True
	Me.Timer1.Interval = 600
	'
	'lblVelviRelInfo
	'
	Me.lblVelviRelInfo.BackColor = System.Drawing.SystemColors.Control
	Me.lblVelviRelInfo.Cursor = System.Windows.Forms.Cursors.Default
	Me.lblVelviRelInfo.ForeColor = System.Drawing.SystemColors.ControlText
	Me.lblVelviRelInfo.Location = New System.Drawing.Point(16, 24)
	Me.lblVelviRelInfo.Name = "lblVelviRelInfo"
	Me.lblVelviRelInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me.lblVelviRelInfo.Size = New System.Drawing.Size(233, 17)
	Me.lblVelviRelInfo.TabIndex = 0
	Me.lblVelviRelInfo.Text = "Data transfer processing, please wait ..."
	'
	'frmVelviRelInfo
	'
	Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
	Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
	Me.BackColor = System.Drawing.SystemColors.Control
	Me.ClientSize = New System.Drawing.Size(236, 83)
	Me.Controls.Add(prgProgress)
	Me.Controls.Add(lblVelviRelInfo)
	Me.Cursor = System.Windows.Forms.Cursors.Default
	Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
	Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
	Me.Location = New System.Drawing.Point(3, 21)
	Me.MaximizeBox = False
	Me.MinimizeBox = False
	Me.Name = "frmVelviRelInfo"
	Me.RightToLeft = System.Windows.Forms.RightToLeft.No
	Me.ShowInTaskbar = False
	Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
	Me.Tag = "frmVelviRelInfo"
	Me.Text = "VelviRel Information"
	Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
