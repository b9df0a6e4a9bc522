' Serves as the main MDI window, whose menu items and toolbar buttons open the program's forms,
' arrange open windows and show product information. The Load handler must run first: it installs
' the global error handler, stops the program if the language file is missing, sets localized menu
' texts, shows the splash screen modally and then opens the communicator. Most handlers wrap their
' work in Try and send any exception to GlobalErrorHandler with code 32005, the method name and
' Erl. The communicator form is shared state, because opening the setup form stops it first.
Imports System.io
Public Class frmMDIMain
    ''' <summary>
    ''' Counts the generic child windows created by File/New and is never decreased, so closing a
    ''' window does not reuse its number; starting from 0, the first window is titled "Fenster 1",
    ''' the next "Fenster 2".
    ''' </summary>
    Private m_ChildFormNumber As Integer


    ''' <summary>
    ''' Setting MdiParent before Show makes the new blank form open inside this window's client area
    ''' instead of as a separate top-level window.
    ''' </summary>
    Private Sub mnuFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileNew.Click
100:    '-----------------------------------------------------------------------------
        '*** Temporär für MDI Test
        '-----------------------------------------------------------------------------
Try
105:        Dim ChildForm As New System.Windows.Forms.Form
110:        ChildForm.MdiParent = Me
115:        m_ChildFormNumber = m_ChildFormNumber + 1
120:        ChildForm.Text = "Fenster " & m_ChildFormNumber
        '
125:        ChildForm.Show()
Catch ex As Exception
    ' Erl returns the most recent numeric label reached, so the handler learns which step failed,
    ' for example 120 if setting the title threw.
    GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
End Try
9999:
    End Sub

    ''' <summary>
    ''' The chosen path is read only when the dialog returns OK; on Cancel fileName stays Nothing
    ''' and nothing else happens.
    ''' </summary>
    Private Sub mnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOpen.Click
200:    '-----------------------------------------------------------------------------
        '*** Öffnen File - temporär
        '-----------------------------------------------------------------------------
Try
205:        Dim OpenFileDialog As New OpenFileDialog
        Dim fileName As String
        '
210:        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
212:        OpenFileDialog.Filter = "Textdateien (*.txt)|*.txt|Alle Dateien (*.*)|*.*"
        '
215:        If OpenFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
220:            fileName = OpenFileDialog.FileName
225:        End If
            OpenFileDialog.Dispose()
Catch ex As Exception
    GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
End Try
9999:
    End Sub

    ''' <summary>
    ''' Mirrors the open handler with a save dialog, using the same start folder and the same
    ''' text/all-files filter.
    ''' </summary>
    Private Sub mnuFileSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSaveAs.Click
300:    '-----------------------------------------------------------------------------
        '*** Speichern als - temporär
        '-----------------------------------------------------------------------------
Try
305:        Dim SaveFileDialog As New SaveFileDialog
        Dim fileName As String
        '
310:        SaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
312:        SaveFileDialog.Filter = "Textdateien (*.txt)|*.txt|Alle Dateien (*.*)|*.*"
        '
315:        If SaveFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
320:            fileName = SaveFileDialog.FileName
325:        End If
            SaveFileDialog.Dispose()
Catch ex As Exception
    GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
End Try
9999:
    End Sub

    ''' <summary>
    ''' Closing the MDI parent also closes its child forms, each of which can cancel through its own
    ''' FormClosing handler.
    ''' </summary>
    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
400:    '-----------------------------------------------------------------------------
        '*** Beende
        '-----------------------------------------------------------------------------
405:    Me.Close()
        '
9999:
    End Sub

    ''' <summary>
    ''' After cascading, every form in the application's OpenForms collection, not only MDI
    ''' children, is resized to its MaximumSize unless its Tag matches this form's Tag.
    ''' </summary>
    Private Sub mnuWindowCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowCascade.Click
500:    '-----------------------------------------------------------------------------
        'Scalliert alle Fenster auf max. vorges. Größe
        '-----------------------------------------------------------------------------
Try
505:        Me.LayoutMdi(System.Windows.Forms.MdiLayout.Cascade)
        '-------------------------------------
        '*** OpenForms mit anderem Tag
        '-------------------------------------
        Dim fOpen As Form
510:    For Each fOpen In My.Application.OpenForms
15:            If Not Object.Equals(fOpen.Tag, Tag) Then
                ' Object.Equals treats two Nothing values as equal, so if this form has no Tag,
                ' every untagged form is skipped and keeps its cascaded size.
                fOpen.Size = fOpen.MaximumSize
            End If
        Next
        '
        '---------------------------------------------
        '*** Grösse auf max. vorgegebene Grösse ***
        '------------------------------------------
Catch ex As Exception
    GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
End Try
9999:
    End Sub

    ''' <summary>
    ''' This handler and the horizontal one have no Try, so an exception from LayoutMdi here is not
    ''' passed to GlobalErrorHandler.
    ''' </summary>
    Private Sub mnuWindowTileVertical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowTileVertical.Click
550:    '-----------------------------------------------------------------------------
        'Lädt alle Fenster vertikal
        '-----------------------------------------------------------------------------
555:    Me.LayoutMdi(System.Windows.Forms.MdiLayout.TileVertical)
        '
9999:
    End Sub


    Private Sub mnuWindowTileHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowTileHorizontal.Click
600:    '-----------------------------------------------------------------------------
        'Lädt alle Fenster horizontal
        '-----------------------------------------------------------------------------
605:    Me.LayoutMdi(System.Windows.Forms.MdiLayout.TileHorizontal)
        '
9999:
    End Sub

    ''' <summary>
    ''' MdiChildren returns an array taken at the time of the call, so closing children inside the
    ''' loop does not change the sequence being iterated.
    ''' </summary>
    Private Sub mnuWindowCloseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowCloseAll.Click
650:    '-----------------------------------------------------------------------------
        'cloe all Mdi Childs
        '-----------------------------------------------------------------------------
Try
655:        For Each ChildForm As Form In Me.MdiChildren
            ' A child that cancels its own closing stays open, and the loop simply continues with
            ' the next one.
            ChildForm.Close()
        Next
Catch ex As Exception
    GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
End Try
9999:
    End Sub

    ''' <summary>
    ''' Handles both the menu item and the toolbar button; the forms are VB default instances, so
    ''' Show reuses the one existing window and Activate brings it to the front if it was already
    ''' open.
    ''' </summary>
    Private Sub mnuViewCommunicator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewCommunicator.Click, tlbViewCommunicator.Click
