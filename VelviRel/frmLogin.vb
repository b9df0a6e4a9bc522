''' <summary>
''' Service password dialog in front of the transmitter RAM window. The caller shows it modal and
''' reads LoginSucceeded afterwards.
''' </summary>
Friend Class frmLogin

    Private Const cst_SERVICE_PASSWORD As String = "RHE-service"

    Public LoginSucceeded As Boolean = False

    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ReadLanguageFile(Me)
        Catch ex As Exception
            GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
        End Try
    End Sub

    ' Each time the dialog opens, the password goes into the password box, not into the last focused button.
    Private Sub frmLogin_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        ActiveControl = txtPassword
        txtPassword.SelectAll()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            If txtPassword.Text = cst_SERVICE_PASSWORD Then
                LoginSucceeded = True
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Else
                MsgBox(GetMsgText(cst_MSG_INVALID_PASSWORD), MsgBoxStyle.OkOnly, cst_VELVIREL_ERROR)
                txtPassword.Focus()
                txtPassword.SelectAll()
            End If
        Catch ex As Exception
            GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        LoginSucceeded = False
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
