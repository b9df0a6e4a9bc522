Partial Friend Class frmRHE12Setup
    Inherits MdiChildForm

    ''' <summary>
    ''' Sends one command string through frmVelviRel.HART and blocks until it finishes, after
    ''' calling the main form's stop handler and clearing chkReadVariables; a command is dropped
    ''' without error when cBusy is already nonzero.
    ''' </summary>
    Private Sub SendCommand(ByVal Cmd As String)
2259:
        Try
2260:
            Call frmVelviRel.cmdStop_Click(Nothing, New EventArgs())
2263:
            chkReadVariables.CheckState = CheckState.Unchecked
2265:
            staStatus0.Text = "Command: " & Cmd
2267:
            If frmVelviRel.HART.cBusy = 0 Then
2268:
                frmVelviRel.HART.p12Message = Cmd
2269:
                frmVelviRel.HART.cAction = 8
2274:
                ' Polls with no time limit; DoEvents lets the form keep handling events while
                ' cBusy stays nonzero.
                Do While frmVelviRel.HART.cBusy <> 0
2275:
                    Application.DoEvents()
2276:
                Loop
2277:
            End If
2284:
        Catch ex As Exception
2287:
            mError.GlobalErrorHandler(Err.Number, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl(), Me)
2289:
            ' Re-raises as error 32004 after logging, so a failure inside SetAnalogValue or
            ' SetCalibrationValue is logged again by their own handler.
            Error 32004
        End Try
2293:
    End Sub

    ''' <summary>
    ''' Splits iValue into its last digit and the rest; e.g. 37 sends +P0, +Q5, then +P7, +Q3, then
    ''' runs CalculateAnalogSpan.
    ''' </summary>
    Private Sub SetAnalogValue(ByVal iValue As Integer)
        Dim i0, i1 As Integer

2314:
        Try
            ' Set Analog Value AV1
2315:
            i0 = iValue Mod 10
2316:
            i1 = iValue \ 10
2320:
            Command = "+P0"
2321:
            SendCommand(Command)
            ' calculate default Analog span value
2322:
            Command = "+Q5"
2323:
            SendCommand(Command)


2326:
            Command = "+P" & i0.ToString
2327:
            SendCommand(Command)
            ' calculate default Analog span value
2330:
            ' A remaining part of 10 or more, as for 125 (i1 = 12), is sent as +Q0 instead.
            If i1 >= 10 Then
2331:
                Command = "+Q0"
2332:
            Else
2333:
                Command = "+Q" & i1.ToString
2334:
            End If
2335:
            SendCommand(Command)
            ' calculate default Analog span value
2337:
            Call CalculateAnalogSpan()

2344:
        Catch ex As Exception
2347:
            mError.GlobalErrorHandler(Err.Number, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl(), Me)
2349:
            Error 32004
        End Try
2353:
    End Sub

    ''' <summary>
    ''' Sends the units, tens and hundreds digits as +D, +E and +F; e.g. 472 gives +D2, +E7, +F4.
    ''' </summary>
    Private Sub SetCalibrationValue(ByVal iValue As Integer)
        Dim i0, i1, i2 As Integer
2374:
        Try
            ' Set Calibration Value
2375:
            i0 = iValue Mod 10
2376:
            i1 = (iValue \ 10) Mod 10
2377:
            ' Not reduced mod 10, so 1234 sends +F12.
            i2 = iValue \ 100

            ' in form: +DXYZHH
2380:
            Command = "+D" & i0.ToString
2381:
            SendCommand(Command)
            ' in form: +DXYZHH
2384:
            Command = "+E" & i1.ToString
2385:
            SendCommand(Command)
            ' in form: +DXYZHH
2388:
            Command = "+F" & i2.ToString
2389:
            SendCommand(Command)

2396:
        Catch ex As Exception
2399:
            mError.GlobalErrorHandler(Err.Number, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl(), Me)
2401:
            Error 32004
        End Try
2405:
    End Sub
End Class
