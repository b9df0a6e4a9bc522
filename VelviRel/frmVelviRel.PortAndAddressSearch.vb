Option Strict Off
Option Explicit On

Imports System.IO.Ports

Partial Friend Class frmVelviRel
    Inherits MdiChildForm

    ''' <summary>
    ''' Fills m_lComPortsPC with the PC's serial port names in numeric order. Each number is padded
    ''' to two digits so a plain string sort works, then the padding is taken off. For example,
    ''' COM10 and COM3 become COM03 and COM10, sort in that order, and end as COM3 and COM10.
    ''' </summary>
    Public Sub SearchComPorts()
1444:
        Try

            Dim y As Integer
            Dim i As Integer

            Dim s As String 'temp string
            Dim sa As String()

            'start the BUSY info
1447:       Cursor.Current = Cursors.WaitCursor

            'prepare the comport and speed collection
1450:       m_lComPortsPC = New Collections.ArrayList

1453:       sa = IO.Ports.SerialPort.GetPortNames
            ' if no comports at all, check up the settings
1454:       If sa Is Nothing Then
1456:           ' nothing found
            Else
1458:           i = 1
1459:          For Each s In sa
1462:               y = CInt(Val(s.Substring(3)))
1463:               m_lComPortsPC.Add("COM" & y.ToString("00"))
1465:
                Next
1468:           m_lComPortsPC.Sort()
1471:           For i = 0 To m_lComPortsPC.Count - 1
1473:               s = m_lComPortsPC(i).ToString.Replace("COM0", "COM")
1474:               m_lComPortsPC(i) = s
1475:
                Next i
1478:
            End If

            'clear the BUSY info
1480:       Cursor.Current = Cursors.Default
1487:

            'Error Handle for this Proc
        Catch ex As Exception
1489:       Cursor.Current = Cursors.Default

1492:       Dim lErr As ErrObject = Err()
            ' Erl() reports the last numeric label passed, which is why the statements carry
            ' labels. After logging, Error 32004 is raised to the caller.
            mError.GlobalErrorHandler(lErr.Number, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)

1494:       Error 32004
        End Try
1498:
    End Sub

    ''' <summary>
    ''' Tries polling addresses 0 to 15 in order with command 0. It stops at the first address whose
    ''' cComResult is 1, leaving HART.cPollAddress on that address.
    ''' </summary>
    Public Sub ScanPollingAddress()
1519:
        Try

            Dim iTemp As Short

            'Start searching
1522:       m_bSearchPollingAddress = True
            'label the actual active sensor value and in the progessbar at bottom
1525:       frmMDIMain.staStatus0.Text = "Searching Polling Adresses"
            'label info in the form
1527:       lblState.Text = "Searching ...."

            'loop valid PollingAddress from short 0 to 15 and wait for a valid answer
1529:       For iTemp = 0 To 15
                'progessbar
1530:           frmMDIMain.staProgess0.Value = iTemp
                'check the PollingAddress
1532:           HART.cPollAddress = iTemp
1534:           HART.xOffset = 0
1535:           HART.xReqLen = 0
                ' call execute library
1537:           HART.cDoCommand = 0
                'Processing in progress is a return
1542:           Do Until HART.cBusy = False
1543:               Application.DoEvents()
1544:
                Loop
                ' check return communication result:
1546:           If HART.cComResult = eHartResult.RESULT_1_SUCCESS Then
                    ' yes, all is OK, set Flag
1547:               m_bFoundPollingAddress = True
                    ' finished the loop
1548:               Exit For
                End If
1551:
            Next iTemp

            'Stop searching
1554:       m_bSearchPollingAddress = False

            'deactivate the actual active sensor value and in the progessbar at bottom
1557:       frmMDIMain.staStatus0.Text = "" 'deactivate it
1558:       frmMDIMain.staProgess0.Value = 0 'clear the progress bar
            'end label info in the form
1560:       lblState.Text = ""
1567:

            'Error Handle for this Proc
        Catch ex As Exception
1570:       frmMDIMain.staStatus0.Text = "" 'deactivate it
1571:       frmMDIMain.staProgess0.Value = 0 'clear the progress bar
            m_bSearchPollingAddress = False
            lblState.Text = ""

1574:       Dim lErr As ErrObject = Err()
            mError.GlobalErrorHandler(lErr.Number, ex, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)

1576:       Error 32004
        End Try
1580:
    End Sub

End Class
