Friend Class frmGraph
    Inherits MdiChildForm
    '---------------------------------------------------------------------------------------------
    ' Class/Form :  frmGraph
    '
    ' Description:  This form displays the sensor load signal.
    '
    '********************************************************************************************************

	Private m_bFormLoaded As Boolean

	'flag that form is loaded

	Private grLayout As System.Drawing.Graphics
	'global graphics object used to display
	Private grHidden As System.Drawing.Graphics
	'hidden drawing picturebox to read

	Private btHidden As System.Drawing.Bitmap

	Private Const lineWidth As Integer = 1

    Private lineColor As System.Drawing.Color = System.Drawing.Color.Black
	Private Const leftMargin As Integer = 30	'Pixels from the left
	Private Const topMargin As Integer = 20		'Pixels from the top

	Private Const maxY As Integer = 20	'20 mAmps full scale
	Private Const maxX As Integer = 100	'time base



	Private dX As Single
	Private dY As Single
	Private picHeight As Single

	Private m_sTime As Single


	Private m_iLastX As Integer
	'last draw of hidden buffer
	Private m_iLastY As Integer

	Private m_iLastMin As Single
	'value of last min reading
	Private m_iLastMax As Single
	'value of last max reading

	'********************************************************************************************************
	Private Sub cmdExitGraph_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExitGraph.Click
70:		Try
			'send a stop signal
71:			frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs())
72:			Me.Close()
79:		Catch ex As Exception
82:			Call GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
84:		End Try
86:	End Sub

	'********************************************************************************************************
	Private Sub frmGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click, grbMinMax.Click, grbTimebase.Click, picDraw.Click

		Me.Focus()

	End Sub

	'********************************************************************************************************
	Private Sub frmGraph_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

130:	On Error Resume Next

		'destroy bitmap commands
133:	grLayout.Dispose()
134:	grHidden.Dispose()
135:	btHidden.Dispose()

137: End Sub

	'********************************************************************************************************
	Private Sub frmGraph_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested

		frmHelp.Show()

	End Sub

	'********************************************************************************************************
	Private Sub frmGraph_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
177:	Try
179:		m_bFormLoaded = False

			'check File for other laguage
182:		Call ReadLanguageFile(Me)

185:		Me.MdiParent = frmMDIMain

			'reset graphics layers
188:		Call ResetGraphs()

190:		Me.Timer1.Start()

193:		Me.MaximumSize = Me.Size

196:		m_bFormLoaded = True

203:	Catch ex As Exception
206:		Call GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
208:	End Try
210: End Sub


	'********************************************************************************************************
	Private Sub optMinutes_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optMinutes.CheckedChanged
229:	Try
231:		If Not m_bFormLoaded Then Exit Sub

			'this function is used to catch events for a control array
233:		If eventSender.Checked Then
234:			Me.optSeconds.Checked = False
235:			Me.optMinutes.Checked = True
236:			Me.lblTimeLeft.Text = "Time [min]:"
237:			m_sTime = 0
238:		End If

245:	Catch ex As Exception
248:		Call GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
250:	End Try
252: End Sub

	'********************************************************************************************************
	Private Sub optSeconds_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSeconds.CheckedChanged
271:	Try
273:		If Not m_bFormLoaded Then Exit Sub

			'this function is used to catch events for a control array
275:		If eventSender.Checked Then
276:			Me.optMinutes.Checked = False
277:			Me.optSeconds.Checked = True
278:			Me.lblTimeLeft.Text = "Time [s]:"
279:			m_sTime = 0
280:		End If

287:	Catch ex As Exception
290:		Call GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
292:	End Try
294: End Sub

	'********************************************************************************************************
	Private Sub picDraw_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picDraw.Paint
313:	Try
			'grab a graphics object and draw the graph
			Dim g As System.Drawing.Graphics = e.Graphics
315:		If btHidden Is Nothing = False Then
317:			Call DrawGraph(g)
319:			g.DrawImage(btHidden, 0, 0)
320:		End If

327:	Catch ex As Exception
329:		Timer1.Stop()
331:		Call GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
333:	End Try
335: End Sub

	'********************************************************************************************************
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Dim X As Single
		Dim Y As Single
		Dim iTemp As Single = 20
		Dim iInterval As Single = 0

359:	Try
362:		If g_bCommunicationOK = False Then
				'if connection is not OK just leave and do not display any values
363:			Exit Sub
			End If

			'set timer intervall to 500 msec
367:		Timer1.Interval = 500

369:		If m_sTime = 0 Then
				'rest all min/max values and display them
371:			Call ResetGraphs()
				'draw a new display
373:			Call DrawGraph(grLayout)
374:		End If

			'add interval to actual time
376:		m_sTime = m_sTime + 0.5
			'time is measured in seconds not tenth of seconds

			'add time or not to the X-Achsis
378:		If optMinutes.Checked Then
379:			iInterval = m_sTime / 60
380:		Else
381:			iInterval = m_sTime
382:		End If
			'reset the time when the max time is reached
384:		If iInterval >= maxX Then
385:			iInterval = 0
386:			m_sTime = 0
387:			Exit Sub
			End If

			'calc next X-coordinate
391:		X = leftMargin + CInt(iInterval * dX / maxX)
			'Vertical position

396:		iTemp = frmVelviRel.HART.p02Current
397:		Y = topMargin + dY - (iTemp * dY / maxY)

			'display  value in textbox
399:		lblValue.Text = iTemp.ToString("0.00")
400:		lblTime.Text = iInterval.ToString("0.0")

			'and draw the line from the last point
