''' <summary>
''' Modal start-up splash: product and version; closes itself after a moment or on a click.
''' </summary>
Friend Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lblProduct.Text = My.Application.Info.ProductName & vbCrLf & "Version " &
                My.Application.Info.Version.ToString(3)
            tmrClose.Start()
        Catch ex As Exception
            GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
        End Try
    End Sub

    Private Sub frmSplash_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrClose.Tick, lblProduct.Click, MyBase.Click
        tmrClose.Stop()
        Me.Close()
    End Sub

End Class
