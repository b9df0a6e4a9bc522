Option Explicit On
Imports System.Threading

''' <summary>
''' Error reporting for the whole application: every Catch hands its error to GlobalErrorHandler.
''' </summary>
Module mError

'Report an error to the user: number, text, procedure, line and form

    Public Sub GlobalErrorHandler(ByVal l_Number As Integer, ByVal ex_Error As Exception,
            ByVal str_Procedure As String, ByVal l_Line As Integer, ByVal frm_Form As Form)
        Dim str_Text As String
        str_Text = "Error " & l_Number & ": "
        If ex_Error IsNot Nothing Then str_Text = str_Text & ex_Error.Message
        str_Text = str_Text & vbCrLf & "Procedure: " & str_Procedure & vbCrLf & "Line: " & l_Line
        If frm_Form IsNot Nothing Then str_Text = str_Text & vbCrLf & "Form: " & frm_Form.Name
        MsgBox(str_Text, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, cst_VELVIREL_ERROR)
    End Sub

'Send the unhandled exceptions of the UI thread to GlobalErrorHandler

    Public Sub InitGlobalErrorHandler()
        RemoveHandler Application.ThreadException, AddressOf UnhandledThreadException
        AddHandler Application.ThreadException, AddressOf UnhandledThreadException
    End Sub

    Private Sub UnhandledThreadException(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        GlobalErrorHandler(32005, e.Exception, e.Exception.TargetSite?.Name, 0, Nothing)
    End Sub

End Module
