''' <summary>
''' Start-up, the window, file and help menus, the login in front of the RAM window, and error reporting.
''' </summary>
Public Class MainWindowTests

    ' A shortcut key as the main window processes it
    Private Shared Sub Press(ByVal keys As Keys)
        ' Builds a keyboard message for the main window. The key code alone goes in wParam,
        ' because Keys.KeyCode masks off Control and the other modifiers; the full combination
        ' travels as keyData. Form.ProcessCmdKey is then called through reflection, the path menu
        ' shortcuts take before any control sees the key.
        Dim main = Ui.Forms.frmMDIMain
        Dim key = Message.Create(main.Handle, &H100, New IntPtr(keys And Keys.KeyCode), IntPtr.Zero)
        GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, New Object() {key, keys})
    End Sub

    <Fact>
    Public Sub StartShowsSplashThenMainWindowAndCommunicatorWithTextsFromEnglishIni()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.frmMDIMain
                   Assert.True(main.Visible)
                   Assert.Equal("QUABEVEL's HART Control Center", main.Text)
                   Assert.Equal("&Sensor Signal", main.mnuViewSensor.Text)
                   Assert.Equal("Sensor Signal", main.tlbViewSensor.ToolTipText)
                   ' By the time the main window shows, the splash exists but has been hidden
                   ' again.
                   Assert.NotNull(Ui.Forms.m_frmSplash)
                   Assert.False(Ui.Forms.m_frmSplash.Visible)
                   Assert.Contains("Version 1.0.0", Ui.Forms.m_frmSplash.lblProduct.Text)
                   Assert.True(Ui.Forms.frmVelviRel.Visible)
                   ' The communicator opens at start-up as an MDI child of the main window.
                   Assert.Same(main, Ui.Forms.frmVelviRel.MdiParent)
                   Assert.Equal("QUABEVEL's HART Communicator", Ui.Forms.frmVelviRel.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FileNewOpensNumberedWindowsThatWindowMenuArrangesAndCloses()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.frmMDIMain
                   Press(Keys.Control Or Keys.N)
                   Press(Keys.Control Or Keys.N)
                   ' New windows are titled "Fenster " plus a number. Other MDI children, such as
                   ' the communicator, are filtered out.
                   Dim titles = main.MdiChildren.Select(Function(f) f.Text).Where(Function(t) t.StartsWith("Fenster ")).ToList()
                   Assert.Equal(2, titles.Count)
                   ' "Fenster " is 8 characters long, so Substring(8) is the number. The second
                   ' window's number must be exactly one above the first's, for example 3 then 4.
                   Assert.Equal(CInt(titles(0).Substring(8)) + 1, CInt(titles(1).Substring(8)))
                   main.mnuWindowCascade.PerformClick()
                   main.mnuWindowTileVertical.PerformClick()
                   main.mnuWindowTileHorizontal.PerformClick()
                   ' Cascade and tiling lay out the windows; the pump lets those layouts run
                   ' before the check that no message appeared.
                   Ui.Pump(200)
                   Assert.Empty(Ui.Shown)
                   main.mnuWindowCloseAll.PerformClick()
                   Ui.Pump(200)
                   ' The check uses visibility rather than the count of MDI children.
                   Assert.DoesNotContain(main.MdiChildren, Function(f) f.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub AFormThatMakesItselfAnMdiChildInItsLoadGetsOneWindowAndOneLoad()
        Ui.Run(Sub()
                   ' Disposing the graph first means the form read on the next line has not yet
                   ' created its window. The handlers below can then count from the very start.
                   Ui.Forms.frmGraph.Dispose()
                   Dim graph = Ui.Forms.frmGraph
                   Dim windows As Integer = 0, loads As Integer = 0
                   AddHandler graph.HandleCreated, Sub() windows += 1
                   AddHandler graph.Load, Sub() loads += 1
                   Ui.Forms.frmMDIMain.mnuViewSensor.PerformClick()
                   Ui.Pump(300)
                   Assert.Same(Ui.Forms.frmMDIMain, graph.MdiParent)
                   ' A single HandleCreated shows that becoming an MDI child inside Load did not
                   ' build the window a second time, and a single Load shows that Load did not run
                   ' twice.
                   Assert.Equal(1, windows)
                   Assert.Equal(1, loads)
                   graph.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FileOpenShowsItsDialog()
        Ui.Run(Sub()
                   Dim title As String = Nothing
                   ' The queued action runs on the next modal dialog. It records the dialog's
                   ' title and cancels it, so the Open dialog returns without a file.
                   Ui.DialogActions.Enqueue(Sub(f)
                                                title = f.Text
                                                f.DialogResult = DialogResult.Cancel
                                            End Sub)
                   Press(Keys.Control Or Keys.O)
                   ' A title was recorded, so a dialog really was shown by the Ctrl+O shortcut.
                   Assert.NotNull(title)
                   Assert.Empty(Ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpContentF1AndInfo()
        Ui.Run(Sub()
                   Ui.Forms.frmMDIMain.mnuHelpContent.PerformClick()
                   Assert.True(Ui.Forms.frmHelp.Visible)
                   ' The help text box must be read-only.
                   Assert.True(Ui.Forms.frmHelp.rtbHelp.ReadOnly)
                   Assert.Contains("Transmitter Setup", Ui.Forms.frmHelp.rtbHelp.Text)
                   Ui.Forms.frmHelp.Hide()
                   ' F1 on a button of the communicator, as the program's message filter receives it
                   Dim filter = CType(GetType(Global.VelviRel.mError).GetField("MonoMessages", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), IMessageFilter)
                   ' True means the filter consumed F1 and opened the help for the communicator's
                   ' button.
                   Assert.True(filter.PreFilterMessage(Message.Create(Ui.Forms.frmVelviRel.cmdStart.Handle, &H100, New IntPtr(Keys.F1), IntPtr.Zero)))
                   Assert.True(Ui.Forms.frmHelp.Visible)
                   Ui.Forms.frmHelp.Hide()
                   ' a window without a handler of its own: the MDI main window shows the help
                   Press(Keys.Control Or Keys.N)
                   Dim window = Ui.Forms.frmMDIMain.ActiveMdiChild
                   Assert.StartsWith("Fenster ", window.Text)
                   ' The new window has no help handler of its own, yet F1 on it still opens the
                   ' help through the main window.
                   Assert.True(filter.PreFilterMessage(Message.Create(window.Handle, &H100, New IntPtr(Keys.F1), IntPtr.Zero)))
                   Assert.True(Ui.Forms.frmHelp.Visible)
                   Ui.Forms.frmHelp.Hide()
                   window.Close()
                   Ui.Forms.frmMDIMain.mnuHelpInfo.PerformClick()
                   ' The info box joins company, product and version with CR+LF. The
                   ' communicator's messages earlier use LF only between boxes.
                   Assert.Equal("VelviRel Info: QUABEVEL" & vbCrLf & "Product: VelviRel HART Communicator" & vbCrLf & "Version: 1.0.0", Ui.ShownText())
               End Sub)
    End Sub

    <Fact>
    Public Sub LoginRefusesWrongPasswordAndCancelOpensNothing()
        Ui.Run(Sub()
                   Ui.DialogActions.Enqueue(Sub(f)
                                                Dim login = DirectCast(f, Global.VelviRel.frmLogin)
                                                ' A wrong password must leave the login open after
                                                ' OK and show one error.
                                                login.txtPassword.Text = "guess"
                                                login.cmdOK.PerformClick()
                                                Assert.True(login.Visible)
                                                ' Focus is moved to Cancel before it is clicked, so
                                                ' any validation on the password box does not hold
                                                ' the click back.
                                                login.cmdCancel.Focus()
                                                login.cmdCancel.PerformClick()
                                            End Sub)
                   Ui.Forms.frmMDIMain.mnuViewTransmitterRAM.PerformClick()
                   Assert.Equal("VelviRel Error: Invalid password.", Ui.ShownText())
                   ' opened again, it takes the password in its password box
                   Dim focused As Control = Nothing
                   Ui.DialogActions.Enqueue(Sub(f)
                                                ' ActiveControl is read as soon as the dialog runs,
                                                ' which shows where the focus starts on a reopened
                                                ' login.
                                                focused = f.ActiveControl
                                                DirectCast(f, Global.VelviRel.frmLogin).cmdCancel.PerformClick()
                                            End Sub)
                   Ui.Forms.frmMDIMain.mnuViewTransmitterRAM.PerformClick()
                   Assert.Same(Ui.Forms.frmLogin.txtPassword, focused)
                   ' After Cancel the login reports failure, and the RAM window is either never
                   ' created or not visible.
                   Assert.False(Ui.Forms.frmLogin.LoginSucceeded)
                   Assert.True(Ui.Forms.m_frmRHE12Adresses Is Nothing OrElse Not Ui.Forms.m_frmRHE12Adresses.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ErrorsAreReportedWithNumberProcedureLineAndForm()
        Ui.Run(Sub()
                   ' Calls the handler directly with an error number, the exception, procedure
                   ' name, line and form. All of these appear in one box, joined by CR+LF.
                   Global.VelviRel.mError.GlobalErrorHandler(32005, New InvalidOperationException("no modem"), "cmdStart_Click", 258, Ui.Forms.frmVelviRel)
                   Assert.Equal("VelviRel Error: Error 32005: no modem" & vbCrLf & "Procedure: cmdStart_Click" & vbCrLf & "Line: 258" & vbCrLf & "Form: frmVelviRel", Ui.ShownText())
                   ' an exception nobody catches on the UI thread ends up there too
                   Ui.Shown.Clear()
                   Dim painted As Boolean = False
                   Using window As New Form()
                       AddHandler window.Paint, Sub()
                                                    ' The flag makes the handler throw only once, so
                                                    ' later repaints do not report the error again while
                                                    ' the wait runs.
                                                    If painted Then Return
                                                    painted = True
                                                    Throw New InvalidOperationException("unhandled")
                                                End Sub
                       window.Show()
                       ' Invalidate forces a Paint, so the exception is raised on the UI thread
                       ' with no caller to catch it.
                       window.Invalidate()
                       Ui.PumpUntil(Function() Ui.Shown.Count > 0)
                   End Using
                   ' An exception left uncaught on the UI thread is reported with the same number
                   ' 32005 as the direct call above.
                   Assert.StartsWith("VelviRel Error: Error 32005: unhandled", Ui.ShownText())
               End Sub)
    End Sub

End Class
