Partial Friend Class frmRHE12Setup
	Inherits MdiChildForm

	''' <summary>
	''' Reads the sensor serial number into txtSensSerNum after stopping the command cycle and auto
	''' reading.
	''' </summary>
	Private Sub cmdReadSerial_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReadSerial.Click
        Try
            'STOP command cycle
            ' --- Stop Button
            frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())

            ' --- Uncheck the "Auto Read Variables" check box.
            chkReadVariables.CheckState = System.Windows.Forms.CheckState.Unchecked

            'Check for error before doing anything
            If frmVelviRel.HART.cComError > 0 Then
                ' The stop and uncheck above have already run, so an error here still leaves the
                ' command cycle and auto reading off.
                MsgBox(mUtil.GetMsgText("ERR0000"), MsgBoxStyle.OkOnly, "VelviRel Error")
                Exit Sub
            End If

            ' When the interface is still busy, the click does nothing and gives no message.
            If frmVelviRel.HART.cBusy = 0 Then
                frmVelviRel.HART.cAction = 6 'READ_SERIAL_NUMBER
                ' The box is cleared before the request, so a failed read leaves it empty rather
                ' than showing the old number.
                Me.txtSensSerNum.Text = ""

                ' DoEvents keeps the form responsive while the transfer runs; the loop ends only
                ' when cBusy returns to 0.
                Do While frmVelviRel.HART.cBusy <> 0
                    System.Windows.Forms.Application.DoEvents()
                Loop

                ' 2 is the error result and 1 is success; any other value leaves the box empty.
                If frmVelviRel.HART.cComResult = eHartResult.RESULT_2_ERROR Then
                    MsgBox(mUtil.GetMsgText("ERR0001"), MsgBoxStyle.OkOnly, "VelviRel Error")
                    Exit Sub
                ElseIf frmVelviRel.HART.cComResult = eHartResult.RESULT_1_SUCCESS Then
                    Me.txtSensSerNum.Text = frmVelviRel.HART.p14SensSerNum
                End If
            End If

        Catch excep As Exception
            GlobalErrorHandler(32005, excep, Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
        End Try
    End Sub
	
	Private Sub cmdResetRunTime_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdResetRunTime.Click

        Try
            'STOP command cycle
            frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())

            ' --- Uncheck the "Auto Read Variables" check box.
            chkReadVariables.CheckState = System.Windows.Forms.CheckState.Unchecked

            'Check for error before doing anything
            If frmVelviRel.HART.cComError > 0 Then
                MsgBox(mUtil.GetMsgText("ERR0000"), MsgBoxStyle.OkOnly, "VelviRel Error")
                Exit Sub
            End If

            If frmVelviRel.HART.cBusy = 0 Then
                'Build Command 133
                frmVelviRel.HART.xOffset = 0
                ' This uses the same command 133 as the totalizer reset. The one-byte argument 5
                ' instead of 1 is the only difference between the two buttons.
                frmVelviRel.HART.xInt8 = 5
                frmVelviRel.HART.xReqLen = 1
                frmVelviRel.HART.cDoCommand = eHartCommand.COM_133_SET_RUN_TIME_TOTALIZER

                Do While frmVelviRel.HART.cBusy <> 0
                    System.Windows.Forms.Application.DoEvents()
                Loop

                If frmVelviRel.HART.cComResult = eHartResult.RESULT_2_ERROR Then
                    MsgBox(mUtil.GetMsgText("ERR0001"), MsgBoxStyle.OkOnly, "VelviRel Error")
                    Exit Sub
                Else
                    ' Any result other than 2 resets the display, including results that are
                    ' neither error nor success.
                    Me.txtRuntime.Text = "    0:00"
                End If
            End If

        Catch excep As Exception
            GlobalErrorHandler(32005, excep, Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
        End Try
    End Sub
	
	Private Sub cmdResetTotalizer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdResetTotalizer.Click

        Try
            'STOP command cycle
            frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())

            ' --- Uncheck the "Auto Read Variables" check box.
            chkReadVariables.CheckState = System.Windows.Forms.CheckState.Unchecked

            'Check for error before doing anything
            If frmVelviRel.HART.cComError > 0 Then
                MsgBox(mUtil.GetMsgText("ERR0000"), MsgBoxStyle.OkOnly, "VelviRel Error")
                Exit Sub
            End If

            If frmVelviRel.HART.cBusy = 0 Then
                'Build Command 133
                frmVelviRel.HART.xOffset = 0
                ' The argument is 1 here and 5 in the run-time reset; both send one byte at offset
                ' 0.
                frmVelviRel.HART.xInt8 = 1
                frmVelviRel.HART.xReqLen = 1
                frmVelviRel.HART.cDoCommand = eHartCommand.COM_133_SET_RUN_TIME_TOTALIZER

                Do While frmVelviRel.HART.cBusy <> 0
                    System.Windows.Forms.Application.DoEvents()
                Loop

                If frmVelviRel.HART.cComResult = eHartResult.RESULT_2_ERROR Then
                    MsgBox(mUtil.GetMsgText("ERR0001"), MsgBoxStyle.OkOnly, "VelviRel Error")
                    Exit Sub
                End If
            End If

        Catch excep As Exception
            GlobalErrorHandler(32005, excep, Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
        End Try
    End Sub
	
	''' <summary>
	''' Shows each bit of the status byte from the command 38 response as its own entry in
	''' cmbStatus.
	''' </summary>
	Private Sub cmdSelfCheck_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelfCheck.Click
        Dim CurrentState As Byte

        Try
            frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())

            ' --- Uncheck the "Auto Read Variables" check box.
            chkReadVariables.CheckState = System.Windows.Forms.CheckState.Unchecked

            'Check for error before doing anything
            If frmVelviRel.HART.cComError > 0 Then
                MsgBox(mUtil.GetMsgText("ERR0000"), MsgBoxStyle.OkOnly, "VelviRel Error")
                Exit Sub
            End If

            If frmVelviRel.HART.cBusy = 0 Then
                frmVelviRel.HART.xOffset = 0
                frmVelviRel.HART.xReqLen = 0 'Send all data

                frmVelviRel.HART.cDoCommand = eHartCommand.COM_038_RESET_CONFIG_CHANGED

                Do While frmVelviRel.HART.cBusy <> 0
                    System.Windows.Forms.Application.DoEvents()
                Loop

                If frmVelviRel.HART.cComResult = eHartResult.RESULT_2_ERROR Then
                    MsgBox(mUtil.GetMsgText("ERR0001"), MsgBoxStyle.OkOnly, "VelviRel Error")
                    Exit Sub
                ElseIf frmVelviRel.HART.cComResult = eHartResult.RESULT_1_SUCCESS Then
                    ' CByte throws if cResponse2 is outside 0–255, and that lands in the Catch.
                    ' Each set bit adds its own entry, so a byte of &HC0 lists both malfunction
                    ' and configuration changed.
                    CurrentState = CByte(frmVelviRel.HART.cResponse2)

                    ' --- Clear and reset the status combobox.
                    cmbStatus.Items.Clear()
                    ' This text stays as a prompt while the entries go into the drop-down list.
                    cmbStatus.Text = "Status available"
                    'Write response bits byte 0
                    If CurrentState = 0 Then
                        cmbStatus.Items.Add("No Error")
                    Else
                        If (CurrentState And &H80) = &H80 Then cmbStatus.Items.Add("Field device malfunction")
                        If (CurrentState And &H40) = &H40 Then cmbStatus.Items.Add("Configuration changed")
                        If (CurrentState And &H20) = &H20 Then cmbStatus.Items.Add("Cold start")
                        If (CurrentState And &H10) = &H10 Then cmbStatus.Items.Add("More status available")
                        If (CurrentState And &H8) = &H8 Then cmbStatus.Items.Add("Analog output current fixed")
                        If (CurrentState And &H4) = &H4 Then cmbStatus.Items.Add("Analog output saturated")
                        If (CurrentState And &H2) = &H2 Then cmbStatus.Items.Add("Nonprimary variable out of limits")
                        If (CurrentState And &H1) = &H1 Then cmbStatus.Items.Add("Primary variable out of limits")
                    End If
                End If
            End If

            'No need to restart command cycle

        Catch excep As Exception
            GlobalErrorHandler(32005, excep, Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
        End Try
    End Sub
	
	Private Sub cmdTransmitterReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTransmitterReset.Click

        Try
            'Stop send command to device
            frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())

            ' --- Uncheck the "Auto Read Variables" check box.
            chkReadVariables.CheckState = System.Windows.Forms.CheckState.Unchecked

            'Check for error before doing anything
            If frmVelviRel.HART.cComError > 0 Then
                MsgBox(mUtil.GetMsgText("ERR0000"), MsgBoxStyle.OkOnly, "VelviRel Error")
                Exit Sub
            End If

            If frmVelviRel.HART.cBusy = 0 Then
                frmVelviRel.HART.xOffset = 0
                frmVelviRel.HART.xReqLen = 0 'Send all data
                frmVelviRel.HART.cDoCommand = eHartCommand.COM_255_RESET_TRANSMITTER

                Do While frmVelviRel.HART.cBusy <> 0
                    System.Windows.Forms.Application.DoEvents()
                Loop

                ' Only success is reported; an error result ends here without a message.
                If frmVelviRel.HART.cComResult = eHartResult.RESULT_1_SUCCESS Then
                    MsgBox(mUtil.GetMsgText("MSG0012"), MsgBoxStyle.Information, "VelviRel Message")
                End If
            End If

            'No need to restart command cycle

        Catch excep As Exception
            GlobalErrorHandler(32005, excep, Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
        End Try
    End Sub
	
	''' <summary>
	''' Writes the number in txtTransSerNum with command 19, then requests a save to the instrument.
	''' </summary>
	Private Sub cmdWriteAssemblyNo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWriteAssemblyNo.Click
        Dim serno As Single

        Try
            'STOP command cycle
            frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())

            ' --- Uncheck the "Auto Read Variables" check box.
            chkReadVariables.CheckState = System.Windows.Forms.CheckState.Unchecked

            'Check for error before doing anything
            If frmVelviRel.HART.cComError > 0 Then
                MsgBox(mUtil.GetMsgText("ERR0000"), MsgBoxStyle.OkOnly, "VelviRel Error")
                Exit Sub
            End If

            If frmVelviRel.HART.cBusy = 0 Then
                ' Double-check whether textbox has numeric value.
                If IsNumeric(Me.txtTransSerNum.Text) = True Then

                    ' Write serial number into the request bytes (xInt24) as integer value
                    serno = CSng(Me.txtTransSerNum.Text)

                    'Check range of Single
                    If serno < 0 Or serno > 16777215 Then
                        MsgBox(mUtil.GetMsgText("MSG0013"), MsgBoxStyle.OkOnly, "VelviRel Error")
                    Else

                        'Build Command
                        frmVelviRel.HART.xOffset = 0
                        ' 16777215 is 2^24 − 1, the largest value that fits the 3 bytes set in
                        ' xReqLen, and a Single still holds every whole number up to there
                        ' exactly. CInt uses banker's rounding, so 12.5 is sent as 12.
                        frmVelviRel.HART.xInt24 = CInt(serno)


                        'We waste a variable here, but eventually will care to me more meaningful.
                        frmVelviRel.HART.p00DeviceNumber = CInt(serno)

                        frmVelviRel.HART.xReqLen = 3

                        frmVelviRel.HART.cDoCommand = eHartCommand.COM_019_SET_DEVICE_NUMBER

                        Do While frmVelviRel.HART.cBusy <> 0
                            System.Windows.Forms.Application.DoEvents()
                        Loop

                        ' The save is requested whatever the number command returned, and the
                        ' handler returns without waiting on cBusy for it.
                        frmVelviRel.HART.cAction = eHartCommand.ACTION_11_SAVE_DATA_TO_INSTRUMENT

                    End If

                Else
                    MsgBox(mUtil.GetMsgText("MSG0010"), MsgBoxStyle.OkOnly, "VelviRel Error")
                End If
            End If

        Catch excep As Exception
            GlobalErrorHandler(32005, excep, Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
        End Try
    End Sub
	
	''' <summary>
	''' Writes the sensor serial number from txtSensSerNum; unlike the assembly number, it is not
	''' followed by a save action.
	''' </summary>
	Private Sub cmdWriteSerial_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWriteSerial.Click
        Dim serno As Single

        Try
            'STOP command cycle
            frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())

            ' --- Uncheck the "Auto Read Variables" check box.
            chkReadVariables.CheckState = System.Windows.Forms.CheckState.Unchecked

            'Check for error before doing anything
            If frmVelviRel.HART.cComError > 0 Then
                MsgBox(mUtil.GetMsgText("ERR0000"), MsgBoxStyle.OkOnly, "VelviRel Error")
                Exit Sub
            End If

            If frmVelviRel.HART.cBusy = 0 Then
                ' Double-check whether textbox has numeric value.
                If IsNumeric(Me.txtSensSerNum.Text) = True Then


                    ' Write serial number into the request bytes (xInt24) as integer value
                    serno = CSng(Me.txtSensSerNum.Text)


                    'Check range of Single
                    If serno < 0 Or serno > 16777215 Then
                        MsgBox(mUtil.GetMsgText("MSG0013"), MsgBoxStyle.OkOnly, "VelviRel Error")
                    Else

                        'Build Command
                        frmVelviRel.HART.xOffset = 0
                        ' This has the same 24-bit limit and rounding as the assembly number.
                        ' xOffset, xInt24 and xReqLen must all be set before cDoCommand, because
                        ' the busy wait follows that assignment straight away.
                        frmVelviRel.HART.xInt24 = CInt(serno)
                        frmVelviRel.HART.xReqLen = 3

                        frmVelviRel.HART.cDoCommand = eHartCommand.COM_128_SET_SERIAL_NUMBER

                        Do While frmVelviRel.HART.cBusy <> 0
                            System.Windows.Forms.Application.DoEvents()
                        Loop
                    End If

                Else
                    MsgBox(mUtil.GetMsgText("MSG0010"), MsgBoxStyle.OkOnly, "VelviRel Error")
                End If
            End If

        Catch excep As Exception
            GlobalErrorHandler(32005, excep, Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
        End Try
    End Sub
	
	Private Sub cmdCalibrateZero_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCalibrateZero.Click

        Dim answer As Integer
        Try
            'STOP command cycle
            frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())

            ' --- Uncheck the "Auto Read Variables" check box.
            chkReadVariables.CheckState = System.Windows.Forms.CheckState.Unchecked

            ' --- Ask the user if he really wants to do this procedure, since it changes the
            ' --- primary variable and adjust 0 c of the transmitter.

            answer = MsgBox(mUtil.GetMsgText("MSG0015"), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2, "VelviRel Warning")
            ' Cancel is the default button, so pressing Enter leaves the zero as it is; only an
            ' explicit OK sends the command.
            If answer = MsgBoxResult.Ok Then
                ' --- Execute the Command "+O0".
                Command = "+O0"
                SendCommand(Command)
                If frmVelviRel.HART.cComResult = eHartResult.RESULT_2_ERROR Then
                    ' --- Do nothing, an error message has already been displayed.
                Else
                    MsgBox(mUtil.GetMsgText("MSG0016"), MsgBoxStyle.OkOnly, "VelviRel Info")
                End If
            End If

        Catch excep As Exception
            GlobalErrorHandler(32005, excep, Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
        End Try
    End Sub
	
	''' <summary>
	''' Reads once, or repeatedly while the auto-read box is checked, and returns on the first error
	''' result.
	''' </summary>
	Public Sub cmdReadVariables_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReadVariables.Click
        Dim intSubLoop As Short
        Dim structVariable(3) As Single
        Dim bAutoRead As Boolean
        Dim counterAuto As Double = 0

        Try
            'STOP command cycle
            frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())

            ' Clear displaybox
            Me.txtNumberReadings.Text = ""
            Me.txtVar_0_Slot_0.Text = ""
            Me.txtVar_0_Slot_1.Text = ""
            Me.txtVar_0_Slot_2.Text = ""
            Me.txtVar_0_Slot_3.Text = ""

            counterAuto = 0

            ' Check autocheckbox if checked
            If Me.chkReadVariables.CheckState = Windows.Forms.CheckState.Checked Then
                Me.chkReadVariables.Focus()
                bAutoRead = True
            End If

            Do

                ' Check for Busy State
                If frmVelviRel.HART.cBusy = 0 Then

                    ' Build Command 3
                    frmVelviRel.HART.xOffset = 0
                    frmVelviRel.HART.xReqLen = 24
                    frmVelviRel.HART.cDoCommand = eHartCommand.COM_003_READ_DATA

                    Do While frmVelviRel.HART.cBusy <> 0
                        System.Windows.Forms.Application.DoEvents()
                    Loop

                    ' Check for actual Error in command and
                    ' display Error Text
                    If frmVelviRel.HART.cComResult = eHartResult.RESULT_2_ERROR Then
                        MsgBox(mUtil.GetMsgText("ERR0001"), MsgBoxStyle.OkOnly, "VelviRel Error")
                        Exit Sub
                    End If

                    ' Check for actual success in command and
                    ' display new values.
                    If frmVelviRel.HART.cComResult = eHartResult.RESULT_1_SUCCESS Then

                        'Count readings
                        If bAutoRead Then
                            counterAuto = counterAuto + 1
                            ' Readings are counted only in auto mode, so a single read leaves the
                            ' count blank.
                            Me.txtNumberReadings.Text = counterAuto
                        End If

                        ' --- Loop for all parts of the device structure.
                        For intSubLoop = 0 To 3
                            ' --- Calculate the offset for each part.
                            ' --- Then read its part of the float.
                            ' --- Use variables offset of frmHart and counter of intsubloop to calculate
                            ' --- offset !!! In vb6 One Byte, Vb.net one character = 2 byte
                            frmVelviRel.HART.xOffset = 2 + intSubLoop * 6
                            ' xOffset has to be set before each xFloat read, because xFloat reads
                            ' at whatever offset is current. The slots sit 6 apart, at offsets 2,
                            ' 8, 14 and 20.
                            structVariable(intSubLoop) = frmVelviRel.HART.xFloat
                        Next intSubLoop

                        Dim fTr174 As Single
                        Dim fTc174 As Single

                        ' --- compute the readout temperature.
                        fTr174 = structVariable(3)
                        ' Converts the fourth slot to degrees as 2 × readout − 150, so a readout
                        ' of 100 shows 50 °C. From 115 up, a quarter of the excess is added, so
                        ' 123 gives 96 + 2 = 98 °C. At exactly 115 both forms give 80, so the
                        ' curve has no jump.
                        fTc174 = 2 * fTr174 - 150

                        ' --- compare the readout temperature and correct the after calibration setup of 0 °C.
                        If fTr174 >= 115 Then fTc174 = fTc174 + (fTr174 - 115) / 4

                        ' Other handlers on this form uncheck chkReadVariables, and that is what
                        ' ends this loop. The pass that notices it clears the boxes and drops the
                        ' reading it just took instead of showing it.
                        If bAutoRead = True And chkReadVariables.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                            ' --- Clear the displayed text in the text box.
                            Me.txtVar_0_Slot_0.Text = ""
                            Me.txtVar_0_Slot_1.Text = ""
                            Me.txtVar_0_Slot_2.Text = ""
                            Me.txtVar_0_Slot_3.Text = ""
                            bAutoRead = False
                        Else
                            ' --- Display the text.
                            Me.txtVar_0_Slot_0.Text = structVariable(0).ToString("0")
                            Me.txtVar_0_Slot_1.Text = structVariable(1).ToString("0")
                            Me.txtVar_0_Slot_2.Text = structVariable(2).ToString("0")
                            Me.txtVar_0_Slot_3.Text = structVariable(3).ToString("0") & " (" & fTc174.ToString("0") & " °C)"
                        End If
                    End If
                Else
                    ' Lets the running transaction end and the check box be unchecked.
                    System.Windows.Forms.Application.DoEvents()
                End If
            Loop While bAutoRead = True

        Catch excep As Exception
            GlobalErrorHandler(32005, excep, Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
        End Try
    End Sub

    ''' <summary>
    ''' Convert.ToInt32 on the Decimal value rounds half to even, so 2.5 is sent as 2. Controls are
    ''' disabled around the transfer and re-enabled on both paths, and the Set button is hidden only
    ''' when no exception occurred.
    ''' </summary>
    Private Sub cmdSetAnalog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetAnalog.Click
        Try
            ' --- Disable all controls so that things can't get confused during the transfer of data.

            Call DisableAllControls(Me)

            ' --- Set the Analog Output Value.   Convert the decimal value to an int, since the routine
            ' --- uses an integer.

            Call SetAnalogValue(Convert.ToInt32(Me.numAnalog.Value))

            ' --- Enable all controls.

            Call EnableAllControls(Me)

            ' --- Hide the "Set" command button.

            Me.cmdSetAnalog.Visible = False

        Catch excep As Exception

            ' --- Enable all controls.

            Call EnableAllControls(Me)

            GlobalErrorHandler(32005, excep, Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)

        End Try
    End Sub

    ''' <summary>
    ''' Works like the analog output handler, with the same rounding and re-enabling; the Set button
    ''' is hidden only when no exception occurred.
    ''' </summary>
    Private Sub cmdSetCalibration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCalibration.Click
        Try
            ' --- Disable all controls so that things can't get confused during the transfer of data.

            Call DisableAllControls(Me)

            ' --- Set the Calibration Value.   Convert the decimal value to an int, since the routine
            ' --- uses an integer.

            Call SetCalibrationValue(Convert.ToInt32(Me.numCalibration.Value))

            ' --- Enable all controls.

            Call EnableAllControls(Me)

            ' --- Hide the "Set" command button.

            Me.cmdSetCalibration.Visible = False

        Catch excep As Exception

            ' --- Enable all controls.

            Call EnableAllControls(Me)

            GlobalErrorHandler(32005, excep, Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
        End Try
    End Sub
End Class
