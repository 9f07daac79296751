<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.LeftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnLeftBrieft = New System.Windows.Forms.ToolStripMenuItem
        Me.mnLeftFull = New System.Windows.Forms.ToolStripMenuItem
        Me.mnLeftOnOf = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnLeftName = New System.Windows.Forms.ToolStripMenuItem
        Me.mnLeftExt = New System.Windows.Forms.ToolStripMenuItem
        Me.mnLeftTime = New System.Windows.Forms.ToolStripMenuItem
        Me.mnLeftSize = New System.Windows.Forms.ToolStripMenuItem
        Me.mnLeftUnsort = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnLeftRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.RightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnFind = New System.Windows.Forms.ToolStripMenuItem
        Me.mnTree = New System.Windows.Forms.ToolStripMenuItem
        Me.mnCompare = New System.Windows.Forms.ToolStripMenuItem
        Me.mnZip = New System.Windows.Forms.ToolStripMenuItem
        Me.mnUnZip = New System.Windows.Forms.ToolStripMenuItem
        Me.FilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnRename = New System.Windows.Forms.ToolStripMenuItem
        Me.mnNewFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.mnDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.mnDeselectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.RightsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnRightBrief = New System.Windows.Forms.ToolStripMenuItem
        Me.mnRightFull = New System.Windows.Forms.ToolStripMenuItem
        Me.mnRightOnOf = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnRightName = New System.Windows.Forms.ToolStripMenuItem
        Me.mnRightExt = New System.Windows.Forms.ToolStripMenuItem
        Me.mnRightTime = New System.Windows.Forms.ToolStripMenuItem
        Me.mnRightSize = New System.Windows.Forms.ToolStripMenuItem
        Me.mnRightUnsort = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnRightRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.LabelStatusBar = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsUpFolder = New System.Windows.Forms.ToolStripButton
        Me.tsRefresh = New System.Windows.Forms.ToolStripButton
        Me.tsExecute = New System.Windows.Forms.ToolStripButton
        Me.tsGridLine = New System.Windows.Forms.ToolStripButton
        Me.tsTreeSearch = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsNotePad = New System.Windows.Forms.ToolStripButton
        Me.tsMedia = New System.Windows.Forms.ToolStripButton
        Me.tsCalc = New System.Windows.Forms.ToolStripButton
        Me.tsHelp = New System.Windows.Forms.ToolStripButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtCommand = New System.Windows.Forms.TextBox
        Me.lbPath = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnNewFolder = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnView = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnMove = New System.Windows.Forms.Button
        Me.btnCopy = New System.Windows.Forms.Button
        Me.SplitContent = New System.Windows.Forms.SplitContainer
        Me.LeftView = New System.Windows.Forms.ListView
        Me.ssLeft = New System.Windows.Forms.StatusStrip
        Me.tsLeftStatusBar = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.tscLeftDrive = New System.Windows.Forms.ToolStripComboBox
        Me.tsLeftDriveStatus = New System.Windows.Forms.ToolStripLabel
        Me.RightView = New System.Windows.Forms.ListView
        Me.ssRight = New System.Windows.Forms.StatusStrip
        Me.tsRightStatusBar = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.tscRightDrive = New System.Windows.Forms.ToolStripComboBox
        Me.tsRightDriveStatus = New System.Windows.Forms.ToolStripLabel
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SplitContent.Panel1.SuspendLayout()
        Me.SplitContent.Panel2.SuspendLayout()
        Me.SplitContent.SuspendLayout()
        Me.ssLeft.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ssRight.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LeftToolStripMenuItem, Me.RightToolStripMenuItem, Me.FilesToolStripMenuItem, Me.RightsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(540, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'LeftToolStripMenuItem
        '
        Me.LeftToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnLeftBrieft, Me.mnLeftFull, Me.mnLeftOnOf, Me.ToolStripMenuItem1, Me.mnLeftName, Me.mnLeftExt, Me.mnLeftTime, Me.mnLeftSize, Me.mnLeftUnsort, Me.ToolStripMenuItem2, Me.mnLeftRefresh})
        Me.LeftToolStripMenuItem.Name = "LeftToolStripMenuItem"
        Me.LeftToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.LeftToolStripMenuItem.Text = "Trái"
        '
        'mnLeftBrieft
        '
        Me.mnLeftBrieft.Name = "mnLeftBrieft"
        Me.mnLeftBrieft.Size = New System.Drawing.Size(121, 22)
        Me.mnLeftBrieft.Text = "Brief"
        '
        'mnLeftFull
        '
        Me.mnLeftFull.Name = "mnLeftFull"
        Me.mnLeftFull.Size = New System.Drawing.Size(121, 22)
        Me.mnLeftFull.Text = "Full"
        '
        'mnLeftOnOf
        '
        Me.mnLeftOnOf.Name = "mnLeftOnOf"
        Me.mnLeftOnOf.Size = New System.Drawing.Size(121, 22)
        Me.mnLeftOnOf.Text = "On/Off"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(118, 6)
        '
        'mnLeftName
        '
        Me.mnLeftName.Name = "mnLeftName"
        Me.mnLeftName.Size = New System.Drawing.Size(121, 22)
        Me.mnLeftName.Text = "Name"
        '
        'mnLeftExt
        '
        Me.mnLeftExt.Name = "mnLeftExt"
        Me.mnLeftExt.Size = New System.Drawing.Size(121, 22)
        Me.mnLeftExt.Text = "Extension"
        '
        'mnLeftTime
        '
        Me.mnLeftTime.Name = "mnLeftTime"
        Me.mnLeftTime.Size = New System.Drawing.Size(121, 22)
        Me.mnLeftTime.Text = "Time"
        '
        'mnLeftSize
        '
        Me.mnLeftSize.Name = "mnLeftSize"
        Me.mnLeftSize.Size = New System.Drawing.Size(121, 22)
        Me.mnLeftSize.Text = "Size"
        '
        'mnLeftUnsort
        '
        Me.mnLeftUnsort.Name = "mnLeftUnsort"
        Me.mnLeftUnsort.Size = New System.Drawing.Size(121, 22)
        Me.mnLeftUnsort.Text = "Unsort"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(118, 6)
        '
        'mnLeftRefresh
        '
        Me.mnLeftRefresh.Name = "mnLeftRefresh"
        Me.mnLeftRefresh.Size = New System.Drawing.Size(121, 22)
        Me.mnLeftRefresh.Text = "Refresh"
        '
        'RightToolStripMenuItem
        '
        Me.RightToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnView, Me.mnEdit, Me.mnFind, Me.mnTree, Me.mnCompare, Me.mnZip, Me.mnUnZip})
        Me.RightToolStripMenuItem.Name = "RightToolStripMenuItem"
        Me.RightToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.RightToolStripMenuItem.Text = "Lệnh"
        '
        'mnView
        '
        Me.mnView.Name = "mnView"
        Me.mnView.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.mnView.Size = New System.Drawing.Size(154, 22)
        Me.mnView.Text = "Xem"
        '
        'mnEdit
        '
        Me.mnEdit.Name = "mnEdit"
        Me.mnEdit.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.mnEdit.Size = New System.Drawing.Size(154, 22)
        Me.mnEdit.Text = "Sửa đổi"
        '
        'mnFind
        '
        Me.mnFind.Name = "mnFind"
        Me.mnFind.Size = New System.Drawing.Size(154, 22)
        Me.mnFind.Text = "Tìm kiếm"
        '
        'mnTree
        '
        Me.mnTree.Name = "mnTree"
        Me.mnTree.Size = New System.Drawing.Size(154, 22)
        Me.mnTree.Text = "Cấu trúc cây"
        '
        'mnCompare
        '
        Me.mnCompare.Name = "mnCompare"
        Me.mnCompare.Size = New System.Drawing.Size(154, 22)
        Me.mnCompare.Text = "So sánh thư mục"
        '
        'mnZip
        '
        Me.mnZip.Name = "mnZip"
        Me.mnZip.Size = New System.Drawing.Size(154, 22)
        Me.mnZip.Text = "Nén tập tin"
        '
        'mnUnZip
        '
        Me.mnUnZip.Name = "mnUnZip"
        Me.mnUnZip.Size = New System.Drawing.Size(154, 22)
        Me.mnUnZip.Text = "Giải nén tập tin"
        '
        'FilesToolStripMenuItem
        '
        Me.FilesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnCopy, Me.mnRename, Me.mnNewFolder, Me.mnDelete, Me.ToolStripMenuItem3, Me.mnSelectAll, Me.mnDeselectAll})
        Me.FilesToolStripMenuItem.Name = "FilesToolStripMenuItem"
        Me.FilesToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.FilesToolStripMenuItem.Text = "Tập tin"
        '
        'mnCopy
        '
        Me.mnCopy.Name = "mnCopy"
        Me.mnCopy.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnCopy.Size = New System.Drawing.Size(168, 22)
        Me.mnCopy.Text = "Copy"
        '
        'mnRename
        '
        Me.mnRename.Name = "mnRename"
        Me.mnRename.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.mnRename.Size = New System.Drawing.Size(168, 22)
        Me.mnRename.Text = "Rename/Move"
        '
        'mnNewFolder
        '
        Me.mnNewFolder.Name = "mnNewFolder"
        Me.mnNewFolder.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnNewFolder.Size = New System.Drawing.Size(168, 22)
        Me.mnNewFolder.Text = "New Folder"
        '
        'mnDelete
        '
        Me.mnDelete.Name = "mnDelete"
        Me.mnDelete.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.mnDelete.Size = New System.Drawing.Size(168, 22)
        Me.mnDelete.Text = "Delete"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(165, 6)
        '
        'mnSelectAll
        '
        Me.mnSelectAll.Name = "mnSelectAll"
        Me.mnSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnSelectAll.Size = New System.Drawing.Size(168, 22)
        Me.mnSelectAll.Text = "Select All"
        '
        'mnDeselectAll
        '
        Me.mnDeselectAll.Name = "mnDeselectAll"
        Me.mnDeselectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnDeselectAll.Size = New System.Drawing.Size(168, 22)
        Me.mnDeselectAll.Text = "Deselect All"
        '
        'RightsToolStripMenuItem
        '
        Me.RightsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnRightBrief, Me.mnRightFull, Me.mnRightOnOf, Me.ToolStripMenuItem4, Me.mnRightName, Me.mnRightExt, Me.mnRightTime, Me.mnRightSize, Me.mnRightUnsort, Me.ToolStripMenuItem5, Me.mnRightRefresh})
        Me.RightsToolStripMenuItem.Name = "RightsToolStripMenuItem"
        Me.RightsToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.RightsToolStripMenuItem.Text = "Phải"
        '
        'mnRightBrief
        '
        Me.mnRightBrief.Name = "mnRightBrief"
        Me.mnRightBrief.Size = New System.Drawing.Size(121, 22)
        Me.mnRightBrief.Text = "Brief"
        '
        'mnRightFull
        '
        Me.mnRightFull.Name = "mnRightFull"
        Me.mnRightFull.Size = New System.Drawing.Size(121, 22)
        Me.mnRightFull.Text = "Full"
        '
        'mnRightOnOf
        '
        Me.mnRightOnOf.Name = "mnRightOnOf"
        Me.mnRightOnOf.Size = New System.Drawing.Size(121, 22)
        Me.mnRightOnOf.Text = "On/Off"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(118, 6)
        '
        'mnRightName
        '
        Me.mnRightName.Name = "mnRightName"
        Me.mnRightName.Size = New System.Drawing.Size(121, 22)
        Me.mnRightName.Text = "Name"
        '
        'mnRightExt
        '
        Me.mnRightExt.Name = "mnRightExt"
        Me.mnRightExt.Size = New System.Drawing.Size(121, 22)
        Me.mnRightExt.Text = "Extension"
        '
        'mnRightTime
        '
        Me.mnRightTime.Name = "mnRightTime"
        Me.mnRightTime.Size = New System.Drawing.Size(121, 22)
        Me.mnRightTime.Text = "Time"
        '
        'mnRightSize
        '
        Me.mnRightSize.Name = "mnRightSize"
        Me.mnRightSize.Size = New System.Drawing.Size(121, 22)
        Me.mnRightSize.Text = "Size"
        '
        'mnRightUnsort
        '
        Me.mnRightUnsort.Name = "mnRightUnsort"
        Me.mnRightUnsort.Size = New System.Drawing.Size(121, 22)
        Me.mnRightUnsort.Text = "Unsort"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(118, 6)
        '
        'mnRightRefresh
        '
        Me.mnRightRefresh.Name = "mnRightRefresh"
        Me.mnRightRefresh.Size = New System.Drawing.Size(121, 22)
        Me.mnRightRefresh.Text = "Refresh"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnAbout})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.HelpToolStripMenuItem.Text = "Hướng dẫn"
        '
        'mnAbout
        '
        Me.mnAbout.Name = "mnAbout"
        Me.mnAbout.Size = New System.Drawing.Size(118, 22)
        Me.mnAbout.Text = "About Us"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LabelStatusBar})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 282)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(540, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'LabelStatusBar
        '
        Me.LabelStatusBar.Name = "LabelStatusBar"
        Me.LabelStatusBar.Size = New System.Drawing.Size(79, 17)
        Me.LabelStatusBar.Text = "LabelStatusBar"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsUpFolder, Me.tsRefresh, Me.tsExecute, Me.tsGridLine, Me.tsTreeSearch, Me.ToolStripSeparator1, Me.tsNotePad, Me.tsMedia, Me.tsCalc, Me.tsHelp})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(540, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsUpFolder
        '
        Me.tsUpFolder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsUpFolder.Image = CType(resources.GetObject("tsUpFolder.Image"), System.Drawing.Image)
        Me.tsUpFolder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsUpFolder.Name = "tsUpFolder"
        Me.tsUpFolder.Size = New System.Drawing.Size(23, 22)
        Me.tsUpFolder.Text = "Up One Level"
        '
        'tsRefresh
        '
        Me.tsRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsRefresh.Image = CType(resources.GetObject("tsRefresh.Image"), System.Drawing.Image)
        Me.tsRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsRefresh.Name = "tsRefresh"
        Me.tsRefresh.Size = New System.Drawing.Size(23, 22)
        Me.tsRefresh.Text = "ReRead"
        '
        'tsExecute
        '
        Me.tsExecute.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsExecute.Image = CType(resources.GetObject("tsExecute.Image"), System.Drawing.Image)
        Me.tsExecute.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsExecute.Name = "tsExecute"
        Me.tsExecute.Size = New System.Drawing.Size(23, 22)
        Me.tsExecute.Text = "Run"
        '
        'tsGridLine
        '
        Me.tsGridLine.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsGridLine.Image = CType(resources.GetObject("tsGridLine.Image"), System.Drawing.Image)
        Me.tsGridLine.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsGridLine.Name = "tsGridLine"
        Me.tsGridLine.Size = New System.Drawing.Size(23, 22)
        Me.tsGridLine.Text = "Grid"
        '
        'tsTreeSearch
        '
        Me.tsTreeSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsTreeSearch.Image = CType(resources.GetObject("tsTreeSearch.Image"), System.Drawing.Image)
        Me.tsTreeSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsTreeSearch.Name = "tsTreeSearch"
        Me.tsTreeSearch.Size = New System.Drawing.Size(23, 22)
        Me.tsTreeSearch.Text = "Tree Search"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsNotePad
        '
        Me.tsNotePad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsNotePad.Image = CType(resources.GetObject("tsNotePad.Image"), System.Drawing.Image)
        Me.tsNotePad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsNotePad.Name = "tsNotePad"
        Me.tsNotePad.Size = New System.Drawing.Size(23, 22)
        Me.tsNotePad.Text = "Notepad"
        '
        'tsMedia
        '
        Me.tsMedia.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsMedia.Image = CType(resources.GetObject("tsMedia.Image"), System.Drawing.Image)
        Me.tsMedia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsMedia.Name = "tsMedia"
        Me.tsMedia.Size = New System.Drawing.Size(23, 22)
        Me.tsMedia.Text = "Media"
        '
        'tsCalc
        '
        Me.tsCalc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsCalc.Image = CType(resources.GetObject("tsCalc.Image"), System.Drawing.Image)
        Me.tsCalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsCalc.Name = "tsCalc"
        Me.tsCalc.Size = New System.Drawing.Size(23, 22)
        Me.tsCalc.Text = "calc"
        '
        'tsHelp
        '
        Me.tsHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsHelp.Image = CType(resources.GetObject("tsHelp.Image"), System.Drawing.Image)
        Me.tsHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsHelp.Name = "tsHelp"
        Me.tsHelp.Size = New System.Drawing.Size(23, 22)
        Me.tsHelp.Text = "Help About"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtCommand)
        Me.Panel1.Controls.Add(Me.lbPath)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 235)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(540, 47)
        Me.Panel1.TabIndex = 3
        '
        'txtCommand
        '
        Me.txtCommand.BackColor = System.Drawing.Color.Black
        Me.txtCommand.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCommand.ForeColor = System.Drawing.Color.White
        Me.txtCommand.Location = New System.Drawing.Point(32, 0)
        Me.txtCommand.Name = "txtCommand"
        Me.txtCommand.Size = New System.Drawing.Size(508, 20)
        Me.txtCommand.TabIndex = 4
        '
        'lbPath
        '
        Me.lbPath.AutoSize = True
        Me.lbPath.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPath.Location = New System.Drawing.Point(0, 0)
        Me.lbPath.Name = "lbPath"
        Me.lbPath.Size = New System.Drawing.Size(32, 13)
        Me.lbPath.TabIndex = 3
        Me.lbPath.Text = "C:\>"
        Me.lbPath.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnExit, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnNewFolder, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnDelete, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnView, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnEdit, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnMove, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCopy, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 20)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(540, 27)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'btnExit
        '
        Me.btnExit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnExit.Location = New System.Drawing.Point(465, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(72, 21)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "Alt+F4 Thoát"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnNewFolder
        '
        Me.btnNewFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNewFolder.Location = New System.Drawing.Point(311, 3)
        Me.btnNewFolder.Name = "btnNewFolder"
        Me.btnNewFolder.Size = New System.Drawing.Size(71, 21)
        Me.btnNewFolder.TabIndex = 6
        Me.btnNewFolder.Text = "F7 Tạo mới"
        Me.btnNewFolder.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelete.Location = New System.Drawing.Point(388, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(71, 21)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "F8 Xóa"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnView
        '
        Me.btnView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnView.Location = New System.Drawing.Point(3, 3)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(71, 21)
        Me.btnView.TabIndex = 0
        Me.btnView.Text = "F3 Xem"
        Me.btnView.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEdit.Location = New System.Drawing.Point(80, 3)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(71, 21)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "F4 Sửa"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnMove
        '
        Me.btnMove.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMove.Location = New System.Drawing.Point(234, 3)
        Me.btnMove.Name = "btnMove"
        Me.btnMove.Size = New System.Drawing.Size(71, 21)
        Me.btnMove.TabIndex = 5
        Me.btnMove.Text = "F6 Di chuyển"
        Me.btnMove.UseVisualStyleBackColor = True
        '
        'btnCopy
        '
        Me.btnCopy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCopy.Location = New System.Drawing.Point(157, 3)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(71, 21)
        Me.btnCopy.TabIndex = 2
        Me.btnCopy.Text = "F5 Sao chép"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'SplitContent
        '
        Me.SplitContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContent.Location = New System.Drawing.Point(0, 49)
        Me.SplitContent.Name = "SplitContent"
        '
        'SplitContent.Panel1
        '
        Me.SplitContent.Panel1.Controls.Add(Me.LeftView)
        Me.SplitContent.Panel1.Controls.Add(Me.ssLeft)
        Me.SplitContent.Panel1.Controls.Add(Me.ToolStrip2)
        '
        'SplitContent.Panel2
        '
        Me.SplitContent.Panel2.Controls.Add(Me.RightView)
        Me.SplitContent.Panel2.Controls.Add(Me.ssRight)
        Me.SplitContent.Panel2.Controls.Add(Me.ToolStrip3)
        Me.SplitContent.Size = New System.Drawing.Size(540, 186)
        Me.SplitContent.SplitterDistance = 292
        Me.SplitContent.TabIndex = 4
        '
        'LeftView
        '
        Me.LeftView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LeftView.GridLines = True
        Me.LeftView.HideSelection = False
        Me.LeftView.Location = New System.Drawing.Point(0, 25)
        Me.LeftView.Name = "LeftView"
        Me.LeftView.Size = New System.Drawing.Size(292, 139)
        Me.LeftView.TabIndex = 2
        Me.LeftView.UseCompatibleStateImageBehavior = False
        '
        'ssLeft
        '
        Me.ssLeft.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsLeftStatusBar})
        Me.ssLeft.Location = New System.Drawing.Point(0, 164)
        Me.ssLeft.Name = "ssLeft"
        Me.ssLeft.Size = New System.Drawing.Size(292, 22)
        Me.ssLeft.TabIndex = 1
        Me.ssLeft.Text = "Others"
        '
        'tsLeftStatusBar
        '
        Me.tsLeftStatusBar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsLeftStatusBar.Name = "tsLeftStatusBar"
        Me.tsLeftStatusBar.Size = New System.Drawing.Size(96, 17)
        Me.tsLeftStatusBar.Text = "tsLeftStatusBar"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscLeftDrive, Me.tsLeftDriveStatus})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(292, 25)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tscLeftDrive
        '
        Me.tscLeftDrive.Name = "tscLeftDrive"
        Me.tscLeftDrive.Size = New System.Drawing.Size(121, 25)
        '
        'tsLeftDriveStatus
        '
        Me.tsLeftDriveStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsLeftDriveStatus.Name = "tsLeftDriveStatus"
        Me.tsLeftDriveStatus.Size = New System.Drawing.Size(107, 22)
        Me.tsLeftDriveStatus.Text = "tsLeftDriveStatus"
        '
        'RightView
        '
        Me.RightView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RightView.GridLines = True
        Me.RightView.HideSelection = False
        Me.RightView.Location = New System.Drawing.Point(0, 25)
        Me.RightView.Name = "RightView"
        Me.RightView.Size = New System.Drawing.Size(244, 139)
        Me.RightView.TabIndex = 2
        Me.RightView.UseCompatibleStateImageBehavior = False
        '
        'ssRight
        '
        Me.ssRight.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsRightStatusBar})
        Me.ssRight.Location = New System.Drawing.Point(0, 164)
        Me.ssRight.Name = "ssRight"
        Me.ssRight.Size = New System.Drawing.Size(244, 22)
        Me.ssRight.TabIndex = 1
        Me.ssRight.Text = "StatusStrip3"
        '
        'tsRightStatusBar
        '
        Me.tsRightStatusBar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsRightStatusBar.Name = "tsRightStatusBar"
        Me.tsRightStatusBar.Size = New System.Drawing.Size(104, 17)
        Me.tsRightStatusBar.Text = "tsRightStatusBar"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscRightDrive, Me.tsRightDriveStatus})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(244, 25)
        Me.ToolStrip3.TabIndex = 0
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'tscRightDrive
        '
        Me.tscRightDrive.Name = "tscRightDrive"
        Me.tscRightDrive.Size = New System.Drawing.Size(121, 25)
        '
        'tsRightDriveStatus
        '
        Me.tsRightDriveStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tsRightDriveStatus.Name = "tsRightDriveStatus"
        Me.tsRightDriveStatus.Size = New System.Drawing.Size(115, 13)
        Me.tsRightDriveStatus.Text = "tsRightDriveStatus"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 304)
        Me.Controls.Add(Me.SplitContent)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainForm"
        Me.Text = "Chương trình WinCommander.NET"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.SplitContent.Panel1.ResumeLayout(False)
        Me.SplitContent.Panel1.PerformLayout()
        Me.SplitContent.Panel2.ResumeLayout(False)
        Me.SplitContent.Panel2.PerformLayout()
        Me.SplitContent.ResumeLayout(False)
        Me.ssLeft.ResumeLayout(False)
        Me.ssLeft.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ssRight.ResumeLayout(False)
        Me.ssRight.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents LeftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents FilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RightsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContent As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnNewFolder As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnMove As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents txtCommand As System.Windows.Forms.TextBox
    Friend WithEvents lbPath As System.Windows.Forms.Label
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents tscLeftDrive As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsLeftDriveStatus As System.Windows.Forms.ToolStripLabel
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsExecute As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsUpFolder As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsTreeSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsNotePad As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsMedia As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsCalc As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsGridLine As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents LabelStatusBar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mnLeftBrieft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnLeftFull As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnLeftOnOf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnLeftName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnLeftExt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnLeftTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnLeftSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnLeftUnsort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnLeftRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnTree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnCompare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnZip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnNewFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnDeselectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRightBrief As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRightFull As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRightOnOf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnRightName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRightExt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRightTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRightSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRightUnsort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnRightRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnUnZip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ssLeft As System.Windows.Forms.StatusStrip
    Friend WithEvents tsLeftStatusBar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ssRight As System.Windows.Forms.StatusStrip
    Friend WithEvents tsRightStatusBar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents tscRightDrive As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsRightDriveStatus As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LeftView As System.Windows.Forms.ListView
    Friend WithEvents RightView As System.Windows.Forms.ListView

End Class
