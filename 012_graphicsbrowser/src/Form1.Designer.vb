<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.KryptonSplitContainer1 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.TView = New System.Windows.Forms.TreeView()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearch = New System.Windows.Forms.ToolStripTextBox()
        Me.butSearchGo = New System.Windows.Forms.ToolStripButton()
        Me.KryptonHeader3 = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.KryptonSplitContainer2 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.lblDimentions = New System.Windows.Forms.Label()
        Me.txtch = New System.Windows.Forms.TextBox()
        Me.PBox = New System.Windows.Forms.PictureBox()
        Me.KryptonHeader1 = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtcrc = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.KryptonHeader2 = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.butOpenFolder = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.butSave = New System.Windows.Forms.ToolStripButton()
        Me.butRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.butViewFolders = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButViewHex = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.butViewAllImages = New System.Windows.Forms.ToolStripMenuItem()
        Me.butViewChangedImages = New System.Windows.Forms.ToolStripMenuItem()
        Me.butSearchMode = New System.Windows.Forms.ToolStripDropDownButton()
        Me.butSearchModeHex = New System.Windows.Forms.ToolStripMenuItem()
        Me.butSearchModeDescription = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.butAbout = New System.Windows.Forms.ToolStripButton()
        Me.butChangePictureBackground = New System.Windows.Forms.ToolStripButton()
        Me.butChangeImage = New System.Windows.Forms.ToolStripButton()
        Me.ButExportTo = New System.Windows.Forms.ToolStripButton()
        Me.butTest = New System.Windows.Forms.ToolStripButton()
        Me.ODialog = New System.Windows.Forms.OpenFileDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.CDialog = New System.Windows.Forms.ColorDialog()
        Me.FBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.ODialogChange = New System.Windows.Forms.OpenFileDialog()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SSlblPath = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.KryptonSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer1.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer1.Panel2.SuspendLayout()
        Me.KryptonSplitContainer1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.KryptonHeader3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonSplitContainer2.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer2.Panel1.SuspendLayout()
        CType(Me.KryptonSplitContainer2.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonSplitContainer2.Panel2.SuspendLayout()
        Me.KryptonSplitContainer2.SuspendLayout()
        CType(Me.PBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeader1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeader2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonSplitContainer1
        '
        Me.KryptonSplitContainer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer1.Location = New System.Drawing.Point(0, 27)
        Me.KryptonSplitContainer1.Name = "KryptonSplitContainer1"
        '
        'KryptonSplitContainer1.Panel1
        '
        Me.KryptonSplitContainer1.Panel1.Controls.Add(Me.TView)
        Me.KryptonSplitContainer1.Panel1.Controls.Add(Me.ToolStrip2)
        Me.KryptonSplitContainer1.Panel1.Controls.Add(Me.KryptonHeader3)
        '
        'KryptonSplitContainer1.Panel2
        '
        Me.KryptonSplitContainer1.Panel2.Controls.Add(Me.KryptonSplitContainer2)
        Me.KryptonSplitContainer1.SeparatorStyle = ComponentFactory.Krypton.Toolkit.SeparatorStyle.HighProfile
        Me.KryptonSplitContainer1.Size = New System.Drawing.Size(684, 450)
        Me.KryptonSplitContainer1.SplitterDistance = 227
        Me.KryptonSplitContainer1.TabIndex = 0
        '
        'TView
        '
        Me.TView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TView.HideSelection = False
        Me.TView.ImageIndex = 1
        Me.TView.ImageList = Me.ImageList2
        Me.TView.Location = New System.Drawing.Point(0, 47)
        Me.TView.Name = "TView"
        Me.TView.SelectedImageIndex = 1
        Me.TView.Size = New System.Drawing.Size(227, 403)
        Me.TView.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.txtSearch, Me.butSearchGo})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 20)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(227, 25)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(41, 22)
        Me.ToolStripLabel1.Text = "Search"
        '
        'txtSearch
        '
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(100, 25)
        '
        'butSearchGo
        '
        Me.butSearchGo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butSearchGo.Image = CType(resources.GetObject("butSearchGo.Image"), System.Drawing.Image)
        Me.butSearchGo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butSearchGo.Name = "butSearchGo"
        Me.butSearchGo.Size = New System.Drawing.Size(23, 22)
        Me.butSearchGo.Text = "Go"
        '
        'KryptonHeader3
        '
        Me.KryptonHeader3.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeader3.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeader3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeader3.Name = "KryptonHeader3"
        Me.KryptonHeader3.Size = New System.Drawing.Size(227, 20)
        Me.KryptonHeader3.TabIndex = 1
        Me.KryptonHeader3.Values.Description = ""
        Me.KryptonHeader3.Values.Heading = "Firmware"
        '
        'KryptonSplitContainer2
        '
        Me.KryptonSplitContainer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonSplitContainer2.Name = "KryptonSplitContainer2"
        Me.KryptonSplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer2.Panel1
        '
        Me.KryptonSplitContainer2.Panel1.Controls.Add(Me.ListView1)
        Me.KryptonSplitContainer2.Panel1.Controls.Add(Me.lblDimentions)
        Me.KryptonSplitContainer2.Panel1.Controls.Add(Me.txtch)
        Me.KryptonSplitContainer2.Panel1.Controls.Add(Me.PBox)
        Me.KryptonSplitContainer2.Panel1.Controls.Add(Me.KryptonHeader1)
        '
        'KryptonSplitContainer2.Panel2
        '
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.Label4)
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.txtcrc)
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.Label3)
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.Label2)
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.Label1)
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.txtPath)
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.txtName)
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.txtDescription)
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.KryptonHeader2)
        Me.KryptonSplitContainer2.SeparatorStyle = ComponentFactory.Krypton.Toolkit.SeparatorStyle.HighProfile
        Me.KryptonSplitContainer2.Size = New System.Drawing.Size(452, 450)
        Me.KryptonSplitContainer2.SplitterDistance = 232
        Me.KryptonSplitContainer2.TabIndex = 0
        '
        'ListView1
        '
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(6, 28)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(434, 185)
        Me.ListView1.TabIndex = 4
        Me.ListView1.TileSize = New System.Drawing.Size(120, 120)
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.Visible = False
        '
        'lblDimentions
        '
        Me.lblDimentions.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDimentions.AutoSize = True
        Me.lblDimentions.Location = New System.Drawing.Point(3, 214)
        Me.lblDimentions.Name = "lblDimentions"
        Me.lblDimentions.Size = New System.Drawing.Size(105, 13)
        Me.lblDimentions.TabIndex = 3
        Me.lblDimentions.Text = "Dimensions: Original:"
        '
        'txtch
        '
        Me.txtch.Enabled = False
        Me.txtch.Location = New System.Drawing.Point(349, 27)
        Me.txtch.Name = "txtch"
        Me.txtch.Size = New System.Drawing.Size(100, 20)
        Me.txtch.TabIndex = 2
        Me.txtch.Text = """"
        Me.txtch.Visible = False
        '
        'PBox
        '
        Me.PBox.BackColor = System.Drawing.Color.SteelBlue
        Me.PBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBox.Location = New System.Drawing.Point(0, 20)
        Me.PBox.Name = "PBox"
        Me.PBox.Size = New System.Drawing.Size(452, 212)
        Me.PBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PBox.TabIndex = 1
        Me.PBox.TabStop = False
        Me.PBox.WaitOnLoad = True
        '
        'KryptonHeader1
        '
        Me.KryptonHeader1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeader1.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeader1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeader1.Name = "KryptonHeader1"
        Me.KryptonHeader1.Size = New System.Drawing.Size(452, 20)
        Me.KryptonHeader1.TabIndex = 0
        Me.KryptonHeader1.Values.Description = ""
        Me.KryptonHeader1.Values.Heading = "Image"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(3, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "CRC32"
        '
        'txtcrc
        '
        Me.txtcrc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtcrc.Location = New System.Drawing.Point(65, 80)
        Me.txtcrc.Name = "txtcrc"
        Me.txtcrc.ReadOnly = True
        Me.txtcrc.Size = New System.Drawing.Size(384, 20)
        Me.txtcrc.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(1, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Comments"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(3, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Path"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(3, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "File"
        '
        'txtPath
        '
        Me.txtPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPath.Location = New System.Drawing.Point(65, 54)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(384, 20)
        Me.txtPath.TabIndex = 3
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(65, 28)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(384, 20)
        Me.txtName.TabIndex = 2
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(65, 106)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(384, 104)
        Me.txtDescription.TabIndex = 1
        '
        'KryptonHeader2
        '
        Me.KryptonHeader2.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeader2.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeader2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeader2.Name = "KryptonHeader2"
        Me.KryptonHeader2.Size = New System.Drawing.Size(452, 20)
        Me.KryptonHeader2.TabIndex = 0
        Me.KryptonHeader2.Values.Description = ""
        Me.KryptonHeader2.Values.Heading = "Description"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.butOpenFolder, Me.ToolStripSeparator2, Me.butSave, Me.butRefresh, Me.ToolStripSeparator1, Me.ToolStripDropDownButton1, Me.butSearchMode, Me.ToolStripSeparator3, Me.butChangePictureBackground, Me.butChangeImage, Me.ButExportTo, Me.ToolStripSeparator5, Me.butAbout, Me.butTest})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(684, 27)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'butOpenFolder
        '
        Me.butOpenFolder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butOpenFolder.Image = CType(resources.GetObject("butOpenFolder.Image"), System.Drawing.Image)
        Me.butOpenFolder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butOpenFolder.Name = "butOpenFolder"
        Me.butOpenFolder.Size = New System.Drawing.Size(23, 24)
        Me.butOpenFolder.Text = "Open Folder"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'butSave
        '
        Me.butSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butSave.Image = CType(resources.GetObject("butSave.Image"), System.Drawing.Image)
        Me.butSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(23, 24)
        Me.butSave.Text = "Save"
        '
        'butRefresh
        '
        Me.butRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butRefresh.Image = CType(resources.GetObject("butRefresh.Image"), System.Drawing.Image)
        Me.butRefresh.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.butRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butRefresh.Name = "butRefresh"
        Me.butRefresh.Size = New System.Drawing.Size(35, 24)
        Me.butRefresh.Text = "Refresh"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.butViewFolders, Me.ButViewHex, Me.ToolStripSeparator4, Me.butViewAllImages, Me.butViewChangedImages})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripDropDownButton1.Text = "View Options"
        '
        'butViewFolders
        '
        Me.butViewFolders.Checked = True
        Me.butViewFolders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.butViewFolders.Name = "butViewFolders"
        Me.butViewFolders.Size = New System.Drawing.Size(157, 22)
        Me.butViewFolders.Text = "Folders"
        '
        'ButViewHex
        '
        Me.ButViewHex.Name = "ButViewHex"
        Me.ButViewHex.Size = New System.Drawing.Size(157, 22)
        Me.ButViewHex.Text = "Just Hex"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(154, 6)
        '
        'butViewAllImages
        '
        Me.butViewAllImages.Checked = True
        Me.butViewAllImages.CheckState = System.Windows.Forms.CheckState.Checked
        Me.butViewAllImages.Name = "butViewAllImages"
        Me.butViewAllImages.Size = New System.Drawing.Size(157, 22)
        Me.butViewAllImages.Text = "All Images"
        '
        'butViewChangedImages
        '
        Me.butViewChangedImages.Name = "butViewChangedImages"
        Me.butViewChangedImages.Size = New System.Drawing.Size(157, 22)
        Me.butViewChangedImages.Text = "Changed Images"
        '
        'butSearchMode
        '
        Me.butSearchMode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butSearchMode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.butSearchModeHex, Me.butSearchModeDescription})
        Me.butSearchMode.Image = CType(resources.GetObject("butSearchMode.Image"), System.Drawing.Image)
        Me.butSearchMode.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.butSearchMode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butSearchMode.Name = "butSearchMode"
        Me.butSearchMode.Size = New System.Drawing.Size(28, 24)
        Me.butSearchMode.Text = "Search Options"
        '
        'butSearchModeHex
        '
        Me.butSearchModeHex.Name = "butSearchModeHex"
        Me.butSearchModeHex.Size = New System.Drawing.Size(152, 22)
        Me.butSearchModeHex.Text = "Hex"
        '
        'butSearchModeDescription
        '
        Me.butSearchModeDescription.Checked = True
        Me.butSearchModeDescription.CheckState = System.Windows.Forms.CheckState.Checked
        Me.butSearchModeDescription.Name = "butSearchModeDescription"
        Me.butSearchModeDescription.Size = New System.Drawing.Size(152, 22)
        Me.butSearchModeDescription.Text = "Description"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'butAbout
        '
        Me.butAbout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butAbout.Image = CType(resources.GetObject("butAbout.Image"), System.Drawing.Image)
        Me.butAbout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butAbout.Name = "butAbout"
        Me.butAbout.Size = New System.Drawing.Size(23, 24)
        Me.butAbout.Text = "About"
        '
        'butChangePictureBackground
        '
        Me.butChangePictureBackground.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butChangePictureBackground.Image = CType(resources.GetObject("butChangePictureBackground.Image"), System.Drawing.Image)
        Me.butChangePictureBackground.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butChangePictureBackground.Name = "butChangePictureBackground"
        Me.butChangePictureBackground.Size = New System.Drawing.Size(23, 24)
        Me.butChangePictureBackground.Text = "Change Picture Colour Background"
        '
        'butChangeImage
        '
        Me.butChangeImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butChangeImage.Enabled = False
        Me.butChangeImage.Image = CType(resources.GetObject("butChangeImage.Image"), System.Drawing.Image)
        Me.butChangeImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butChangeImage.Name = "butChangeImage"
        Me.butChangeImage.Size = New System.Drawing.Size(23, 24)
        Me.butChangeImage.Text = "Change Image"
        '
        'ButExportTo
        '
        Me.ButExportTo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButExportTo.Image = CType(resources.GetObject("ButExportTo.Image"), System.Drawing.Image)
        Me.ButExportTo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButExportTo.Name = "ButExportTo"
        Me.ButExportTo.Size = New System.Drawing.Size(23, 24)
        Me.ButExportTo.Text = "Export Changed Images"
        '
        'butTest
        '
        Me.butTest.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butTest.Image = CType(resources.GetObject("butTest.Image"), System.Drawing.Image)
        Me.butTest.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butTest.Name = "butTest"
        Me.butTest.Size = New System.Drawing.Size(23, 24)
        Me.butTest.Text = "TEST"
        Me.butTest.Visible = False
        '
        'ODialog
        '
        Me.ODialog.Filter = "xml files|*.xml"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SSlblPath})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 477)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(684, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ODialogChange
        '
        Me.ODialogChange.Filter = "png files|*.png"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'SSlblPath
        '
        Me.SSlblPath.Name = "SSlblPath"
        Me.SSlblPath.Size = New System.Drawing.Size(0, 17)
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "E622.png")
        Me.ImageList2.Images.SetKeyName(1, "E631.png")
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 499)
        Me.Controls.Add(Me.KryptonSplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System Graphics Browser 1.2  - Teltador"
        CType(Me.KryptonSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.Panel1.ResumeLayout(False)
        Me.KryptonSplitContainer1.Panel1.PerformLayout()
        CType(Me.KryptonSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.KryptonHeader3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonSplitContainer2.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer2.Panel1.ResumeLayout(False)
        Me.KryptonSplitContainer2.Panel1.PerformLayout()
        CType(Me.KryptonSplitContainer2.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer2.Panel2.ResumeLayout(False)
        Me.KryptonSplitContainer2.Panel2.PerformLayout()
        CType(Me.KryptonSplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer2.ResumeLayout(False)
        CType(Me.PBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonHeader1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonHeader2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents KryptonSplitContainer1 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents TView As System.Windows.Forms.TreeView
    Friend WithEvents KryptonSplitContainer2 As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents PBox As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonHeader1 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents KryptonHeader2 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents txtch As System.Windows.Forms.TextBox
    Friend WithEvents KryptonHeader3 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents butSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents butRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents butOpenFolder As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents txtSearch As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents butSearchGo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDimentions As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents butViewFolders As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButViewHex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ODialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents butAbout As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents butSearchMode As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents butSearchModeHex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents butSearchModeDescription As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents txtcrc As System.Windows.Forms.TextBox
    Friend WithEvents butChangePictureBackground As System.Windows.Forms.ToolStripButton
    Friend WithEvents CDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents butChangeImage As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButExportTo As System.Windows.Forms.ToolStripButton
    Friend WithEvents FBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ODialogChange As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents butTest As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents butViewAllImages As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents butViewChangedImages As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SSlblPath As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList

End Class
