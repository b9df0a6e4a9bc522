Imports VelviRel.mUtil

''' <summary>
''' The helpers of mUtil that the forms rest on: language file, hex formatting, string slicing, controls.
''' </summary>
Public Class UtilTests

    <Fact>
    Public Sub LanguageFileEntriesMessagesAndMissingKeys()
        Assert.Equal("Loop Test", GetLangText("frmOutputTest", "frmOutputTest"))
        ' A key that is not in the section gives empty text, not an exception.
        Assert.Equal("", GetLangText("frmOutputTest", "noSuchKey"))
        ' A language file that does not exist also gives empty text.
        Assert.Equal("", GetEntry(str_ENG_LANG_FILE & ".missing", "frmOutputTest", "frmOutputTest"))
        Assert.Equal("Output test: the loop current will be fixed." & vbCrLf & "Set the control loop to manual first.", GetMsgText("MSG0022"))
    End Sub

    <Fact>
    Public Sub Hex2StrFormatsAndLengths()
        ' The second argument picks the format: 0 digits only, 1 a "0x" prefix, 2 an "H" suffix, 3
        ' leading spaces instead of zeros; a length of 0 pads &H1A to four digits and &H12345 to
        ' eight.
        Assert.Equal("001A", Hex2Str(&H1A, 0, 0))
        Assert.Equal("0x001A", Hex2Str(&H1A, 1, 0))
        Assert.Equal("00012345H", Hex2Str(&H12345, 2, 0))
        Assert.Equal("  1A", Hex2Str(&H1A, 3, 0))
        ' A length of 2 pads 15 to "0F" but does not cut "12345" short.
        Assert.Equal("0F", Hex2Str(15, 0, 2))
        Assert.Equal("12345", Hex2Str(&H12345, 0, 2))
        ' -1 shows as its 32-bit pattern, eight F digits.
        Assert.Equal("FFFFFFFF", Hex2Str(-1, 0, 0))
        ' A format code above 3 gives empty text.
        Assert.Equal("", Hex2Str(1, 4, 0))
    End Sub

    <Fact>
    Public Sub StrLeftMidRightGiveEmptyTextOutOfRange()
        Assert.Equal("AB", StrLeft("ABC", 2))
        ' A length beyond the text gives empty text, not the whole string.
        Assert.Equal("", StrLeft("ABC", 5))
        ' StrMid counts from 1, so start 2 with length 3 gives "BCD".
        Assert.Equal("BCD", StrMid("ABCDE", 2, 3))
        Assert.Equal("CDE", StrMid("ABCDE", 3))
        Assert.Equal("", StrMid("ABCDE", 7, 1))
        Assert.Equal("BC", StrRight("ABC", 2))
        Assert.Equal("", StrRight("ABC", 5))
        Assert.Equal("", StrLeft(Nothing, 1))
    End Sub

    <Fact>
    Public Sub DisableAndEnableAllControlsSwitchButtonsCombosAndCheckBoxesInGroups()
        Ui.Run(Sub()
                   Dim communicator = Ui.Forms.frmVelviRel
                   ' Buttons and combo boxes are switched off, but text boxes stay enabled.
                   DisableAllControls(communicator)
                   Assert.False(communicator.cmdWriteTDD.Enabled)
                   Assert.False(communicator.cmbComPort.Enabled)
                   Assert.True(communicator.txtTagName.Enabled)
                   EnableAllControls(communicator)
                   Assert.True(communicator.cmdWriteTDD.Enabled)
                   Assert.True(communicator.cmbComPort.Enabled)
                   Assert.True(IsFormLoaded(communicator))
                   ' A form that was never shown does not count as loaded.
                   Assert.False(IsFormLoaded(New Form With {.Tag = "notOpen"}))
               End Sub)
    End Sub

End Class
