Imports System.Reflection

''' <summary>
''' Progress window whose bar steps once every 600 ms up to 16. That takes about 9.6 seconds and
''' does not depend on the transfer itself.
''' </summary>
Friend Class frmVelviRelInfo

    Private Sub frmVelviRelInfo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
40:
        Try

43:         ReadLanguageFile(Me)
46:         MdiParent = frmMDIMain

49:         Top = 20
50:         Left = 40
51:         StartPosition = FormStartPosition.Manual

            ' set also the label
53:         lblVelviRelInfo.Text = "Data transfer processing, please wait "

            ' and the progress bar
54:         prgProgress.Minimum = 0
55:         prgProgress.Maximum = 16

            ' start the timer
56:         Timer1.Start()
63:

            'Error Handle for this Proc
        Catch ex As Exception
66:         GlobalErrorHandler(32005, ex, MethodBase.GetCurrentMethod.Name, Erl(), Me)
68:
        End Try
70:
    End Sub

    ''' <summary>
    ''' Stops exactly at Maximum, because one more increment would throw
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
89:
        ' Stopping the timer on error keeps the handler from firing again on every tick.
        Try

            ' update the progress bar setting
91:         With prgProgress
                ' in incrementing steps
92:             .Value += 1
                ' until the maximum is reached
93:             If .Value = .Maximum Then
94:                 Timer1.Stop()
95:
                End If
96:
            End With
103:

            'Error Handle for this Proc
        Catch ex As Exception
105:        Timer1.Stop()

108:        GlobalErrorHandler(32005, ex, MethodBase.GetCurrentMethod.Name, Erl(), Me)
110:
        End Try
112:
    End Sub
End Class
