<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmRHE12Adresses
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
	Public WithEvents cmdInterpreter As System.Windows.Forms.Button
	Public WithEvents cmdClearDisp As System.Windows.Forms.Button
	Public WithEvents txtRAM As System.Windows.Forms.TextBox
	Public WithEvents cmdReadRAM As System.Windows.Forms.Button
	Public WithEvents cmdExit As System.Windows.Forms.Button
	Public WithEvents lblRegisterVariables As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRHE12Adresses))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdInterpreter = New System.Windows.Forms.Button
        Me.cmdClearDisp = New System.Windows.Forms.Button
        Me.txtRAM = New System.Windows.Forms.TextBox
        Me.cmdReadRAM = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.lblRegisterVariables = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdInterpreter
        '
        Me.cmdInterpreter.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdInterpreter.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdInterpreter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInterpreter.Location = New System.Drawing.Point(611, 312)
        Me.cmdInterpreter.Name = "cmdInterpreter"
        Me.cmdInterpreter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdInterpreter.Size = New System.Drawing.Size(113, 21)
        Me.cmdInterpreter.TabIndex = 5
        Me.cmdInterpreter.Tag = "cmdInterpreter"
        Me.cmdInterpreter.Text = "File  &Interpreter"
        Me.cmdInterpreter.UseVisualStyleBackColor = False
        '
        'cmdClearDisp
        '
        Me.cmdClearDisp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdClearDisp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClearDisp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClearDisp.Location = New System.Drawing.Point(492, 340)
        Me.cmdClearDisp.Name = "cmdClearDisp"
        Me.cmdClearDisp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClearDisp.Size = New System.Drawing.Size(113, 21)
        Me.cmdClearDisp.TabIndex = 4
        Me.cmdClearDisp.Tag = "cmdClearDisp"
        Me.cmdClearDisp.Text = "&Clear display"
        Me.cmdClearDisp.UseVisualStyleBackColor = False
        '
        'txtRAM
        '
        Me.txtRAM.AcceptsReturn = True
        Me.txtRAM.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtRAM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRAM.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRAM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRAM.Location = New System.Drawing.Point(16, 33)
        Me.txtRAM.MaxLength = 0
        Me.txtRAM.Multiline = True
        Me.txtRAM.Name = "txtRAM"
        Me.txtRAM.ReadOnly = True
        Me.txtRAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRAM.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRAM.Size = New System.Drawing.Size(708, 273)
        Me.txtRAM.TabIndex = 2
        Me.txtRAM.Tag = "txtRAM"
        '
        'cmdReadRAM
        '
        Me.cmdReadRAM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdReadRAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReadRAM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReadRAM.Location = New System.Drawing.Point(492, 312)
        Me.cmdReadRAM.Name = "cmdReadRAM"
        Me.cmdReadRAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReadRAM.Size = New System.Drawing.Size(113, 21)
        Me.cmdReadRAM.TabIndex = 1
        Me.cmdReadRAM.Tag = "cmdReadRAM"
        Me.cmdReadRAM.Text = "&Read RAM"
        Me.cmdReadRAM.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(611, 340)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(113, 21)
        Me.cmdExit.TabIndex = 0
        Me.cmdExit.Tag = "cmdExit"
        Me.cmdExit.Text = "&Exit "
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'lblRegisterVariables
        '
        Me.lblRegisterVariables.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblRegisterVariables.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRegisterVariables.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRegisterVariables.ForeColor = System.Drawing.Color.White
        Me.lblRegisterVariables.Location = New System.Drawing.Point(16, 16)
        Me.lblRegisterVariables.Name = "lblRegisterVariables"
        Me.lblRegisterVariables.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRegisterVariables.Size = New System.Drawing.Size(193, 17)
        Me.lblRegisterVariables.TabIndex = 3
        Me.lblRegisterVariables.Tag = "lblRegisterVariables"
        Me.lblRegisterVariables.Text = "General purpose file registers"
        Me.lblRegisterVariables.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmRHE12Adresses
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(736, 369)
        Me.Controls.Add(Me.cmdInterpreter)
        Me.Controls.Add(Me.cmdClearDisp)
        Me.Controls.Add(Me.txtRAM)
        Me.Controls.Add(Me.cmdReadRAM)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblRegisterVariables)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(744, 403)
        Me.Name = "frmRHE12Adresses"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Tag = "frmRHE12Adresses"
        Me.Text = "RAM Memory"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
