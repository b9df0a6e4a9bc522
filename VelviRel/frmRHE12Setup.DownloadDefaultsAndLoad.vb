' Reads the flowmeter's stored setup into this form, restores factory defaults, and decides when
' the "Download Selected Changes" buttons appear. The download handler stops polling on the main
' form, runs the serial, assembly-number, self-check and RAM reads, then turns register bytes in
' g_Register_bank_0/1 into the exact strings that the Load handler adds to each combo box.
' m_bDownloadInProgress is held True while controls are filled from code, so the numeric boxes'
' ValueChanged and KeyPress handlers stay silent. m_bFormLoaded silences those handlers until Load
' finishes. The default handler sends fourteen commands and then runs the download handler again
' to show the result.
Option Strict Off
Option Explicit On

Partial Friend Class frmRHE12Setup
	Inherits MdiChildForm
	
	
	''' <summary>
	''' Refreshes every setup control from the device; the default handler also calls it after
	''' writing defaults.
	''' </summary>
	Private Sub cmdSetupDownload_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetupDownload.Click
		
		On Error GoTo local_error
        ' Stops any read in progress on the main form before the register reads below, and unticks
        ' the cyclic-read checkbox.
        frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())
		chkReadVariables.CheckState = System.Windows.Forms.CheckState.Unchecked
		cmdSetAnalog.Visible = False
		cmdSetCalibration.Visible = False
		frmVelviRelInfo.Show()
        ' Returns before the flag is set, so a failed communication check leaves
        ' m_bDownloadInProgress as it was.
        If frmVelviRel.IsCommunicationPossible = False Then frmVelviRelInfo.Close() : MsgBox(mUtil.GetMsgText("ERR0001"), MsgBoxStyle.OkOnly, "VelviRel Error") : Exit Sub
		' From here until the end, or until the error path, programmatic value changes must not
		' reveal the Set buttons.
		m_bDownloadInProgress = True
		Call cmdReadSerial_Click(cmdReadSerial, New System.EventArgs())
		Call cmdReadAssemblyNo_Click(cmdReadAssemblyNo, New System.EventArgs())
		Call cmdSelfCheck_Click(cmdSelfCheck, New System.EventArgs())
        cmbPolling.Text = CStr(frmVelviRel.HART.cPollAddress)
        ' Every register lookup below reads g_Register_bank_0/1 after this call.
        frmRHE12Adresses.ReadRAM()
		frmVelviRelInfo.Close()
		' to take into account the new range unit
		System.Windows.Forms.Application.DoEvents()
		
        ' Range codes shift by one for software revisions above 4, because those revisions add "0
        ' .. 0.06" as the first list item in Load. For example, code 1 shows "0 .. 0.6" on
        ' revision 5 but "0 .. 6" on revision 4. A code with no matching case leaves cmbRange.Text
        ' unchanged.
        If frmVelviRel.HART.p00SoftwRev > 4 Then
            Select Case g_Register_bank_1(216)
                Case 0
                    cmbRange.Text = "0 .. 0.06  kg/min"
                Case 1
                    cmbRange.Text = "0 .. 0.6   kg/min"
                Case 2
                    cmbRange.Text = "0 .. 6     kg/min"
                Case 3
                    cmbRange.Text = "0 .. 60    kg/min"
                Case 4
                    cmbRange.Text = "0 .. 600   kg/min"
                Case 5
                    cmbRange.Text = "0 .. 6000  kg/min"
                Case 6
                    cmbRange.Text = "0 .. 60000 kg/min"
            End Select
        Else
            Select Case g_Register_bank_1(216)
                Case 0
                    cmbRange.Text = "0 .. 0.6   kg/min"
                Case 1
                    cmbRange.Text = "0 .. 6     kg/min"
                Case 2
                    cmbRange.Text = "0 .. 60    kg/min"
                Case 3
                    cmbRange.Text = "0 .. 600   kg/min"
                Case 4
                    cmbRange.Text = "0 .. 6000  kg/min"
                Case 5
                    cmbRange.Text = "0 .. 60000 kg/min"
            End Select
        End If
        ' Keeps the range text as read; Load starts this field at "Select Range".
        Downloaded_cmbRange = cmbRange.Text
		Select Case g_Register_bank_1(206) ' Units
			Case 0
				cmbUnits.Text = "kg/min"
			Case 1
				cmbUnits.Text = "lb/min"
			Case 2
				cmbUnits.Text = "kg/h  "
			Case 3
				cmbUnits.Text = "t/h   "
		End Select
		
		Select Case g_Register_bank_0(116) ' cutoff
			Case 0
                ' Code 0 uses the same revision test as the first cutoff item added in Load, so
                ' the text matches a list entry.
                If frmVelviRel.HART.p00SoftwRev < 6 Then
                    cmbCutoff.Text = "0.4 % of Range"
                Else
                    cmbCutoff.Text = "0.3 % of Range"
                End If
			Case 1
				cmbCutoff.Text = "0.5 % of Range"
			Case 2
				cmbCutoff.Text = "0.8 % of Range"
			Case 3
				cmbCutoff.Text = "1.0 % of Range"
			Case 4
				cmbCutoff.Text = "2.0 % of Range"
		End Select
		
		Select Case g_Register_bank_0(115) ' filter
			Case 0
				cmbFilter.Text = " 1 Values"
			Case 1
				cmbFilter.Text = " 2 Values"
			Case 2
				cmbFilter.Text = " 4 Values"
			Case 3
				cmbFilter.Text = " 8 Values"
			Case 4
				cmbFilter.Text = "16 Values"
			Case 5
				cmbFilter.Text = "32 Values"
		End Select
		
		' Assigning a Value outside Minimum..Maximum throws and jumps to local_error. Stepping up
		' then down (down then up at Maximum, so the first step is not clamped) leaves the value
		' where it was. The ValueChanged events this raises are ignored because the flag is set.
		With numAnalog ' analog signal span
			.Value = g_Register_bank_0(125)
			If .Value = .Maximum Then
				.DownButton()
				.UpButton()
			Else
				.UpButton()
				.DownButton()
			End If
		End With
		
		With numCalibration
			' Three registers hold one decimal digit each, hundreds first. Registers 229=1, 228=2
			' and 227=5 give 125.
			.Value = g_Register_bank_1(229) * 100 + g_Register_bank_1(228) * 10 + g_Register_bank_1(227)
			If .Value = .Maximum Then
				.DownButton()
				.UpButton()
			Else
				.UpButton()
				.DownButton()
			End If
		End With
		
		Select Case g_Register_bank_0(118) ' scale (divider)
			Case 0
				cmbScaleM.Text = "M =  4"
			Case 1
				cmbScaleM.Text = "M =  8"
			Case 2
				cmbScaleM.Text = "M = 16"
			Case 3
				cmbScaleM.Text = "M = 32"
			Case 4
				cmbScaleM.Text = "M = 64"
		End Select
		
		' Codes 8–15 are negative coefficients. The text is set here whatever the revision,
		' although Load adds those items only above revision 11.
		Select Case g_Register_bank_1(226) ' temperature complement coefficient
			Case 0
				cmbTComp.Text = "2.5 % /100°C"
			Case 1
				cmbTComp.Text = "3.0 % /100°C"
			Case 2
				cmbTComp.Text = "3.5 % /100°C"
			Case 3
				cmbTComp.Text = "4.0 % /100°C"
			Case 4
				cmbTComp.Text = "4.5 % /100°C"
			Case 5
				cmbTComp.Text = "5.0 % /100°C"
			Case 6
				cmbTComp.Text = "5.5 % /100°C"
			Case 7
				cmbTComp.Text = "6.0 % /100°C"
			Case 8
				cmbTComp.Text = "-2.5 % /100°C"
			Case 9
				cmbTComp.Text = "-3.0 % /100°C"
			Case 10
				cmbTComp.Text = "-3.5 % /100°C"
			Case 11
				cmbTComp.Text = "-4.0 % /100°C"
			Case 12
				cmbTComp.Text = "-4.5 % /100°C"
			Case 13
				cmbTComp.Text = "-5.0 % /100°C"
			Case 14
				cmbTComp.Text = "-5.5 % /100°C"
			Case 15
				cmbTComp.Text = "-6.0 % /100°C"
		End Select
		
		' Runtime is a 16-bit count (high byte 198, low byte 197) joined by ":" to bank 0 byte
		' 122, padded to two digits. For example 198=1, 197=44 and 122=7 give 256+44=300 and
		' "300:07" before the width-8 StrRight.
		txtRuntime.Text = StrRight("      " & CStr(g_Register_bank_1(198) * 256 + g_Register_bank_1(197)) & ":" & StrRight("0" & CStr(g_Register_bank_0(122)), 2), 8)
		' Runs last because the span depends on both cmbRange.Text and numAnalog.Value set above.
		CalculateAnalogSpan()
		m_bDownloadInProgress = False
		
		
		On Error GoTo 0
		Exit Sub
		
