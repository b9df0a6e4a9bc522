<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmOutputTest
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
	Public WithEvents cmbSetmA As System.Windows.Forms.ComboBox
	Public WithEvents lblTest As System.Windows.Forms.Label
	Public WithEvents lblCurrentMode As System.Windows.Forms.Label
	Public WithEvents lblSetCurrent As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOutputTest))
		Me.ToolTip = New System.Windows.Forms.ToolTip(components)
		Me.cmbSetmA = New System.Windows.Forms.ComboBox
		Me.lblTest = New System.Windows.Forms.Label
		Me.lblCurrentMode = New System.Windows.Forms.Label
		Me.lblSetCurrent = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.cmbSetmA.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.cmbSetmA.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbSetmA.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbSetmA.Location = New System.Drawing.Point(32, 56)
		Me.cmbSetmA.Name = "cmbSetmA"
		Me.cmbSetmA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbSetmA.Size = New System.Drawing.Size(113, 21)
		Me.cmbSetmA.TabIndex = 1
		Me.cmbSetmA.Tag = "cmbSetmA"
		Me.cmbSetmA.Text = "Select mA"
		Me.lblTest.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.lblTest.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTest.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTest.Location = New System.Drawing.Point(8, 96)
		Me.lblTest.Name = "lblTest"
		Me.lblTest.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTest.Size = New System.Drawing.Size(169, 41)
		Me.lblTest.TabIndex = 3
		Me.lblTest.Tag = "lblTest"
		Me.lblTest.Text = "20.00 mA"
		Me.lblTest.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblCurrentMode.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
		Me.lblCurrentMode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCurrentMode.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCurrentMode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCurrentMode.Location = New System.Drawing.Point(16, 8)
		Me.lblCurrentMode.Name = "lblCurrentMode"
		Me.lblCurrentMode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCurrentMode.Size = New System.Drawing.Size(153, 17)
		Me.lblCurrentMode.TabIndex = 2
		Me.lblCurrentMode.Tag = "lblCurrentMode"
		Me.lblCurrentMode.Text = "Fixed current mode active"
		Me.lblSetCurrent.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(255, Byte))
		Me.lblSetCurrent.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblSetCurrent.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSetCurrent.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.lblSetCurrent.Location = New System.Drawing.Point(32, 40)
		Me.lblSetCurrent.Name = "lblSetCurrent"
		Me.lblSetCurrent.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSetCurrent.Size = New System.Drawing.Size(113, 17)
		Me.lblSetCurrent.TabIndex = 0
		Me.lblSetCurrent.Tag = "lblSetCurrent"
		Me.lblSetCurrent.Text = "Loop Test Current"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(230, Byte), CType(255, Byte))
		Me.ClientSize = New System.Drawing.Size(188, 146)
		Me.Controls.Add(cmbSetmA)
		Me.Controls.Add(lblTest)
		Me.Controls.Add(lblCurrentMode)
		Me.Controls.Add(lblSetCurrent)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 30)
		Me.MaximizeBox = False
		Me.MaximumSize = New System.Drawing.Size(196, 180)
		Me.Name = "frmOutputTest"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Tag = "frmOutputTest"
		Me.Text = "Loop Test"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