700:    '-----------------------------------------------------------------------------
        'show the Communicator
        '-----------------------------------------------------------------------------
Try
705:        frmVelviRel.Show()
707:        frmVelviRel.Activate()
Catch ex As Exception
    GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
End Try
9999:
    End Sub

    Private Sub mnuViewSensor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewSensor.Click, tlbViewSensor.Click
750:    '-----------------------------------------------------------------------------
        'show the sensor signal
        '-----------------------------------------------------------------------------
Try
755:        frmGraph.Show()
757:        frmGraph.Activate()
Catch ex As Exception
    GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
End Try
9999:
    End Sub

    ''' <summary>
    ''' The login form runs modally, so LoginSucceeded is read only after the user has closed or
    ''' confirmed it; the address form opens only when that flag is True.
    ''' </summary>
    Private Sub mnuViewTransmitterRAM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewTransmitterRAM.Click, tlbViewTransmitterRAM.Click
800:    '-----------------------------------------------------------------------------
        'just open login and RHE12 form. login form is handled inside
        '-----------------------------------------------------------------------------
Try
805:        'call frmLogin as modal dialog...
810:        With frmLogin
815:            .StartPosition = FormStartPosition.CenterScreen
820:            .ShowDialog()
825:            If .LoginSucceeded = True Then
830:                .Close()
835:                frmRHE12Adresses.Show()
836:                frmRHE12Adresses.Activate()
840:            End If
845:        End With
Catch ex As Exception
    GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