local_error: 
		' Clears the flag so the change handlers work again after a failed read.
		m_bDownloadInProgress = False
        Call GlobalErrorHandler(32005, Err.GetException(), System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
		On Error GoTo 0
		
	End Sub
	
	
	''' <summary>
	''' Writes factory settings to the device after two confirmations, then reloads the form from
	''' the device.
	''' </summary>
	Private Sub cmdSetupDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetupDefault.Click
		
		Dim Button As Integer
		Dim Index As Integer
		' The array holds indices 0..14; index 0 is never filled and the loop uses 1..14.
		Dim commands(14) As String

        On Error GoTo ErrorHandler
        frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())
        chkReadVariables.CheckState = System.Windows.Forms.CheckState.Unchecked
        cmdSetAnalog.Visible = False
		cmdSetCalibration.Visible = False
		m_bDownloadInProgress = True
		
		
        ' Both branches select the same range: code 3 on revisions above 4 and code 2 on older
        ' ones both map to "0 .. 60 kg/min" in the download handler.
        If frmVelviRel.HART.p00SoftwRev > 4 Then
            commands(1) = "+R3"
        Else
            commands(1) = "+R2"
        End If
        commands(2) = "+U0"
        commands(3) = "+C0"
        commands(4) = "+A3"
        commands(5) = "+P0"
        commands(6) = "+Q0"
        commands(7) = "+M2"
        commands(8) = "+D0"
        commands(9) = "+E0"
        commands(10) = "+F9"
        commands(11) = "+T5"
        commands(12) = "+H0"
        commands(13) = "+Z0"
        commands(14) = "+W0"
		
		' Both dialogs default to Cancel. Cancelling either one clears the flag and returns before
		' any command is sent.
		Button = MsgBox(mUtil.GetMsgText("MSG0017"), MsgBoxStyle.Exclamation Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.OkCancel, "VelviRel Warning")
		
		If (Button = MsgBoxResult.Ok) Then
			Button = MsgBox(mUtil.GetMsgText("MSG0018"), MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.OkCancel, "VelviRel Question")
			
			If (Button = MsgBoxResult.Ok) Then
				
                frmVelviRelInfo.Show() ' to show the com progress
                ' Stops at the first time-out. Commands already sent stay applied, and the tag
                ' reset and re-read are skipped.
                For Index = 1 To 14
                    SendCommand(commands(Index))
                    If frmVelviRel.HART.cComResult = eHartResult.RESULT_2_ERROR Then 'time out error
                        frmVelviRelInfo.Close() ' to close the com progress
                        m_bDownloadInProgress = False
                        Exit Sub
                    End If
                Next Index
                'reset Tag name, descriptor and date positions
                frmVelviRel.HART.p13TagName = "FT"
                ' Resets the HART identification fields and copies them into the main form's text
                ' boxes so both show the same values.
                frmVelviRel.HART.p13Descriptor = "RHE 14"
                frmVelviRel.HART.p13DateDay = 17
                frmVelviRel.HART.p13DateMonth = 4
                frmVelviRel.HART.p13DateYear = 7
                frmVelviRel.txtTagName.Text = frmVelviRel.HART.p13TagName
                frmVelviRel.txtDescriptor.Text = frmVelviRel.HART.p13Descriptor
                frmVelviRel.txtDay.Text = CStr(frmVelviRel.HART.p13DateDay)
                frmVelviRel.txtMonth.Text = CStr(frmVelviRel.HART.p13DateMonth)
                frmVelviRel.txtYear.Text = CStr(frmVelviRel.HART.p13DateYear)
                frmVelviRel.HART.cAction = 9
                frmVelviRel.HART.p12Message = "QUABEVEL MASSFLOWMETER"
                frmVelviRel.txtMessage.Text = frmVelviRel.HART.p12Message
                frmVelviRel.HART.cAction = 8
                frmVelviRelInfo.Close() ' to close the com progress
            Else
                m_bDownloadInProgress = False
                Exit Sub
            End If
        Else
            m_bDownloadInProgress = False
            Exit Sub
        End If

        ' Re-reads the device so the controls show the defaults just written. That handler clears
        ' the flag at its end, and the line after the message clears it again.
        cmdSetupDownload_Click(cmdSetupDownload, New System.EventArgs())
        'Restart
		MsgBox(GetMsgText("MSG0019"), MsgBoxStyle.Information, "VelviRel Info")
		m_bDownloadInProgress = False
		
		On Error GoTo 0
		Exit Sub
		
