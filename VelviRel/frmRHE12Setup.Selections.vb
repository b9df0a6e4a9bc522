' Turns the setup form's combo box choices into short device command strings, sends them through
' SendCommand, and runs a few direct HART exchanges through frmVelviRel.HART. The selection
' handlers put a code such as "+C1" into the form-level Command field and then send it. Each of
' them returns early while m_bDownloadInProgress is set. The polling-address and assembly-number
' handlers instead set HART fields, start a command and pump Windows messages until cBusy returns
' to zero, then read cComResult. The range handler rebuilds the list that the units handler
' matches against, so a range must be chosen before units.
Option Strict Off
Option Explicit On

Partial Friend Class frmRHE12Setup
	Inherits MdiChildForm
	
	''' <summary>
	''' Declared WithEvents so that the Handles cmdExit.Click clause on cmdExit_Click can bind to
	''' it.
	''' </summary>
	Public WithEvents cmdExit As System.Windows.Forms.Button
	
	''' <summary>
	''' Returns at once while m_bFormLoaded is False, so a CheckedChanged raised while the form is
	''' loading does nothing.
	''' </summary>
	Private Sub chkReadVariables_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReadVariables.CheckedChanged
		
64:
		Try
67:			If Not m_bFormLoaded Then Exit Sub
		
74:
		Catch ex As Exception
77:			GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
79:
		End Try
81:
	End Sub

	
	''' <summary>
	''' Every handler in this file catches any exception and passes it to GlobalErrorHandler with
	''' code 32005, the method name, Erl and this form.
	''' </summary>
	Private Sub cmbCutoff_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbCutoff.SelectedIndexChanged
		
100:
		Try
103:		If m_bDownloadInProgress Then Exit Sub
		
			' Command is not a local variable. If the text matches no case, Command keeps the
			' value left by the last handler that set it, and SendCommand receives that value.
			Select Case cmbCutoff.Text
				' The 0.4 % and 0.3 % entries both send +C0. From 0.5 % the code rises one step
				' per entry, so 2.0 % sends +C4.
				Case "0.4 % of Range"
107:				Command = "+C0"
108:
				Case "0.3 % of Range"
109:				Command = "+C0"
110:
				Case "0.5 % of Range"
111:				Command = "+C1"
112:
				Case "0.8 % of Range"
113:				Command = "+C2"
114:
				Case "1.0 % of Range"
115:				Command = "+C3"
116:
				Case "2.0 % of Range"
117:				Command = "+C4"
118:
			End Select
		
120:		SendCommand(Command)
		
127:
		Catch ex As Exception
130:		GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
132:
		End Try