402:		If m_iLastX <> 0 And m_iLastY <> 0 Then
404:			Call DrawLine(grLayout, m_iLastX, m_iLastY, X, Y)
406:			Call DrawLine(grHidden, m_iLastX, m_iLastY, X, Y)
407:		End If

			'for next cycle
409:		m_iLastX = CInt(X)
410:		m_iLastY = CInt(Y)

			'set min max values in txtboxes if a new value is >  or < than the last stroed value
412:		If iTemp > m_iLastMax Then
413:			m_iLastMax = iTemp
414:			txtMax.Text = m_iLastMax.ToString("0.00") & " mA"
415:		End If
417:		If iTemp < m_iLastMin Then
418:			m_iLastMin = iTemp
419:			txtMin.Text = m_iLastMin.ToString("0.00") & " mA"
420:		End If

427:	Catch ex As Exception
429:		Timer1.Stop()
431:		Call GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
433:	End Try
435: End Sub

	'********************************************************************************************************
	Private Sub DrawGraph(ByVal grGraph As System.Drawing.Graphics)
		Dim x1 As Single
		Dim Y1 As Single
		Dim x2 As Single
		Dim Y2 As Single
		Dim i As Integer

458:	Try
461:		picHeight = picDraw.Height

			Dim penGraph As Pen = New Pen(lineColor)
			Dim fontLabel As Font = New Font("Arial", 8)
			'set pen width
466:		penGraph.Width = lineWidth
			'set pen line join type
468:		penGraph.LineJoin = System.Drawing.Drawing2D.LineJoin.Bevel

			'draw Y-axis:
471:		x1 = leftMargin
472:		Y1 = topMargin
473:		x2 = x1
474:		Y2 = picHeight - 20
475:		dY = Y2 - Y1
476:		grGraph.DrawLine(penGraph, x1, Y1, x2, Y2)

			'draw X-axis
479:		x1 = leftMargin
480:		Y1 = Y2
481:		x2 = picDraw.Width - leftMargin
482:		Y2 = Y1
483:		dX = x2 - x1
484:		grGraph.DrawLine(penGraph, x1, Y1, x2, Y2)

			'insert labels:
487:		x1 = 0
488:		Y1 = 0
489:		grGraph.DrawString("[mA]", fontLabel, Brushes.Black, x1, Y1)

492:		x1 = x2
493:		Y1 = Y2
494:		If optMinutes.Checked Then
495:			grGraph.DrawString("[min]", fontLabel, Brushes.Black, x1, Y1)
496:		Else
497:			grGraph.DrawString("[s]", fontLabel, Brushes.Black, x1, Y1)
498:		End If

			'draw the scale Y axis + Read
500:		For i = 0 To 9
502:			x1 = 28
503:			x2 = 32
504:			Y1 = topMargin + i * (dY) / 10
505:			Y2 = Y1
506:			grGraph.DrawLine(penGraph, x1, Y1, x2, Y2)
507:			x1 = 10
508:			Y1 = Y1 - 6
				'write actual value
509:			grGraph.DrawString((maxY - (i * 2)).ToString, fontLabel, Brushes.Black, x1, Y1)
510:		Next i
			'draw the scale X axis + Black
511:		For i = 1 To 9
513:			Y1 = picHeight - 20 - 4
514:			Y2 = Y1 + 4
515:			x1 = leftMargin + i * (dX) / 10
516:			x2 = x1
517:			grGraph.DrawLine(penGraph, x1, Y1, x2, Y2)
518:			x1 = x1 - 8
519:			Y1 = Y2 + 2
				'write actual time
520:			grGraph.DrawString((i * 10).ToString, fontLabel, Brushes.Black, x1, Y1)

522:		Next i

525:		penGraph.Dispose()
			fontLabel.Dispose()

532:	Catch ex As Exception
535:		Call GlobalErrorHandler(Err.Number, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
537:		Error 32004
		End Try
541: End Sub

	'********************************************************************************************************
	Private Sub DrawLine(ByVal grGraph As System.Drawing.Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
563:	Try
			Dim penGraph As Pen = New Pen(System.Drawing.Color.Blue)

			'set pen width
568:		penGraph.Width = 1

			'set pen line join type
570:		penGraph.LineJoin = System.Drawing.Drawing2D.LineJoin.Bevel

			'draw line in layer 1
573:		grGraph.DrawLine(penGraph, x1, y1, x2, y2)

576:		penGraph.Dispose()

583:	Catch ex As Exception
586:		Call GlobalErrorHandler(Err.Number, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
588:		Error 32004
		End Try
592: End Sub

	'********************************************************************************************************
	Private Sub ResetGraphs()
611:	Try
			' delete old pictures
614:		If Not grLayout Is Nothing Then
616:			grLayout.Clear(picDraw.BackColor)
617:			grLayout.Dispose()
618:		End If
			'create new graphics objekt
619:		grLayout = picDraw.CreateGraphics

			'delete old pictures and create a new buffer for the graph 
622:		If Not btHidden Is Nothing Then
				grHidden.Dispose()
623:			btHidden.Dispose()
624:		End If

625:		btHidden = New Bitmap(picDraw.ClientRectangle.Width, picDraw.ClientRectangle.Height)
			'create new handle for hidden graphic layer
626:		grHidden = System.Drawing.Graphics.FromImage(btHidden)

			'reset variables
629:		m_iLastX = 0
630:		m_iLastY = 0
631:		txtMax.Text = ""
632:		txtMin.Text = ""
633:		m_iLastMin = 22
634:		m_iLastMax = 0

641:	Catch ex As Exception
644:		Call GlobalErrorHandler(Err.Number, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
646:		Error 32004
		End Try
650: End Sub
End Class
