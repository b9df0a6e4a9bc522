Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmVelviRel
	Inherits MdiChildForm

    Private Sub cmbComPort_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbComPort.SelectedIndexChanged

        Dim str_temp As String = ""

62:     Try

            'The user wants to change the COM-Port. Maybe the com port has no HART-Modem on it.
            'save the last working port.
64:         If cmbComPort.SelectedIndex <> -1 Then

66:             str_temp = cmbComPort.Text

67:             m_iComPortInUse = str_temp.Substring(3)
                Dim tw As System.IO.StreamWriter = New System.IO.StreamWriter(str_VELVIREL_INI_FILE, False)

72:             tw.Write(str_temp & vbCrLf)
73:             tw.Close()

78:             HART.cComPort = m_iComPortInUse
79:             HART.cComState = 1
80:             HART.cAddrMode = 0
82:         End If

89:     Catch excep As Exception

92:         GlobalErrorHandler(32005, excep, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl(), Me)

94:     End Try
96: End Sub

    Private Sub cmdStartDataLogger_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStartDataLogger.Click
	End Sub

    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click

136:    Try

137:        Me.Close()

144:    Catch excep As Exception

147:        GlobalErrorHandler(32005, excep, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl(), Me)

149:    End Try
151: End Sub

    Private Sub cmdFlowTransmitter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFlowTransmitter.Click

170:    Try

173:        cmdStop_Click(Nothing, New System.EventArgs())

174:        Call frmRHE12Setup.Show()
175:        Call frmRHE12Setup.Activate()

182:    Catch excep As Exception

185:        GlobalErrorHandler(32005, excep, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl(), Me)

187:    End Try
189: End Sub

    Private Sub cmdSignal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSignal.Click

208:    Try

211:        Call frmGraph.Close()

212:        Call frmGraph.Show()

219:    Catch excep As Exception

222:        GlobalErrorHandler(32005, excep, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl(), Me)

224:    End Try
226: End Sub

    Public Sub cmdStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStart.Click

245:    Try

248:        m_bFoundPollingAddress = False

            With HART

254:            .cComPort = m_iComPortInUse
255:            .cComState = 1
256:            .cAddrMode = 0

258:            If .cComError > 0 Then
259:                MsgBox(GetMsgText("ERR0000"), MsgBoxStyle.OkOnly, "VelviRel Error")
260:                cmdStop_Click(cmdStop, New System.EventArgs())
261:                Exit Sub
                End If

263:            Timer1.Start()
264:            lblState.Text = "running.."
265:            frmMDIMain.staStatus0.Text = "Status: running.."
266:            cmdStart.Enabled = False
267:            cmdStop.Enabled = True
268:            cmdStop.Focus()

269:        End With
276:    Catch excep As Exception

279:        GlobalErrorHandler(32005, excep, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl(), Me)

281:    End Try
283: End Sub

    Public Sub cmdStop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStop.Click

302:    Try

304:        Timer1.Stop()
305:        lblState.Text = "stopped !"
306:        frmMDIMain.staStatus0.Text = "Status: stopped !"
307:        cmdStop.Enabled = False
308:        cmdStart.Enabled = True

315:    Catch excep As Exception

318:        GlobalErrorHandler(32005, excep, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl(), Me)

320:    End Try
322: End Sub

    Public Sub cmdWriteTDD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWriteTDD.Click

341:    Try

            With HART

343:            If .cComError > 0 Then
344:                MsgBox(GetMsgText("ERR0000"), MsgBoxStyle.OkOnly, "VelviRel Error")
345:                Exit Sub
                End If

                'If the device is busy so we cannot write the physical device now, wait until its done
347:            If .cBusy = 0 Then

349:                .p13TagName = txtTagName.Text
350:                .p13Descriptor = txtDescriptor.Text
351:                .p13DateDay = Val(txtDay.Text)
352:                .p13DateMonth = Val(txtMonth.Text)
353:                .p13DateYear = Val(txtYear.Text)

354:                txtTagName.Text = .p13TagName
355:                txtDescriptor.Text = .p13Descriptor
356:                txtDay.Text = .p13DateDay
357:                txtMonth.Text = .p13DateMonth
358:                txtYear.Text = .p13DateYear

359:                .cAction = 9
360:            End If

            End With
367:    Catch excep As Exception

370:        GlobalErrorHandler(32005, excep, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl(), Me)

372:    End Try
374: End Sub

    Public Sub cmdWriteMessage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWriteMessage.Click

393:    Try

            With HART

395:            If .cComError > 0 Then
396:                MsgBox(GetMsgText("ERR0000"), MsgBoxStyle.OkOnly, "VelviRel Error")
397:                Exit Sub
                End If

                'If the device is busy so we cannot write the physikal device now, wait ntil its done
399:            If HART.cBusy = 0 Then

401:                .p12Message = txtMessage.Text
402:                txtMessage.Text = .p12Message
403:                .cAction = 8

