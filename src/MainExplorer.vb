Partial Public Class MainExplorer
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "



	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainExplorer))
		Me.StatusStrip = New System.Windows.Forms.StatusStrip()
		Me.prgStts = New System.Windows.Forms.ToolStripProgressBar()
		Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
		Me.TreeNodeImageList = New System.Windows.Forms.ImageList(Me.components)
		Me.MenuStrip = New System.Windows.Forms.MenuStrip()
		Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
		Me.Tab1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.Tab2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.Tab3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
		Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
		Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.FoldersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
		Me.YazıBoyutuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.FS32pt = New System.Windows.Forms.ToolStripMenuItem()
		Me.FS24pt = New System.Windows.Forms.ToolStripMenuItem()
		Me.FS16pt = New System.Windows.Forms.ToolStripMenuItem()
		Me.FS12pt = New System.Windows.Forms.ToolStripMenuItem()
		Me.FS8pt = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
		Me.SeceneklerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.VW1W = New System.Windows.Forms.ToolStripMenuItem()
		Me.VW1B = New System.Windows.Forms.ToolStripMenuItem()
		Me.VW2B = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.UpdAyetler = New System.Windows.Forms.ToolStripMenuItem()
		Me.UpdKonular = New System.Windows.Forms.ToolStripMenuItem()
		Me.TasavvufTerimleriniGuncelleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
		Me.UpdAll = New System.Windows.Forms.ToolStripMenuItem()
		Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuKelimeKelimeKuranMealiContact = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuKelimeKelimeKuranMealiWeb = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuAbout = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
		Me.ToolStripContainer = New System.Windows.Forms.ToolStripContainer()
		Me.SplitContALL = New System.Windows.Forms.SplitContainer()
		Me.TreeView = New System.Windows.Forms.TreeView()
		Me.SekmeKontrol = New System.Windows.Forms.ToolStrip()
		Me.Tab1ToolStrip = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me.SortingAZ = New System.Windows.Forms.ToolStripButton()
		Me.Sorting19 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
		Me.Tab2ToolStrip = New System.Windows.Forms.ToolStripButton()
		Me.Tab3ToolStrip = New System.Windows.Forms.ToolStripButton()
		Me.Tab4ToolStrip = New System.Windows.Forms.ToolStripButton()
		Me.SplitContRight = New System.Windows.Forms.SplitContainer()
		Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
		Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
		Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
		Me.toolBtnBaski = New System.Windows.Forms.ToolStripButton()
		Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
		Me.HTMLUstMenu = New System.Windows.Forms.ToolStrip()
		Me.tsOnceki = New System.Windows.Forms.ToolStripButton()
		Me.tsSonraki = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
		Me.CopyToolStrip = New System.Windows.Forms.ToolStripButton()
		Me.CopyAllToolStrip = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
		Me.PrintToolStrip = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolBtnFontSize = New System.Windows.Forms.ToolStripMenuItem()
		Me.FS32pt2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.FS24pt2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.FS16pt2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.FS12pt2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.FS8pt2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
		Me.Lbl_1 = New System.Windows.Forms.ToolStripLabel()
		Me.GG_UseOnly = New System.Windows.Forms.ToolStripButton()
		Me.UstIkonluMenu = New System.Windows.Forms.ToolStrip()
		Me.FolderToolStripButton = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
		Me.BtnSetDarkness = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
		Me.ARAPic_GGUseOnly = New System.Windows.Forms.ToolStripLabel()
		Me.SearchBox = New System.Windows.Forms.ToolStripTextBox()
		Me.btnSearchTR = New System.Windows.Forms.ToolStripButton()
		Me.btnSearchAll = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
		Me.DownloadAllButton = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
		Me.btnWhatIsNew = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
		Me.btnYardim = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
		Me.btnMatba = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
		Me.WebBrowser1SagMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.TS_Search = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
		Me.TS_SelAll = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
		Me.TS_Copy = New System.Windows.Forms.ToolStripMenuItem()
		Me.TS_CopyAll = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
		Me.YazdırToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.TS_FS_32 = New System.Windows.Forms.ToolStripMenuItem()
		Me.TS_FS_24 = New System.Windows.Forms.ToolStripMenuItem()
		Me.TS_FS_16 = New System.Windows.Forms.ToolStripMenuItem()
		Me.TS_FS_12 = New System.Windows.Forms.ToolStripMenuItem()
		Me.TS_FS_8 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
		Me.TS_Print = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
		Me.TS_ViewSource = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
		Me.RichTextSagMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.RTSelectAll = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
		Me.RTCut = New System.Windows.Forms.ToolStripMenuItem()
		Me.RTCopy = New System.Windows.Forms.ToolStripMenuItem()
		Me.RTCopyAll = New System.Windows.Forms.ToolStripMenuItem()
		Me.RTPaste = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
		Me.StatusStrip.SuspendLayout()
		Me.MenuStrip.SuspendLayout()
		Me.ToolStripContainer.BottomToolStripPanel.SuspendLayout()
		Me.ToolStripContainer.ContentPanel.SuspendLayout()
		Me.ToolStripContainer.TopToolStripPanel.SuspendLayout()
		Me.ToolStripContainer.SuspendLayout()
		Me.SplitContALL.Panel1.SuspendLayout()
		Me.SplitContALL.Panel2.SuspendLayout()
		Me.SplitContALL.SuspendLayout()
		Me.SekmeKontrol.SuspendLayout()
		Me.SplitContRight.Panel1.SuspendLayout()
		Me.SplitContRight.Panel2.SuspendLayout()
		Me.SplitContRight.SuspendLayout()
		Me.ToolStrip3.SuspendLayout()
		Me.HTMLUstMenu.SuspendLayout()
		Me.UstIkonluMenu.SuspendLayout()
		Me.WebBrowser1SagMenu.SuspendLayout()
		Me.RichTextSagMenu.SuspendLayout()
		Me.SuspendLayout()
		'
		'StatusStrip
		'
		Me.StatusStrip.Dock = System.Windows.Forms.DockStyle.None
		Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.prgStts, Me.StatusLabel})
		Me.StatusStrip.Location = New System.Drawing.Point(0, 0)
		Me.StatusStrip.Name = "StatusStrip"
		Me.StatusStrip.Size = New System.Drawing.Size(892, 28)
		Me.StatusStrip.TabIndex = 6
		Me.StatusStrip.Text = "StatusStrip"
		'
		'prgStts
		'
		Me.prgStts.Name = "prgStts"
		Me.prgStts.Size = New System.Drawing.Size(100, 22)
		Me.prgStts.ToolTipText = "Güncelleme (download) durum çubuğu"
		'
		'StatusLabel
		'
		Me.StatusLabel.BackColor = System.Drawing.SystemColors.Control
		Me.StatusLabel.Name = "StatusLabel"
		Me.StatusLabel.Size = New System.Drawing.Size(38, 23)
		Me.StatusLabel.Text = "Status"
		'
		'TreeNodeImageList
		'
		Me.TreeNodeImageList.ImageStream = CType(resources.GetObject("TreeNodeImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.TreeNodeImageList.TransparentColor = System.Drawing.Color.Transparent
		Me.TreeNodeImageList.Images.SetKeyName(0, "ClosedFolder")
		Me.TreeNodeImageList.Images.SetKeyName(1, "OpenFolder")
		'
		'MenuStrip
		'
		Me.MenuStrip.Dock = System.Windows.Forms.DockStyle.None
		Me.MenuStrip.Font = New System.Drawing.Font("Tahoma", 9.0!)
		Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
		Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip.Name = "MenuStrip"
		Me.MenuStrip.Size = New System.Drawing.Size(892, 24)
		Me.MenuStrip.TabIndex = 0
		Me.MenuStrip.Text = "MenuStrip1"
		'
		'FileToolStripMenuItem
		'
		Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator4, Me.Tab1ToolStripMenuItem, Me.Tab2ToolStripMenuItem, Me.Tab3ToolStripMenuItem, Me.ToolStripSeparator1, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem})
		Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
		Me.FileToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
		Me.FileToolStripMenuItem.Text = "&Dosya"
		'
		'NewToolStripMenuItem
		'
		Me.NewToolStripMenuItem.Enabled = False
		Me.NewToolStripMenuItem.Image = My.Resources.Resources.NewT
		Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
		Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
		Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
		Me.NewToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
		Me.NewToolStripMenuItem.Text = "&Yeni"
		'
		'OpenToolStripMenuItem
		'
		Me.OpenToolStripMenuItem.Enabled = False
		Me.OpenToolStripMenuItem.Image = My.Resources.Resources.OpenFolder
		Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
		Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
		Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
		Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
		Me.OpenToolStripMenuItem.Text = "&Aç"
		'
		'ToolStripSeparator4
		'
		Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
		Me.ToolStripSeparator4.Size = New System.Drawing.Size(222, 6)
		'
		'Tab1ToolStripMenuItem
		'
		Me.Tab1ToolStripMenuItem.Name = "Tab1ToolStripMenuItem"
		Me.Tab1ToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
		Me.Tab1ToolStripMenuItem.Text = "Sure ve ayet mealleri"
		'
		'Tab2ToolStripMenuItem
		'
		Me.Tab2ToolStripMenuItem.Name = "Tab2ToolStripMenuItem"
		Me.Tab2ToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
		Me.Tab2ToolStripMenuItem.Text = "Tasavvuf konuları"
		'
		'Tab3ToolStripMenuItem
		'
		Me.Tab3ToolStripMenuItem.Name = "Tab3ToolStripMenuItem"
		Me.Tab3ToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
		Me.Tab3ToolStripMenuItem.Text = "Tasavvuf terimleri sözlüğü"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(222, 6)
		'
		'PrintToolStripMenuItem
		'
		Me.PrintToolStripMenuItem.Image = My.Resources.Resources.Print
		Me.PrintToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
		Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
		Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
		Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
		Me.PrintToolStripMenuItem.Text = "&Yazdır"
		'
		'PrintPreviewToolStripMenuItem
		'
		Me.PrintPreviewToolStripMenuItem.Enabled = False
		Me.PrintPreviewToolStripMenuItem.Image = My.Resources.Resources.PrintPreview
		Me.PrintPreviewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
		Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
		Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
		Me.PrintPreviewToolStripMenuItem.Text = "Print Pre&view"
		'
		'ToolStripSeparator3
		'
		Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
		Me.ToolStripSeparator3.Size = New System.Drawing.Size(222, 6)
		'
		'ExitToolStripMenuItem
		'
		Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
		Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
		Me.ExitToolStripMenuItem.Text = "&Çıkış"
		'
		'EditToolStripMenuItem
		'
		Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator5, Me.SelectAllToolStripMenuItem})
		Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
		Me.EditToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
		Me.EditToolStripMenuItem.Text = "Düzen"
		'
		'CutToolStripMenuItem
		'
		Me.CutToolStripMenuItem.Enabled = False
		Me.CutToolStripMenuItem.Image = My.Resources.Resources.Cut
		Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
		Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
		Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
		Me.CutToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
		Me.CutToolStripMenuItem.Text = "Kes"
		'
		'CopyToolStripMenuItem
		'
		Me.CopyToolStripMenuItem.Image = My.Resources.Resources.Copy
		Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
		Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
		Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
		Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
		Me.CopyToolStripMenuItem.Text = "Kopyala"
		'
		'PasteToolStripMenuItem
		'
		Me.PasteToolStripMenuItem.Enabled = False
		Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
		Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
		Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
		Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
		Me.PasteToolStripMenuItem.Text = "Yapıştır"
		'
		'ToolStripSeparator5
		'
		Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
		Me.ToolStripSeparator5.Size = New System.Drawing.Size(192, 6)
		'
		'SelectAllToolStripMenuItem
		'
		Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
		Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
		Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
		Me.SelectAllToolStripMenuItem.Text = "Tümünü seç"
		'
		'ViewToolStripMenuItem
		'
		Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem, Me.FoldersToolStripMenuItem, Me.ToolStripSeparator21, Me.YazıBoyutuToolStripMenuItem, Me.ToolStripSeparator7, Me.SeceneklerToolStripMenuItem})
		Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
		Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
		Me.ViewToolStripMenuItem.Text = "Görünüm"
		'
		'ToolBarToolStripMenuItem
		'
		Me.ToolBarToolStripMenuItem.Checked = True
		Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
		Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
		Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
		Me.ToolBarToolStripMenuItem.Text = "Araç çubuğu"
		'
		'StatusBarToolStripMenuItem
		'
		Me.StatusBarToolStripMenuItem.Checked = True
		Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
		Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
		Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
		Me.StatusBarToolStripMenuItem.Text = "Durum çubuğu"
		'
		'FoldersToolStripMenuItem
		'
		Me.FoldersToolStripMenuItem.Checked = True
		Me.FoldersToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
		Me.FoldersToolStripMenuItem.Name = "FoldersToolStripMenuItem"
		Me.FoldersToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
		Me.FoldersToolStripMenuItem.Text = "Dizin"
		'
		'ToolStripSeparator21
		'
		Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
		Me.ToolStripSeparator21.Size = New System.Drawing.Size(197, 6)
		'
		'YazıBoyutuToolStripMenuItem
		'
		Me.YazıBoyutuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FS32pt, Me.FS24pt, Me.FS16pt, Me.FS12pt, Me.FS8pt})
		Me.YazıBoyutuToolStripMenuItem.Name = "YazıBoyutuToolStripMenuItem"
		Me.YazıBoyutuToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
		Me.YazıBoyutuToolStripMenuItem.Text = "Yazı Boyutu"
		'
		'FS32pt
		'
		Me.FS32pt.Name = "FS32pt"
		Me.FS32pt.Size = New System.Drawing.Size(177, 22)
		Me.FS32pt.Text = "En büyük (32pt)"
		'
		'FS24pt
		'
		Me.FS24pt.Name = "FS24pt"
		Me.FS24pt.Size = New System.Drawing.Size(177, 22)
		Me.FS24pt.Text = "Büyük (24pt)"
		'
		'FS16pt
		'
		Me.FS16pt.Name = "FS16pt"
		Me.FS16pt.Size = New System.Drawing.Size(177, 22)
		Me.FS16pt.Text = "Orta (16 pt)"
		'
		'FS12pt
		'
		Me.FS12pt.Name = "FS12pt"
		Me.FS12pt.Size = New System.Drawing.Size(177, 22)
		Me.FS12pt.Text = "Küçük (12pt)"
		'
		'FS8pt
		'
		Me.FS8pt.Name = "FS8pt"
		Me.FS8pt.Size = New System.Drawing.Size(177, 22)
		Me.FS8pt.Text = "En küçük (8pt)"
		'
		'ToolStripSeparator7
		'
		Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
		Me.ToolStripSeparator7.Size = New System.Drawing.Size(197, 6)
		'
		'SeceneklerToolStripMenuItem
		'
		Me.SeceneklerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VW1W, Me.VW1B, Me.VW2B})
		Me.SeceneklerToolStripMenuItem.Name = "SeceneklerToolStripMenuItem"
		Me.SeceneklerToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
		Me.SeceneklerToolStripMenuItem.Text = "Görünüm seçenekleri"
		'
		'VW1W
		'
		Me.VW1W.Name = "VW1W"
		Me.VW1W.Size = New System.Drawing.Size(255, 22)
		Me.VW1W.Text = "Gündüz"
		'
		'VW1B
		'
		Me.VW1B.Name = "VW1B"
		Me.VW1B.Size = New System.Drawing.Size(255, 22)
		Me.VW1B.Text = "Gece"
		'
		'VW2B
		'
		Me.VW2B.Name = "VW2B"
		Me.VW2B.Size = New System.Drawing.Size(255, 22)
		Me.VW2B.Text = "Dinamik görünüm (siyah zemin)"
		Me.VW2B.Visible = False
		'
		'ToolsToolStripMenuItem
		'
		Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UpdAyetler, Me.UpdKonular, Me.TasavvufTerimleriniGuncelleToolStripMenuItem, Me.ToolStripSeparator13, Me.UpdAll})
		Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
		Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(95, 20)
		Me.ToolsToolStripMenuItem.Text = "Güncellemeler"
		'
		'UpdAyetler
		'
		Me.UpdAyetler.Name = "UpdAyetler"
		Me.UpdAyetler.Size = New System.Drawing.Size(239, 22)
		Me.UpdAyetler.Text = "Ayetlerin meallerini güncelle"
		'
		'UpdKonular
		'
		Me.UpdKonular.Name = "UpdKonular"
		Me.UpdKonular.Size = New System.Drawing.Size(239, 22)
		Me.UpdKonular.Text = "Tasavvuf konularını güncelle"
		'
		'TasavvufTerimleriniGuncelleToolStripMenuItem
		'
		Me.TasavvufTerimleriniGuncelleToolStripMenuItem.Name = "TasavvufTerimleriniGuncelleToolStripMenuItem"
		Me.TasavvufTerimleriniGuncelleToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
		Me.TasavvufTerimleriniGuncelleToolStripMenuItem.Text = "Tasavvuf terimlerini güncelle"
		'
		'ToolStripSeparator13
		'
		Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
		Me.ToolStripSeparator13.Size = New System.Drawing.Size(236, 6)
		'
		'UpdAll
		'
		Me.UpdAll.Name = "UpdAll"
		Me.UpdAll.Size = New System.Drawing.Size(239, 22)
		Me.UpdAll.Text = "Tümünü Güncelle"
		'
		'HelpToolStripMenuItem
		'
		Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.ToolStripSeparator25, Me.MnuKelimeKelimeKuranMealiContact, Me.ToolStripSeparator12, Me.MnuKelimeKelimeKuranMealiWeb, Me.ToolStripSeparator26, Me.MnuAbout})
		Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
		Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
		Me.HelpToolStripMenuItem.Text = "Yardım"
		'
		'ContentsToolStripMenuItem
		'
		Me.ContentsToolStripMenuItem.Image = My.Resources.Resources.HelpIndex
		Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
		Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
		Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
		Me.ContentsToolStripMenuItem.Text = "Yardım konuları"
		'
		'ToolStripSeparator25
		'
		Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
		Me.ToolStripSeparator25.Size = New System.Drawing.Size(276, 6)
		'
		'MnuKelimeKelimeKuranMealiContact
		'
		Me.MnuKelimeKelimeKuranMealiContact.Image = My.Resources.Resources.ContactUs
		Me.MnuKelimeKelimeKuranMealiContact.Name = "MnuKelimeKelimeKuranMealiContact"
		Me.MnuKelimeKelimeKuranMealiContact.Size = New System.Drawing.Size(279, 22)
		Me.MnuKelimeKelimeKuranMealiContact.Text = "Bize ulaşın (on-line)"
		'
		'ToolStripSeparator12
		'
		Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
		Me.ToolStripSeparator12.Size = New System.Drawing.Size(276, 6)
		'
		'MnuKelimeKelimeKuranMealiWeb
		'
		Me.MnuKelimeKelimeKuranMealiWeb.Image = My.Resources.Resources.Search
		Me.MnuKelimeKelimeKuranMealiWeb.Name = "MnuKelimeKelimeKuranMealiWeb"
		Me.MnuKelimeKelimeKuranMealiWeb.Size = New System.Drawing.Size(279, 22)
		Me.MnuKelimeKelimeKuranMealiWeb.Text = "www.meal-sitesi.example web sitesi"
		'
		'ToolStripSeparator26
		'
		Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
		Me.ToolStripSeparator26.Size = New System.Drawing.Size(276, 6)
		'
		'MnuAbout
		'
		Me.MnuAbout.Image = My.Resources.Resources.Dunya
		Me.MnuAbout.Name = "MnuAbout"
		Me.MnuAbout.Size = New System.Drawing.Size(279, 22)
		Me.MnuAbout.Text = "Kelime Kelime Kur'an Meali hakkında"
		'
		'ToolStripContainer
		'
		'
		'ToolStripContainer.BottomToolStripPanel
		'
		Me.ToolStripContainer.BottomToolStripPanel.Controls.Add(Me.StatusStrip)
		'
		'ToolStripContainer.ContentPanel
		'
		Me.ToolStripContainer.ContentPanel.Controls.Add(Me.SplitContALL)
		Me.ToolStripContainer.ContentPanel.Size = New System.Drawing.Size(892, 344)
		Me.ToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ToolStripContainer.Location = New System.Drawing.Point(0, 0)
		Me.ToolStripContainer.Name = "ToolStripContainer"
		Me.ToolStripContainer.Size = New System.Drawing.Size(892, 451)
		Me.ToolStripContainer.TabIndex = 7
		Me.ToolStripContainer.Text = "ToolStripContainer1"
		'
		'ToolStripContainer.TopToolStripPanel
		'
		Me.ToolStripContainer.TopToolStripPanel.Controls.Add(Me.MenuStrip)
		Me.ToolStripContainer.TopToolStripPanel.Controls.Add(Me.UstIkonluMenu)
		'
		'SplitContALL
		'
		Me.SplitContALL.BackColor = System.Drawing.SystemColors.MenuBar
		Me.SplitContALL.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContALL.Location = New System.Drawing.Point(0, 0)
		Me.SplitContALL.Name = "SplitContALL"
		'
		'SplitContALL.Panel1
		'
		Me.SplitContALL.Panel1.BackColor = System.Drawing.SystemColors.MenuBar
		Me.SplitContALL.Panel1.Controls.Add(Me.TreeView)
		Me.SplitContALL.Panel1.Controls.Add(Me.SekmeKontrol)
		Me.SplitContALL.Panel1MinSize = 100
		'
		'SplitContALL.Panel2
		'
		Me.SplitContALL.Panel2.BackColor = System.Drawing.SystemColors.MenuBar
		Me.SplitContALL.Panel2.Controls.Add(Me.SplitContRight)
		Me.SplitContALL.Panel2MinSize = 100
		Me.SplitContALL.Size = New System.Drawing.Size(892, 344)
		Me.SplitContALL.SplitterDistance = 282
		Me.SplitContALL.TabIndex = 0
		Me.SplitContALL.Text = "SplitContainer1"
		'
		'TreeView
		'
		Me.TreeView.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TreeView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
		Me.TreeView.Location = New System.Drawing.Point(0, 25)
		Me.TreeView.Name = "TreeView"
		Me.TreeView.ShowLines = False
		Me.TreeView.Size = New System.Drawing.Size(282, 319)
		Me.TreeView.TabIndex = 24
		'
		'SekmeKontrol
		'
		Me.SekmeKontrol.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tab1ToolStrip, Me.ToolStripSeparator2, Me.Sorting19, Me.SortingAZ, Me.ToolStripSeparator11, Me.Tab2ToolStrip, Me.Tab3ToolStrip, Me.Tab4ToolStrip})
		Me.SekmeKontrol.Location = New System.Drawing.Point(0, 0)
		Me.SekmeKontrol.Margin = New System.Windows.Forms.Padding(2)
		Me.SekmeKontrol.Name = "SekmeKontrol"
		Me.SekmeKontrol.Size = New System.Drawing.Size(282, 25)
		Me.SekmeKontrol.TabIndex = 23
		Me.SekmeKontrol.Text = "ToolStrip2"
		'
		'Tab1ToolStrip
		'
		Me.Tab1ToolStrip.Image = My.Resources.Resources.Dunya
		Me.Tab1ToolStrip.ImageTransparentColor = System.Drawing.Color.Black
		Me.Tab1ToolStrip.Name = "Tab1ToolStrip"
		Me.Tab1ToolStrip.Size = New System.Drawing.Size(61, 22)
		Me.Tab1ToolStrip.Text = "Mealler"
		Me.Tab1ToolStrip.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
		Me.Tab1ToolStrip.ToolTipText = "Sure ve ayetleri göster"
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
		'
		'SortingAZ
		'
		Me.SortingAZ.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.SortingAZ.Image = My.Resources.Resources.ShortingAZ
		Me.SortingAZ.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.SortingAZ.Name = "SortingAZ"
		Me.SortingAZ.Size = New System.Drawing.Size(23, 22)
		Me.SortingAZ.Text = "Alfabetik sırala"
		Me.SortingAZ.ToolTipText = "Alfabetik sırala"
		'
		'Sorting19
		'
		Me.Sorting19.Checked = True
		Me.Sorting19.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Sorting19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.Sorting19.Image = My.Resources.Resources.Shorting19
		Me.Sorting19.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.Sorting19.Name = "Sorting19"
		Me.Sorting19.Size = New System.Drawing.Size(23, 22)
		Me.Sorting19.Text = "Sure numarasına göre sırala"
		Me.Sorting19.ToolTipText = "Sure numarasına göre sırala"
		'
		'ToolStripSeparator11
		'
		Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
		Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
		'
		'Tab2ToolStrip
		'
		Me.Tab2ToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.Tab2ToolStrip.Image = My.Resources.Resources.faq
		Me.Tab2ToolStrip.ImageTransparentColor = System.Drawing.Color.Black
		Me.Tab2ToolStrip.Name = "Tab2ToolStrip"
		Me.Tab2ToolStrip.Size = New System.Drawing.Size(23, 22)
		Me.Tab2ToolStrip.Text = "Konular"
		Me.Tab2ToolStrip.ToolTipText = "Tasavvuf konularını göster"
		'
		'Tab3ToolStrip
		'
		Me.Tab3ToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.Tab3ToolStrip.Image = My.Resources.Resources.Konular
		Me.Tab3ToolStrip.ImageTransparentColor = System.Drawing.Color.Black
		Me.Tab3ToolStrip.Name = "Tab3ToolStrip"
		Me.Tab3ToolStrip.Size = New System.Drawing.Size(23, 22)
		Me.Tab3ToolStrip.Text = "Tasavvuf terimleri sözlüğü"
		Me.Tab3ToolStrip.ToolTipText = "Tasavvuf terimleri sözlüğünü göster"
		'
		'Tab4ToolStrip
		'
		Me.Tab4ToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.Tab4ToolStrip.Image = My.Resources.Resources.tezekkur_mini
		Me.Tab4ToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.Tab4ToolStrip.Name = "Tab4ToolStrip"
		Me.Tab4ToolStrip.Size = New System.Drawing.Size(23, 22)
		Me.Tab4ToolStrip.Text = "Yardım"
		Me.Tab4ToolStrip.ToolTipText = "Yardım Konuları"
		'
		'SplitContRight
		'
		Me.SplitContRight.BackColor = System.Drawing.SystemColors.ControlLight
		Me.SplitContRight.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContRight.Location = New System.Drawing.Point(0, 0)
		Me.SplitContRight.Name = "SplitContRight"
		Me.SplitContRight.Orientation = System.Windows.Forms.Orientation.Horizontal
		'
		'SplitContRight.Panel1
		'
		Me.SplitContRight.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
		Me.SplitContRight.Panel1.Controls.Add(Me.RichTextBox1)
		Me.SplitContRight.Panel1.Controls.Add(Me.ToolStrip3)
		'
		'SplitContRight.Panel2
		'
		Me.SplitContRight.Panel2.Controls.Add(Me.WebBrowser1)
		Me.SplitContRight.Panel2.Controls.Add(Me.HTMLUstMenu)
		Me.SplitContRight.Size = New System.Drawing.Size(606, 344)
		Me.SplitContRight.SplitterDistance = 115
		Me.SplitContRight.SplitterWidth = 3
		Me.SplitContRight.TabIndex = 3
		'
		'RichTextBox1
		'
		Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.RichTextBox1.Location = New System.Drawing.Point(0, 25)
		Me.RichTextBox1.Name = "RichTextBox1"
		Me.RichTextBox1.Size = New System.Drawing.Size(606, 90)
		Me.RichTextBox1.TabIndex = 2
		Me.RichTextBox1.Text = ""
		'
		'ToolStrip3
		'
		Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.toolBtnBaski})
		Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
		Me.ToolStrip3.Name = "ToolStrip3"
		Me.ToolStrip3.Padding = New System.Windows.Forms.Padding(0)
		Me.ToolStrip3.Size = New System.Drawing.Size(606, 25)
		Me.ToolStrip3.TabIndex = 0
		Me.ToolStrip3.Text = "ToolStrip3"
		'
		'ToolStripLabel1
		'
		Me.ToolStripLabel1.Name = "ToolStripLabel1"
		Me.ToolStripLabel1.Size = New System.Drawing.Size(85, 22)
		Me.ToolStripLabel1.Text = "Matbaya Hazırlık"
		'
		'toolBtnBaski
		'
		Me.toolBtnBaski.Image = My.Resources.Resources.Forward
		Me.toolBtnBaski.ImageTransparentColor = System.Drawing.Color.Black
		Me.toolBtnBaski.Name = "toolBtnBaski"
		Me.toolBtnBaski.Size = New System.Drawing.Size(97, 22)
		Me.toolBtnBaski.Text = "Baskıya hazırla"
		Me.toolBtnBaski.ToolTipText = "Baskıya hazırla"
		'
		'WebBrowser1
		'
		Me.WebBrowser1.AccessibleDescription = "WebBrowser1"
		Me.WebBrowser1.AccessibleName = "WebBrowser1"
		Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
		Me.WebBrowser1.Location = New System.Drawing.Point(0, 25)
		Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
		Me.WebBrowser1.Name = "WebBrowser1"
		Me.WebBrowser1.ScriptErrorsSuppressed = True
		Me.WebBrowser1.Size = New System.Drawing.Size(606, 201)
		Me.WebBrowser1.TabIndex = 18
		Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
		Me.WebBrowser1.WebBrowserShortcutsEnabled = False
		'
		'HTMLUstMenu
		'
		Me.HTMLUstMenu.GripMargin = New System.Windows.Forms.Padding(1, 0, 1, 1)
		Me.HTMLUstMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsOnceki, Me.tsSonraki, Me.ToolStripSeparator20, Me.CopyToolStrip, Me.CopyAllToolStrip, Me.ToolStripSeparator17, Me.PrintToolStrip, Me.ToolStripSeparator18, Me.ToolBtnFontSize, Me.ToolStripSeparator19, Me.Lbl_1, Me.GG_UseOnly})
		Me.HTMLUstMenu.Location = New System.Drawing.Point(0, 0)
		Me.HTMLUstMenu.Name = "HTMLUstMenu"
		Me.HTMLUstMenu.Size = New System.Drawing.Size(606, 25)
		Me.HTMLUstMenu.TabIndex = 17
		Me.HTMLUstMenu.Text = "ToolStrip4"
		'
		'tsOnceki
		'
		Me.tsOnceki.Enabled = False
		Me.tsOnceki.Image = My.Resources.Resources.BackWards
		Me.tsOnceki.ImageTransparentColor = System.Drawing.Color.Black
		Me.tsOnceki.Name = "tsOnceki"
		Me.tsOnceki.Size = New System.Drawing.Size(59, 22)
		Me.tsOnceki.Text = "Önceki"
		Me.tsOnceki.ToolTipText = "Önceki"
		'
		'tsSonraki
		'
		Me.tsSonraki.Enabled = False
		Me.tsSonraki.Image = My.Resources.Resources.Forward
		Me.tsSonraki.ImageTransparentColor = System.Drawing.Color.Black
		Me.tsSonraki.Name = "tsSonraki"
		Me.tsSonraki.Size = New System.Drawing.Size(62, 22)
		Me.tsSonraki.Text = "Sonraki"
		'
		'ToolStripSeparator20
		'
		Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
		Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
		'
		'CopyToolStrip
		'
		Me.CopyToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.CopyToolStrip.Image = My.Resources.Resources.Copy
		Me.CopyToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.CopyToolStrip.Name = "CopyToolStrip"
		Me.CopyToolStrip.Size = New System.Drawing.Size(23, 22)
		Me.CopyToolStrip.Text = "CopyToolStripButton"
		Me.CopyToolStrip.ToolTipText = "Seçili alanı kopyala"
		'
		'CopyAllToolStrip
		'
		Me.CopyAllToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.CopyAllToolStrip.Image = My.Resources.Resources.CopyAll
		Me.CopyAllToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.CopyAllToolStrip.Name = "CopyAllToolStrip"
		Me.CopyAllToolStrip.Size = New System.Drawing.Size(23, 22)
		Me.CopyAllToolStrip.Text = "CopyAllToolStripButton"
		Me.CopyAllToolStrip.ToolTipText = "Sayfayı kopyala"
		'
		'ToolStripSeparator17
		'
		Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
		Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
		'
		'PrintToolStrip
		'
		Me.PrintToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.PrintToolStrip.Image = My.Resources.Resources.Print
		Me.PrintToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.PrintToolStrip.Name = "PrintToolStrip"
		Me.PrintToolStrip.Size = New System.Drawing.Size(23, 22)
		Me.PrintToolStrip.Text = "PrintToolStripButton"
		Me.PrintToolStrip.ToolTipText = "Sayfayı yazdır"
		'
		'ToolStripSeparator18
		'
		Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
		Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
		'
		'ToolBtnFontSize
		'
		Me.ToolBtnFontSize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.ToolBtnFontSize.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FS32pt2, Me.FS24pt2, Me.FS16pt2, Me.FS12pt2, Me.FS8pt2})
		Me.ToolBtnFontSize.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.ToolBtnFontSize.Name = "ToolBtnFontSize"
		Me.ToolBtnFontSize.Size = New System.Drawing.Size(75, 25)
		Me.ToolBtnFontSize.Text = "Yazı Boyutu"
		'
		'FS32pt2
		'
		Me.FS32pt2.Name = "FS32pt2"
		Me.FS32pt2.Size = New System.Drawing.Size(162, 22)
		Me.FS32pt2.Text = "En büyük (32pt)"
		'
		'FS24pt2
		'
		Me.FS24pt2.Name = "FS24pt2"
		Me.FS24pt2.Size = New System.Drawing.Size(162, 22)
		Me.FS24pt2.Text = "Büyük (24pt)"
		'
		'FS16pt2
		'
		Me.FS16pt2.Name = "FS16pt2"
		Me.FS16pt2.Size = New System.Drawing.Size(162, 22)
		Me.FS16pt2.Text = "Orta (16 pt)"
		'
		'FS12pt2
		'
		Me.FS12pt2.Name = "FS12pt2"
		Me.FS12pt2.Size = New System.Drawing.Size(162, 22)
		Me.FS12pt2.Text = "Küçük (12pt)"
		'
		'FS8pt2
		'
		Me.FS8pt2.Name = "FS8pt2"
		Me.FS8pt2.Size = New System.Drawing.Size(162, 22)
		Me.FS8pt2.Text = "En küçük (8pt)"
		'
		'ToolStripSeparator19
		'
		Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
		Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
		'
		'Lbl_1
		'
		Me.Lbl_1.Name = "Lbl_1"
		Me.Lbl_1.Size = New System.Drawing.Size(10, 22)
		Me.Lbl_1.Text = " "
		'
		'GG_UseOnly
		'
		Me.GG_UseOnly.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.GG_UseOnly.Image = My.Resources.Resources.Forward
		Me.GG_UseOnly.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.GG_UseOnly.Name = "GG_UseOnly"
		Me.GG_UseOnly.Size = New System.Drawing.Size(23, 22)
		Me.GG_UseOnly.Text = "GG_UseOnly"
		Me.GG_UseOnly.Visible = False
		'
		'UstIkonluMenu
		'
		Me.UstIkonluMenu.Dock = System.Windows.Forms.DockStyle.None
		Me.UstIkonluMenu.Font = New System.Drawing.Font("Tahoma", 9.5!, System.Drawing.FontStyle.Bold)
		Me.UstIkonluMenu.ImageScalingSize = New System.Drawing.Size(32, 32)
		Me.UstIkonluMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FolderToolStripButton, Me.ToolStripSeparator10, Me.BtnSetDarkness, Me.ToolStripSeparator15, Me.ARAPic_GGUseOnly, Me.SearchBox, Me.btnSearchTR, Me.btnSearchAll, Me.ToolStripSeparator9, Me.ToolStripSeparator14, Me.DownloadAllButton, Me.ToolStripSeparator8, Me.btnWhatIsNew, Me.ToolStripSeparator27, Me.btnYardim, Me.ToolStripSeparator30, Me.btnMatba})
		Me.UstIkonluMenu.Location = New System.Drawing.Point(0, 24)
		Me.UstIkonluMenu.Name = "UstIkonluMenu"
		Me.UstIkonluMenu.Size = New System.Drawing.Size(892, 55)
		Me.UstIkonluMenu.Stretch = True
		Me.UstIkonluMenu.TabIndex = 1
		'
		'FolderToolStripButton
		'
		Me.FolderToolStripButton.Checked = True
		Me.FolderToolStripButton.CheckState = System.Windows.Forms.CheckState.Checked
		Me.FolderToolStripButton.Image = My.Resources.Resources.FoldersOpened
		Me.FolderToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
		Me.FolderToolStripButton.Name = "FolderToolStripButton"
		Me.FolderToolStripButton.Size = New System.Drawing.Size(42, 52)
		Me.FolderToolStripButton.Text = "Dizin"
		Me.FolderToolStripButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.FolderToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.FolderToolStripButton.ToolTipText = "Dizini göster/gizle"
		'
		'ToolStripSeparator10
		'
		Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
		Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 55)
		'
		'BtnSetDarkness
		'
		Me.BtnSetDarkness.AutoSize = False
		Me.BtnSetDarkness.Image = My.Resources.Resources.clock2
		Me.BtnSetDarkness.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.BtnSetDarkness.Name = "BtnSetDarkness"
		Me.BtnSetDarkness.Size = New System.Drawing.Size(60, 52)
		Me.BtnSetDarkness.Text = "Gece"
		Me.BtnSetDarkness.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'ToolStripSeparator15
		'
		Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
		Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 55)
		'
		'ARAPic_GGUseOnly
		'
		Me.ARAPic_GGUseOnly.Image = My.Resources.Resources.Find
		Me.ARAPic_GGUseOnly.Name = "ARAPic_GGUseOnly"
		Me.ARAPic_GGUseOnly.Size = New System.Drawing.Size(37, 52)
		Me.ARAPic_GGUseOnly.Text = "ARA"
		Me.ARAPic_GGUseOnly.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'SearchBox
		'
		Me.SearchBox.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.SearchBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
		Me.SearchBox.ForeColor = System.Drawing.SystemColors.Highlight
		Me.SearchBox.Name = "SearchBox"
		Me.SearchBox.Size = New System.Drawing.Size(120, 55)
		Me.SearchBox.Text = "aranan kelime"
		'
		'btnSearchTR
		'
		Me.btnSearchTR.Font = New System.Drawing.Font("Tahoma", 9.5!, System.Drawing.FontStyle.Bold)
		Me.btnSearchTR.Image = My.Resources.Resources.Search_2
		Me.btnSearchTR.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnSearchTR.Name = "btnSearchTR"
		Me.btnSearchTR.Size = New System.Drawing.Size(82, 52)
		Me.btnSearchTR.Text = "Ara (Meal)"
		Me.btnSearchTR.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.btnSearchTR.ToolTipText = "Sadece Türkçe meallerde ara"
		'
		'btnSearchAll
		'
		Me.btnSearchAll.Font = New System.Drawing.Font("Tahoma", 9.5!, System.Drawing.FontStyle.Bold)
		Me.btnSearchAll.Image = My.Resources.Resources.Search_2
		Me.btnSearchAll.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnSearchAll.Name = "btnSearchAll"
		Me.btnSearchAll.Size = New System.Drawing.Size(86, 52)
		Me.btnSearchAll.Text = "Ara (Tümü)"
		Me.btnSearchAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.btnSearchAll.ToolTipText = "Hem Türkçe meallerde hem Latince okunuşlarda ara"
		'
		'ToolStripSeparator9
		'
		Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
		Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 55)
		'
		'ToolStripSeparator14
		'
		Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
		Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 55)
		'
		'DownloadAllButton
		'
		Me.DownloadAllButton.Image = My.Resources.Resources.down
		Me.DownloadAllButton.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.DownloadAllButton.Name = "DownloadAllButton"
		Me.DownloadAllButton.Size = New System.Drawing.Size(65, 52)
		Me.DownloadAllButton.Text = "Güncelle"
		Me.DownloadAllButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.DownloadAllButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.DownloadAllButton.ToolTipText = "Tüm bilgileri güncelle"
		'
		'ToolStripSeparator8
		'
		Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
		Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 55)
		'
		'btnWhatIsNew
		'
		Me.btnWhatIsNew.Image = My.Resources.Resources.Submit
		Me.btnWhatIsNew.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnWhatIsNew.Name = "btnWhatIsNew"
		Me.btnWhatIsNew.Size = New System.Drawing.Size(83, 52)
		Me.btnWhatIsNew.Text = "Neler yeni?"
		Me.btnWhatIsNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.btnWhatIsNew.ToolTipText = "Internetten on-line olarak www.meal-sitesi.example sitesindeki yeniliklerin sayfasına ulaş" & _
	"ın."
		'
		'ToolStripSeparator27
		'
		Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
		Me.ToolStripSeparator27.Size = New System.Drawing.Size(6, 55)
		'
		'btnYardim
		'
		Me.btnYardim.Image = My.Resources.Resources.help_tezekkur
		Me.btnYardim.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnYardim.Name = "btnYardim"
		Me.btnYardim.Size = New System.Drawing.Size(57, 52)
		Me.btnYardim.Text = "Yardım"
		Me.btnYardim.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'ToolStripSeparator30
		'
		Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
		Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 55)
		'
		'btnMatba
		'
		Me.btnMatba.Image = My.Resources.Resources.Submit
		Me.btnMatba.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnMatba.Name = "btnMatba"
		Me.btnMatba.Size = New System.Drawing.Size(61, 52)
		Me.btnMatba.Text = "Matbaa"
		Me.btnMatba.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.btnMatba.Visible = False
		'
		'ToolStripSeparator16
		'
		Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
		Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 6)
		'
		'WebBrowser1SagMenu
		'
		Me.WebBrowser1SagMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_Search, Me.ToolStripSeparator6, Me.TS_SelAll, Me.ToolStripSeparator24, Me.TS_Copy, Me.TS_CopyAll, Me.ToolStripSeparator22, Me.YazdırToolStripMenuItem, Me.ToolStripSeparator23, Me.TS_Print, Me.ToolStripSeparator29, Me.TS_ViewSource})
		Me.WebBrowser1SagMenu.Name = "WebBrowser1Menu"
		Me.WebBrowser1SagMenu.Size = New System.Drawing.Size(164, 188)
		'
		'TS_Search
		'
		Me.TS_Search.Image = My.Resources.Resources.Search
		Me.TS_Search.Name = "TS_Search"
		Me.TS_Search.Size = New System.Drawing.Size(163, 22)
		Me.TS_Search.Text = "Ara"
		'
		'ToolStripSeparator6
		'
		Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
		Me.ToolStripSeparator6.Size = New System.Drawing.Size(160, 6)
		'
		'TS_SelAll
		'
		Me.TS_SelAll.Name = "TS_SelAll"
		Me.TS_SelAll.Size = New System.Drawing.Size(163, 22)
		Me.TS_SelAll.Text = "Tümünü seç"
		'
		'ToolStripSeparator24
		'
		Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
		Me.ToolStripSeparator24.Size = New System.Drawing.Size(160, 6)
		'
		'TS_Copy
		'
		Me.TS_Copy.Image = My.Resources.Resources.Copy
		Me.TS_Copy.Name = "TS_Copy"
		Me.TS_Copy.Size = New System.Drawing.Size(163, 22)
		Me.TS_Copy.Text = "Kopyala"
		'
		'TS_CopyAll
		'
		Me.TS_CopyAll.Image = My.Resources.Resources.CopyAll
		Me.TS_CopyAll.Name = "TS_CopyAll"
		Me.TS_CopyAll.Size = New System.Drawing.Size(163, 22)
		Me.TS_CopyAll.Text = "Tümünü kopyala"
		'
		'ToolStripSeparator22
		'
		Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
		Me.ToolStripSeparator22.Size = New System.Drawing.Size(160, 6)
		'
		'YazdırToolStripMenuItem
		'
		Me.YazdırToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_FS_32, Me.TS_FS_24, Me.TS_FS_16, Me.TS_FS_12, Me.TS_FS_8})
		Me.YazdırToolStripMenuItem.Name = "YazdırToolStripMenuItem"
		Me.YazdırToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
		Me.YazdırToolStripMenuItem.Text = "Yazı Boyutu"
		'
		'TS_FS_32
		'
		Me.TS_FS_32.Name = "TS_FS_32"
		Me.TS_FS_32.Size = New System.Drawing.Size(168, 22)
		Me.TS_FS_32.Text = "En büyük (32  pt)"
		'
		'TS_FS_24
		'
		Me.TS_FS_24.Name = "TS_FS_24"
		Me.TS_FS_24.Size = New System.Drawing.Size(168, 22)
		Me.TS_FS_24.Text = "Büyük (24 pt)"
		'
		'TS_FS_16
		'
		Me.TS_FS_16.Checked = True
		Me.TS_FS_16.CheckState = System.Windows.Forms.CheckState.Checked
		Me.TS_FS_16.Name = "TS_FS_16"
		Me.TS_FS_16.Size = New System.Drawing.Size(168, 22)
		Me.TS_FS_16.Text = "Orta (16 pt)"
		'
		'TS_FS_12
		'
		Me.TS_FS_12.Name = "TS_FS_12"
		Me.TS_FS_12.Size = New System.Drawing.Size(168, 22)
		Me.TS_FS_12.Text = "Küçük (12 pt)"
		'
		'TS_FS_8
		'
		Me.TS_FS_8.Name = "TS_FS_8"
		Me.TS_FS_8.Size = New System.Drawing.Size(168, 22)
		Me.TS_FS_8.Text = "En küçük (8 pt)"
		'
		'ToolStripSeparator23
		'
		Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
		Me.ToolStripSeparator23.Size = New System.Drawing.Size(160, 6)
		'
		'TS_Print
		'
		Me.TS_Print.Image = My.Resources.Resources.Print2
		Me.TS_Print.Name = "TS_Print"
		Me.TS_Print.Size = New System.Drawing.Size(163, 22)
		Me.TS_Print.Text = "Yazdır"
		'
		'ToolStripSeparator29
		'
		Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
		Me.ToolStripSeparator29.Size = New System.Drawing.Size(160, 6)
		'
		'TS_ViewSource
		'
		Me.TS_ViewSource.Name = "TS_ViewSource"
		Me.TS_ViewSource.Size = New System.Drawing.Size(163, 22)
		Me.TS_ViewSource.Text = "Kaynağı Göster"
		Me.TS_ViewSource.Visible = False
		'
		'ToolStripSeparator28
		'
		Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
		Me.ToolStripSeparator28.Size = New System.Drawing.Size(6, 6)
		'
		'RichTextSagMenu
		'
		Me.RichTextSagMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RTSelectAll, Me.ToolStripSeparator32, Me.RTCut, Me.RTCopy, Me.RTCopyAll, Me.RTPaste, Me.ToolStripSeparator33})
		Me.RichTextSagMenu.Name = "WebBrowser1Menu"
		Me.RichTextSagMenu.Size = New System.Drawing.Size(233, 126)
		'
		'RTSelectAll
		'
		Me.RTSelectAll.Name = "RTSelectAll"
		Me.RTSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
		Me.RTSelectAll.Size = New System.Drawing.Size(232, 22)
		Me.RTSelectAll.Text = "Tümünü seç"
		'
		'ToolStripSeparator32
		'
		Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
		Me.ToolStripSeparator32.Size = New System.Drawing.Size(229, 6)
		'
		'RTCut
		'
		Me.RTCut.Image = My.Resources.Resources.Cut
		Me.RTCut.Name = "RTCut"
		Me.RTCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
		Me.RTCut.Size = New System.Drawing.Size(232, 22)
		Me.RTCut.Text = "Kes"
		'
		'RTCopy
		'
		Me.RTCopy.Image = My.Resources.Resources.Copy
		Me.RTCopy.Name = "RTCopy"
		Me.RTCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
		Me.RTCopy.Size = New System.Drawing.Size(232, 22)
		Me.RTCopy.Text = "Kopyala"
		'
		'RTCopyAll
		'
		Me.RTCopyAll.Image = My.Resources.Resources.CopyAll
		Me.RTCopyAll.Name = "RTCopyAll"
		Me.RTCopyAll.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
		 Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
		Me.RTCopyAll.Size = New System.Drawing.Size(232, 22)
		Me.RTCopyAll.Text = "Tümünü kopyala"
		'
		'RTPaste
		'
		Me.RTPaste.Image = My.Resources.Resources.Paste
		Me.RTPaste.Name = "RTPaste"
		Me.RTPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
		Me.RTPaste.Size = New System.Drawing.Size(232, 22)
		Me.RTPaste.Text = "Yapıştır"
		'
		'ToolStripSeparator33
		'
		Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
		Me.ToolStripSeparator33.Size = New System.Drawing.Size(229, 6)
		'
		'MainExplorer
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.ControlLight
		Me.ClientSize = New System.Drawing.Size(892, 451)
		Me.Controls.Add(Me.ToolStripContainer)
		Me.HelpButton = True
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "MainExplorer"
		Me.Text = "Kelime Kelime Kuran Meali"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.StatusStrip.ResumeLayout(False)
		Me.StatusStrip.PerformLayout()
		Me.MenuStrip.ResumeLayout(False)
		Me.MenuStrip.PerformLayout()
		Me.ToolStripContainer.BottomToolStripPanel.ResumeLayout(False)
		Me.ToolStripContainer.BottomToolStripPanel.PerformLayout()
		Me.ToolStripContainer.ContentPanel.ResumeLayout(False)
		Me.ToolStripContainer.TopToolStripPanel.ResumeLayout(False)
		Me.ToolStripContainer.TopToolStripPanel.PerformLayout()
		Me.ToolStripContainer.ResumeLayout(False)
		Me.ToolStripContainer.PerformLayout()
		Me.SplitContALL.Panel1.ResumeLayout(False)
		Me.SplitContALL.Panel1.PerformLayout()
		Me.SplitContALL.Panel2.ResumeLayout(False)
		Me.SplitContALL.ResumeLayout(False)
		Me.SekmeKontrol.ResumeLayout(False)
		Me.SekmeKontrol.PerformLayout()
		Me.SplitContRight.Panel1.ResumeLayout(False)
		Me.SplitContRight.Panel1.PerformLayout()
		Me.SplitContRight.Panel2.ResumeLayout(False)
		Me.SplitContRight.Panel2.PerformLayout()
		Me.SplitContRight.ResumeLayout(False)
		Me.ToolStrip3.ResumeLayout(False)
		Me.ToolStrip3.PerformLayout()
		Me.HTMLUstMenu.ResumeLayout(False)
		Me.HTMLUstMenu.PerformLayout()
		Me.UstIkonluMenu.ResumeLayout(False)
		Me.UstIkonluMenu.PerformLayout()
		Me.WebBrowser1SagMenu.ResumeLayout(False)
		Me.RichTextSagMenu.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

#End Region


End Class
