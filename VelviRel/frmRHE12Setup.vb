' Partial MDI child form holding the designer-side setup: the constructor builds the controls
' through InitializeComponent, Dispose frees the component container before the base form, and
' fields hold a tooltip, two NumericUpDown inputs with matching buttons, and several state values.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmRHE12Setup
    Inherits MdiChildForm

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' The components container is disposed only when Disposing is True, which is the explicit
		' Dispose path rather than finalization.
		If Disposing Then
			' components stays Nothing if no container-owned components were created, so this
			' check avoids a null reference.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base call runs in both cases, so the form's own resources are always released.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents numAnalog As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdSetAnalog As System.Windows.Forms.Button
    Friend WithEvents cmdSetCalibration As System.Windows.Forms.Button
    Friend WithEvents numCalibration As System.Windows.Forms.NumericUpDown
#End Region

    Dim Command As String
    Dim AnalogSpan As Single


    Dim Downloaded_cmbRange As String
    ''' <summary>
    ''' Both flags start False.
    ''' </summary>
    Dim m_bFormLoaded As Boolean = False
    Dim m_bDownloadInProgress As Boolean = False

End Class
