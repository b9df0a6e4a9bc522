Imports VelviRel.mUtil

''' <summary>
''' The transmitter setup (frmRHE12Setup) and the output test (frmOutputTest) with the transmitter's stand-in.
''' Every test leaves the transmitter's setup as it found it.
''' </summary>
Public Class SetupTests

    Private Shared Function OpenSetup() As Global.VelviRel.frmRHE12Setup
        Ui.Forms.frmMDIMain.mnuViewTransmitterSetup.PerformClick()
        Return Ui.Forms.frmRHE12Setup
    End Function

    ' Picks an entry as the user does, answering the message boxes it brings up.
    Private Shared Sub Choose(ByVal list As ComboBox, ByVal entry As String, ByVal ParamArray answers As DialogResult())
        ' The answers must be queued before the selection changes. Setting SelectedIndex runs the
        ' change handler at once, and that handler shows the boxes. An entry missing from the list
        ' gives index -1, which clears the selection.
        For Each answer In answers
            Ui.Answers.Enqueue(answer)
        Next
        list.SelectedIndex = list.Items.IndexOf(entry)
    End Sub

    Private Shared Sub Close(ByVal form As Form)
        ' Pending transactions get time to finish before the form closes.
        Ui.Pump(200)
        form.Close()
    End Sub

    ' The transmitter's loop current as the communicator's identity read returns it.
    Private Shared Function LoopCurrent() As Single
        ' Action 2 is the identity read that also returns the loop current. Waiting for cBusy to
        ' reach 0 ensures the value is fresh.
        Ui.HART.cAction = 2
        Ui.PumpUntil(Function() Ui.HART.cBusy = 0)
        Return Ui.HART.p02Current
    End Function

    <Fact>
    Public Sub LoadFillsListsByRevisionAndDownloadShowsTheTransmitterSetup()
        Ui.Run(Sub()
                   Dim s = OpenSetup()
                   ' software revision 12: the 0.06 range (above 4), negative T-comp (above 11), cutoff 0.3 % (from 6)
                   Assert.Equal(7, s.cmbRange.Items.Count)
                   Assert.Equal("0 .. 0.06  kg/min", s.cmbRange.Items(0))
                   Assert.Equal(16, s.cmbTComp.Items.Count)
                   Assert.Equal("0.3 % of Range", s.cmbCutoff.Items(0))
                   Assert.Equal(16, s.cmbPolling.Items.Count)
                   ' Download reads the whole setup from the transmitter and sets every list and
                   ' box from it.
                   s.cmdSetupDownload.PerformClick()
                   Assert.Equal("0 .. 60    kg/min", s.cmbRange.Text)
                   Assert.Equal("kg/min", s.cmbUnits.Text)
                   Assert.Contains(s.cmbCutoff.Text, s.cmbCutoff.Items.Cast(Of String))
                   Assert.Equal(" 8 Values", s.cmbFilter.Text)
                   ' The analog span is 100 %, so the span label shows the full 60 kg/min range as
                   ' 60.0.
                   Assert.Equal(100D, s.numAnalog.Value)
                   Assert.Equal("60.0 kg/min", s.lblAnalogSpanValue.Text)
                   Assert.Equal(900D, s.numCalibration.Value)
                   Assert.Equal("M = 16", s.cmbScaleM.Text)
                   Assert.Equal("5.0 % /100°C", s.cmbTComp.Text)
                   Assert.Equal(Ui.HART.p14SensSerNum.ToString(), s.txtSensSerNum.Text)
                   Assert.Equal(Ui.HART.p00DeviceNumber.ToString(), s.txtTransSerNum.Text)
                   Assert.Equal("0", s.cmbPolling.Text)
                   Assert.Equal("Status available", s.cmbStatus.Text)
                   ' The run time is hours and minutes, right-aligned with leading spaces.
                   Assert.Matches("^ *\d+:\d\d$", s.txtRuntime.Text)
                   ' The set button stays hidden while the value equals what the transmitter
                   ' holds.
                   Assert.False(s.cmdSetAnalog.Visible)
                   Assert.Empty(Ui.Shown)
                   Close(s)
               End Sub)
    End Sub

    <Fact>
    Public Sub EachChangeReachesTheTransmitterAndTheNextDownloadShowsIt()
        Ui.Run(Sub()
                   Dim s = OpenSetup()
                   s.cmdSetupDownload.PerformClick()
                   ' These values are saved so that the end of the test can put the transmitter
                   ' back as it found it.
                   Dim before = {s.cmbRange.Text, s.cmbUnits.Text, s.cmbCutoff.Text, s.cmbFilter.Text, s.cmbScaleM.Text, s.cmbTComp.Text}
                   ' A range change needs two answers: OK on the warning and Yes on the
                   ' confirmation. Only then is a command sent.
                   Choose(s.cmbRange, "0 .. 600   kg/min", DialogResult.OK, DialogResult.Yes)
                   Assert.Equal("VelviRel Warning: A new flow range changes the analog output and the units." & vbCrLf & "Check the units and the analog span afterwards." & vbLf &
                                "VelviRel Question: Do you really want to change this parameter in the transmitter?", Ui.ShownText())
                   ' The status line shows the command sent: 0 .. 600 kg/min is range code 4 on
                   ' this revision.
                   Assert.Equal("Command: +R4", s.staStatus0.Text)
                   ' The unit list is rebuilt for the new range; 600 kg/min offers kg/h.
                   Assert.Equal({"kg/min", "lb/min", "kg/h  "}, s.cmbUnits.Items.Cast(Of String))
                   ' The analog span follows the range: 100 % of 600 gives 600.0 kg/min.
                   Assert.Equal("600.0 kg/min", s.lblAnalogSpanValue.Text)
                   Dim changes = {"kg/h  ", "1.0 % of Range", "32 Values", "M = 64", "4.0 % /100°C"}
                   Dim lists = {s.cmbUnits, s.cmbCutoff, s.cmbFilter, s.cmbScaleM, s.cmbTComp}
                   ' Each list sends its own letter with the entry's code digit, and the status
                   ' shows that command.
                   Dim commands = {"+U2", "+C3", "+A5", "+M4", "+T3"}
                   For i = 0 To 4
                       Choose(lists(i), changes(i))
                       Assert.Equal("Command: " & commands(i), s.staStatus0.Text)
                   Next
                   s.cmdSetupDownload.PerformClick()
                   Assert.Equal({"0 .. 600   kg/min", "kg/h  ", "1.0 % of Range", "32 Values", "M = 64", "4.0 % /100°C"},
                                {s.cmbRange.Text, s.cmbUnits.Text, s.cmbCutoff.Text, s.cmbFilter.Text, s.cmbScaleM.Text, s.cmbTComp.Text})
                   ' The range register read during download holds 4, the code of the 600 range.
                   Assert.Equal(4, g_Register_bank_1(&HD8))
                   ' a negative T-comp (firmware above 11) set in the transmitter
                   Ui.HART.p12Message = "+TB"
                   Ui.HART.cAction = 8
                   Ui.PumpUntil(Function() Ui.HART.cBusy = 0)
                   s.cmdSetupDownload.PerformClick()
                   Assert.Equal("-4.0 % /100°C", s.cmbTComp.Text)
                   Ui.Shown.Clear()
                   ' back as it was
                   Choose(s.cmbRange, before(0), DialogResult.OK, DialogResult.Yes)
                   For i = 0 To 4
                       Choose(lists(i), before(i + 1))
                   Next
                   s.cmdSetupDownload.PerformClick()
                   Assert.Equal(before, {s.cmbRange.Text, s.cmbUnits.Text, s.cmbCutoff.Text, s.cmbFilter.Text, s.cmbScaleM.Text, s.cmbTComp.Text})
                   ' Only the range change raises boxes, its warning and its question. The other
                   ' five lists send without asking.
                   Assert.Equal(2, Ui.Shown.Count)
                   Close(s)
               End Sub)
    End Sub

    <Fact>
    Public Sub RangeTableByRevisionRefusalAndUnitsBeforeRange()
        Ui.Run(Sub()
                   Dim s = OpenSetup()
                   ' units before any range: MSG0011, nothing sent
                   Choose(s.cmbUnits, "lb/min")
                   Assert.Contains("VelviRel Error: Please select a flow range first.", Ui.Shown)
                   Assert.Equal("Select Units", s.cmbUnits.Text)
                   ' "Command:" with nothing after it means no command went out.
                   Assert.Equal("Command:", s.staStatus0.Text)
                   ' The download loads the transmitter's range, which the next step needs as the
                   ' value to restore.
                   s.cmdSetupDownload.PerformClick()
                   ' No puts the old range back and sends nothing
                   Ui.Shown.Clear()
                   Choose(s.cmbRange, "0 .. 6     kg/min", DialogResult.OK, DialogResult.No)
                   Ui.Pump(200)
                   ' Answering No puts the list back on the range read from the transmitter.
                   Assert.Equal("0 .. 60    kg/min", s.cmbRange.Text)
                   Assert.Equal("Command:", s.staStatus0.Text)
                   ' the same range text has another code on revision 4 and below; the span follows the range
                   Choose(s.cmbRange, "0 .. 0.06  kg/min", DialogResult.OK, DialogResult.Yes)
                   ' On revision 12, 0.06 kg/min is the first range and sends +R0, so 60 kg/min is
                   ' +R3.
                   Assert.Equal("Command: +R0", s.staStatus0.Text)
                   Assert.Equal("0.06 kg/min", s.lblAnalogSpanValue.Text)
                   ' With revision 4 set on the transmitter, 6 kg/min sends +R1 and 60000 sends
                   ' +R5.
                   Ui.HART.p00SoftwRev = 4
                   Choose(s.cmbRange, "0 .. 6     kg/min", DialogResult.OK, DialogResult.Yes)
                   Assert.Equal("Command: +R1", s.staStatus0.Text)
                   Assert.Equal("6.0 kg/min", s.lblAnalogSpanValue.Text)
                   Choose(s.cmbRange, "0 .. 60000 kg/min", DialogResult.OK, DialogResult.Yes)
                   Assert.Equal("Command: +R5", s.staStatus0.Text)
                   ' The 60000 range offers t/h instead of kg/h.
                   Assert.Equal({"kg/min", "lb/min", "t/h   "}, s.cmbUnits.Items.Cast(Of String))
                   Ui.HART.p00SoftwRev = 12
                   Choose(s.cmbRange, "0 .. 60    kg/min", DialogResult.OK, DialogResult.Yes)
                   Assert.Equal("Command: +R3", s.staStatus0.Text)
                   ' The units are put back to kg/min after the range, since units cannot be
                   ' chosen before a range.
                   Choose(s.cmbUnits, "kg/min")
                   Close(s)
               End Sub)
    End Sub

    <Fact>
    Public Sub PollingAddressIsScannedThenSetAndTheCommunicatorFollows()
        Ui.Run(Sub()
                   Dim s = OpenSetup()
                   ' Choosing a polling address changes the control's address at once, so the
                   ' control keeps reaching the transmitter.
                   s.cmbPolling.SelectedIndex = 5
                   Assert.Equal(5, Ui.HART.cPollAddress)
                   ' The download reads the address back from the transmitter at 5.
                   s.cmdSetupDownload.PerformClick()
                   Assert.Equal("5", s.cmbPolling.Text)
                   Dim c = Ui.Forms.frmVelviRel
                   c.txtSensSerNum.Text = ""
                   c.cmdStart.PerformClick()
                   ' The communicator follows the new address and reads without the no-response
                   ' error.
                   Ui.PumpUntil(Function() c.txtSensSerNum.Text <> "")
                   c.cmdStop.PerformClick()
                   Assert.Empty(Ui.Shown)
                   ' Address 0 is restored for the tests that follow.
                   s.cmbPolling.SelectedIndex = 0
                   Assert.Equal(0, Ui.HART.cPollAddress)
                   Close(s)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnalogSpanAndCalibrationAreSentDigitByDigitThroughTheirSetButtons()
        Ui.Run(Sub()
                   Dim s = OpenSetup()
                   s.cmdSetupDownload.PerformClick()
                   ' Editing the value shows the set button, and sending hides it again.
                   s.numAnalog.Value = 47
                   Assert.True(s.cmdSetAnalog.Visible)
                   s.cmdSetAnalog.PerformClick()
                   Assert.False(s.cmdSetAnalog.Visible)
                   ' The status line holds a single command, even though 47 has two digits and is
                   ' sent digit by digit.
                   Assert.Equal("Command: +Q4", s.staStatus0.Text)
                   ' The span follows the percentage: 47 % of 60 kg/min gives 28.2 kg/min.
                   Assert.Equal("28.2 kg/min", s.lblAnalogSpanValue.Text)
                   s.numCalibration.Value = 347
                   Assert.True(s.cmdSetCalibration.Visible)
                   s.cmdSetCalibration.PerformClick()
                   Assert.Equal("Command: +F3", s.staStatus0.Text)
                   s.cmdSetupDownload.PerformClick()
                   Assert.Equal(47D, s.numAnalog.Value)
                   Assert.Equal(347D, s.numCalibration.Value)
                   ' The calibration digits are kept in bank 1 registers 0xE3 to 0xE5.
                   Assert.Equal({7, 4, 3}, {g_Register_bank_1(&HE3), g_Register_bank_1(&HE4), g_Register_bank_1(&HE5)})
                   ' 100 % no longer fits two digits: +Q0 is sent
                   s.numAnalog.Value = 100
                   s.cmdSetAnalog.PerformClick()
                   ' 100 % goes out as +Q0.
                   Assert.Equal("Command: +Q0", s.staStatus0.Text)
                   s.numCalibration.Value = 900
                   s.cmdSetCalibration.PerformClick()
                   s.cmdSetupDownload.PerformClick()
                   ' Both values are read back, so the transmitter took the digits sent.
                   Assert.Equal(100D, s.numAnalog.Value)
                   Assert.Equal(900D, s.numCalibration.Value)
                   Assert.Empty(Ui.Shown)
                   Close(s)
               End Sub)
    End Sub

    <Fact>
    Public Sub SerialAndAssemblyNumbersAreWrittenReadBackAndChecked()
        Ui.Run(Sub()
                   Dim s = OpenSetup()
                   ' The value is written, the box cleared, and the value read again, so the text
                   ' shown must come from the transmitter.
                   s.txtSensSerNum.Text = "123456"
                   s.cmdWriteSerial.PerformClick()
                   s.txtSensSerNum.Text = ""
                   s.cmdReadSerial.PerformClick()
                   Assert.Equal("123456", s.txtSensSerNum.Text)
                   s.txtTransSerNum.Text = "654321"
                   s.cmdWriteAssemblyNo.PerformClick()
                   ' The assembly number write is given time before the download reads it.
                   Ui.Pump(100)
                   s.txtTransSerNum.Text = ""
                   s.cmdSetupDownload.PerformClick()
                   Assert.Equal("654321", s.txtTransSerNum.Text)
                   Assert.Empty(Ui.Shown)
                   ' "12a" is rejected as not a number. 16777216 and -1 lie outside 0 to 16777215,
                   ' the range of three bytes (2^24 - 1).
                   s.txtSensSerNum.Text = "12a"
                   s.cmdWriteSerial.PerformClick()
                   s.txtTransSerNum.Text = "16777216"
                   s.cmdWriteAssemblyNo.PerformClick()
                   s.txtSensSerNum.Text = "-1"
                   s.cmdWriteSerial.PerformClick()
                   Assert.Equal({"VelviRel Error: The entry is not a number.", "VelviRel Error: The number is out of range (0 to 16777215).",
                                 "VelviRel Error: The number is out of range (0 to 16777215)."}, Ui.Shown)
                   ' The read still shows 123456, so none of the refused entries reached the
                   ' transmitter.
                   s.cmdReadSerial.PerformClick()
                   Assert.Equal("123456", s.txtSensSerNum.Text)
                   Close(s)
               End Sub)
    End Sub

    <Fact>
    Public Sub SelfCheckResetTotalizerRunTimeAndZeroCalibration()
        Ui.Run(Sub()
                   Dim s = OpenSetup()
                   ' Writing a serial number flags the configuration as changed.
                   s.txtSensSerNum.Text = "100234"
                   s.cmdWriteSerial.PerformClick()
                   s.cmdSelfCheck.PerformClick()
                   Assert.Equal({"Configuration changed"}, s.cmbStatus.Items.Cast(Of String))
                   ' The second self-check reports "No Error", so reading the status clears the
                   ' flag.
                   s.cmdSelfCheck.PerformClick()
                   Assert.Equal({"No Error"}, s.cmbStatus.Items.Cast(Of String))
                   s.cmdTransmitterReset.PerformClick()
                   Assert.Equal("VelviRel Message: The transmitter has been reset and starts again.", Ui.ShownText())
                   s.cmdSelfCheck.PerformClick()
                   ' After the reset, the status shows a cold start.
                   Assert.Equal({"Cold start"}, s.cmbStatus.Items.Cast(Of String))
                   ' totalizer (process variable 3) and run time start again from 0
                   s.cmdResetTotalizer.PerformClick()
                   ' Action 3 reads the process variables. The totalizer may have grown a little
                   ' since its reset, so up to 10 is accepted.
                   Ui.HART.cAction = 3
                   Ui.PumpUntil(Function() Ui.HART.cBusy = 0)
                   Assert.InRange(Ui.HART.p03Pv3, 0.0F, 10.0F)
                   s.cmdResetRunTime.PerformClick()
                   Assert.Equal("    0:00", s.txtRuntime.Text)
                   s.cmdSetupDownload.PerformClick()
                   ' The run time is 0:00 both at once and after a fresh download.
                   Assert.Equal("    0:00", s.txtRuntime.Text)
                   ' zero calibration after confirmation; the zero counts show the new zero point
                   Ui.Shown.Clear()
                   ' OK confirms the zero calibration before +O0 is sent.
                   Ui.Answers.Enqueue(DialogResult.OK)
                   s.cmdCalibrateZero.PerformClick()
                   Assert.Equal("Command: +O0", s.staStatus0.Text)
                   ' The second box shown tells that zero calibration is active.
                   Assert.StartsWith("VelviRel Info: Zero calibration is active.", Ui.Shown(1))
                   s.cmdReadVariables.PerformClick()
                   Assert.Equal("517", s.txtVar_0_Slot_2.Text)
                   ' Cancel sends nothing
                   s.staStatus0.Text = ""
                   Ui.Answers.Enqueue(DialogResult.Cancel)
                   s.cmdCalibrateZero.PerformClick()
                   Assert.Equal("", s.staStatus0.Text)
                   Close(s)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadVariablesOnceAndContinuouslyUntilUnchecked()
        Ui.Run(Sub()
                   Dim s = OpenSetup()
                   s.cmdReadVariables.PerformClick()
                   ' A single read leaves the number of readings empty; only continuous reading
                   ' counts.
                   Assert.Equal("", s.txtNumberReadings.Text)
                   ' fourth slot: readout and 2 x readout - 150 in degC
                   Dim slot = Text.RegularExpressions.Regex.Match(s.txtVar_0_Slot_3.Text, "^(\d+) \((-?\d+) °C\)$")
                   Assert.True(slot.Success, s.txtVar_0_Slot_3.Text)
                   ' The fourth slot shows the readout and 2 × readout - 150 °C, with 1 degree
                   ' allowed for rounding. For example, a readout of 100 gives 50, so 49 to 51 is
                   ' accepted.
                   Assert.InRange(CInt(slot.Groups(2).Value), 2 * CInt(slot.Groups(1).Value) - 151, 2 * CInt(slot.Groups(1).Value) - 149)
                   Assert.NotEqual("", s.txtVar_0_Slot_0.Text)
                   ' The timer unchecks continuous reading after 700 ms. The click below keeps
                   ' reading until then and returns only afterwards.
                   Using stopper As New Timer With {.Interval = 700}
                       AddHandler stopper.Tick, Sub()
                                                    stopper.Stop()
                                                    s.chkReadVariables.Checked = False
                                                End Sub
                       s.chkReadVariables.Checked = True
                       stopper.Start()
                       ' the control still busy with a transaction when the read starts
                       Ui.HART.cAction = 2
                       s.cmdReadVariables.PerformClick()
                   End Using
                   ' More than one reading proves the loop repeated, and stopping it empties the
                   ' first slot.
                   Assert.True(CInt(s.txtNumberReadings.Text) > 1)
                   Assert.Equal("", s.txtVar_0_Slot_0.Text)
                   Assert.Empty(Ui.Shown)
                   Close(s)
               End Sub)
    End Sub

    <Fact>
    Public Sub SetupDefaultsAfterTwoConfirmations()
        Ui.Run(Sub()
                   Dim s = OpenSetup()
                   ' the first confirmation refused: nothing is sent
                   Ui.Answers.Enqueue(DialogResult.Cancel)
                   s.cmdSetupDefault.PerformClick()
                   Assert.Equal("Command:", s.staStatus0.Text)
                   Ui.Shown.Clear()
                   Ui.Answers.Enqueue(DialogResult.OK)
                   Ui.Answers.Enqueue(DialogResult.OK)
                   s.cmdSetupDefault.PerformClick()
                   ' The two confirmations and the final info make three boxes.
                   Assert.Equal(3, Ui.Shown.Count)
                   Assert.Equal("VelviRel Info: The default setup has been stored in the transmitter.", Ui.Shown(2))
                   Assert.Equal("Command: +W0", s.staStatus0.Text)
                   ' The default setup puts every list and value back to the values read at load.
                   Assert.Equal({"0 .. 60    kg/min", "kg/min", "0.3 % of Range", " 8 Values", "M = 16", "5.0 % /100°C"},
                                {s.cmbRange.Text, s.cmbUnits.Text, s.cmbCutoff.Text, s.cmbFilter.Text, s.cmbScaleM.Text, s.cmbTComp.Text})
                   Assert.Equal({100D, 900D}, {s.numAnalog.Value, s.numCalibration.Value})
                   Dim c = Ui.Forms.frmVelviRel
                   ' The tag and message are cleared, so the read below must bring back the
                   ' defaults written to the transmitter.
                   c.txtTagName.Text = ""
                   c.txtMessage.Text = ""
                   c.cmdStart.PerformClick()
                   Ui.PumpUntil(Function() c.txtTagName.Text <> "" AndAlso c.txtMessage.Text <> "")
                   Assert.Equal({"FT", "RHE 14", "17", "4", "7", "QUABEVEL MASSFLOWMETER"},
                                {c.txtTagName.Text, c.txtDescriptor.Text, c.txtDay.Text, c.txtMonth.Text, c.txtYear.Text, c.txtMessage.Text})
                   c.cmdStop.PerformClick()
                   ' a time-out stops the sequence; edits show the set buttons again
                   Ui.HART.cPollAddress = 9
                   Ui.Answers.Enqueue(DialogResult.OK)
                   Ui.Answers.Enqueue(DialogResult.OK)
                   s.cmdSetupDefault.PerformClick()
                   Ui.HART.cPollAddress = 0
                   s.numAnalog.Value = 50
                   Assert.True(s.cmdSetAnalog.Visible)
                   Close(s)
               End Sub)
    End Sub

    <Fact>
    Public Sub OutputTestHoldsTheChosenCurrentUntilClosed()
        Ui.Run(Sub()
                   Dim s = OpenSetup()
                   Dim held As Single
                   ' OK accepts the warning, and the queued action then drives the output test
                   ' dialog.
                   Ui.Answers.Enqueue(DialogResult.OK)
                   Ui.DialogActions.Enqueue(Sub(f)
                                                Dim test = DirectCast(f, Global.VelviRel.frmOutputTest)
                                                test.cmbSetmA.SelectedIndex = test.cmbSetmA.Items.IndexOf("12 mA")
                                                Assert.Equal("12.00 mA", test.lblTest.Text)
                                                ' While the dialog is open, the transmitter's own
                                                ' loop current reads 12 mA.
                                                held = LoopCurrent()
                                                test.Close()
                                            End Sub)
                   s.cmdOutputTest.PerformClick()
                   Assert.Equal(12.0F, held)
                   Assert.StartsWith("VelviRel Warning: Output test: the loop current will be fixed.", Ui.ShownText())
                   ' Once the test is closed, the status no longer reports a fixed current.
                   s.cmdSelfCheck.PerformClick()
                   Assert.DoesNotContain("Analog output current fixed", s.cmbStatus.Items.Cast(Of String))
                   ' Cancel on the warning closes the test without fixing the current
                   Ui.Answers.Enqueue(DialogResult.Cancel)
                   s.cmdOutputTest.PerformClick()
                   ' Cancel on the warning leaves no visible output test.
                   Assert.False(Ui.Forms.m_frmOutputTest IsNot Nothing AndAlso Ui.Forms.m_frmOutputTest.Visible)
                   s.cmdSelfCheck.PerformClick()
                   Assert.DoesNotContain("Analog output current fixed", s.cmbStatus.Items.Cast(Of String))
                   Close(s)
               End Sub)
    End Sub

End Class
