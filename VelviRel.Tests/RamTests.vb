Imports VelviRel.mUtil

''' <summary>
''' The transmitter RAM window (frmRHE12Adresses) behind the service login.
''' </summary>
Public Class RamTests

    ''' <summary>
    ''' The queued action answers the login that the menu raises, using the service password. The
    ''' menu then opens the RAM window, which is returned.
    ''' </summary>
    Private Shared Function OpenRam() As Global.VelviRel.frmRHE12Adresses
        Ui.DialogActions.Enqueue(Sub(f)
                                     Dim login = DirectCast(f, Global.VelviRel.frmLogin)
                                     login.txtPassword.Text = "RHE-service"
                                     login.cmdOK.PerformClick()
                                 End Sub)
        Ui.Forms.frmMDIMain.mnuViewTransmitterRAM.PerformClick()
        Return Ui.Forms.frmRHE12Adresses
    End Function

    ' A setup command as the setup screen sends it (a "+<letter><digit>" message).
    Private Shared Sub SendSetupCommand(ByVal command As String)
        ' Action 8 sends the message as a setup command. Waiting until cBusy is 0 ensures the
        ' transmitter has taken it before the caller reads anything.
        Ui.HART.p12Message = command
        Ui.HART.cAction = 8
        Ui.PumpUntil(Function() Ui.HART.cBusy = 0)
    End Sub

    <Fact>
    Public Sub ReadRamShowsBothBanksWithTheTransmittersBytes()
        Ui.Run(Sub()
                   ' The communicator is started so the test can show that reading RAM stops its
                   ' cycle.
                   Ui.Forms.frmVelviRel.cmdStart.PerformClick()
                   Dim ram = OpenRam()
                   Assert.True(ram.Visible)
                   Dim texts As New List(Of String)
                   ' Every text the box takes is recorded, because the "please wait ..." text is
                   ' overwritten by the dump before the click returns.
                   AddHandler ram.txtRAM.TextChanged, Sub() texts.Add(ram.txtRAM.Text)
                   ' With +R4 sent, the range register should read 4 in the dump below.
                   SendSetupCommand("+R4")
                   ram.cmdReadRAM.PerformClick()
                   Assert.Equal("stopped !", Ui.Forms.frmVelviRel.lblState.Text)
                   Assert.Contains("please wait ...", texts(0))
                   Dim lines = ram.txtRAM.Text.Split({vbCrLf}, StringSplitOptions.None)
                   Assert.Equal("         00 01 02 03 04 05 06 07 08 09 0A 0B 0C 0D 0E 0F", lines(0))
                   Assert.Equal("---------- Bank 0", lines(2))
                   Assert.Equal(Enumerable.Range(2, 6).Select(Function(r) "  [" & Hex2Str(r * 16, 0, 2) & "]  "), lines.Skip(3).Take(6).Select(Function(l) l.Substring(0, 8)))
                   Assert.Equal("---------- Bank 1", lines(10))
                   Assert.Equal(Enumerable.Range(10, 6).Select(Function(r) "  [" & Hex2Str(r * 16, 0, 2) & "]  "), lines.Skip(11).Take(6).Select(Function(l) l.Substring(0, 8)))
                   ' range register 0xD8: row [D0], column 08
                   Assert.Equal("04", lines(14).Substring(8).Trim().Split(" "c)(8))
                   ' The dump also fills the shared register array, so other code sees the same
                   ' range value.
                   Assert.Equal(4, g_Register_bank_1(&HD8))
                   SendSetupCommand("+R3")
                   ram.cmdReadRAM.PerformClick()
                   ' A second read after +R3 shows the new value, so the dump is read afresh on
                   ' each click.
                   Assert.Equal("03", ram.txtRAM.Text.Split({vbCrLf}, StringSplitOptions.None)(14).Substring(8).Trim().Split(" "c)(8))
                   Assert.Empty(Ui.Shown)
                   ' Pending transactions get time to finish before the window closes.
                   Ui.Pump(200)
                   ram.cmdExit.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub InterpreterNamesTheRegistersAndReadsAgainOnlyAfterClear()
        Ui.Run(Sub()
                   Dim ram = OpenRam()
                   ram.cmdClearDisp.PerformClick()
                   Assert.Equal("", ram.txtRAM.Text)
                   ' With nothing read yet, the interpreter reads the registers from the
                   ' transmitter itself and lists each one by name.
                   ram.cmdInterpreter.PerformClick()
                   Dim listing = ram.txtRAM.Text
                   ' Each bank starts with a header line, followed by names and values in pairs
                   ' per line.
                   Assert.StartsWith("---------- Bank 0 ----------" & vbCrLf & "   ACCaLo          00     A_7_Hi          00", listing)
                   Assert.Contains("---------- Bank 1 ----------", listing)
                   Assert.Contains("RANGE           03", listing)
                   Assert.Contains("FILTER          03", listing)
                   Assert.Contains("W_CPY_P1       ", listing)
                   ' the registers read once are used again ...
                   SendSetupCommand("+R5")
                   ram.cmdInterpreter.PerformClick()
                   Assert.Contains("RANGE           03", ram.txtRAM.Text)
                   ' ... until Clear display
                   ram.cmdClearDisp.PerformClick()
                   ram.cmdInterpreter.PerformClick()
                   Assert.Contains("RANGE           05", ram.txtRAM.Text)
                   ' Range code 3 is restored so later tests start from it.
                   SendSetupCommand("+R3")
                   Assert.Empty(Ui.Shown)
                   Ui.Pump(200)
                   ram.cmdExit.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub WithoutAnswerTheViewStaysEmpty()
        Ui.Run(Sub()
                   Dim ram = OpenRam()
                   ' With the flag cleared and the control on address 9, neither the read nor the
                   ' interpreter gets an answer.
                   g_bCommunicationOK = False
                   Ui.HART.cPollAddress = 9
                   ram.cmdReadRAM.PerformClick()
                   Assert.Equal("", ram.txtRAM.Text)
                   ram.cmdClearDisp.PerformClick()
                   ram.cmdInterpreter.PerformClick()
                   Assert.Equal("", ram.txtRAM.Text)
                   ' the communicator reports the missing answer and offers the search (declined here)
                   Assert.Equal(2, Ui.Shown.Where(Function(m) m = "VelviRel Error: No response from the device.").Count())
                   Assert.Equal(4, Ui.Shown.Count)
                   Ui.HART.cPollAddress = 0
                   g_bCommunicationOK = True
                   ' the transmitter stops answering after three blocks: no half dump, and the interpreter reads again
                   ram.cmdReadRAM.PerformClick()
                   ram.cmdClearDisp.PerformClick()
                   SendSetupCommand("+R5")
                   Dim blocks = 0
                   Dim silence As AxBAHART5132Lib._DBahart5132Events_ResultEventHandler =
                       Sub(sender, e)
                           ' Result blocks of the RHE12 action are counted. After the third, the
                           ' control moves to address 9, so the rest of the download gets no
                           ' answer.
                           If e.iAction = BAHART5132Lib.ActionEnum.bcRHE12xn Then blocks += 1
                           If blocks = 3 Then Ui.HART.cPollAddress = 9
                       End Sub
                   AddHandler Ui.HART.Result, silence
                   Ui.Shown.Clear()
                   ram.cmdReadRAM.PerformClick()
                   ' The handler is removed and address 0 restored at once, so nothing after this
                   ' point loses its answer.
                   RemoveHandler Ui.HART.Result, silence
                   Ui.HART.cPollAddress = 0
                   ' An aborted download shows nothing at all, rather than the blocks that did
                   ' arrive.
                   Assert.Equal("", ram.txtRAM.Text)
                   Assert.Contains("VelviRel Error: Download aborted: the transmitter sent no data.", Ui.Shown)
                   ram.cmdInterpreter.PerformClick()
                   Assert.Contains("RANGE           05", ram.txtRAM.Text)
                   SendSetupCommand("+R3")
                   Ui.Pump(200)
                   ram.cmdExit.PerformClick()
               End Sub)
    End Sub

End Class
