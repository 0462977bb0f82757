<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.tboxTopic = New System.Windows.Forms.TextBox()
        Me.lblRelatedto = New System.Windows.Forms.Label()
        Me.lblFindimages = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tboxUrl = New System.Windows.Forms.TextBox()
        Me.pboxPreview = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblSpan = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuPreferences = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuPurchase = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstrmnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.tboxSpan = New System.Windows.Forms.TextBox()
        Me.tboxPage = New System.Windows.Forms.TextBox()
        Me.lblPage = New System.Windows.Forms.Label()
        Me.tboxImagenumber = New System.Windows.Forms.TextBox()
        Me.lblImagenumber = New System.Windows.Forms.Label()
        Me.lblMaxindex = New System.Windows.Forms.Label()
        Me.tboxTotalpages = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tboxtotalresults = New System.Windows.Forms.TextBox()
        Me.tboximagespageone = New System.Windows.Forms.TextBox()
        Me.lblImagespageone = New System.Windows.Forms.Label()
        Me.fbdlgDownloadfolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.lblTotaldownloads = New System.Windows.Forms.Label()
        Me.lblTotals = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tstrlblFindimages = New System.Windows.Forms.ToolStripLabel()
        Me.tstrtboxTopic = New System.Windows.Forms.ToolStripTextBox()
        Me.tstrbtnGo = New System.Windows.Forms.ToolStripButton()
        Me.tstrbtnStop = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstrddbtnSize = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tstrmnuAnySize = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuSmall = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuMedium = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuLarge = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuHuge = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstrddbtnfiletype = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tstrmnuAnyfiletype = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuJPEG = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuGIF = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuPNG = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuBMP = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrddbtnColortype = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tstrmnuAnycolors = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuBlackAndWhite = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuGrayscale = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuFullColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstrddbtnContenttype = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tstrmnuAnycontent = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuNewscontent = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuFaces = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuPhotoContent = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuClipArt = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrmnuLineDrawings = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrbttnSet = New System.Windows.Forms.ToolStripButton()
        Me.tstrbtnOpen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstrMain = New System.Windows.Forms.ToolStrip()
        Me.lblSpeed = New System.Windows.Forms.Label()
        CType(Me.pboxPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.tstrMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(12, 423)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(522, 29)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(316, 255)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'tboxTopic
        '
        Me.tboxTopic.Location = New System.Drawing.Point(12, 258)
        Me.tboxTopic.Name = "tboxTopic"
        Me.tboxTopic.Size = New System.Drawing.Size(297, 20)
        Me.tboxTopic.TabIndex = 3
        '
        'lblRelatedto
        '
        Me.lblRelatedto.AutoSize = True
        Me.lblRelatedto.Location = New System.Drawing.Point(9, 226)
        Me.lblRelatedto.Name = "lblRelatedto"
        Me.lblRelatedto.Size = New System.Drawing.Size(138, 13)
        Me.lblRelatedto.TabIndex = 4
        Me.lblRelatedto.Text = "Related to the exact phrase"
        '
        'lblFindimages
        '
        Me.lblFindimages.AutoSize = True
        Me.lblFindimages.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFindimages.Location = New System.Drawing.Point(9, 197)
        Me.lblFindimages.Name = "lblFindimages"
        Me.lblFindimages.Size = New System.Drawing.Size(93, 16)
        Me.lblFindimages.TabIndex = 5
        Me.lblFindimages.Text = "Find images"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 287)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Url:"
        '
        'tboxUrl
        '
        Me.tboxUrl.Location = New System.Drawing.Point(41, 284)
        Me.tboxUrl.Name = "tboxUrl"
        Me.tboxUrl.Size = New System.Drawing.Size(701, 20)
        Me.tboxUrl.TabIndex = 7
        '
        'pboxPreview
        '
        Me.pboxPreview.Location = New System.Drawing.Point(546, 343)
        Me.pboxPreview.Name = "pboxPreview"
        Me.pboxPreview.Size = New System.Drawing.Size(196, 109)
        Me.pboxPreview.TabIndex = 8
        Me.pboxPreview.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(543, 327)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Preview"
        '
        'lblSpan
        '
        Me.lblSpan.AutoSize = True
        Me.lblSpan.Location = New System.Drawing.Point(12, 317)
        Me.lblSpan.Name = "lblSpan"
        Me.lblSpan.Size = New System.Drawing.Size(35, 13)
        Me.lblSpan.TabIndex = 10
        Me.lblSpan.Text = "Span:"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.tstrmnuOptions, Me.tstrmnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(714, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator6, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(82, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.ShowShortcutKeys = False
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(85, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'tstrmnuOptions
        '
        Me.tstrmnuOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tstrmnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrmnuPreferences})
        Me.tstrmnuOptions.Name = "tstrmnuOptions"
        Me.tstrmnuOptions.Size = New System.Drawing.Size(56, 20)
        Me.tstrmnuOptions.Text = "Options"
        Me.tstrmnuOptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tstrmnuOptions.Visible = False
        '
        'tstrmnuPreferences
        '
        Me.tstrmnuPreferences.Name = "tstrmnuPreferences"
        Me.tstrmnuPreferences.Size = New System.Drawing.Size(158, 22)
        Me.tstrmnuPreferences.Text = "Preferences ..."
        '
        'tstrmnuHelp
        '
        Me.tstrmnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrmnuPurchase, Me.tstrmnuUpdate, Me.ToolStripSeparator5, Me.tstrmnuAbout})
        Me.tstrmnuHelp.Name = "tstrmnuHelp"
        Me.tstrmnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.tstrmnuHelp.Text = "Help"
        '
        'tstrmnuPurchase
        '
        Me.tstrmnuPurchase.Name = "tstrmnuPurchase"
        Me.tstrmnuPurchase.Size = New System.Drawing.Size(152, 22)
        Me.tstrmnuPurchase.Text = "Purchase"
        '
        'tstrmnuUpdate
        '
        Me.tstrmnuUpdate.Name = "tstrmnuUpdate"
        Me.tstrmnuUpdate.Size = New System.Drawing.Size(152, 22)
        Me.tstrmnuUpdate.Text = "Check Update"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(149, 6)
        '
        'tstrmnuAbout
        '
        Me.tstrmnuAbout.Name = "tstrmnuAbout"
        Me.tstrmnuAbout.Size = New System.Drawing.Size(152, 22)
        Me.tstrmnuAbout.Text = "About"
        '
        'tboxSpan
        '
        Me.tboxSpan.Location = New System.Drawing.Point(56, 314)
        Me.tboxSpan.Name = "tboxSpan"
        Me.tboxSpan.Size = New System.Drawing.Size(120, 20)
        Me.tboxSpan.TabIndex = 12
        '
        'tboxPage
        '
        Me.tboxPage.Location = New System.Drawing.Point(56, 344)
        Me.tboxPage.Name = "tboxPage"
        Me.tboxPage.Size = New System.Drawing.Size(120, 20)
        Me.tboxPage.TabIndex = 13
        '
        'lblPage
        '
        Me.lblPage.AutoSize = True
        Me.lblPage.Location = New System.Drawing.Point(12, 347)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.Size = New System.Drawing.Size(35, 13)
        Me.lblPage.TabIndex = 14
        Me.lblPage.Text = "Page:"
        '
        'tboxImagenumber
        '
        Me.tboxImagenumber.Location = New System.Drawing.Point(377, 314)
        Me.tboxImagenumber.Name = "tboxImagenumber"
        Me.tboxImagenumber.Size = New System.Drawing.Size(100, 20)
        Me.tboxImagenumber.TabIndex = 15
        '
        'lblImagenumber
        '
        Me.lblImagenumber.AutoSize = True
        Me.lblImagenumber.Location = New System.Drawing.Point(255, 317)
        Me.lblImagenumber.Name = "lblImagenumber"
        Me.lblImagenumber.Size = New System.Drawing.Size(49, 13)
        Me.lblImagenumber.TabIndex = 16
        Me.lblImagenumber.Text = "Image #:"
        '
        'lblMaxindex
        '
        Me.lblMaxindex.AutoSize = True
        Me.lblMaxindex.Location = New System.Drawing.Point(255, 377)
        Me.lblMaxindex.Name = "lblMaxindex"
        Me.lblMaxindex.Size = New System.Drawing.Size(116, 13)
        Me.lblMaxindex.TabIndex = 17
        Me.lblMaxindex.Text = "Total number of pages:"
        '
        'tboxTotalpages
        '
        Me.tboxTotalpages.Location = New System.Drawing.Point(377, 374)
        Me.tboxTotalpages.Name = "tboxTotalpages"
        Me.tboxTotalpages.Size = New System.Drawing.Size(100, 20)
        Me.tboxTotalpages.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 377)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Total number of results:"
        '
        'tboxtotalresults
        '
        Me.tboxtotalresults.Location = New System.Drawing.Point(138, 374)
        Me.tboxtotalresults.Name = "tboxtotalresults"
        Me.tboxtotalresults.Size = New System.Drawing.Size(100, 20)
        Me.tboxtotalresults.TabIndex = 21
        '
        'tboximagespageone
        '
        Me.tboximagespageone.Location = New System.Drawing.Point(642, 211)
        Me.tboximagespageone.Name = "tboximagespageone"
        Me.tboximagespageone.Size = New System.Drawing.Size(100, 20)
        Me.tboximagespageone.TabIndex = 22
        '
        'lblImagespageone
        '
        Me.lblImagespageone.AutoSize = True
        Me.lblImagespageone.Location = New System.Drawing.Point(520, 214)
        Me.lblImagespageone.Name = "lblImagespageone"
        Me.lblImagespageone.Size = New System.Drawing.Size(107, 13)
        Me.lblImagespageone.TabIndex = 23
        Me.lblImagespageone.Text = "Images on page one:"
        '
        'fbdlgDownloadfolder
        '
        Me.fbdlgDownloadfolder.Description = "Save new downloads in:"
        Me.fbdlgDownloadfolder.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'lblTotaldownloads
        '
        Me.lblTotaldownloads.AutoSize = True
        Me.lblTotaldownloads.Location = New System.Drawing.Point(12, 118)
        Me.lblTotaldownloads.Name = "lblTotaldownloads"
        Me.lblTotaldownloads.Size = New System.Drawing.Size(116, 13)
        Me.lblTotaldownloads.TabIndex = 24
        Me.lblTotaldownloads.Text = "Total files downloaded:"
        Me.lblTotaldownloads.Visible = False
        '
        'lblTotals
        '
        Me.lblTotals.AutoSize = True
        Me.lblTotals.Location = New System.Drawing.Point(134, 118)
        Me.lblTotals.Name = "lblTotals"
        Me.lblTotals.Size = New System.Drawing.Size(31, 13)
        Me.lblTotals.TabIndex = 25
        Me.lblTotals.Text = "____"
        Me.lblTotals.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrlblFindimages, Me.tstrtboxTopic, Me.tstrbtnGo, Me.tstrbtnStop, Me.ToolStripSeparator1, Me.tstrddbtnSize, Me.ToolStripSeparator2, Me.tstrddbtnfiletype, Me.tstrddbtnColortype, Me.ToolStripSeparator3, Me.tstrddbtnContenttype})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 63)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(714, 39)
        Me.ToolStrip1.TabIndex = 26
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tstrlblFindimages
        '
        Me.tstrlblFindimages.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tstrlblFindimages.Name = "tstrlblFindimages"
        Me.tstrlblFindimages.Size = New System.Drawing.Size(90, 36)
        Me.tstrlblFindimages.Text = "Download images"
        '
        'tstrtboxTopic
        '
        Me.tstrtboxTopic.Name = "tstrtboxTopic"
        Me.tstrtboxTopic.Size = New System.Drawing.Size(300, 39)
        '
        'tstrbtnGo
        '
        Me.tstrbtnGo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tstrbtnGo.Image = CType(resources.GetObject("tstrbtnGo.Image"), System.Drawing.Image)
        Me.tstrbtnGo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tstrbtnGo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrbtnGo.Name = "tstrbtnGo"
        Me.tstrbtnGo.Size = New System.Drawing.Size(36, 36)
        Me.tstrbtnGo.Text = "Download"
        Me.tstrbtnGo.ToolTipText = "Download"
        '
        'tstrbtnStop
        '
        Me.tstrbtnStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tstrbtnStop.Enabled = False
        Me.tstrbtnStop.Image = CType(resources.GetObject("tstrbtnStop.Image"), System.Drawing.Image)
        Me.tstrbtnStop.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tstrbtnStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrbtnStop.Name = "tstrbtnStop"
        Me.tstrbtnStop.Size = New System.Drawing.Size(36, 36)
        Me.tstrbtnStop.Text = "Stop downloading"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'tstrddbtnSize
        '
        Me.tstrddbtnSize.AutoSize = False
        Me.tstrddbtnSize.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tstrddbtnSize.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrmnuAnySize, Me.tstrmnuSmall, Me.tstrmnuMedium, Me.tstrmnuLarge, Me.tstrmnuHuge})
        Me.tstrddbtnSize.Image = CType(resources.GetObject("tstrddbtnSize.Image"), System.Drawing.Image)
        Me.tstrddbtnSize.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrddbtnSize.Name = "tstrddbtnSize"
        Me.tstrddbtnSize.Size = New System.Drawing.Size(60, 36)
        Me.tstrddbtnSize.Text = "Any size"
        '
        'tstrmnuAnySize
        '
        Me.tstrmnuAnySize.Name = "tstrmnuAnySize"
        Me.tstrmnuAnySize.Size = New System.Drawing.Size(125, 22)
        Me.tstrmnuAnySize.Text = "Any size"
        '
        'tstrmnuSmall
        '
        Me.tstrmnuSmall.Name = "tstrmnuSmall"
        Me.tstrmnuSmall.Size = New System.Drawing.Size(125, 22)
        Me.tstrmnuSmall.Text = "Small"
        '
        'tstrmnuMedium
        '
        Me.tstrmnuMedium.Name = "tstrmnuMedium"
        Me.tstrmnuMedium.Size = New System.Drawing.Size(125, 22)
        Me.tstrmnuMedium.Text = "Medium"
        '
        'tstrmnuLarge
        '
        Me.tstrmnuLarge.Name = "tstrmnuLarge"
        Me.tstrmnuLarge.Size = New System.Drawing.Size(125, 22)
        Me.tstrmnuLarge.Text = "Large"
        '
        'tstrmnuHuge
        '
        Me.tstrmnuHuge.Name = "tstrmnuHuge"
        Me.tstrmnuHuge.Size = New System.Drawing.Size(125, 22)
        Me.tstrmnuHuge.Text = "Huge"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'tstrddbtnfiletype
        '
        Me.tstrddbtnfiletype.AutoSize = False
        Me.tstrddbtnfiletype.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tstrddbtnfiletype.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrmnuAnyfiletype, Me.tstrmnuJPEG, Me.tstrmnuGIF, Me.tstrmnuPNG, Me.tstrmnuBMP})
        Me.tstrddbtnfiletype.Image = CType(resources.GetObject("tstrddbtnfiletype.Image"), System.Drawing.Image)
        Me.tstrddbtnfiletype.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrddbtnfiletype.Name = "tstrddbtnfiletype"
        Me.tstrddbtnfiletype.Size = New System.Drawing.Size(78, 36)
        Me.tstrddbtnfiletype.Text = "Any filetype"
        '
        'tstrmnuAnyfiletype
        '
        Me.tstrmnuAnyfiletype.Name = "tstrmnuAnyfiletype"
        Me.tstrmnuAnyfiletype.Size = New System.Drawing.Size(143, 22)
        Me.tstrmnuAnyfiletype.Text = "Any filetype"
        '
        'tstrmnuJPEG
        '
        Me.tstrmnuJPEG.Name = "tstrmnuJPEG"
        Me.tstrmnuJPEG.Size = New System.Drawing.Size(143, 22)
        Me.tstrmnuJPEG.Text = "JPG"
        '
        'tstrmnuGIF
        '
        Me.tstrmnuGIF.Name = "tstrmnuGIF"
        Me.tstrmnuGIF.Size = New System.Drawing.Size(143, 22)
        Me.tstrmnuGIF.Text = "GIF"
        '
        'tstrmnuPNG
        '
        Me.tstrmnuPNG.Name = "tstrmnuPNG"
        Me.tstrmnuPNG.Size = New System.Drawing.Size(143, 22)
        Me.tstrmnuPNG.Text = "PNG"
        '
        'tstrmnuBMP
        '
        Me.tstrmnuBMP.Name = "tstrmnuBMP"
        Me.tstrmnuBMP.Size = New System.Drawing.Size(143, 22)
        Me.tstrmnuBMP.Text = "BMP"
        '
        'tstrddbtnColortype
        '
        Me.tstrddbtnColortype.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tstrddbtnColortype.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrmnuAnycolors, Me.tstrmnuBlackAndWhite, Me.tstrmnuGrayscale, Me.tstrmnuFullColor})
        Me.tstrddbtnColortype.Image = CType(resources.GetObject("tstrddbtnColortype.Image"), System.Drawing.Image)
        Me.tstrddbtnColortype.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrddbtnColortype.Name = "tstrddbtnColortype"
        Me.tstrddbtnColortype.Size = New System.Drawing.Size(70, 36)
        Me.tstrddbtnColortype.Text = "Any colors"
        '
        'tstrmnuAnycolors
        '
        Me.tstrmnuAnycolors.Name = "tstrmnuAnycolors"
        Me.tstrmnuAnycolors.Size = New System.Drawing.Size(159, 22)
        Me.tstrmnuAnycolors.Text = "Any colors"
        '
        'tstrmnuBlackAndWhite
        '
        Me.tstrmnuBlackAndWhite.Name = "tstrmnuBlackAndWhite"
        Me.tstrmnuBlackAndWhite.Size = New System.Drawing.Size(159, 22)
        Me.tstrmnuBlackAndWhite.Text = "Black and white"
        '
        'tstrmnuGrayscale
        '
        Me.tstrmnuGrayscale.Name = "tstrmnuGrayscale"
        Me.tstrmnuGrayscale.Size = New System.Drawing.Size(159, 22)
        Me.tstrmnuGrayscale.Text = "Grayscale"
        '
        'tstrmnuFullColor
        '
        Me.tstrmnuFullColor.Name = "tstrmnuFullColor"
        Me.tstrmnuFullColor.Size = New System.Drawing.Size(159, 22)
        Me.tstrmnuFullColor.Text = "Full Color"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'tstrddbtnContenttype
        '
        Me.tstrddbtnContenttype.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tstrddbtnContenttype.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrmnuAnycontent, Me.tstrmnuNewscontent, Me.tstrmnuFaces, Me.tstrmnuPhotoContent, Me.tstrmnuClipArt, Me.tstrmnuLineDrawings})
        Me.tstrddbtnContenttype.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrddbtnContenttype.Name = "tstrddbtnContenttype"
        Me.tstrddbtnContenttype.Size = New System.Drawing.Size(79, 17)
        Me.tstrddbtnContenttype.Text = "Any content"
        Me.tstrddbtnContenttype.Visible = False
        '
        'tstrmnuAnycontent
        '
        Me.tstrmnuAnycontent.Name = "tstrmnuAnycontent"
        Me.tstrmnuAnycontent.Size = New System.Drawing.Size(159, 22)
        Me.tstrmnuAnycontent.Text = "Any content"
        '
        'tstrmnuNewscontent
        '
        Me.tstrmnuNewscontent.Name = "tstrmnuNewscontent"
        Me.tstrmnuNewscontent.Size = New System.Drawing.Size(159, 22)
        Me.tstrmnuNewscontent.Text = "News content"
        '
        'tstrmnuFaces
        '
        Me.tstrmnuFaces.Name = "tstrmnuFaces"
        Me.tstrmnuFaces.Size = New System.Drawing.Size(159, 22)
        Me.tstrmnuFaces.Text = "Faces"
        '
        'tstrmnuPhotoContent
        '
        Me.tstrmnuPhotoContent.Name = "tstrmnuPhotoContent"
        Me.tstrmnuPhotoContent.Size = New System.Drawing.Size(159, 22)
        Me.tstrmnuPhotoContent.Text = "Photo content  "
        '
        'tstrmnuClipArt
        '
        Me.tstrmnuClipArt.Name = "tstrmnuClipArt"
        Me.tstrmnuClipArt.Size = New System.Drawing.Size(159, 22)
        Me.tstrmnuClipArt.Text = "Clip art"
        '
        'tstrmnuLineDrawings
        '
        Me.tstrmnuLineDrawings.Name = "tstrmnuLineDrawings"
        Me.tstrmnuLineDrawings.Size = New System.Drawing.Size(159, 22)
        Me.tstrmnuLineDrawings.Text = "Line drawings"
        '
        'tstrbttnSet
        '
        Me.tstrbttnSet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tstrbttnSet.Image = CType(resources.GetObject("tstrbttnSet.Image"), System.Drawing.Image)
        Me.tstrbttnSet.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tstrbttnSet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrbttnSet.Name = "tstrbttnSet"
        Me.tstrbttnSet.Size = New System.Drawing.Size(36, 36)
        Me.tstrbttnSet.Text = "Save new downloads in:"
        '
        'tstrbtnOpen
        '
        Me.tstrbtnOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tstrbtnOpen.Image = CType(resources.GetObject("tstrbtnOpen.Image"), System.Drawing.Image)
        Me.tstrbtnOpen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tstrbtnOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tstrbtnOpen.Name = "tstrbtnOpen"
        Me.tstrbtnOpen.Size = New System.Drawing.Size(36, 36)
        Me.tstrbtnOpen.Text = "Open download folder"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 39)
        '
        'tstrMain
        '
        Me.tstrMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tstrMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tstrbttnSet, Me.tstrbtnOpen, Me.ToolStripSeparator8})
        Me.tstrMain.Location = New System.Drawing.Point(0, 24)
        Me.tstrMain.Name = "tstrMain"
        Me.tstrMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.tstrMain.Size = New System.Drawing.Size(714, 39)
        Me.tstrMain.TabIndex = 19
        Me.tstrMain.Text = "ToolStrip1"
        '
        'lblSpeed
        '
        Me.lblSpeed.AutoSize = True
        Me.lblSpeed.Location = New System.Drawing.Point(189, 118)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.Size = New System.Drawing.Size(126, 13)
        Me.lblSpeed.TabIndex = 27
        Me.lblSpeed.Text = "Estimated time remaining:"
        Me.lblSpeed.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 156)
        Me.Controls.Add(Me.lblSpeed)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.lblTotals)
        Me.Controls.Add(Me.lblTotaldownloads)
        Me.Controls.Add(Me.lblImagespageone)
        Me.Controls.Add(Me.tboximagespageone)
        Me.Controls.Add(Me.tboxtotalresults)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tstrMain)
        Me.Controls.Add(Me.tboxTotalpages)
        Me.Controls.Add(Me.lblMaxindex)
        Me.Controls.Add(Me.lblImagenumber)
        Me.Controls.Add(Me.tboxImagenumber)
        Me.Controls.Add(Me.lblPage)
        Me.Controls.Add(Me.tboxPage)
        Me.Controls.Add(Me.tboxSpan)
        Me.Controls.Add(Me.lblSpan)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pboxPreview)
        Me.Controls.Add(Me.tboxUrl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblFindimages)
        Me.Controls.Add(Me.lblRelatedto)
        Me.Controls.Add(Me.tboxTopic)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WelvoLix"
        CType(Me.pboxPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.tstrMain.ResumeLayout(False)
        Me.tstrMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents tboxTopic As System.Windows.Forms.TextBox
    Friend WithEvents lblRelatedto As System.Windows.Forms.Label
    Friend WithEvents lblFindimages As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tboxUrl As System.Windows.Forms.TextBox
    Friend WithEvents pboxPreview As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSpan As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tboxSpan As System.Windows.Forms.TextBox
    Friend WithEvents tboxPage As System.Windows.Forms.TextBox
    Friend WithEvents lblPage As System.Windows.Forms.Label
    Friend WithEvents tboxImagenumber As System.Windows.Forms.TextBox
    Friend WithEvents lblImagenumber As System.Windows.Forms.Label
    Friend WithEvents lblMaxindex As System.Windows.Forms.Label
    Friend WithEvents tboxTotalpages As System.Windows.Forms.TextBox
    Friend WithEvents tstrmnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuPurchase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tboxtotalresults As System.Windows.Forms.TextBox
    Friend WithEvents tboximagespageone As System.Windows.Forms.TextBox
    Friend WithEvents lblImagespageone As System.Windows.Forms.Label
    Friend WithEvents tstrmnuUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuPreferences As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fbdlgDownloadfolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lblTotaldownloads As System.Windows.Forms.Label
    Friend WithEvents lblTotals As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tstrlblFindimages As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstrtboxTopic As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tstrbtnGo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tstrddbtnSize As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tstrmnuAnySize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuSmall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuMedium As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuLarge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuHuge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tstrddbtnfiletype As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tstrmnuAnyfiletype As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuJPEG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuGIF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuPNG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuBMP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrddbtnColortype As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tstrmnuAnycolors As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuBlackAndWhite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuGrayscale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuFullColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tstrbttnSet As System.Windows.Forms.ToolStripButton
    Friend WithEvents tstrbtnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tstrMain As System.Windows.Forms.ToolStrip
    Friend WithEvents tstrbtnStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblSpeed As System.Windows.Forms.Label
    Friend WithEvents tstrddbtnContenttype As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tstrmnuAnycontent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuNewscontent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuFaces As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuPhotoContent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuClipArt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstrmnuLineDrawings As System.Windows.Forms.ToolStripMenuItem

End Class
