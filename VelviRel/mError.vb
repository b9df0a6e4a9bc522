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

'Send the unhandled exceptions of the UI thread to GlobalErrorHandler; the message filter gives F1 its help
'request under Mono

    Public Sub InitGlobalErrorHandler()
        RemoveHandler Application.ThreadException, AddressOf UnhandledThreadException
        AddHandler Application.ThreadException, AddressOf UnhandledThreadException
        Application.RemoveMessageFilter(MonoMessages)
        Application.AddMessageFilter(MonoMessages)
    End Sub

    Private ReadOnly MonoMessages As New MonoMessageFilter

    ''' <summary>
    ''' F1 raises no help request under Mono. Here plain F1 raises it on the focused control and goes on to the
    ''' parents, up to the MDI main window for an MDI child, until a control has a handler for it, as Windows'
    ''' WM_HELP does. Ctrl+F1 is left to its menu shortcut.
    ''' </summary>
    Private Class MonoMessageFilter
        Implements IMessageFilter

        Private Const WM_KEYDOWN As Integer = &H100
        Private ReadOnly RaiseHelpRequested As Reflection.MethodInfo =
            GetType(Control).GetMethod("OnHelpRequested", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Private ReadOnly EventsOf As Reflection.PropertyInfo =
            GetType(System.ComponentModel.Component).GetProperty("Events", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Private ReadOnly HelpRequestedKey As Reflection.FieldInfo =
            GetType(Control).GetField("HelpRequestedEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            If m.Msg <> WM_KEYDOWN OrElse CInt(m.WParam) <> Keys.F1 OrElse Control.ModifierKeys <> Keys.None Then Return False
            Dim target As Control = Control.FromHandle(m.HWnd)
            If target Is Nothing OrElse Type.GetType("Mono.Runtime") Is Nothing Then Return False
            Dim help As New HelpEventArgs(Control.MousePosition)
            Do
                RaiseHelpRequested.Invoke(target, New Object() {help})
                If CType(EventsOf.GetValue(target), System.ComponentModel.EventHandlerList)(HelpRequestedKey.GetValue(Nothing)) IsNot Nothing Then Exit Do
                target = target.Parent
            Loop Until target Is Nothing OrElse help.Handled
            Return True
        End Function
    End Class

    Private Sub UnhandledThreadException(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        GlobalErrorHandler(32005, e.Exception, e.Exception.TargetSite?.Name, 0, Nothing)
    End Sub

End Module