End Try
        '
9999:
    End Sub

    ''' <summary>
    ''' The communicator's stop handler is called directly with a Nothing sender before the setup
    ''' form appears, so that handler must not depend on its sender.
    ''' </summary>
    Private Sub mnuViewTransmitterSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewTransmitterSetup.Click, tlbViewTransmitterSetup.Click
900:    '-----------------------------------------------------------------------------
        'opens the setup form
        '-----------------------------------------------------------------------------
Try
905:        'stop the communicator if necessary
910:        frmVelviRel.cmdStop_Click(Nothing, New System.EventArgs)
        '
915:        frmRHE12Setup.Show()
916:        frmRHE12Setup.Activate()
Catch ex As Exception
    GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
End Try
9999:
    End Sub


    ''' <summary>
    ''' Opens the same help form that the F1 key opens through the HelpRequested handler.
    ''' </summary>
    Private Sub mnuHelpContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpContent.Click
1000:    '-----------------------------------------------------------------------------
        'show the help
        '-----------------------------------------------------------------------------
Try
1005:        frmHelp.Show()
        '
Catch ex As Exception
    GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
End Try
9999:
    End Sub

    Private Sub mnuHelpInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpInfo.Click
1100:   '-----------------------------------------------------------------------------
        'show anybody what this program is
        '-----------------------------------------------------------------------------
Try
1102:       Dim siText As String = ""
        Dim siVersion As String = ""
1103:       siVersion = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
1105:       siText = My.Application.Info.CompanyName & ControlChars.CrLf & _
                    "Product: " & My.Application.Info.ProductName & ControlChars.CrLf & _
                    "Version: " & siVersion
1110:       MsgBox(siText, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "VelviRel Info")
Catch ex As Exception
    GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
End Try
9999:
    End Sub

    Private Sub frmMDIMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmMDIMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' Raised when the user presses F1; unlike the menu handler it has no Try, so a failure here is
    ''' not routed to GlobalErrorHandler.
    ''' </summary>
    Private Sub frmMDIMain_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' InitGlobalErrorHandler runs before the Try block so that any later failure in this method
    ''' can already be reported through it.
    ''' </summary>
    Private Sub frmMDIMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
1200:    '-----------------------------------------------------------------------------
        'activate global error handler
        'prepare Language
        'forms to load ...
        '-----------------------------------------------------------------------------
1202:    InitGlobalErrorHandler()
' If the language file is missing, End stops the whole program at once, without the normal form
' closing events.
Try
1205:        If File.Exists(mUtil.str_LanguageFile) = False Then
1207:            MsgBox("Language file not found, please check your installation", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "VelviRel Error")
1208:            End
1210:        End If
            ' The language file has to be read before the GetLangText lookups below, which depend
            ' on the texts it loads.
            mUtil.ReadLanguageFile(Me) 'read language sentences file
            ' Texts are looked up by this form's Tag together with each control's Tag; for the
            ' tooltip, "_ToolTip" is added to the button's Tag to form the key.
            mnuViewSensor.Text = GetLangText(Tag, mnuViewSensor.Tag)
            tlbViewSensor.ToolTipText = GetLangText(Tag, tlbViewSensor.Tag & "_ToolTip")
            'show splash then singleton forms...
1230:       With frmSplash
1232:           .StartPosition = FormStartPosition.CenterScreen
1234:           .ShowDialog()
1236:       End With
        'show the communicator
        frmVelviRel.Show()
        ' Reached only after the splash dialog has closed, because ShowDialog blocks until then,
        ' so the communicator appears after the splash screen.
        frmVelviRel.Activate()
Catch ex As Exception
    GlobalErrorHandler(32005, ex, System.Reflection.MethodBase.GetCurrentMethod().Name, Erl, Me)
End Try
9999:
    End Sub

End Class
