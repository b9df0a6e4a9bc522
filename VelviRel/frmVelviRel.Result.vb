' Handles result notifications from the HART communication control. After a finished request, it
' copies the values read for that action into the form's text boxes, using UnitCode and AlarmCode
' to turn coded values into text. On a communication error it stops polling and may rescan for the
' device's polling address. If a nonzero address is found, it can send command 6 to move the
' device back to address 0. Results that arrive while m_bSearchPollingAddress is set skip both the
' error dialogs and the display update, so reads made during a scan do not reach the user.
#Region "Imports"

Imports VB = Microsoft.VisualBasic
Imports VelviRel.mUtil
Imports VelviRel.mError

#End Region

Partial Friend Class frmVelviRel
    Inherits MdiChildForm
	
    ' /************************************************************************/
    ' /* Module:                         frmVelviRel.frm                       */
    ' /************************************************************************/

    ' /************************************************************************/
    ' /* Variables                                                            */
    ' /************************************************************************/

    ' /************************************************************************/
    ' /* Events                                                               */
    ' /************************************************************************/   
    Private Sub HART_Result(ByVal eventSender As System.Object, ByVal eventArgs As AxBAHART5132Lib._DBahart5132Events_ResultEvent) Handles HART.Result
        Dim i As Integer

        Try
            ' /* Communication error detected */
            If eventArgs.iResult = eHartResult.RESULT_2_ERROR And Not m_bSearchPollingAddress Then
                ' /* Stop */
                cmdStop_Click(cmdStop, New EventArgs())

                ' /* Show a message */
                MsgBox(GetMsgText("ERR0001"), MsgBoxStyle.OkOnly, "VelviRel Error")

                ' /* Retry search */
                i = MsgBox(GetMsgText("MSG0001"), MsgBoxStyle.YesNo, "VelviRel Info")
                ' Any answer other than Yes leaves polling stopped and skips the display update
                ' for this event.
                If i <> MsgBoxResult.Yes Then
                    Exit Sub
                End If

                ' The message below reports HART.cPollAddress as the address the scan found, and
                ' m_bFoundPollingAddress tells whether it found one.
                ScanPollingAddress()
                ' /* Inform about new address */
                If (m_bFoundPollingAddress = False) Then
                    MsgBox(GetMsgText("ERR0002"), MsgBoxStyle.Critical, "VelviRel Error")
                    ' With no device found, the communicator falls back to address 0.
                    HART.cPollAddress = 0
                    Exit Sub
                End If
                MsgBox(GetMsgText("MSG0002") & HART.cPollAddress, MsgBoxStyle.OkOnly, "VelviRel Info")
                ' A device already at address 0 needs no change, so the question is asked only for
                ' a nonzero address.
                If (HART.cPollAddress <> 0) Then
                    ' DefaultButton2 makes No the default, so pressing Enter leaves the device's
                    ' address unchanged.
                    i = MsgBox(GetMsgText("MSG0003"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "VelviRel Question")
                    If (i = MsgBoxResult.Yes) Then
                        ' The command is sent only when the control reports no operation in
                        ' progress; otherwise nothing is sent and the address stays as found.
                        If HART.cBusy = 0 Then
                            ' Offset 0, value 0 and a one-byte length are set before cDoCommand,
                            ' so the payload is in place when command 6 is issued.
                            HART.xOffset = 0
                            HART.xInt8 = 0
                            HART.xReqLen = 1
                            ' /* Force save */
                            HART.cDoCommand = 6
                            ' /* update */
                            Do While HART.cBusy <> 0
                                ' DoEvents keeps the form responsive and lets the control's events
                                ' run; the loop ends only when cBusy returns to 0.
                                Application.DoEvents()
                            Loop
                            ' The device now answers at 0, so the communicator follows it there.
                            If HART.cComResult = eHartResult.RESULT_1_SUCCESS Then HART.cPollAddress = 0
                        End If
                    End If
                End If
            End If

            ' /* Skip when searching for address */
            If (m_bSearchPollingAddress = True) Then
                Exit Sub
            End If

            ' /* New data available */
            Select Case eventArgs.iAction
                ' Each case matches the action number of the finished request and fills that
                ' group's boxes. Other numbers, such as 8, change no display. After a handled
                ' error, this runs with the failed event's action number.
                Case 2
                    ' The format "0.00#" keeps two to three decimals, so 4 shows as 4.00 and
                    ' 4.1234 as 4.123.
                    txtCurrent.Text = HART.p02Current.ToString("0.00#")
                    txtPercent.Text = HART.p02Percent.ToString("0.00#")
                    txtDeviceNumber.Text = HART.p00DeviceNumber
                    txtDeviceID.Text = HART.p00DeviceID
                    txtDeviceRev.Text = HART.p00DevRev
                    txtHardwRev.Text = HART.p00HardwRev
                    txtSoftwRev.Text = HART.p00SoftwRev
                Case 3
                    ' The format "0.0##" keeps one to three decimals, so 12.5 shows as 12.5 and
                    ' 12.34567 as 12.346.
                    txtPv0.Text = HART.p03Pv1.ToString("0.0##")
                    txtUnit0.Text = UnitCode(HART.p03Pv1Unit)
                    txtPv1.Text = HART.p03Pv2.ToString("0.0##")
                    txtUnit1.Text = UnitCode(HART.p03Pv2Unit)
                    txtPv2.Text = HART.p03Pv3.ToString("0.0##")
                    txtUnit2.Text = UnitCode(HART.p03Pv3Unit)
                    txtPv3.Text = HART.p03Pv4.ToString("0.0##")
                    txtUnit3.Text = UnitCode(HART.p03Pv4Unit)
                Case 4
                    txtMessage.Text = HART.p12Message
                Case 5
                    txtTagName.Text = HART.p13TagName
                    txtDescriptor.Text = HART.p13Descriptor
                    txtDay.Text = HART.p13DateDay
                    txtMonth.Text = HART.p13DateMonth
                    txtYear.Text = HART.p13DateYear
                Case 6
                    txtLoSensLimit.Text = HART.p14LoSensLimit
                    txtMinSpan.Text = HART.p14MinSpan
                    txtSensLimitUnit.Text = UnitCode(HART.p14SensLimUnit)
                    txtUpSensLimit.Text = HART.p14UpSensLimit
                    txtSensSerNum.Text = HART.p14SensSerNum
                Case 7
                    txtDamping.Text = HART.p15Damping
                    txtAlarmSelect.Text = AlarmCode(HART.p15AlmSelCode)
                    txtLoRange.Text = HART.p15LoRange
                    txtRangeUnit.Text = UnitCode(HART.p15RangeUnit)
                    txtUpRange.Text = HART.p15UpRange
            End Select

            ' /* Set communication flag */
            If (eventArgs.iAction >= 2 And eventArgs.iAction <= 8) Then
                ' Communication counts as working only once all five identity fields are positive;
                ' for example, a device number of 0 leaves the flag untouched. The flag is set
                ' here but never cleared in this handler.
                If (HART.p00DeviceNumber > 0 And HART.p00DeviceID > 0 And HART.p00DevRev > 0 And _
                    HART.p00HardwRev > 0 And HART.p00SoftwRev > 0) Then
                    g_bCommunicationOK = True
                End If
            End If

        Catch ex As Exception
            ' Timer1 is stopped before the error is reported, so its ticks no longer fire.
            Timer1.Stop()

            ' /* Error handling */
            GlobalErrorHandler(32005, ex, Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
        End Try
    End Sub

    ' #################################################################################################################
    ' #################################################################################################################
    ' #################################################################################################################
    ' /************************************************************************/
    ' /* Name:                            AlarmCode                           */
    ' /* Type:                            Function (private)                  */
    ' /* Parameter:                       Code, String                        */
    ' /* Description:                     Convert alarm code into text        */
    ' /************************************************************************/      
    Private Function AlarmCode(ByRef Code As String) As String
        AlarmCode = ""
        Try
            ' Codes are compared as strings, so "239" matches but "0239" falls to Case Else. Each
            ' text is padded to the 21-character width of "manufacturer specific".
            Select Case Code
                Case "0"
                    AlarmCode = "high                 "
                Case "1"
                    AlarmCode = "low                  "
                Case "239"
                    AlarmCode = "hold last value      "
                Case "250"
                    AlarmCode = "not used             "
                Case "251"
                    AlarmCode = "none                 "
                Case "252"
                    AlarmCode = "unknown              "
                Case "253"
                    AlarmCode = "special              "
                ' Any unlisted code, such as "2" or "100", is shown as manufacturer specific.
                Case Else
                    AlarmCode = "manufacturer specific"
            End Select
        Catch ex As Exception
            GlobalErrorHandler(VB.Err.Number, ex, Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
            ' After logging, error 32004 is raised for the caller. When called from HART_Result,
            ' it lands in that handler's Catch block.
            Error 32004
        End Try
    End Function 

#Region "Registered Controls"
    ''' <summary>
    ''' Filled by action 6 with the sensor limit unit text from UnitCode.
    ''' </summary>
    Public WithEvents txtSensLimitUnit As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Filled by action 6 with the minimum span read from the device.
    ''' </summary>
    Public WithEvents txtMinSpan As System.Windows.Forms.TextBox
#End Region
End Class
