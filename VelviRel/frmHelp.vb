''' <summary>
''' Shows the help file str_ENG_HELP_FILE read-only (Help &gt; Content and F1 on every form).
''' </summary>
Friend Class frmHelp

    Private Sub frmHelp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ReadLanguageFile(Me)
            Me.MdiParent = frmMDIMain
            rtbHelp.LoadFile(str_ENG_HELP_FILE, RichTextBoxStreamType.RichText)
        Catch ex As Exception
            GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
        End Try
    End Sub

End Class