134:
	End Sub
	
	''' <summary>
	''' Closing goes through Me.Close, so the form's normal closing events run.
	''' </summary>
	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		
153:
		Try
154:		Me.Close()
		
161:
		Catch ex As Exception
164:		GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
166:
		End Try
168:
	End Sub
	
	Private Sub cmbFilter_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbFilter.SelectedIndexChanged
		
187:
		Try
190:		If m_bDownloadInProgress Then Exit Sub
		
			' Case labels must match the item text exactly, including the leading space on
			' one-digit counts. " 8 Values" sends +A3, but "8 Values" would match no case.
			Select Case cmbFilter.Text
				Case " 1 Values"
194:				Command = "+A0"
195:
				Case " 2 Values"
196:				Command = "+A1"
197:
				Case " 4 Values"
198:				Command = "+A2"
199:
				Case " 8 Values"
200:				Command = "+A3"
201:
				Case "16 Values"
202:				Command = "+A4"
203:
				Case "32 Values"
204:				Command = "+A5"
205:
			End Select
		
207:		SendCommand(Command)
		
214:
		Catch ex As Exception
217:		GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
219:
		End Try
221:
	End Sub
	
	''' <summary>
	''' Unlike the other selection handlers, this one has no m_bDownloadInProgress check and talks
	''' to the device directly rather than through SendCommand.
	''' </summary>
	Private Sub cmbPolling_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbPolling.SelectedIndexChanged
		
240:
		' If HART is still busy after the scan, the whole exchange is skipped without any message.
		' Because Option Strict is Off, the polling text is converted implicitly when assigned to
		' xInt8. cPollAddress is updated only after the device replies without RESULT_2_ERROR, so
		' a failed write leaves the old address in use.
		Try
242:		Call frmVelviRel.ScanPollingAddress()
244:		If frmVelviRel.HART.cComError > 0 Then
245:			MsgBox(GetMsgText("ERR0000"), MsgBoxStyle.OkOnly, "VelviRel Error")
246:			Exit Sub
			End If
249:		If frmVelviRel.HART.cBusy = 0 Then
251:			frmVelviRel.HART.xOffset = 0
252:			frmVelviRel.HART.xInt8 = cmbPolling.Text
253:			frmVelviRel.HART.xReqLen = 1
255:			frmVelviRel.HART.cDoCommand = 6
261:			Do While frmVelviRel.HART.cBusy <> 0
262:				System.Windows.Forms.Application.DoEvents()
263:
				Loop 
265:			If frmVelviRel.HART.cComResult = eHartResult.RESULT_2_ERROR Then
266:				MsgBox(GetMsgText("ERR0001"), MsgBoxStyle.OkOnly, "VelviRel Error")
267:				Exit Sub
				End If
			
269:			frmVelviRel.HART.cPollAddress = CShort(cmbPolling.Text)
270:
272:
			End If
		
279:
		Catch ex As Exception
282:		GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
284:
		End Try
286:
	End Sub
	
	''' <summary>
	''' Asks for confirmation, rebuilds the units list for the chosen range and software revision,
	''' recalculates the analog span, then sends the range code.
	''' </summary>
	Private Sub cmbRange_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbRange.SelectedIndexChanged
		
		' Only the answer to the second, Yes/No dialog is tested; the first dialog's result is
		' overwritten.
		Dim Response As Integer
		
308:
		Try
311:		If m_bDownloadInProgress Then Exit Sub
		
314:		Response = MsgBox(GetMsgText("MSG0009"), MsgBoxStyle.Exclamation, "VelviRel Warning")
		
			' Any answer but Yes puts back the previous range and sends nothing.
316:		Response = MsgBox(GetMsgText("MSG0008"), MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VelviRel Question")
317:		If Response <> MsgBoxResult.Yes Then
318:			cmbRange.Text = Downloaded_cmbRange
319:			Exit Sub
			End If
		
321:		Downloaded_cmbRange = cmbRange.Text
322:
		
324:		cmbUnits.Items.Clear()
		
325:		cmbUnits.Text = "Select Units"
326:		cmbUnits.Items.Add("kg/min")
327:		cmbUnits.Items.Add("lb/min")
328:		cmbUnits.Items.Add("kg/h  ")
329:		cmbUnits.Items.Add("t/h   ")
		
331:		If frmVelviRel.HART.p00SoftwRev > 4 Then
				' Devices with software revision above 4 offer seven ranges, from +R0 for 0.06
				' kg/min up to +R6 for 60000 kg/min. The four units are added in a fixed order, so
				' RemoveAt(3) removes "t/h   " and RemoveAt(2) removes "kg/h  ".
				Select Case cmbRange.Text
					Case "0 .. 0.06  kg/min"
334:					Command = "+R0"
335:					cmbUnits.Items.RemoveAt(3)
336:
					Case "0 .. 0.6   kg/min"
337:					Command = "+R1"
338:					cmbUnits.Items.RemoveAt(3)
339:
					Case "0 .. 6     kg/min"
340:					Command = "+R2"
341:					cmbUnits.Items.RemoveAt(3)
342:
					Case "0 .. 60    kg/min"
343:					Command = "+R3"
344:					cmbUnits.Items.RemoveAt(3)
345:
					Case "0 .. 600   kg/min"
346:					Command = "+R4"
347:					cmbUnits.Items.RemoveAt(3)
348:
					Case "0 .. 6000  kg/min"
349:					Command = "+R5"
350:					cmbUnits.Items.RemoveAt(3)
351:
					' For the top range "kg/h  " is removed instead, which leaves kg/min, lb/min
					' and t/h.
					Case "0 .. 60000 kg/min"
352:					Command = "+R6"
353:					cmbUnits.Items.RemoveAt(2)
354:
				End Select
355:
			Else
				' Older revisions have no 0.06 range, so the same label maps one code lower: "0 ..
				' 0.6   kg/min" sends +R0 here but +R1 on newer devices.
				Select Case cmbRange.Text
					Case "0 .. 0.6   kg/min"
358:					Command = "+R0"
359:					cmbUnits.Items.RemoveAt(3)
360:
					Case "0 .. 6     kg/min"
361:					Command = "+R1"
362:					cmbUnits.Items.RemoveAt(3)
363:
					Case "0 .. 60    kg/min"
364:					Command = "+R2"
365:					cmbUnits.Items.RemoveAt(3)
366:
					Case "0 .. 600   kg/min"
367:					Command = "+R3"
368:					cmbUnits.Items.RemoveAt(3)
369:
					' In this older table, both 6000 and 60000 kg/min remove "kg/h  " instead of
					' "t/h   ".
					Case "0 .. 6000  kg/min"
370:					Command = "+R4"
371:					cmbUnits.Items.RemoveAt(2)
372:
					Case "0 .. 60000 kg/min"
373:					Command = "+R5"
374:					cmbUnits.Items.RemoveAt(2)
375:
				End Select
376:
			End If
		
378:		Call CalculateAnalogSpan()
379:		SendCommand(Command)
		
386:
		Catch ex As Exception
389:		GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
391:
		End Try
393:
	End Sub
	
	Private Sub cmbScaleM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbScaleM.SelectedIndexChanged
		
412:
		Try
414:		If m_bDownloadInProgress Then Exit Sub
		
			Select Case cmbScaleM.Text
				' Each doubling of M raises the code by one, so M = 4 sends +M0 and M = 64 sends
				' +M4.
				Case "M =  4"
418:				Command = "+M0"
419:
				Case "M =  8"
420:				Command = "+M1"
421:
				Case "M = 16"
422:				Command = "+M2"
423:
				Case "M = 32"
424:				Command = "+M3"
425:
				Case "M = 64"
426:				Command = "+M4"
427:
			End Select
		
429:		SendCommand(Command)
		
436:
		Catch ex As Exception
439:		GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
441:
		End Try
443:
	End Sub
	
	Private Sub cmbTComp_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTComp.SelectedIndexChanged
		
462:
		Try
464:		If m_bDownloadInProgress Then Exit Sub
		
			' The sixteen coefficients map to single hex digits. The positive values 2.5 to 6.0
			' use 0 to 7.
			Select Case cmbTComp.Text
				Case "2.5 % /100°C"
468:				Command = "+T0"
469:
				Case "3.0 % /100°C"
470:				Command = "+T1"
471:
				Case "3.5 % /100°C"
472:				Command = "+T2"
473:
				Case "4.0 % /100°C"
474:				Command = "+T3"
475:
				Case "4.5 % /100°C"
476:				Command = "+T4"
477:
				Case "5.0 % /100°C"
478:				Command = "+T5"
479:
				Case "5.5 % /100°C"
480:				Command = "+T6"
481:
				Case "6.0 % /100°C"
482:				Command = "+T7"
483:
				' The negative values reuse the same magnitudes with digits 8 to F, so -2.5 sends
				' +T8 and -6.0 sends +TF.
				Case "-2.5 % /100°C"
484:				Command = "+T8"
485:
				Case "-3.0 % /100°C"
486:				Command = "+T9"
487:
				Case "-3.5 % /100°C"
488:				Command = "+TA"
489:
				Case "-4.0 % /100°C"
490:				Command = "+TB"
491:
				Case "-4.5 % /100°C"
492:				Command = "+TC"
493:
				Case "-5.0 % /100°C"
494:				Command = "+TD"
495:
				Case "-5.5 % /100°C"
496:				Command = "+TE"
497:
				Case "-6.0 % /100°C"
498:				Command = "+TF"
499:
			End Select
		
501:		SendCommand(Command)
		
508:
		Catch ex As Exception
511:		GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
513:
		End Try
515:
	End Sub
	
	''' <summary>
	''' Refuses a unit while cmbRange still shows its "Select Range" prompt, resets the units text
	''' and moves focus to the range box.
	''' </summary>
	Private Sub cmbUnits_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUnits.SelectedIndexChanged
		
534:
		Try
537:		If m_bDownloadInProgress Then Exit Sub
		
539:		If cmbRange.Text = "Select Range" Then
540:			cmbUnits.Text = "Select Units"
541:			MsgBox(GetMsgText("MSG0011"), MsgBoxStyle.OkOnly, "VelviRel Error")
542:			cmbRange.Focus()
543:			Exit Sub
			End If
		
			' The labels carry trailing spaces to match the items added by
			' cmbRange_SelectedIndexChanged exactly. "kg/h" without the padding would match no
			' case.
			Select Case cmbUnits.Text
				Case "kg/min"
548:				Command = "+U0"
549:
				Case "lb/min"
550:				Command = "+U1"
551:
				Case "kg/h  "
552:				Command = "+U2"
553:
				Case "t/h   "
554:				Command = "+U3"
555:
			End Select
		
557:		SendCommand(Command)
559:
		
566:
		Catch ex As Exception
569:		GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
571:
		End Try
573:
	End Sub
	
	Private Sub cmdStartDataLogger_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStartDataLogger.Click
		
	End Sub

	
	''' <summary>
	''' Calls the main form's stop handler and unchecks chkReadVariables before the test dialog is
	''' shown. ShowDialog is modal, so this handler does not return until the dialog closes.
	''' </summary>
	Private Sub cmdOutputTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOutputTest.Click
		
613:
		Try
614:		Call frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())
617:		chkReadVariables.CheckState = System.Windows.Forms.CheckState.Unchecked
		
619:		frmOutputTest.ShowDialog()
		
626:
		Catch ex As Exception
629:		GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
631:
		End Try
633:
	End Sub
	
	''' <summary>
	''' Stops the main form in the same way as the output test, then checks for a communication
	''' error before starting a HART action. The serial-number box is cleared before the wait, so it
	''' stays empty unless the result is RESULT_1_SUCCESS, in which case it shows p00DeviceNumber.
	''' </summary>
	Private Sub cmdReadAssemblyNo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReadAssemblyNo.Click
		