ErrorHandler: 
		m_bDownloadInProgress = False
        Call GlobalErrorHandler(32005, Err.GetException(), System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
		On Error GoTo 0
		
	End Sub
	
	''' <summary>
	''' Key presses reveal the button while the user is still typing, before the typed value is
	''' committed and ValueChanged fires.
	''' </summary>
	Private Sub numAnalog_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numAnalog.KeyPress
		
		On Error GoTo ErrHandler
		
		If (m_bDownloadInProgress Or m_bFormLoaded = False) Then
			Exit Sub
		End If
		
		'Show "Download Selected Changes" button
		cmdSetAnalog.Visible = True
		
		
		On Error GoTo 0
		Exit Sub
		
ErrHandler: 
		m_bDownloadInProgress = False
        Call GlobalErrorHandler(32005, Err.GetException(), System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
		On Error GoTo 0
		
	End Sub
	
	''' <summary>
	''' Reveals the Set button only for user changes; the flag and m_bFormLoaded filter out changes
	''' made from code.
	''' </summary>
	Private Sub numAnalog_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numAnalog.ValueChanged
		
		On Error GoTo ErrHandler
		
		If (m_bDownloadInProgress Or m_bFormLoaded = False) Then
			Exit Sub
		End If
		
		'Show "Download Selected Changes" button
		cmdSetAnalog.Visible = True
		
		
		On Error GoTo 0
		Exit Sub
		
ErrHandler: 
		m_bDownloadInProgress = False
        Call GlobalErrorHandler(32005, Err.GetException(), System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
		On Error GoTo 0
		
	End Sub
	
	''' <summary>
	''' Same rule as numAnalog_KeyPress, for the calibration box and its button.
	''' </summary>
	Private Sub numCalibration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numCalibration.KeyPress
		
		On Error GoTo ErrHandler
		
		If (m_bDownloadInProgress Or m_bFormLoaded = False) Then
			Exit Sub
		End If
		
		'Show "Download Selected Changes" button
		cmdSetCalibration.Visible = True
		
		
		On Error GoTo 0
		Exit Sub
		
ErrHandler: 
		m_bDownloadInProgress = False
        Call GlobalErrorHandler(32005, Err.GetException(), System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
		On Error GoTo 0
		
	End Sub
	
	''' <summary>
	''' Same rule as numAnalog_ValueChanged, for the calibration box and its button.
	''' </summary>
	Private Sub numCalibration_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCalibration.ValueChanged
		
		On Error GoTo ErrHandler
		
		If (m_bDownloadInProgress Or m_bFormLoaded = False) Then
			Exit Sub
		End If
		
		'Show "Download Selected Changes" button
		cmdSetCalibration.Visible = True
		
		
		On Error GoTo 0
		Exit Sub
		
ErrHandler: 
		m_bDownloadInProgress = False
        Call GlobalErrorHandler(32005, Err.GetException(), System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
		On Error GoTo 0
		
	End Sub
	
	''' <summary>
	''' Clicking empty form space or any group box takes focus away from the control being edited.
	''' </summary>
	Private Sub frmRHE12Setup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, grbRange.Click, grbDamping.Click, grbSensor.Click, grbSerial.Click, grbVariables.Click, grbSetup.Click
		Me.Focus()
	End Sub
	
    ''' <summary>
    ''' Unticks the same cyclic-read checkbox that the download and default handlers clear.
    ''' </summary>
    Private Sub frmRHE12setup_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Deactivate
        chkReadVariables.CheckState = System.Windows.Forms.CheckState.Unchecked
    End Sub

	Private Sub frmRHE12setup_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
		frmHelp.Show()
	End Sub
	
    ''' <summary>
    ''' Builds the combo lists whose item order and text the download handler depends on.
    ''' </summary>
    Private Sub frmRHE12setup_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Byte

        On Error GoTo ErrHandler
        ' Stays False until every list is built. An early exit or an error leaves it False, so the
        ' Set buttons never appear in this form instance.
        m_bFormLoaded = False
        ReadLanguageFile(Me)
        MdiParent = frmMDIMain

        Top = 0
        Left = 0
        StartPosition = System.Windows.Forms.FormStartPosition.Manual

        ' Fixes the largest size at the size the form has on load.
        MaximumSize = Size

        'force the stop of any ongoing data read operations
        frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())
        cmbStatus.Items.Clear()
        cmbStatus.Text = ""
        Downloaded_cmbRange = "Select Range"
        'check the devices communication
        If frmVelviRel.IsCommunicationPossible() = False Then
            'error NO communication
            MsgBox(mUtil.GetMsgText("ERR0001"), MsgBoxStyle.OkOnly, "VelviRel Error")
            ' Exits with all lists still empty when the device cannot be reached.
            Exit Sub
        End If

        'new range
        If frmVelviRel.HART.p00SoftwRev > 4 Then
            ' On revisions above 4 this item becomes index 0, matching the shifted range codes in
            ' the download handler.
            cmbRange.Items.Add("0 .. 0.06  kg/min")
        End If

        cmbRange.Items.Add("0 .. 0.6   kg/min")
        cmbRange.Items.Add("0 .. 6     kg/min")
        cmbRange.Items.Add("0 .. 60    kg/min")
        cmbRange.Items.Add("0 .. 600   kg/min")
        cmbRange.Items.Add("0 .. 6000  kg/min")
        cmbRange.Items.Add("0 .. 60000 kg/min")

        cmbUnits.Items.Add("kg/min")
        cmbUnits.Items.Add("lb/min")
        cmbUnits.Items.Add("kg/h  ")
        cmbUnits.Items.Add("t/h   ")

        ' Only one of 0.4 % and 0.3 % is listed, so five cutoff items match codes 0–4.
        If frmVelviRel.HART.p00SoftwRev < 6 Then 'from version 1.6 on, cut off values were at 0.3 % / 0.5 % / 0.8 % / 1.0 % values
            cmbCutoff.Items.Add("0.4 % of Range")
        Else
            cmbCutoff.Items.Add("0.3 % of Range")
        End If
        cmbCutoff.Items.Add("0.5 % of Range")
        cmbCutoff.Items.Add("0.8 % of Range")
        cmbCutoff.Items.Add("1.0 % of Range")
        cmbCutoff.Items.Add("2.0 % of Range")

        cmbFilter.Items.Add(" 1 Values")
        cmbFilter.Items.Add(" 2 Values")
        cmbFilter.Items.Add(" 4 Values")
        cmbFilter.Items.Add(" 8 Values")
        cmbFilter.Items.Add("16 Values")
        cmbFilter.Items.Add("32 Values")

        cmbTComp.Items.Add("2.5 % /100°C")
        cmbTComp.Items.Add("3.0 % /100°C")
        cmbTComp.Items.Add("3.5 % /100°C")
        cmbTComp.Items.Add("4.0 % /100°C")
        cmbTComp.Items.Add("4.5 % /100°C")
        cmbTComp.Items.Add("5.0 % /100°C")
        cmbTComp.Items.Add("5.5 % /100°C")
        cmbTComp.Items.Add("6.0 % /100°C")
        ' The negative coefficients (codes 8–15) are offered only above revision 11.
        If frmVelviRel.HART.p00SoftwRev > 11 Then
            cmbTComp.Items.Add("-2.5 % /100°C")
            cmbTComp.Items.Add("-3.0 % /100°C")
            cmbTComp.Items.Add("-3.5 % /100°C")
            cmbTComp.Items.Add("-4.0 % /100°C")
            cmbTComp.Items.Add("-4.5 % /100°C")
            cmbTComp.Items.Add("-5.0 % /100°C")
            cmbTComp.Items.Add("-5.5 % /100°C")
            cmbTComp.Items.Add("-6.0 % /100°C")
        End If

        cmbScaleM.Items.Add("M =  4")
        cmbScaleM.Items.Add("M =  8")
        cmbScaleM.Items.Add("M = 16")
        cmbScaleM.Items.Add("M = 32")
        cmbScaleM.Items.Add("M = 64")

        ' Poll addresses 0 to 15.
        For i = 0 To 15
            cmbPolling.Items.Add(i.ToString("0"))
        Next i

        m_bFormLoaded = True

        On Error GoTo 0
        Exit Sub

ErrHandler:
        Call GlobalErrorHandler(32005, Err.GetException(), System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
        On Error GoTo 0
    End Sub

	''' <summary>
	''' Works out the analog span in kg/min from the range's upper value and the percentage in
	''' numAnalog.
	''' </summary>
	Private Sub CalculateAnalogSpan()
        
        Dim fRangeUpperValue As Single
        Dim strTemp As String

        On Error GoTo ErrHandler
        ' Relies on the fixed-width range strings. In "0 .. 0.06  kg/min" character 6 is "." and
        ' character 7 is "0", giving 0.06; for "0 .. 0.6   kg/min" character 7 is "6", giving 0.6.
        ' Text shorter than 8 characters throws and goes to ErrHandler.
        If cmbRange.Text.Substring(6, 1) = "." Or cmbRange.Text.Substring(6, 1) = "," Then
            If cmbRange.Text.Substring(7, 1) = "0" Then
                fRangeUpperValue = 0.06
            Else
                fRangeUpperValue = 0.6
            End If
        Else
            ' Characters 5–9 hold the whole-number upper value with trailing spaces, e.g. "60   "
            ' or "60000". For "Select Range" they are "t Ran", which is not numeric, so the value
            ' stays 0.
            strTemp = cmbRange.Text.Substring(5, 5)
            If IsNumeric(strTemp) = True Then
                fRangeUpperValue = strTemp
            End If
        End If

		With lblAnalogSpanValue
			' Range 60 with numAnalog 80 gives 60*80/100 = "48.0 kg/min". Range 0.06 with 50 gives
			' "0.03 kg/min".
			.Text = (fRangeUpperValue * CSng(numAnalog.Value) / 100.0F).ToString("0.0###") & " kg/min"
		End With
		
		On Error GoTo 0
		Exit Sub
		
ErrHandler: 
        Call GlobalErrorHandler(Err.Number, Err.GetException(), System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
		' Raises error 32004 to the caller after reporting, so the download handler's local_error
		' runs as well.
		Error 32004
		
	End Sub
End Class
