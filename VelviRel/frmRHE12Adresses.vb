' Reads eight 24-byte blocks of device RAM through the HART component held by frmVelviRel and
' shows them in txtRAM, either as a hex dump or as a listing of named file register variables.
' ReadRAM stores every byte in the shared arrays g_Register_bank_0 and g_Register_bank_1 and
' returns the dump text. ReadFileRegisters formats the named listing from those arrays, so it
' gives meaningful values only after a complete ReadRAM; m_bRAMLoaded records that. Both display
' buttons first call the main form's stop handler and show a red wait text. Errors inside the two
' readers are reported, then raised again as error 32004 for the click handlers, which report them
' under code 32005.
Imports VB = Microsoft.VisualBasic

''' <summary>
''' MDI child form; its parent is set to frmMDIMain when it loads.
''' </summary>
Friend Class frmRHE12Adresses
    Inherits MdiChildForm

    ''' <summary>
    ''' True once ReadRAM has run to its end and filled g_Register_bank_0 and g_Register_bank_1.
    ''' Clear display, the start of a transfer and any exception in ReadRAM set it back to False. The
    ''' interpreter starts a new transfer only while it is False.
    ''' </summary>
    Private m_bRAMLoaded As Boolean = False

    '*-----------------------------------------------------------------------------------------------*
    '*( EVENT    : cmdExit_Click                                                                    )*
    '*( PARAM IN : (New System.EventArgs())                                                         )*
    '*( USED FOR: Close actually form (RAM dialog box)                                              )*
    '*-----------------------------------------------------------------------------------------------*
    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click

        Try
            ' Any exception raised while the form closes is reported under the same code 32005 as
            ' the other handlers.
            Me.Close()

        Catch ex As Exception
            ' Errors treatment
            GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
        End Try

    End Sub

    '*-----------------------------------------------------------------------------------------------*
    '*( EVENT    : cmdClearDisp_Click                                                               )*
    '*( PARAM IN : (New System.EventArgs())                                                         )*
    '*( USED FOR: Clear screen display for RAM form                                                 )*
    '*-----------------------------------------------------------------------------------------------*
    Private Sub cmdClearDisp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClearDisp.Click
        ' Blanks only the text box; the register arrays keep the values of the last read.
        txtRAM.Text = ""

        ' Dropping the flag makes the next Interpreter click read the device again instead of
        ' listing the values already held.
        m_bRAMLoaded = False
    End Sub

    '*-----------------------------------------------------------------------------------------------*
    '*( EVENT    : cmdInterpreter_Click                                                             )*
    '*( PARAM IN : (New System.EventArgs())                                                         )*
    '*( USED FOR: Display the named file register variables                                         )*
    '*-----------------------------------------------------------------------------------------------*
    Private Sub cmdInterpreter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInterpreter.Click

        Dim strRAM_Buff As String = ""
        Dim strInterpreterFile As String = ""

        Try
            ' The main form's stop handler runs before any transfer from this form;
            ' cmdReadRAM_Click does the same.
            frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())
            lblRegisterVariables.Text = "General purpose file register variables"

            txtRAM.ForeColor = System.Drawing.Color.Red
            ' The red wait text can be painted because ReadRAM calls DoEvents before it starts the
            ' transfer.
            txtRAM.Text = vbCrLf & vbCrLf & vbCrLf & "     Data transfer processing," & vbCrLf + "     please wait ..."

            ' A new read happens only when no complete read is held, so after Read RAM or an
            ' earlier Interpreter click the listing is built from the arrays already filled, and
            ' its values can be older than this click.
            If Not m_bRAMLoaded Then
                strRAM_Buff = ReadRAM()
            End If

            ' Tested again rather than with Else: ReadRAM sets the flag only after all eight
            ' blocks arrived, so a refused or failed read skips the listing.
            If m_bRAMLoaded Then
                strInterpreterFile = ReadFileRegisters()
            End If

            txtRAM.ForeColor = System.Drawing.Color.Blue
            ' strInterpreterFile is still empty when no complete read exists, so the wait text is
            ' then replaced by an empty box.
            txtRAM.Text = strInterpreterFile

        Catch ex As Exception
            ' Errors treatment
            GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
        End Try

    End Sub

    '*-----------------------------------------------------------------------------------------------*
    '*( EVENT    : cmdReadRAM_Click                                                                 )*
    '*( PARAM IN : (New System.EventArgs())                                                         )*
    '*( USED FOR: Text initialisation of RAM form                                                   )*
    '*-----------------------------------------------------------------------------------------------*
    Private Sub cmdReadRAM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReadRAM.Click

        Dim strRAM_Buff As String = ""

        Try
            frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())
            lblRegisterVariables.Text = "General purpose file registers"

            txtRAM.ForeColor = System.Drawing.Color.Red
            txtRAM.Text = vbCrLf & vbCrLf & vbCrLf & "     Data transfer processing," & vbCrLf + "     please wait ..."

            ' Always reads the device again, which also refreshes the arrays and the flag that the
            ' Interpreter button relies on.
            strRAM_Buff = ReadRAM()

            txtRAM.ForeColor = System.Drawing.Color.Blue
            ' ReadRAM returns an empty string on any early exit, so the box is then cleared
            ' instead of keeping the wait text.
            txtRAM.Text = strRAM_Buff

        Catch ex As Exception
            ' Errors treatment
            GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
        End Try

    End Sub

    '*-----------------------------------------------------------------------------------------------*
    '*( EVENT    : frmRHE12Adresses_Click                                                           )*
    '*( PARAM IN : (New System.EventArgs())                                                         )*
    '*( USED FOR: Focus to next control or form                                                     )*
    '*-----------------------------------------------------------------------------------------------*
    Private Sub frmRHE12Adresses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click, txtRAM.Click
        ' Clicks on the text box as well as on the form move the focus to the form itself.
        Me.Focus()
    End Sub

    '*-----------------------------------------------------------------------------------------------*
    '*( EVENT    : frmRHE12Adresses_HelpRequested                                                   )*
    '*( PARAM IN : (New System.EventArgs())                                                         )*
    '*( USED FOR: Display help                                                                      )*
    '*-----------------------------------------------------------------------------------------------*
    Private Sub frmRHE12Adresses_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' The help form is shown; the event is not marked as handled.
        frmHelp.Show()
    End Sub

    '*-----------------------------------------------------------------------------------------------*
    '*( EVENT    : frmRHE12Adresses_Load                                                         )*
    '*( PARAM IN : (New System.EventArgs())                                                         )*
    '*( USED FOR: Loading form                                                                      )*
    '*-----------------------------------------------------------------------------------------------*
    Private Sub frmRHE12Adresses_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try
            ' Runs before the form is attached to its MDI parent; a failure here is reported and
            ' the parent line is then skipped.
            ReadLanguageFile(Me)
            ' Makes the form an MDI child of the main window.
            Me.MdiParent = frmMDIMain

        Catch ex As Exception
            ' Errors treatment
            GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
        End Try

    End Sub

    '*-----------------------------------------------------------------------------------------------*
    '*( PROCEDURE : ReadRAM                                                                          )*
    '*( USED FOR: Read the content of the RAM memory, display it by register banks                 )*
    '*-----------------------------------------------------------------------------------------------*
    Public Function ReadRAM() As String

        Dim i_Bank, i_i As Integer
        Dim uDataVal As Short
        Dim cRegAdr As Integer
        Dim strMessage As String = ""
        Dim sDisp As String

        Try
            ' Leaves before the flag is cleared, so when communication is refused an earlier
            ' complete read stays marked as loaded and usable by the Interpreter button.
            If Not frmVelviRel.IsCommunicationPossible() Then
                ReadRAM = ""
                Exit Function
            End If

            ' A transfer that ends early leaves the g_Register arrays part new, part old.
            m_bRAMLoaded = False
            ' The pause and DoEvents let pending window messages, such as the repaint of the wait
            ' text set by the caller, be handled before the transfer starts.
            Sleep(500)
            System.Windows.Forms.Application.DoEvents()

            ' Returns a 24 byte string with data from the external slave address.
            '**********************************************************************
            frmVelviRel.HART.xOffset = 0                         ' start address
            frmVelviRel.HART.xReqLen = 0                         ' NO response data needed, TWRITE+TREAD
            '**********************************************************************

            ' Number the columns
            ' ------------------
            strMessage = "        "
            ' Column header 00 to 0F, matching the 16 values written on each dump row.
            For i_Bank = 0 To 15
                strMessage = strMessage + " " + Hex2Str(i_Bank, 0, 2)
            Next
            strMessage = strMessage + vbCrLf + vbCrLf + "---------- Bank 0" + vbCrLf

            ' Eight blocks of 24 bytes give 192 registers, linear addresses 0x20 to 0xDF before
            ' the bank 1 remapping below.
            For i_Bank = 0 To 7
                ' Command to read the status
                ' --------------------------
                If frmVelviRel.HART.cBusy = 0 Then
                    ' The request text is "+X" followed by the block number, for example "+X3" for
                    ' the fourth block.
                    frmVelviRel.HART.p12Message = "+X" & i_Bank  'Read registers bank n
                    ' A request is issued only when the component is idle; if cBusy is set,
                    ' nothing is sent for this block, yet the steps below still wait and take
                    ' whatever result the component then holds.
                    frmVelviRel.HART.cAction = BAHART5132Lib.ActionEnum.bcRHE12xn        'Read the RAM locations of bank n (Sensor)
                End If

                ' Check on error detected
                ' ------------------------
                If frmVelviRel.HART.cComError > 0 Then
                    MsgBox(GetMsgText("ERR0000"), MsgBoxStyle.OkOnly, "VelviRel Error")
                    ReadRAM = ""
                    Exit Function
                End If

                ' Wait while busy
                ' ---------------
                Do While frmVelviRel.HART.cBusy

                    ' Give time to the system
                    ' -----------------------
                    System.Windows.Forms.Application.DoEvents()
                Loop

                ' Result OK
                ' ---------
                If frmVelviRel.HART.cComResult = BAHART5132Lib.ComResultEnum.RD_AVAILABLE Then

                    ' Read at offset to get the full string
                    ' -------------------------------------
                    frmVelviRel.HART.xStringLen = 24     'Reads 24 byte

                    sDisp = frmVelviRel.HART.xString
                    ' An empty reply stops the whole read and returns an empty string, leaving the
                    ' flag False.
                    If sDisp = "" Then
                        MsgBox(GetMsgText("MSG0020"), MsgBoxStyle.OkOnly, "VelviRel Error")
                        ReadRAM = ""
                        Exit Function
                    End If

                    ' Processing display
                    ' ------------------
                    For i_i = 0 To 23
                        ' Asc gives the character code of each byte; a reply shorter than 24
                        ' characters makes Substring throw, which ends in the Catch below and
                        ' error 32004.
                        uDataVal = Asc(sDisp.Substring(i_i, 1))

                        ' In case "space character" (shif register commands)...
                        ' Replace the "space caracter" by 0
                        ' ---------------------------------------------------
                        If uDataVal = 32 Then uDataVal = 0

                        ' Linear address of the byte: block 1, byte 8 gives 32 + 24 + 8 = 64 =
                        ' 0x40.
                        cRegAdr = 32 + (i_Bank * 24) + i_i
                        ' Blocks 0 to 3 (linear 0x20 to 0x7F) fill bank 0, indexed by their own
                        ' address.
                        If cRegAdr <= &H7F Then        ' General purpose file registers bank 0
                            g_Register_bank_0(cRegAdr) = uDataVal
                        Else
                            ' Blocks 4 to 7 (linear 0x80 to 0xDF) are moved up by 0x20, so they
                            ' land at 0xA0 to 0xFF in bank 1; block 4, byte 0 gives 0x80 + 0x20 =
                            ' 0xA0.
                            cRegAdr = cRegAdr + &H20
                            ' True only once, for block 4, byte 0, so the Bank 1 heading comes
                            ' before the [A0] row label that follows.
                            If cRegAdr = &HA0 Then     ' General purpose file registers bank 1
                                strMessage = strMessage + vbCrLf + "---------- Bank 1" + vbCrLf
                            End If
                            g_Register_bank_1(cRegAdr) = uDataVal
                        End If

                        ' A row label starts every 16 bytes and shows the remapped address. Rows
                        ' do not line up with the 24-byte blocks: offset 32 (block 1, byte 8)
                        ' gives label [40], offset 96 (block 4, byte 0) gives [A0].
                        If (((i_Bank * 24) + i_i) Mod 16 = 0) Then
                            strMessage = strMessage + "  [" + Hex2Str(cRegAdr, 0, 2) + "]  "
                        End If

                        strMessage = strMessage + " " + Hex2Str(uDataVal, 0, 2)

                        ' Line break after the 16th value of a row; 192 is a multiple of 16, so
                        ' the dump ends with a complete row and a line break.
                        If (((i_Bank * 24) + i_i + 1) Mod 16 = 0) Then
                            strMessage = strMessage + vbCrLf
                        End If

                    Next i_i
                Else
                    ' A block without data aborts the read like an empty reply.
                    MsgBox(GetMsgText("MSG0020"), MsgBoxStyle.OkOnly, "VelviRel Error")
                    ReadRAM = ""
                    Exit Function
                End If
            Next i_Bank

            ' Data are loaded on display
            ' --------------------------
            m_bRAMLoaded = True

            ' Reached only after all eight blocks were stored, right after the flag is set.
            ReadRAM = strMessage

        Catch ex As Exception
            ' If the first test fail, reset the m_bRAMLoaded flag
            m_bRAMLoaded = False

            ' Errors treatment
            GlobalErrorHandler(Err.Number, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
            ' After the report, error 32004 is raised, so the caller receives no return value;
            ' cmdInterpreter_Click and cmdReadRAM_Click catch it and report it again under code
            ' 32005.
            Error 32004
        End Try

    End Function

    '*-----------------------------------------------------------------------------------------------*
    '*( PROCEDURE : ReadFileRegisters                                                                )*
    '*( USED FOR: Build the listing of the named file register variables                           )*
    '*-----------------------------------------------------------------------------------------------*
    Private Function ReadFileRegisters() As String

        Dim i As Integer
        Dim strInterpreter As String

        ' Array index equals register address: 0 to 127 for bank 0 and 0 to 255 for bank 1. Every
        ' name is padded to 15 characters so the four listing columns line up.
        Dim cRegisterBank0(127) As String
        Dim cRegisterBank1(255) As String

        Try
            ' Create the bank0 string array
            cRegisterBank0(&H20) = "ACCaLo         "
            cRegisterBank0(&H21) = "ACCaHi         "
            cRegisterBank0(&H22) = "ACCbLo         "
            cRegisterBank0(&H23) = "ACCbHi         "
            cRegisterBank0(&H24) = "ACCcLo         "
            cRegisterBank0(&H25) = "ACCcHi         "
            cRegisterBank0(&H26) = "ACCdLo         "
            cRegisterBank0(&H27) = "ACCdHi         "
            cRegisterBank0(&H28) = "ACCeLo         "
            cRegisterBank0(&H29) = "ACCeHi         "
            cRegisterBank0(&H2A) = "TEMP0          "
            cRegisterBank0(&H2B) = "TEMP1          "
            cRegisterBank0(&H2C) = "TEMP2          "
            cRegisterBank0(&H2D) = "TEMP3          "
            cRegisterBank0(&H2E) = "TEMP4          "
            cRegisterBank0(&H2F) = "NUMBER         "
            cRegisterBank0(&H30) = "VALADR         "

            ' Artificial arrays for Bank_0
            Dim strTmp As String
            ' Fills addresses 0x31 to 0x70 with 64 generated names; i = 0 gives 0x31 "A_0_Lo", i =
            ' 63 gives 0x70 "A_63_Hi".
            For i = 0 To 63
                ' Padding keeps the width at 15: "A_5_Lo" has 6 characters plus 9 spaces,
                ' "A_12_Lo" has 7 characters plus 8 spaces.
                If i < 10 Then
                    strTmp = "         "
                Else
                    strTmp = "        "
                End If

                ' Lo and Hi alternate by the parity of i, and the number is i itself, so 0x32 gets
                ' "A_1_Hi" and 0x33 gets "A_2_Lo".
                If i Mod 2 = 0 Then
                    cRegisterBank0(&H31 + i) = "A_" + i.ToString() + "_Lo" + strTmp
                Else
                    cRegisterBank0(&H31 + i) = "A_" + i.ToString() + "_Hi" + strTmp
                End If
            Next i

            ' Named registers after the generated block, through 0x7F.
            cRegisterBank0(&H71) = "FLAGS          "
            cRegisterBank0(&H72) = "FLAGS2         "
            cRegisterBank0(&H73) = "FILTER         "
            cRegisterBank0(&H74) = "CUTOFF         "
            cRegisterBank0(&H75) = "DECIMALS       "
            cRegisterBank0(&H76) = "SCALE_M        "
            cRegisterBank0(&H77) = "TOTAL_Lo       "
            cRegisterBank0(&H78) = "TOTAL_Hi       "
            cRegisterBank0(&H79) = "TOTAL_Tr       "
            cRegisterBank0(&H7A) = "MINUTES        "
            cRegisterBank0(&H7B) = "RATE_Lo        "
            cRegisterBank0(&H7C) = "RATE_Hi        "
            cRegisterBank0(&H7D) = "RANGE_mA       "
            cRegisterBank0(&H7E) = "IIC_REG        "
            cRegisterBank0(&H7F) = "W_CPY_P0       "

            ' Create the bank1 string array
            cRegisterBank1(&HA0) = "ACCaLo_CPY     "
            cRegisterBank1(&HA1) = "ACCaHi_CPY     "
            cRegisterBank1(&HA2) = "ACCbLo_CPY     "
            cRegisterBank1(&HA3) = "ACCbHi_CPY     "
            cRegisterBank1(&HA4) = "ACCcLo_CPY     "
            cRegisterBank1(&HA5) = "ACCcHi_CPY     "
            cRegisterBank1(&HA6) = "ACCdLo_CPY     "
            cRegisterBank1(&HA7) = "ACCdHi_CPY     "
            cRegisterBank1(&HA8) = "ACCeLo_CPY     "
            cRegisterBank1(&HA9) = "ACCeHi_CPY     "
            cRegisterBank1(&HAA) = "TEMP0_CPY      "
            cRegisterBank1(&HAB) = "TEMP1_CPY      "
            cRegisterBank1(&HAC) = "TEMP2_CPY      "
            cRegisterBank1(&HAD) = "TEMP3_CPY      "
            cRegisterBank1(&HAE) = "TEMP4_CPY      "
            cRegisterBank1(&HAF) = "STATUS_CPY     "
            cRegisterBank1(&HB0) = "PCLATH_CPY     "
            cRegisterBank1(&HB1) = "FSR_CPY        "
            cRegisterBank1(&HB2) = "PHASE_Lo       "
            cRegisterBank1(&HB3) = "PHASE_Hi       "
            cRegisterBank1(&HB4) = "FILTER_Rem_Lo  "
            cRegisterBank1(&HB5) = "FILTER_Rem_Hi  "
            cRegisterBank1(&HB6) = "mA_SIGNAL_Lo   "
            cRegisterBank1(&HB7) = "mA_SIGNAL_Hi   "
            cRegisterBank1(&HB8) = "DRIVE_PERC     "
            cRegisterBank1(&HB9) = "RATE_REM_Lo    "
            cRegisterBank1(&HBA) = "RATE_REM_Hi    "
            cRegisterBank1(&HBB) = "RATE_DISP_Lo   "
            cRegisterBank1(&HBC) = "RATE_DISP_Hi   "
            cRegisterBank1(&HBD) = "SCALE_D_Lo_TCMP"
            cRegisterBank1(&HBE) = "SCALE_D_Hi_TCMP"
            cRegisterBank1(&HBF) = "TASK_COUNTER   "
            cRegisterBank1(&HC0) = "OSCILL_COUNT_Lo"
            cRegisterBank1(&HC1) = "OSCILL_COUNT_Hi"
            cRegisterBank1(&HC2) = "SAVE_COUNTER   "
            cRegisterBank1(&HC3) = "TIME_COUNTER_Lo"
            cRegisterBank1(&HC4) = "TIME_COUNTER_Hi"
            cRegisterBank1(&HC5) = "HOURS_Lo       "
            cRegisterBank1(&HC6) = "HOURS_Hi       "
            cRegisterBank1(&HC7) = "TOTAL_REM_Lo   "
            cRegisterBank1(&HC8) = "TOTAL_REM_Hi   "
            cRegisterBank1(&HC9) = "TOTAL_REM_Tr   "
            cRegisterBank1(&HCA) = "DISPLAY_FUNC   "
            cRegisterBank1(&HCB) = "mA_FUNCTION    "
            cRegisterBank1(&HCC) = "PERIODS        "
            cRegisterBank1(&HCD) = "Degree_Rem     "
            cRegisterBank1(&HCE) = "UNIT           "
            cRegisterBank1(&HCF) = "BLINK_TIMER    "
            cRegisterBank1(&HD0) = "FILTER_SUM_Lo  "
            cRegisterBank1(&HD1) = "FILTER_SUM_Hi  "
            cRegisterBank1(&HD2) = "FILTER_SUM_Tr  "
            cRegisterBank1(&HD3) = "ADC            "
            cRegisterBank1(&HD4) = "GATE_SUM_Lo    "
            cRegisterBank1(&HD5) = "GATE_SUM_Hi    "
            cRegisterBank1(&HD6) = "mA_OUT         "
            cRegisterBank1(&HD7) = "Hz_OUT         "
            cRegisterBank1(&HD8) = "RANGE          "
            cRegisterBank1(&HD9) = "FLAGS3         "
            cRegisterBank1(&HDA) = "ZERO_SUM1      "
            cRegisterBank1(&HDB) = "ZERO_SUM2      "
            cRegisterBank1(&HDC) = "ZERO_SUM3      "
            cRegisterBank1(&HDD) = "ZERO_SUM4      "
            cRegisterBank1(&HDE) = "ZERO_COUNTER_Lo"
            cRegisterBank1(&HDF) = "ZERO_COUNTER_Hi"
            cRegisterBank1(&HE0) = "LAST_COUNTS_Lo "
            cRegisterBank1(&HE1) = "LAST_COUNTS_Hi "
            cRegisterBank1(&HE2) = "T_COMP         "
            cRegisterBank1(&HE3) = "SCALE_D_DIG0   "
            cRegisterBank1(&HE4) = "SCALE_D_DIG1   "
            cRegisterBank1(&HE5) = "SCALE_D_DIG2   "
            cRegisterBank1(&HE6) = "IIC_ERCODE     "
            cRegisterBank1(&HE7) = "SCALE_D_Lo     "
            cRegisterBank1(&HE8) = "SCALE_D_Hi     "
            cRegisterBank1(&HE9) = "ZEROPOINT_Lo   "
            cRegisterBank1(&HEA) = "ZEROPOINT_Hi   "
            cRegisterBank1(&HEB) = "DegreeLo       "
            cRegisterBank1(&HEC) = "DegreeHi       "
            cRegisterBank1(&HED) = "FrequencyLo    "
            cRegisterBank1(&HEE) = "FrequencyHi    "
            cRegisterBank1(&HEF) = "MEASURE_CYCLES "

            ' Addresses 0xF0 to 0xFE take the bank 0 names 0x80 lower: 0xF0 gets "A_63_Hi", 0xF1
            ' "FLAGS" and 0xFE "IIC_REG". This copy needs the bank 0 table to be filled first.
            For i = &HF0 To &HFE
                cRegisterBank1(i) = cRegisterBank0(i - &H80)
            Next

            ' End of artificial arrays for Bank_1
            cRegisterBank1(&HFF) = "W_CPY_P1       "

            ' Data are loaded on display
            ' --------------------------
            txtRAM.ForeColor = System.Drawing.Color.Blue

            ' Every index from 0x20 to 0x7F and from 0xA0 to 0xFF has a name, so each listing cell
            ' has a label.
            strInterpreter = ""

            strInterpreter = strInterpreter & "---------- Bank 0 ----------" & vbCrLf

            ' 24 rows of four columns, filled column by column: row 0x20 shows 0x20, 0x38, 0x50
            ' and 0x68, and the last row reaches 0x37 + 72 = 0x7F, covering bank 0 from 0x20 to
            ' 0x7F.
            For i = &H20 To &H37
                strInterpreter = strInterpreter & _
                                 "   " & _
                                 cRegisterBank0(i) & _
                                 " " & _
                                 Hex2Str(g_Register_bank_0(i), 0, 2) & _
                                 "     " & _
                                 cRegisterBank0(i + 24) & _
                                 " " & _
                                 Hex2Str(g_Register_bank_0(i + 24), 0, 2) & _
                                 "     " & _
                                 cRegisterBank0(i + 48) & _
                                 " " & _
                                 Hex2Str(g_Register_bank_0(i + 48), 0, 2) & _
                                 "     " & _
                                 cRegisterBank0(i + 72) & _
                                 " " & _
                                 Hex2Str(g_Register_bank_0(i + 72), 0, 2) & _
                                 vbCrLf
            Next

            strInterpreter = strInterpreter & vbCrLf & "---------- Bank 1 ----------" & vbCrLf

            ' Same layout for bank 1: rows 0xA0 to 0xB7, and the last column ends at 0xB7 + 72 =
            ' 0xFF.
            For i = &HA0 To &HB7
                strInterpreter = strInterpreter & _
                                 "   " & _
                                 cRegisterBank1(i) & _
                                 " " & _
                                 Hex2Str(g_Register_bank_1(i), 0, 2) & _
                                 "     " & _
                                 cRegisterBank1(i + 24) & _
                                 " " & _
                                 Hex2Str(g_Register_bank_1(i + 24), 0, 2) & _
                                 "     " & _
                                 cRegisterBank1(i + 48) & _
                                 " " & _
                                 Hex2Str(g_Register_bank_1(i + 48), 0, 2) & _
                                 "     " & _
                                 cRegisterBank1(i + 72) & _
                                 " " & _
                                 Hex2Str(g_Register_bank_1(i + 72), 0, 2) & _
                                 vbCrLf
            Next

            ' The values come from the arrays that ReadRAM filled; the caller builds this listing
            ' only while m_bRAMLoaded is True.
            ReadFileRegisters = strInterpreter

        Catch ex As Exception
            ' Errors treatment
            GlobalErrorHandler(Err.Number, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
            ' Raised again as error 32004 after the report, so cmdInterpreter_Click's Catch
            ' handles it and the listing is not shown.
            Error 32004
        End Try
    End Function

End Class
