Imports System.Reflection

''' <summary>
''' The communicator (frmVelviRel) and the sensor signal (frmGraph) with the HART control's stand-in.
''' </summary>
Public Class CommunicatorTests

    ''' <summary>
    ''' Empties one field per read action, so the wait below returns only after each action has
    ''' answered at least once since Start. Because the cycle resumes where it last stopped, the
    ''' first action to run may be any of the six. The wait does not depend on which one it is.
    ''' </summary>
    Private Shared Sub StartAndReadOneCycle()
        Dim c = Ui.Forms.frmVelviRel
        ' one field of each action (2, 3, 5, 4, 7, 6); the cycle goes on where it stopped last time
        Dim fields = {c.txtCurrent, c.txtPv0, c.txtTagName, c.txtMessage, c.txtDamping, c.txtSensSerNum}
        For Each field In fields
            ' Without this, text left by an earlier cycle or test would satisfy the wait below at
            ' once, before any new read had run.
            field.Text = ""
        Next
        c.cmdStart.PerformClick()
        ' Keeps pumping until all six fields have text again, which marks one full pass through
        ' the actions after the Start click.
        Ui.PumpUntil(Function() fields.All(Function(f) f.Text <> ""))
    End Sub

    ' Sends HART command 6 at the communicator's polling address: the transmitter moves to the new address.
    Private Shared Sub MoveTransmitterTo(ByVal address As Short)
        ' The request carries one byte, the new address, at offset 0. It is sent to whatever
        ' address the control currently polls, so the caller must know where the transmitter sits
        ' now.
        Ui.HART.xOffset = 0
        Ui.HART.xInt8 = address
        Ui.HART.xReqLen = 1
        ' Assigned last, so the offset, address byte and request length are already in place when
        ' the command goes out.
        Ui.HART.cDoCommand = 6
    End Sub

    <Fact>
    Public Sub StartReadsAllFieldsCyclicallyAndStopEndsIt()
        Ui.Run(Sub()
                   Dim c = Ui.Forms.frmVelviRel
                   StartAndReadOneCycle()
                   Assert.Equal("running..", c.lblState.Text)
                   Assert.Equal("Status: running..", Ui.Forms.frmMDIMain.staStatus0.Text)
                   Assert.False(c.cmdStart.Enabled)
                   ' The loop current and the percent value come from separate fields, so their
                   ' agreement checks that the communicator shows one consistent reading.
                   Dim current As Double = CDbl(c.txtCurrent.Text), percent As Double = CDbl(c.txtPercent.Text)
                   Assert.InRange(current, 4.0, 20.0)
                   ' The current must equal 4 + 16 × percent / 100 within 0.01 mA. For example, 50
                   ' % gives 4 + 8 = 12 mA, and 100 % gives 20 mA.
                   Assert.InRange(current, 4 + 16 * percent / 100 - 0.01, 4 + 16 * percent / 100 + 0.01)
                   Assert.Equal({"kg_min", "degC", "kg", "Percent"}, {c.txtUnit0.Text, c.txtUnit1.Text, c.txtUnit2.Text, c.txtUnit3.Text})
                   Assert.Equal("24.5", c.txtPv1.Text)
                   Assert.Equal({"0", "60", "kg_min", "high"}, {c.txtLoRange.Text, c.txtUpRange.Text, c.txtRangeUnit.Text, c.txtAlarmSelect.Text.Trim()})
                   Assert.Equal({"12", "1", "2", "12"}, {c.txtDeviceID.Text, c.txtDeviceRev.Text, c.txtHardwRev.Text, c.txtSoftwRev.Text})
                   Assert.NotEqual("", c.txtDeviceNumber.Text)
                   Assert.NotEqual("", c.txtTagName.Text)
                   Assert.NotEqual("", c.txtMessage.Text)
                   Assert.Equal({"0", "60000", "kg_min", "0.06"}, {c.txtLoSensLimit.Text, c.txtUpSensLimit.Text, c.txtSensLimitUnit.Text, c.txtMinSpan.Text})
                   ' A full cycle without errors leaves the shared communication flag set. Other
                   ' forms read this flag before they talk to the transmitter.
                   Assert.True(Global.VelviRel.mUtil.g_bCommunicationOK)
                   c.cmdStop.PerformClick()
                   Assert.Equal("stopped !", c.lblState.Text)
                   Assert.Equal("Status: stopped !", Ui.Forms.frmMDIMain.staStatus0.Text)
                   ' Stop must turn off the timer, because the timer drives the cyclic reads;
                   ' otherwise the communicator would keep polling after "stopped !".
                   Assert.False(c.Timer1.Enabled)
                   ' Exit only hides the communicator
                   c.cmdExit.PerformClick()
                   Assert.False(c.Visible)
                   Assert.False(c.IsDisposed)
                   ' Nothing in start, read, stop or exit may raise a message box.
                   Assert.Empty(Ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub WrittenTagDescriptorDateAndMessageReadBack()
        Ui.Run(Sub()
                   Dim c = Ui.Forms.frmVelviRel
                   c.txtTagName.Text = "FT-101"
                   c.txtDescriptor.Text = "LINE 4 INLET"
                   c.txtDay.Text = "15"
                   c.txtMonth.Text = "12"
                   c.txtYear.Text = "26"
                   ' The tag, descriptor and date go out with one button. Pumping afterwards gives
                   ' that write time to be handled before the message write is issued.
                   c.cmdWriteTDD.PerformClick()
                   Ui.Pump(100)
                   c.txtMessage.Text = "CHECKED BY SERVICE"
                   c.cmdWriteMessage.PerformClick()
                   ' Only these four boxes are cleared here, because StartAndReadOneCycle clears
                   ' the tag and message boxes itself. Every value compared below must therefore
                   ' come back from the transmitter.
                   For Each box In {c.txtDescriptor, c.txtDay, c.txtMonth, c.txtYear}
                       box.Text = ""
                   Next
                   StartAndReadOneCycle()
                   ' The year is kept as the two digits that were written, so "26" is read back,
                   ' not a four-digit year.
                   Assert.Equal({"FT-101", "LINE 4 INLET", "15", "12", "26", "CHECKED BY SERVICE"},
                                {c.txtTagName.Text, c.txtDescriptor.Text, c.txtDay.Text, c.txtMonth.Text, c.txtYear.Text, c.txtMessage.Text})
                   Assert.Empty(Ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub NoAnswerOffersScanFindsAddressAndResetsItTo0()
        Ui.Run(Sub()
                   Dim c = Ui.Forms.frmVelviRel
                   ' The control still polls address 0 while the transmitter now answers only on
                   ' 3. The Start below therefore gets no response.
                   MoveTransmitterTo(3)
                   ' ERR0001, search? Yes, found, reset to 0? Yes
                   For Each answer In {DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.Yes}
                       Ui.Answers.Enqueue(answer)
                   Next
                   c.cmdStart.PerformClick()
                   ' All four boxes appear while the scan runs under the click, so the wait is for
                   ' the count rather than for a field.
                   Ui.PumpUntil(Function() Ui.Shown.Count = 4)
                   Assert.Equal("VelviRel Error: No response from the device." & vbLf &
                                "VelviRel Info: Search the device on the polling addresses 0 to 15?" & vbLf &
                                "VelviRel Info: Device found on polling address 3" & vbLf &
                                "VelviRel Question: Reset the polling address of the device to 0?", Ui.ShownText())
                   ' After the scan, the status text and progress bar of the main window are back
                   ' at their idle values.
                   Assert.Equal("", Ui.Forms.frmMDIMain.staStatus0.Text)
                   Assert.Equal(0, Ui.Forms.frmMDIMain.staProgess0.Value)
                   ' Both the transmitter and the control are back on address 0. That is why the
                   ' read cycle below runs without any further message.
                   Assert.Equal(0, Ui.HART.cPollAddress)
                   Ui.Shown.Clear()
                   StartAndReadOneCycle()
                   Assert.Empty(Ui.Shown)
                   c.cmdStop.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub NoAnswerWithoutSearchOrWithoutDeviceStopsTheCommunicator()
        Ui.Run(Sub()
                   Dim c = Ui.Forms.frmVelviRel
                   ' the user declines the search
                   Ui.HART.cPollAddress = 9
                   Ui.Answers.Enqueue(DialogResult.OK)
                   Ui.Answers.Enqueue(DialogResult.No)
                   c.cmdStart.PerformClick()
                   Ui.PumpUntil(Function() Ui.Shown.Count = 2)
                   ' Declining the search changes nothing on the address, and Start is enabled
                   ' again because the communicator stopped.
                   Assert.Equal(9, Ui.HART.cPollAddress)
                   Assert.True(c.cmdStart.Enabled)
                   ' no transmitter on any address 0 to 15: ERR0002 and back to address 0
                   Ui.Shown.Clear()
                   Ui.HART.cPollAddress = 0
                   ' Address 20 lies outside the scanned range 0 to 15, so an accepted search
                   ' cannot find the transmitter. The third box is the scan's failure message.
                   MoveTransmitterTo(20)
                   Ui.Answers.Enqueue(DialogResult.OK)
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   c.cmdStart.PerformClick()
                   Ui.PumpUntil(Function() Ui.Shown.Count = 3)
                   Assert.StartsWith("VelviRel Error: No device answered on any polling address", Ui.Shown(2))
                   ' After a failed scan the control falls back to address 0.
                   Assert.Equal(0, Ui.HART.cPollAddress)
                   ' The control is pointed at 20 to reach the transmitter, and command 6 moves
                   ' the transmitter back to 0 for the tests that follow.
                   Ui.HART.cPollAddress = 20
                   MoveTransmitterTo(0)
               End Sub)
    End Sub

    <Fact>
    Public Sub SensorSignalDrawsLoopCurrentWithMinMaxAndExitStopsCommunicator()
        Ui.Run(Sub()
                   StartAndReadOneCycle()
                   Ui.Forms.frmVelviRel.cmdSignal.PerformClick()
                   Dim graph = Ui.Forms.frmGraph
                   Assert.True(graph.Visible)
                   ' The wait lasts until a value is drawn and at least one time unit has passed,
                   ' so min and max have been updated from real samples.
                   Ui.PumpUntil(Function() graph.lblValue.Text <> "" AndAlso CDbl(graph.lblTime.Text) >= 1)
                   Dim current As Double = CDbl(graph.lblValue.Text)
                   Assert.InRange(current, 4.0, 20.0)
                   ' The min and max boxes carry a " mA" suffix that must be stripped before
                   ' conversion. The current must lie between them.
                   Assert.InRange(current, CDbl(graph.txtMin.Text.Replace(" mA", "")), CDbl(graph.txtMax.Text.Replace(" mA", "")))
                   ' The minutes option switches the time axis label and clears the seconds
                   ' option, as a radio pair.
                   graph.optMinutes.Checked = True
                   Assert.Equal("Time [min]:", graph.lblTimeLeft.Text)
                   Assert.False(graph.optSeconds.Checked)
                   Ui.Pump(300)
                   ' Leaving the graph also stops the communicator's cycle, as the state label
                   ' shows.
                   graph.cmdExitGraph.PerformClick()
                   Assert.Equal("stopped !", Ui.Forms.frmVelviRel.lblState.Text)
                   ' the View menu opens it too
                   Ui.Forms.frmMDIMain.mnuViewSensor.PerformClick()
                   Assert.True(Ui.Forms.frmGraph.Visible)
                   Ui.Pump(300)
                   Ui.Forms.frmGraph.Hide()
                   Assert.Empty(Ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub AltSStartsTheCommunicator()
        Ui.Run(Sub()
                   ' ProcessMnemonic is a non-public WinForms method, so it is called through
                   ' reflection with the S of Alt+S. It returns True when some control took the
                   ' mnemonic.
                   Dim processMnemonic = GetType(Control).GetMethod("ProcessMnemonic", BindingFlags.NonPublic Or BindingFlags.Instance)
                   Assert.True(CBool(processMnemonic.Invoke(Ui.Forms.frmVelviRel, {"S"c})))
                   Assert.Equal("running..", Ui.Forms.frmVelviRel.lblState.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnitCodeAndAlarmCodeNameTheDeviceCodes()
        Ui.Run(Sub()
                   Dim c = Ui.Forms.frmVelviRel
                   ' UnitCode compares the code as text: "74" names kg_min, while "074" falls to
                   ' the blank result. Unknown codes such as "241" also give " ".
                   Assert.Equal("kg_min", c.UnitCode("74"))
                   Assert.Equal("kg_sec", c.UnitCode("73"))
                   Assert.Equal("MetTon_hr", c.UnitCode("78"))
                   Assert.Equal("-", c.UnitCode("240"))
                   Assert.Equal(" ", c.UnitCode("241"))
                   Assert.Equal(" ", c.UnitCode("074"))
                   ' AlarmCode is private and is reached through reflection.
                   Dim alarmCode = GetType(Global.VelviRel.frmVelviRel).GetMethod("AlarmCode", BindingFlags.NonPublic Or BindingFlags.Instance)
                   ' Every result is padded to 21 characters, the length of "manufacturer
                   ' specific". This lets the alarm box hold a fixed width.
                   Assert.Equal("low                  ", alarmCode.Invoke(c, {"1"}))
                   Assert.Equal("hold last value      ", alarmCode.Invoke(c, {"239"}))
                   Assert.Equal("manufacturer specific", alarmCode.Invoke(c, {"00"}))
               End Sub)
    End Sub

End Class
