Option Strict Off
Option Explicit On
Friend Class frmOutputTest
	Inherits System.Windows.Forms.Form
	
	Dim m_bFixedCurrentMode As Boolean = False '< Boolean guard for fixed current mode
	
    Private Sub cmbSetmA_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbSetmA.SelectedIndexChanged
        Dim sngValue As Single
        Try
            ' This relies on the two-character item layout built in Load; any other text makes
            ' CSng throw, and the handler reports it.
            sngValue = CSng(cmbSetmA.Text.Substring(0, 2))
            Set_Fixed_Current(sngValue)
            ' "##.00" gives 4 as "4.00" and 20 as "20.00".
            lblTest.Text = sngValue.ToString("##.00") & " mA"
        Catch ex As Exception
            GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
        End Try
    End Sub

    Private Sub frmOutputTest_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim cnt As Byte
        Dim retval As Integer
        Try
            ReadLanguageFile(Me)
            lblTest.Text = ""
            For cnt = 4 To 20
                If cnt < 10 Then
                    ' The leading space keeps every value within the first two characters, so " 4
                    ' mA" parses as 4 just as "20 mA" parses as 20.
                    Me.cmbSetmA.Items.Add(" " & cnt & " mA")
                Else
                    Me.cmbSetmA.Items.Add(cnt & " mA")
                End If
            Next cnt

            ' DefaultButton2 makes Cancel the default, so pressing Enter does not enter fixed
            ' current mode.
            retval = MsgBox(GetMsgText("MSG0022"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2, "VelviRel Warning")
            If retval = MsgBoxResult.Ok Then
                Me.m_bFixedCurrentMode = True
                Activate_Deactivate_Analog_Test()
            Else
                ' The flag must be False before Close, because FormClosed sends command 28 only
                ' when it is True.
                Me.m_bFixedCurrentMode = False
                Me.Close()
            End If
        Catch ex As Exception
            GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
        End Try
    End Sub

    Private Sub frmOutputTest_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' terminate fixed current output if necessary
            If Me.m_bFixedCurrentMode = True Then
                Activate_Deactivate_Analog_Test()
            End If
        Catch ex As Exception
            GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
        End Try
    End Sub

    ''' <summary>
    ''' This procedure shall send a command 28 using VelviRel OCX.
    ''' </summary>
    Private Sub Activate_Deactivate_Analog_Test()
        Try
            With frmVelviRel
                ' initiate communication only when no other communication is currently running
                '--------------------------------------------------------------
                If .HART.cBusy = 0 Then
                    .HART.xOffset = 0
                    .HART.xFloat = 0
                    .HART.xReqLen = 4
                    ' send command 28
                    .HART.cDoCommand = 28

                    ' wait until command has been processed
                    '-------------------------------------
                    Do Until .HART.cBusy = 0
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                End If

                ' is response ok ?
                If .HART.cComResult = eHartResult.RESULT_2_ERROR Then
                    ' A result of 2 clears the flag, so FormClosed sends no second command 28.
                    Me.m_bFixedCurrentMode = False
                End If
            End With
        Catch ex As Exception
            With Err()
                GlobalErrorHandler(.Number, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
                Error 32004
            End With
        End Try
    End Sub

    ''' <summary>
    ''' This procedure shall set the fixed loop current using VelviRel OCX.
    ''' Often used for fixed current mode.
    ''' </summary>
    ''' <param name="Data">The data to be sent.</param>
    ''' <remarks><list type="bullet">
    ''' <item>some premature termination is used only</item>
    ''' <item>wait loop needed because of asynchronism</item>
    ''' </list>
    ''' </remarks>
    Private Sub Set_Fixed_Current(ByRef Data As Single)
        Try
            ' frmVelviRel's stop handler runs first; if cComError is then above 0, no value is
            ' sent.
            frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())

            If frmVelviRel.HART.cComError > 0 Then
                MsgBox(GetMsgText("ERR0000"), MsgBoxStyle.OkOnly, "VelviRel Error")
                Exit Sub
            End If

            ' initiate communication only when no other communication is currently running
            '--------------------------------------------------------------
            If frmVelviRel.HART.cBusy = 0 Then
                ' data to be transferred
                frmVelviRel.HART.xOffset = 0
                frmVelviRel.HART.xFloat = Data
                frmVelviRel.HART.xReqLen = 4
                ' send command 28
                frmVelviRel.HART.cDoCommand = 28

                ' wait until command has been processed
                '-------------------------------------
                Do Until frmVelviRel.HART.cBusy = 0
                    ' DoEvents lets cBusy change while polling, but other events on this form can
                    ' also run during the wait.
                    System.Windows.Forms.Application.DoEvents()
                Loop
            End If
        Catch ex As Exception
            With Err()
                GlobalErrorHandler(.Number, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
                ' This raises error 32004 to the caller, whose handler then reports it again with
                ' 32005.
                Error 32004
            End With
        End Try
    End Sub

End Class