652:
		Try
653:		Call frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())
656:		chkReadVariables.CheckState = System.Windows.Forms.CheckState.Unchecked
		
658:		If frmVelviRel.HART.cComError > 0 Then
659:			MsgBox(GetMsgText("ERR0000"), MsgBoxStyle.OkOnly, "VelviRel Error")
660:			Exit Sub
			End If
		
663:		If frmVelviRel.HART.cBusy = 0 Then
665:			frmVelviRel.HART.cAction = eHartCommand.ACTION_11_SAVE_DATA_TO_INSTRUMENT
667:			frmVelviRel.HART.cAction = 6
668:			txtTransSerNum.Text = ""
674:			Do While frmVelviRel.HART.cBusy <> 0
675:				System.Windows.Forms.Application.DoEvents()
676:
				Loop 
			
678:			If frmVelviRel.HART.cComResult = eHartResult.RESULT_2_ERROR Then
679:				MsgBox(GetMsgText("ERR0001"), MsgBoxStyle.OkOnly, "VelviRel Error")
680:				Exit Sub
				End If
682:			If frmVelviRel.HART.cComResult = eHartResult.RESULT_1_SUCCESS Then
683:				txtTransSerNum.Text = frmVelviRel.HART.p00DeviceNumber
684:
				End If
685:
			End If
		
692:
		Catch ex As Exception
695:		GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl, Me)
697:
		End Try
699:
	End Sub
End Class
