''' <summary>
''' Base of the forms that are MDI children of frmMDIMain (Me.MdiParent = frmMDIMain in their Load).
''' Under Mono, Load runs while Show makes the form's window, and MdiParent set there makes every window of the
''' form again before the first ones are finished: the first ones stay on screen with nothing behind them, and
''' Load is raised a second time. The form is made an MDI child before its window is made, as File > New does;
''' MdiParent in Load then finds it set. Mono also shows a hidden MDI child again below the others while it
''' counts it as the front one already, so that BringToFront alone leaves it there; on Windows it comes to the front.
''' </summary>
Public Class MdiChildForm
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        If value AndAlso Not IsHandleCreated Then MdiParent = frmMDIMain
        MyBase.SetVisibleCore(value)
        If value Then SendToBack() : BringToFront()
    End Sub

End Class
