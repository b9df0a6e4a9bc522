<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMDIMain
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMDIMain))
        Me.mnsMenu = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.sepSave = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.sepExit = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewCommunicator = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewSensor = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewTransmitterSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewTransmitterRAM = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExtras = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExtrasOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindowCascade = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindowTileVertical = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindowTileHorizontal = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindowCloseAll = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpContent = New System.Windows.Forms.ToolStripMenuItem
        Me.sepInfo = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelpInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.staStatus = New System.Windows.Forms.StatusStrip
        Me.staProgess0 = New System.Windows.Forms.ToolStripProgressBar
        Me.staStatus0 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tlbMain = New System.Windows.Forms.ToolStrip
        Me.tlbViewCommunicator = New System.Windows.Forms.ToolStripButton
        Me.tlbViewSensor = New System.Windows.Forms.ToolStripButton
        Me.tlbViewTransmitterSetup = New System.Windows.Forms.ToolStripButton
        Me.tlbViewTransmitterRAM = New System.Windows.Forms.ToolStripButton
        Me.mnsMenu.SuspendLayout()
        Me.staStatus.SuspendLayout()
        Me.tlbMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnsMenu
        '
        Me.mnsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuExtras, Me.mnuWindow, Me.mnuHelp})
        Me.mnsMenu.Location = New System.Drawing.Point(0, 0)
        Me.mnsMenu.MdiWindowListItem = Me.mnuWindow
        Me.mnsMenu.Name = "mnsMenu"
        Me.mnsMenu.Size = New System.Drawing.Size(892, 24)
        Me.mnsMenu.TabIndex = 5
        Me.mnsMenu.Tag = "mnsMenu"
        Me.mnsMenu.Text = "MenuStrip"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.sepSave, Me.mnuFileSave, Me.mnuFileSaveAs, Me.sepExit, Me.mnuFileExit})
        Me.mnuFile.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Tag = "mnuFile"
        Me.mnuFile.Text = "&File"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Image = CType(resources.GetObject("mnuFileNew.Image"), System.Drawing.Image)
        Me.mnuFileNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFileNew.Name = "mnuFileNew"
        Me.mnuFileNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuFileNew.Size = New System.Drawing.Size(154, 22)
        Me.mnuFileNew.Tag = "mnuFileNew"
        Me.mnuFileNew.Text = "&New"
        Me.mnuFileNew.Visible = False
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Image = CType(resources.GetObject("mnuFileOpen.Image"), System.Drawing.Image)
        Me.mnuFileOpen.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFileOpen.Name = "mnuFileOpen"
        Me.mnuFileOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuFileOpen.Size = New System.Drawing.Size(154, 22)
        Me.mnuFileOpen.Tag = "mnuFileOpen"
        Me.mnuFileOpen.Text = "&Open"
        Me.mnuFileOpen.Visible = False
        '
        'sepSave
        '
        Me.sepSave.Name = "sepSave"
        Me.sepSave.Size = New System.Drawing.Size(151, 6)
        Me.sepSave.Tag = ""
        Me.sepSave.Visible = False
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Image = CType(resources.GetObject("mnuFileSave.Image"), System.Drawing.Image)
        Me.mnuFileSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFileSave.Name = "mnuFileSave"
        Me.mnuFileSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuFileSave.Size = New System.Drawing.Size(154, 22)
        Me.mnuFileSave.Tag = "mnuFileSave"
        Me.mnuFileSave.Text = "&Save"
        Me.mnuFileSave.Visible = False
        '
        'mnuFileSaveAs
        '
        Me.mnuFileSaveAs.Name = "mnuFileSaveAs"
        Me.mnuFileSaveAs.Size = New System.Drawing.Size(154, 22)
        Me.mnuFileSaveAs.Tag = "mnuFileSaveAs"
        Me.mnuFileSaveAs.Text = "Save &As"
        Me.mnuFileSaveAs.Visible = False
        '
        'sepExit
        '
        Me.sepExit.Name = "sepExit"
        Me.sepExit.Size = New System.Drawing.Size(151, 6)
        Me.sepExit.Visible = False
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Image = CType(resources.GetObject("mnuFileExit.Image"), System.Drawing.Image)
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(154, 22)
        Me.mnuFileExit.Tag = "mnuFileExit"
        Me.mnuFileExit.Text = "&Exit"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewCommunicator, Me.mnuViewSensor, Me.mnuViewTransmitterSetup, Me.mnuViewTransmitterRAM})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(41, 20)
        Me.mnuView.Tag = "mnuView"
        Me.mnuView.Text = "&View"
        Me.mnuView.ToolTipText = "Communicator"
        '
        'mnuViewCommunicator
        '
        Me.mnuViewCommunicator.Image = CType(resources.GetObject("mnuViewCommunicator.Image"), System.Drawing.Image)
        Me.mnuViewCommunicator.Name = "mnuViewCommunicator"
        Me.mnuViewCommunicator.Size = New System.Drawing.Size(171, 22)
        Me.mnuViewCommunicator.Tag = "mnuViewCommunicator"
        Me.mnuViewCommunicator.Text = "&Communicator"
        '
        'mnuViewSensor
        '
        Me.mnuViewSensor.Image = CType(resources.GetObject("mnuViewSensor.Image"), System.Drawing.Image)
        Me.mnuViewSensor.Name = "mnuViewSensor"
        Me.mnuViewSensor.Size = New System.Drawing.Size(171, 22)
        Me.mnuViewSensor.Tag = "mnuViewSensor"
        Me.mnuViewSensor.Text = "&Sensor Signal"
        '
        'mnuViewTransmitterSetup
        '
        Me.mnuViewTransmitterSetup.Image = CType(resources.GetObject("mnuViewTransmitterSetup.Image"), System.Drawing.Image)
        Me.mnuViewTransmitterSetup.Name = "mnuViewTransmitterSetup"
        Me.mnuViewTransmitterSetup.Size = New System.Drawing.Size(171, 22)
        Me.mnuViewTransmitterSetup.Tag = "mnuViewTransmitterSetup"
        Me.mnuViewTransmitterSetup.Text = "&Transmitter Setup"
        '
        'mnuViewTransmitterRAM
        '
        Me.mnuViewTransmitterRAM.Image = CType(resources.GetObject("mnuViewTransmitterRAM.Image"), System.Drawing.Image)
        Me.mnuViewTransmitterRAM.Name = "mnuViewTransmitterRAM"
        Me.mnuViewTransmitterRAM.Size = New System.Drawing.Size(171, 22)
        Me.mnuViewTransmitterRAM.Tag = "mnuViewTransmitterRAM"
        Me.mnuViewTransmitterRAM.Text = "Transmitter &RAM"
        '
        'mnuExtras
        '
        Me.mnuExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExtrasOptions})
        Me.mnuExtras.Name = "mnuExtras"
        Me.mnuExtras.Size = New System.Drawing.Size(50, 20)
        Me.mnuExtras.Tag = "mnuExtras"
        Me.mnuExtras.Text = "&Extras"
        Me.mnuExtras.Visible = False
        '
        'mnuExtrasOptions
        '
        Me.mnuExtrasOptions.Name = "mnuExtrasOptions"
        Me.mnuExtrasOptions.Size = New System.Drawing.Size(122, 22)
        Me.mnuExtrasOptions.Tag = "mnuExtrasOptions"
        Me.mnuExtrasOptions.Text = "&Options"
        '
        'mnuWindow
        '
        Me.mnuWindow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWindowCascade, Me.mnuWindowTileVertical, Me.mnuWindowTileHorizontal, Me.mnuWindowCloseAll})
        Me.mnuWindow.Name = "mnuWindow"
        Me.mnuWindow.Size = New System.Drawing.Size(57, 20)
        Me.mnuWindow.Tag = "mnuWindow"
        Me.mnuWindow.Text = "&Window"
        '
        'mnuWindowCascade
        '
        Me.mnuWindowCascade.Image = CType(resources.GetObject("mnuWindowCascade.Image"), System.Drawing.Image)
        Me.mnuWindowCascade.Name = "mnuWindowCascade"
        Me.mnuWindowCascade.Size = New System.Drawing.Size(264, 22)
        Me.mnuWindowCascade.Tag = "mnuWindowCascade"
        Me.mnuWindowCascade.Text = "&Cascade"
        '
        'mnuWindowTileVertical
        '
        Me.mnuWindowTileVertical.Image = CType(resources.GetObject("mnuWindowTileVertical.Image"), System.Drawing.Image)
        Me.mnuWindowTileVertical.Name = "mnuWindowTileVertical"
        Me.mnuWindowTileVertical.Size = New System.Drawing.Size(264, 22)
        Me.mnuWindowTileVertical.Tag = "mnuWindowTileVertical"
        Me.mnuWindowTileVertical.Text = "Tile &Vertivally"
        '
        'mnuWindowTileHorizontal
        '
        Me.mnuWindowTileHorizontal.Image = CType(resources.GetObject("mnuWindowTileHorizontal.Image"), System.Drawing.Image)
        Me.mnuWindowTileHorizontal.Name = "mnuWindowTileHorizontal"
        Me.mnuWindowTileHorizontal.Size = New System.Drawing.Size(264, 22)
        Me.mnuWindowTileHorizontal.Tag = "mnuWindowTileHorizontal"
        Me.mnuWindowTileHorizontal.Text = "Tile &Horizontally"
        '
        'mnuWindowCloseAll
        '
        Me.mnuWindowCloseAll.Name = "mnuWindowCloseAll"
        Me.mnuWindowCloseAll.Size = New System.Drawing.Size(264, 22)
        Me.mnuWindowCloseAll.Tag = "mnuWindowCloseAll"
        Me.mnuWindowCloseAll.Text = "&Close All"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpContent, Me.sepInfo, Me.mnuHelpInfo})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Tag = "mnuHelp"
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpContent
        '
        Me.mnuHelpContent.Image = CType(resources.GetObject("mnuHelpContent.Image"), System.Drawing.Image)
        Me.mnuHelpContent.Name = "mnuHelpContent"
        Me.mnuHelpContent.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.mnuHelpContent.Size = New System.Drawing.Size(171, 22)
        Me.mnuHelpContent.Tag = "mnuHelpContent"
        Me.mnuHelpContent.Text = "&Content"
        '
        'sepInfo
        '
        Me.sepInfo.Name = "sepInfo"
        Me.sepInfo.Size = New System.Drawing.Size(168, 6)
        '
        'mnuHelpInfo
        '
        Me.mnuHelpInfo.Image = CType(resources.GetObject("mnuHelpInfo.Image"), System.Drawing.Image)
        Me.mnuHelpInfo.Name = "mnuHelpInfo"
        Me.mnuHelpInfo.Size = New System.Drawing.Size(171, 22)
        Me.mnuHelpInfo.Tag = "mnuHelpInfo"
        Me.mnuHelpInfo.Text = "&Info"
        '
        'staStatus
        '
        Me.staStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.staProgess0, Me.staStatus0})
        Me.staStatus.Location = New System.Drawing.Point(0, 704)
        Me.staStatus.Name = "staStatus"
        Me.staStatus.Size = New System.Drawing.Size(892, 22)
        Me.staStatus.TabIndex = 7
        Me.staStatus.Tag = "staStatus"
        '
        'staProgess0
        '
        Me.staProgess0.AutoSize = False
        Me.staProgess0.Maximum = 30
        Me.staProgess0.Name = "staProgess0"
        Me.staProgess0.Size = New System.Drawing.Size(100, 16)
        Me.staProgess0.Tag = "staProgess0"
        '
        'staStatus0
        '
        Me.staStatus0.AutoSize = False
        Me.staStatus0.Name = "staStatus0"
        Me.staStatus0.Size = New System.Drawing.Size(200, 17)
        Me.staStatus0.Tag = "staStatus0"
        Me.staStatus0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'tlbMain
        '
        Me.tlbMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbViewCommunicator, Me.tlbViewSensor, Me.tlbViewTransmitterSetup, Me.tlbViewTransmitterRAM})
        Me.tlbMain.Location = New System.Drawing.Point(0, 24)
        Me.tlbMain.Name = "tlbMain"
        Me.tlbMain.Size = New System.Drawing.Size(892, 25)
        Me.tlbMain.TabIndex = 9
        Me.tlbMain.Tag = "tlbMain"
        Me.tlbMain.Text = "ToolStrip1"
        '
        'tlbViewCommunicator
        '
        Me.tlbViewCommunicator.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbViewCommunicator.Image = CType(resources.GetObject("tlbViewCommunicator.Image"), System.Drawing.Image)
        Me.tlbViewCommunicator.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbViewCommunicator.Name = "tlbViewCommunicator"
        Me.tlbViewCommunicator.Size = New System.Drawing.Size(23, 22)
        Me.tlbViewCommunicator.Tag = "tlbViewCommunicator"
        Me.tlbViewCommunicator.ToolTipText = "View Communicator"
        '
        'tlbViewSensor
        '
        Me.tlbViewSensor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbViewSensor.Image = CType(resources.GetObject("tlbViewSensor.Image"), System.Drawing.Image)
        Me.tlbViewSensor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbViewSensor.Name = "tlbViewSensor"
        Me.tlbViewSensor.Size = New System.Drawing.Size(23, 22)
        Me.tlbViewSensor.Tag = "tlbViewSensor"
        Me.tlbViewSensor.ToolTipText = "Sensor Signal"
        '
        'tlbViewTransmitterSetup
        '
        Me.tlbViewTransmitterSetup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbViewTransmitterSetup.Image = CType(resources.GetObject("tlbViewTransmitterSetup.Image"), System.Drawing.Image)
        Me.tlbViewTransmitterSetup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbViewTransmitterSetup.Name = "tlbViewTransmitterSetup"
        Me.tlbViewTransmitterSetup.Size = New System.Drawing.Size(23, 22)
        Me.tlbViewTransmitterSetup.Tag = "tlbViewTransmitterSetup"
        Me.tlbViewTransmitterSetup.ToolTipText = "Transmitter Setup"
        '
        'tlbViewTransmitterRAM
        '
        Me.tlbViewTransmitterRAM.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbViewTransmitterRAM.Image = CType(resources.GetObject("tlbViewTransmitterRAM.Image"), System.Drawing.Image)
        Me.tlbViewTransmitterRAM.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbViewTransmitterRAM.Name = "tlbViewTransmitterRAM"
        Me.tlbViewTransmitterRAM.Size = New System.Drawing.Size(23, 22)
        Me.tlbViewTransmitterRAM.Tag = "tlbViewTransmitterRAM"
        Me.tlbViewTransmitterRAM.ToolTipText = "TransmitterRAM"
        '
        'frmMDIMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 726)
        Me.Controls.Add(Me.tlbMain)
        Me.Controls.Add(Me.mnsMenu)
        Me.Controls.Add(Me.staStatus)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.mnsMenu
        Me.Name = "frmMDIMain"
        Me.Tag = "frmMDIMain"
        Me.Text = "QUABEVEL´s  HART  Control Center"
        Me.mnsMenu.ResumeLayout(False)
        Me.mnsMenu.PerformLayout()
        Me.staStatus.ResumeLayout(False)
        Me.staStatus.PerformLayout()
        Me.tlbMain.ResumeLayout(False)
        Me.tlbMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuHelpContent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepInfo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuHelpInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindowCloseAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindowCascade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindowTileVertical As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindowTileHorizontal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExtrasOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents staStatus0 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents staStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents sepExit As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExtras As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewCommunicator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewTransmitterSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewTransmitterRAM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewSensor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents staProgess0 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tlbMain As System.Windows.Forms.ToolStrip
    Friend WithEvents tlbViewCommunicator As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbViewSensor As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbViewTransmitterSetup As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbViewTransmitterRAM As System.Windows.Forms.ToolStripButton

End Class
