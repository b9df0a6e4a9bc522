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
        Application.RemoveMessageFilter(ClosedWindowMessages)
        Application.AddMessageFilter(ClosedWindowMessages)
    End Sub

    Private ReadOnly ClosedWindowMessages As New ClosedWindowMessageFilter

    ''' <summary>
    ''' Mono can go on sending paint messages to a form that was closed (disposed) a moment before, and the
    ''' disposed form fails on each of them. The default window procedure takes such a message instead, which
    ''' ends it.
    ''' </summary>
    Private Class ClosedWindowMessageFilter
        Implements IMessageFilter

        Private ReadOnly DefaultProcedure As New NativeWindow

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Dim target As Control = Control.FromHandle(m.HWnd)
            If target Is Nothing OrElse Not target.IsDisposed Then Return False
            DefaultProcedure.DefWndProc(m)
            Return True
        End Function
    End Class

    Private Sub UnhandledThreadException(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        GlobalErrorHandler(32005, e.Exception, e.Exception.TargetSite?.Name, 0, Nothing)
    End Sub

End Module