404:            End If

            End With
411:    Catch excep As Exception

414:        GlobalErrorHandler(32005, excep, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl(), Me)

416:    End Try
418: End Sub

	Private Sub frmVelviRel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click, grbDeviceIdentification.Click, grbCommunication.Click, grbProcess.Click, picVelvirel.Click, grbCurrent.Click, grbDeviceInformation.Click, grbDeviceMessage.Click, grbDeviceSetup.Click, grbSensorInformation.Click, picLogo.Click
		Me.Focus()
	End Sub
	
	Private Sub frmVelviRel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		If e.CloseReason = CloseReason.UserClosing Then
			Me.Hide()
			e.Cancel = True 'this cancels the close
		End If
	End Sub


    Private Sub frmVelviRel_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        'Call the frmHelp Form
        Call frmHelp.Show()


    End Sub
	
    Private Sub frmVelviRel_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

	Private Sub frmVelviRel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim index As Integer
        Dim lastindex As Integer = 0
        Dim str_temp As String = ""
        Dim str_comindex As String = ""

540:    Try

543:        m_bFormLoaded = False
544:        m_bFoundPollingAddress = False
545:        g_bCommunicationOK = False

548:        Call ReadLanguageFile(Me)

550:        cmdSignal.Text = GetLangText(Me.Tag, cmdSignal.Tag)

553:        Me.MdiParent = My.Forms.frmMDIMain

556:        Me.Top = 0
557:        Me.Left = 0
558:        Me.StartPosition = Windows.Forms.FormStartPosition.Manual

            ' Lock the Size
561:        Me.MaximumSize = Me.Size

            ' set default COM Port
563:        m_iComPortInUse = 0

            ' Suche alle Comports am PC installiert sind
568:        SearchComPorts()

            'Finde die words anfangen mit COM und die Keliner als 4 sind.
571:        For index = 0 To (m_lComPortsPC.Count - 1)
572:            str_temp = m_lComPortsPC.Item(index)
573:            If CInt(str_temp.Substring(3)) <= 4 Then
574:                Me.cmbComPort.Items.Add(m_lComPortsPC.Item(index))
575:            End If
576:        Next

            'Wenn eine COM-Port gefunden wurde, dann durfen wir die Input-File anschauen
            ' daimt wir das letzte Benuze COM-Port bekommen.
579:        If Me.cmbComPort.Items.Count > 0 Then
581:            Try

                    ' Take COM-Port which was used the last time
                    Dim tr As System.IO.StreamReader = New System.IO.StreamReader(str_VELVIREL_INI_FILE, False)

583:                str_comindex = tr.ReadToEnd.Replace(vbCrLf, "")

584:                tr.Close()

586:                lastindex = 0

587:                For index = 0 To (Me.cmbComPort.Items.Count - 1)
588:                    If str_comindex = Me.cmbComPort.Items(index) Then
589:                        lastindex = index
590:                    End If
591:                Next

592:            Catch ex As Exception
595:                str_comindex = ""
596:            End Try
597:        End If

600:        If Me.cmbComPort.Items.Count > 0 Then
603:            Me.cmbComPort.SelectedIndex = lastindex
604:        Else
605:            lblState.Text = "No COM Ports"
606:            frmMDIMain.staStatus0.Text = "No COM Ports"
607:        End If

            'Set the starting button
610:        cmdStart.Focus()

613:        HART.Visible = False

            ' At all the ending of the application we would set variable to true
            ' (flag) so we know the process has been loaded
616:        m_bFormLoaded = True

623:    Catch excep As Exception
626:        GlobalErrorHandler(32005, excep, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl(), Me)
628:    End Try

630: End Sub

	
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
649:    Static cnt As Integer = 0


651:    Try
            With HART

653:            If .cBusy = 0 Then

654:                If .cComError = 0 Then

                        Select Case cnt

                            Case 0

657:                            .cAction = 2

658:                        Case 1

659:                            .cAction = 3

660:                        Case 2

661:                            .cAction = 5

662:                        Case 3

663:                            .cAction = 4

664:                        Case 4

665:                            .cAction = 7

666:                        Case 5

667:                            .cAction = 6

668:                    End Select

669:                    cnt = cnt + 1

670:                    If cnt >= 6 Then
671:                        cnt = 0
672:                    End If

673:                End If

674:            End If

            End With
681:    Catch excep As Exception
683:        Timer1.Stop()

686:        GlobalErrorHandler(32005, excep, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl(), Me)

688:    End Try

690: End Sub

	Private Sub HART_Busy(ByVal eventSender As System.Object, ByVal eventArgs As AxBAHART5132Lib._DBahart5132Events_BusyEvent) Handles HART.Busy

709:    Try

725:    Catch excep As Exception
727:        Timer1.Stop()

729:        GlobalErrorHandler(32005, excep, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl(), Me)

731:    End Try

733: End Sub

End Class
