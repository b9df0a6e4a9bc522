' Declares the controls and private state of an MDI child form that holds a HART ActiveX control,
' a timer, two picture boxes and a set of labels. The constructor runs the base form's constructor
' and then InitializeComponent, and Dispose releases the designer's component container before the
' base form cleans up.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class frmVelviRel
    Inherits MdiChildForm
    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets event handlers elsewhere in the class attach to these controls through
    ''' Handles clauses; ToolTip is declared without it.
    ''' </summary>
    Public WithEvents picVelvirel As System.Windows.Forms.PictureBox
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents HART As AxBAHART5132Lib.AxBahart5132
    Public WithEvents lblDeviceSetup As System.Windows.Forms.Label
    Public WithEvents lblDeviceInformation As System.Windows.Forms.Label
    Public WithEvents lblSensorInformation As System.Windows.Forms.Label
    Public WithEvents lblDeviceMessage As System.Windows.Forms.Label
    Public WithEvents lblAnalogOutput As System.Windows.Forms.Label
    Public WithEvents lblDeviceIdentification As System.Windows.Forms.Label
    Public WithEvents lblProcessVariables As System.Windows.Forms.Label
    Public WithEvents lblCommunication As System.Windows.Forms.Label
    Friend WithEvents lblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents lblLoLimit As System.Windows.Forms.Label
    Friend WithEvents lblHiLimit As System.Windows.Forms.Label
    Friend WithEvents lblUnit6 As System.Windows.Forms.Label
    Friend WithEvents lblMinimumSpan As System.Windows.Forms.Label
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The COM port in use is held both as a number and as a name.
    ''' </summary>
    Private m_bFormLoaded As Boolean
    Private m_iComPortInUse As Integer
    Private m_strComPortInUse As String
    Private m_lComPortsPC As System.Collections.ArrayList
    Private m_bFoundPollingAddress As Boolean
    Private m_bSearchPollingAddress As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The container is disposed only on an explicit Dispose call, when it is not Nothing; the base
    ''' class is disposed in every case.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
End Class
