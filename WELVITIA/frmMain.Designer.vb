Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tslblSearch = New System.Windows.Forms.ToolStripLabel()
        Me.tstxtSearch = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnYellowOrder = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnBlueOrder = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnOrangePage = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnPlacards = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnRail = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnRoad = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnTIH = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnWater = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnTable3 = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnChemical = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnUnits = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnClearSearch = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnAdvSearch = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrenchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpanishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetLanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImperialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MetricToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetUnitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HowToUseERGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContactUsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstplacardbtns = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.cmsHistory = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ERGToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnClearSearch = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnToTable3 = New System.Windows.Forms.Button()
        Me.btnBacktoGuides = New System.Windows.Forms.Button()
        Me.ppreviewGuide = New System.Windows.Forms.PrintPreviewDialog()
        Me.pdocGuide = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.pnlSearch = New System.Windows.Forms.Panel()
        Me.txtSearchCriteria = New System.Windows.Forms.TextBox()
        Me.lblAddInfo = New System.Windows.Forms.Label()
        Me.lblField = New System.Windows.Forms.Label()
        Me.rdaAnd = New System.Windows.Forms.RadioButton()
        Me.rdaOr = New System.Windows.Forms.RadioButton()
        Me.lblCriteria = New System.Windows.Forms.Label()
        Me.txtCriteria = New System.Windows.Forms.TextBox()
        Me.cmbSearchField = New System.Windows.Forms.ComboBox()
        Me.btnCloseSearch = New System.Windows.Forms.Button()
        Me.lblcmbUNTable3 = New System.Windows.Forms.Label()
        Me.cmbUNTable3 = New System.Windows.Forms.ComboBox()
        Me.ppreviewWhite = New System.Windows.Forms.PrintPreviewDialog()
        Me.pdocWhite = New System.Drawing.Printing.PrintDocument()
        Me.cmsDataGridView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiShowAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.timerSearch = New System.Windows.Forms.Timer(Me.components)
        Me.tabHistory = New System.Windows.Forms.TabPage()
        Me.trvHistory = New System.Windows.Forms.TreeView()
        Me.tabChemical = New System.Windows.Forms.TabPage()
        Me.txtChemicalInfo = New System.Windows.Forms.Label()
        Me.dgvChemical = New System.Windows.Forms.DataGridView()
        Me.tabWater = New System.Windows.Forms.TabPage()
        Me.txtInfoWaterTab = New System.Windows.Forms.Label()
        Me.dgvWater = New System.Windows.Forms.DataGridView()
        Me.tabTIH = New System.Windows.Forms.TabPage()
        Me.TIIPADInfo2 = New System.Windows.Forms.Label()
        Me.TIIPADInfo = New System.Windows.Forms.Label()
        Me.dgvTable1 = New System.Windows.Forms.DataGridView()
        Me.UcTIH2 = New WELVITIA.TIH()
        Me.tabGuidePage = New System.Windows.Forms.TabPage()
        Me.lblFootnote = New System.Windows.Forms.Label()
        Me.lblGuidePageList = New System.Windows.Forms.Label()
        Me.rtbGuidePage = New WELVITIA.RichTextBoxPrintCtrl()
        Me.lstGuidePages = New System.Windows.Forms.ListBox()
        Me.UcTIH1 = New WELVITIA.TIH()
        Me.UcGuidePageTitle1 = New WELVITIA.ucGuidePageTitle()
        Me.tabPlacards = New System.Windows.Forms.TabPage()
        Me.btnPlacards2 = New System.Windows.Forms.Button()
        Me.btnRoad3 = New System.Windows.Forms.Button()
        Me.btnRoad2 = New System.Windows.Forms.Button()
        Me.btnRail2 = New System.Windows.Forms.Button()
        Me.txtPlacardsInfo = New System.Windows.Forms.Label()
        Me.picLarge = New System.Windows.Forms.PictureBox()
        Me.lblTextLarge = New System.Windows.Forms.Label()
        Me.btnRail1 = New System.Windows.Forms.Button()
        Me.btnRoad1 = New System.Windows.Forms.Button()
        Me.btnPlacards1 = New System.Windows.Forms.Button()
        Me.pnlRoad3 = New System.Windows.Forms.Panel()
        Me.pnlRail2 = New System.Windows.Forms.Panel()
        Me.pnlRail = New System.Windows.Forms.Panel()
        Me.pnlPlacards1 = New System.Windows.Forms.Panel()
        Me.pnlRoad = New System.Windows.Forms.Panel()
        Me.pnlPlacards2 = New System.Windows.Forms.Panel()
        Me.pnlRoad2 = New System.Windows.Forms.Panel()
        Me.tabWhitePages = New System.Windows.Forms.TabPage()
        Me.lblFloat = New System.Windows.Forms.Label()
        Me.pnlTOC = New System.Windows.Forms.Panel()
        Me.lblTOC = New System.Windows.Forms.Label()
        Me.pnlDocument = New System.Windows.Forms.Panel()
        Me.txtxtDocument = New NorvoZo.TextControl()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabSearch = New System.Windows.Forms.TabPage()
        Me.txtSearchInfo = New System.Windows.Forms.Label()
        Me.dgvBlue = New System.Windows.Forms.DataGridView()
        Me.rtbPrint = New WELVITIA.RichTextBoxPrintCtrl()
        Me.tabTable3 = New System.Windows.Forms.TabPage()
        Me.lblCommonTabDisclaimer = New System.Windows.Forms.Label()
        Me.txtTable3Info = New System.Windows.Forms.Label()
        Me.dgvTable3 = New System.Windows.Forms.DataGridView()
        Me.UcTIH3 = New WELVITIA.ucTable3()
        Me.picZone = New System.Windows.Forms.PictureBox()
        Me.picIzone = New System.Windows.Forms.PictureBox()
        Me.picBLEVE = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.cmsHistory.SuspendLayout()
        Me.pnlSearch.SuspendLayout()
        Me.cmsDataGridView.SuspendLayout()
        Me.tabHistory.SuspendLayout()
        Me.tabChemical.SuspendLayout()
        CType(Me.dgvChemical, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabWater.SuspendLayout()
        CType(Me.dgvWater, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTIH.SuspendLayout()
        CType(Me.dgvTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGuidePage.SuspendLayout()
        Me.tabPlacards.SuspendLayout()
        CType(Me.picLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabWhitePages.SuspendLayout()
        Me.pnlDocument.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabSearch.SuspendLayout()
        CType(Me.dgvBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTable3.SuspendLayout()
        CType(Me.dgvTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIzone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBLEVE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslblSearch, Me.tstxtSearch, Me.ToolStripSeparator1, Me.tsbtnYellowOrder, Me.tsbtnBlueOrder, Me.tsbtnOrangePage, Me.tsbtnPlacards, Me.tsbtnRail, Me.tsbtnRoad, Me.tsbtnTIH, Me.tsbtnWater, Me.tsbtnTable3, Me.tsbtnChemical, Me.ToolStripSeparator2, Me.tsbtnUnits, Me.tsbtnClearSearch, Me.tsbtnAdvSearch})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(961, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tslblSearch
        '
        Me.tslblSearch.Name = "tslblSearch"
        Me.tslblSearch.Size = New System.Drawing.Size(42, 22)
        Me.tslblSearch.Text = "Search"
        '
        'tstxtSearch
        '
        Me.tstxtSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tstxtSearch.Name = "tstxtSearch"
        Me.tstxtSearch.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbtnYellowOrder
        '
        Me.tsbtnYellowOrder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnYellowOrder.Image = CType(resources.GetObject("tsbtnYellowOrder.Image"), System.Drawing.Image)
        Me.tsbtnYellowOrder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnYellowOrder.Name = "tsbtnYellowOrder"
        Me.tsbtnYellowOrder.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnYellowOrder.Text = "ToolStripButton3"
        '
        'tsbtnBlueOrder
        '
        Me.tsbtnBlueOrder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnBlueOrder.Image = CType(resources.GetObject("tsbtnBlueOrder.Image"), System.Drawing.Image)
        Me.tsbtnBlueOrder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnBlueOrder.Name = "tsbtnBlueOrder"
        Me.tsbtnBlueOrder.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnBlueOrder.Text = "ToolStripButton1"
        '
        'tsbtnOrangePage
        '
        Me.tsbtnOrangePage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnOrangePage.Image = CType(resources.GetObject("tsbtnOrangePage.Image"), System.Drawing.Image)
        Me.tsbtnOrangePage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnOrangePage.Name = "tsbtnOrangePage"
        Me.tsbtnOrangePage.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnOrangePage.Text = "ToolStripButton1"
        '
        'tsbtnPlacards
        '
        Me.tsbtnPlacards.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnPlacards.Image = CType(resources.GetObject("tsbtnPlacards.Image"), System.Drawing.Image)
        Me.tsbtnPlacards.ImageTransparentColor = System.Drawing.Color.White
        Me.tsbtnPlacards.Name = "tsbtnPlacards"
        Me.tsbtnPlacards.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnPlacards.Text = "ToolStripButton2"
        Me.tsbtnPlacards.ToolTipText = "Table of Placards"
        '
        'tsbtnRail
        '
        Me.tsbtnRail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnRail.Image = CType(resources.GetObject("tsbtnRail.Image"), System.Drawing.Image)
        Me.tsbtnRail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRail.Name = "tsbtnRail"
        Me.tsbtnRail.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnRail.Text = "ToolStripButton1"
        '
        'tsbtnRoad
        '
        Me.tsbtnRoad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnRoad.Image = CType(resources.GetObject("tsbtnRoad.Image"), System.Drawing.Image)
        Me.tsbtnRoad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnRoad.Name = "tsbtnRoad"
        Me.tsbtnRoad.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnRoad.Text = "ToolStripButton1"
        '
        'tsbtnTIH
        '
        Me.tsbtnTIH.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnTIH.Image = CType(resources.GetObject("tsbtnTIH.Image"), System.Drawing.Image)
        Me.tsbtnTIH.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnTIH.Name = "tsbtnTIH"
        Me.tsbtnTIH.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnTIH.Text = "ToolStripButton1"
        '
        'tsbtnWater
        '
        Me.tsbtnWater.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnWater.Image = CType(resources.GetObject("tsbtnWater.Image"), System.Drawing.Image)
        Me.tsbtnWater.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnWater.Name = "tsbtnWater"
        Me.tsbtnWater.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnWater.Text = "ToolStripButton2"
        '
        'tsbtnTable3
        '
        Me.tsbtnTable3.Image = My.Resources.Resources.tsbtnTable3
        Me.tsbtnTable3.Name = "tsbtnTable3"
        Me.tsbtnTable3.Size = New System.Drawing.Size(23, 22)
        '
        'tsbtnChemical
        '
        Me.tsbtnChemical.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnChemical.Image = CType(resources.GetObject("tsbtnChemical.Image"), System.Drawing.Image)
        Me.tsbtnChemical.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnChemical.Name = "tsbtnChemical"
        Me.tsbtnChemical.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnChemical.Text = "ToolStripButton1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbtnUnits
        '
        Me.tsbtnUnits.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnUnits.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.tsbtnUnits.ForeColor = System.Drawing.Color.Blue
        Me.tsbtnUnits.Image = CType(resources.GetObject("tsbtnUnits.Image"), System.Drawing.Image)
        Me.tsbtnUnits.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnUnits.Name = "tsbtnUnits"
        Me.tsbtnUnits.Size = New System.Drawing.Size(40, 22)
        Me.tsbtnUnits.Text = "Metric"
        '
        'tsbtnClearSearch
        '
        Me.tsbtnClearSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnClearSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.tsbtnClearSearch.ForeColor = System.Drawing.Color.Blue
        Me.tsbtnClearSearch.Image = CType(resources.GetObject("tsbtnClearSearch.Image"), System.Drawing.Image)
        Me.tsbtnClearSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnClearSearch.Name = "tsbtnClearSearch"
        Me.tsbtnClearSearch.Size = New System.Drawing.Size(51, 22)
        Me.tsbtnClearSearch.Text = "Show All"
        '
        'tsbtnAdvSearch
        '
        Me.tsbtnAdvSearch.CheckOnClick = True
        Me.tsbtnAdvSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnAdvSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.tsbtnAdvSearch.ForeColor = System.Drawing.Color.Blue
        Me.tsbtnAdvSearch.Image = CType(resources.GetObject("tsbtnAdvSearch.Image"), System.Drawing.Image)
        Me.tsbtnAdvSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAdvSearch.Name = "tsbtnAdvSearch"
        Me.tsbtnAdvSearch.Size = New System.Drawing.Size(95, 22)
        Me.tsbtnAdvSearch.Text = "Advanced Search"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.LanguageToolStripMenuItem, Me.UnitsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(961, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(99, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(99, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem, Me.FrenchToolStripMenuItem, Me.SpanishToolStripMenuItem, Me.SetLanguageToolStripMenuItem})
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.LanguageToolStripMenuItem.Text = "&Language"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.EnglishToolStripMenuItem.Text = "&English"
        '
        'FrenchToolStripMenuItem
        '
        Me.FrenchToolStripMenuItem.Name = "FrenchToolStripMenuItem"
        Me.FrenchToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.FrenchToolStripMenuItem.Text = "&French"
        '
        'SpanishToolStripMenuItem
        '
        Me.SpanishToolStripMenuItem.Name = "SpanishToolStripMenuItem"
        Me.SpanishToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.SpanishToolStripMenuItem.Text = "&Spanish"
        '
        'SetLanguageToolStripMenuItem
        '
        Me.SetLanguageToolStripMenuItem.Name = "SetLanguageToolStripMenuItem"
        Me.SetLanguageToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.SetLanguageToolStripMenuItem.Text = "Set &Default"
        '
        'UnitsToolStripMenuItem
        '
        Me.UnitsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImperialToolStripMenuItem, Me.MetricToolStripMenuItem, Me.SetUnitsToolStripMenuItem})
        Me.UnitsToolStripMenuItem.Name = "UnitsToolStripMenuItem"
        Me.UnitsToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.UnitsToolStripMenuItem.Text = "&Units"
        '
        'ImperialToolStripMenuItem
        '
        Me.ImperialToolStripMenuItem.Name = "ImperialToolStripMenuItem"
        Me.ImperialToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.ImperialToolStripMenuItem.Text = "&Imperial"
        '
        'MetricToolStripMenuItem
        '
        Me.MetricToolStripMenuItem.Name = "MetricToolStripMenuItem"
        Me.MetricToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.MetricToolStripMenuItem.Text = "&Metric"
        '
        'SetUnitsToolStripMenuItem
        '
        Me.SetUnitsToolStripMenuItem.Enabled = False
        Me.SetUnitsToolStripMenuItem.Name = "SetUnitsToolStripMenuItem"
        Me.SetUnitsToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.SetUnitsToolStripMenuItem.Text = "Set &Default"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HowToUseERGToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ContactUsToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'HowToUseERGToolStripMenuItem
        '
        Me.HowToUseERGToolStripMenuItem.Name = "HowToUseERGToolStripMenuItem"
        Me.HowToUseERGToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.HowToUseERGToolStripMenuItem.Text = "&How to Use ERG"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'ContactUsToolStripMenuItem
        '
        Me.ContactUsToolStripMenuItem.Name = "ContactUsToolStripMenuItem"
        Me.ContactUsToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ContactUsToolStripMenuItem.Text = "Contact Us"
        '
        'imglstplacardbtns
        '
        Me.imglstplacardbtns.ImageStream = CType(resources.GetObject("imglstplacardbtns.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstplacardbtns.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstplacardbtns.Images.SetKeyName(0, "placards1")
        Me.imglstplacardbtns.Images.SetKeyName(1, "placards2")
        Me.imglstplacardbtns.Images.SetKeyName(2, "rail")
        Me.imglstplacardbtns.Images.SetKeyName(3, "road")
        Me.imglstplacardbtns.Images.SetKeyName(4, "placards1old")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "selvaza.gif")
        Me.ImageList1.Images.SetKeyName(1, "blue.gif")
        Me.ImageList1.Images.SetKeyName(2, "yellow.gif")
        Me.ImageList1.Images.SetKeyName(3, "orange.gif")
        Me.ImageList1.Images.SetKeyName(4, "rail.gif")
        Me.ImageList1.Images.SetKeyName(5, "road.gif")
        Me.ImageList1.Images.SetKeyName(6, "tih.gif")
        Me.ImageList1.Images.SetKeyName(7, "water.gif")
        Me.ImageList1.Images.SetKeyName(8, "chemical.gif")
        Me.ImageList1.Images.SetKeyName(9, "blank.gif")
        Me.ImageList1.Images.SetKeyName(10, "Find_s.gif")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 783)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(961, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(300, 16)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(120, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(120, 17)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'cmsHistory
        '
        Me.cmsHistory.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDelete})
        Me.cmsHistory.Name = "cmsHistory"
        Me.cmsHistory.Size = New System.Drawing.Size(108, 26)
        '
        'tsmiDelete
        '
        Me.tsmiDelete.Name = "tsmiDelete"
        Me.tsmiDelete.Size = New System.Drawing.Size(107, 22)
        Me.tsmiDelete.Text = "Delete"
        '
        'btnClearSearch
        '
        Me.btnClearSearch.Location = New System.Drawing.Point(83, 132)
        Me.btnClearSearch.Name = "btnClearSearch"
        Me.btnClearSearch.Size = New System.Drawing.Size(69, 23)
        Me.btnClearSearch.TabIndex = 8
        Me.btnClearSearch.Text = "Clear"
        Me.ERGToolTip.SetToolTip(Me.btnClearSearch, "Delete all criteria")
        Me.btnClearSearch.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(9, 132)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(68, 23)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.Text = "Add"
        Me.ERGToolTip.SetToolTip(Me.btnAdd, "Include in Search Criteria")
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnToTable3
        '
        Me.btnToTable3.BackColor = System.Drawing.Color.Silver
        Me.btnToTable3.Location = New System.Drawing.Point(141, 172)
        Me.btnToTable3.Name = "btnToTable3"
        Me.btnToTable3.Size = New System.Drawing.Size(298, 23)
        Me.btnToTable3.TabIndex = 17
        Me.btnToTable3.Text = "Back to Emergency Response Guides"
        Me.ERGToolTip.SetToolTip(Me.btnToTable3, "Include in Search Criteria")
        Me.btnToTable3.UseVisualStyleBackColor = False
        '
        'btnBacktoGuides
        '
        Me.btnBacktoGuides.BackColor = System.Drawing.Color.Silver
        Me.btnBacktoGuides.Location = New System.Drawing.Point(76, 568)
        Me.btnBacktoGuides.Name = "btnBacktoGuides"
        Me.btnBacktoGuides.Size = New System.Drawing.Size(296, 23)
        Me.btnBacktoGuides.TabIndex = 16
        Me.btnBacktoGuides.Text = "Back to Emergency Response Guides"
        Me.btnBacktoGuides.UseVisualStyleBackColor = False
        '
        'ppreviewGuide
        '
        Me.ppreviewGuide.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ppreviewGuide.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ppreviewGuide.ClientSize = New System.Drawing.Size(398, 298)
        Me.ppreviewGuide.Document = Me.pdocGuide
        Me.ppreviewGuide.Enabled = True
        Me.ppreviewGuide.Icon = CType(resources.GetObject("ppreviewGuide.Icon"), System.Drawing.Icon)
        Me.ppreviewGuide.Name = "PrintPreviewDialog1"
        Me.ppreviewGuide.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.pdocGuide
        Me.PrintDialog1.UseEXDialog = True
        '
        'pnlSearch
        '
        Me.pnlSearch.BackColor = System.Drawing.Color.Silver
        Me.pnlSearch.Controls.Add(Me.txtSearchCriteria)
        Me.pnlSearch.Controls.Add(Me.lblAddInfo)
        Me.pnlSearch.Controls.Add(Me.lblField)
        Me.pnlSearch.Controls.Add(Me.btnClearSearch)
        Me.pnlSearch.Controls.Add(Me.rdaAnd)
        Me.pnlSearch.Controls.Add(Me.rdaOr)
        Me.pnlSearch.Controls.Add(Me.lblCriteria)
        Me.pnlSearch.Controls.Add(Me.txtCriteria)
        Me.pnlSearch.Controls.Add(Me.btnAdd)
        Me.pnlSearch.Controls.Add(Me.cmbSearchField)
        Me.pnlSearch.Controls.Add(Me.btnCloseSearch)
        Me.pnlSearch.Location = New System.Drawing.Point(3, 52)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(164, 703)
        Me.pnlSearch.TabIndex = 6
        Me.pnlSearch.Visible = False
        '
        'txtSearchCriteria
        '
        Me.txtSearchCriteria.Location = New System.Drawing.Point(4, 194)
        Me.txtSearchCriteria.Multiline = True
        Me.txtSearchCriteria.Name = "txtSearchCriteria"
        Me.txtSearchCriteria.ReadOnly = True
        Me.txtSearchCriteria.Size = New System.Drawing.Size(157, 506)
        Me.txtSearchCriteria.TabIndex = 12
        '
        'lblAddInfo
        '
        Me.lblAddInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddInfo.ForeColor = System.Drawing.Color.Blue
        Me.lblAddInfo.Location = New System.Drawing.Point(3, 160)
        Me.lblAddInfo.Name = "lblAddInfo"
        Me.lblAddInfo.Size = New System.Drawing.Size(158, 29)
        Me.lblAddInfo.TabIndex = 11
        Me.lblAddInfo.Text = "Press ENTER for results."
        Me.lblAddInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblField
        '
        Me.lblField.AutoSize = True
        Me.lblField.Location = New System.Drawing.Point(6, 59)
        Me.lblField.Name = "lblField"
        Me.lblField.Size = New System.Drawing.Size(29, 13)
        Me.lblField.TabIndex = 10
        Me.lblField.Text = "Field"
        '
        'rdaAnd
        '
        Me.rdaAnd.AutoSize = True
        Me.rdaAnd.Location = New System.Drawing.Point(82, 107)
        Me.rdaAnd.Name = "rdaAnd"
        Me.rdaAnd.Size = New System.Drawing.Size(44, 17)
        Me.rdaAnd.TabIndex = 7
        Me.rdaAnd.Text = "And"
        Me.rdaAnd.UseVisualStyleBackColor = True
        '
        'rdaOr
        '
        Me.rdaOr.AutoSize = True
        Me.rdaOr.Checked = True
        Me.rdaOr.Location = New System.Drawing.Point(23, 107)
        Me.rdaOr.Name = "rdaOr"
        Me.rdaOr.Size = New System.Drawing.Size(36, 17)
        Me.rdaOr.TabIndex = 6
        Me.rdaOr.TabStop = True
        Me.rdaOr.Text = "Or"
        Me.rdaOr.UseVisualStyleBackColor = True
        '
        'lblCriteria
        '
        Me.lblCriteria.AutoSize = True
        Me.lblCriteria.Location = New System.Drawing.Point(3, 12)
        Me.lblCriteria.Name = "lblCriteria"
        Me.lblCriteria.Size = New System.Drawing.Size(68, 13)
        Me.lblCriteria.TabIndex = 5
        Me.lblCriteria.Text = "Search Term"
        '
        'txtCriteria
        '
        Me.txtCriteria.Location = New System.Drawing.Point(3, 30)
        Me.txtCriteria.Name = "txtCriteria"
        Me.txtCriteria.Size = New System.Drawing.Size(157, 20)
        Me.txtCriteria.TabIndex = 4
        '
        'cmbSearchField
        '
        Me.cmbSearchField.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchField.FormattingEnabled = True
        Me.cmbSearchField.Location = New System.Drawing.Point(3, 77)
        Me.cmbSearchField.Name = "cmbSearchField"
        Me.cmbSearchField.Size = New System.Drawing.Size(157, 21)
        Me.cmbSearchField.TabIndex = 2
        '
        'btnCloseSearch
        '
        Me.btnCloseSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseSearch.Location = New System.Drawing.Point(142, 2)
        Me.btnCloseSearch.Name = "btnCloseSearch"
        Me.btnCloseSearch.Size = New System.Drawing.Size(18, 17)
        Me.btnCloseSearch.TabIndex = 0
        Me.btnCloseSearch.Text = "X"
        Me.btnCloseSearch.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCloseSearch.UseVisualStyleBackColor = True
        '
        'lblcmbUNTable3
        '
        Me.lblcmbUNTable3.AutoSize = True
        Me.lblcmbUNTable3.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.lblcmbUNTable3.Location = New System.Drawing.Point(428, 340)
        Me.lblcmbUNTable3.Name = "lblcmbUNTable3"
        Me.lblcmbUNTable3.Size = New System.Drawing.Size(23, 13)
        Me.lblcmbUNTable3.TabIndex = 11
        Me.lblcmbUNTable3.Text = "UN"
        '
        'cmbUNTable3
        '
        Me.cmbUNTable3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUNTable3.FormattingEnabled = True
        Me.cmbUNTable3.Location = New System.Drawing.Point(448, 337)
        Me.cmbUNTable3.Name = "cmbUNTable3"
        Me.cmbUNTable3.Size = New System.Drawing.Size(62, 21)
        Me.cmbUNTable3.TabIndex = 2
        '
        'ppreviewWhite
        '
        Me.ppreviewWhite.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ppreviewWhite.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ppreviewWhite.ClientSize = New System.Drawing.Size(398, 298)
        Me.ppreviewWhite.Document = Me.pdocWhite
        Me.ppreviewWhite.Enabled = True
        Me.ppreviewWhite.Icon = CType(resources.GetObject("ppreviewWhite.Icon"), System.Drawing.Icon)
        Me.ppreviewWhite.Name = "ppreviewWhite"
        Me.ppreviewWhite.Visible = False
        '
        'cmsDataGridView
        '
        Me.cmsDataGridView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiShowAll, Me.tsmiRefresh})
        Me.cmsDataGridView.Name = "cmsRefresh"
        Me.cmsDataGridView.Size = New System.Drawing.Size(183, 48)
        '
        'tsmiShowAll
        '
        Me.tsmiShowAll.Name = "tsmiShowAll"
        Me.tsmiShowAll.Size = New System.Drawing.Size(182, 22)
        Me.tsmiShowAll.Text = "ToolStripMenuItem1"
        '
        'tsmiRefresh
        '
        Me.tsmiRefresh.Name = "tsmiRefresh"
        Me.tsmiRefresh.Size = New System.Drawing.Size(182, 22)
        Me.tsmiRefresh.Text = "ToolStripMenuItem1"
        '
        'tabHistory
        '
        Me.tabHistory.BackColor = System.Drawing.Color.Transparent
        Me.tabHistory.Controls.Add(Me.trvHistory)
        Me.tabHistory.Location = New System.Drawing.Point(4, 22)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.Size = New System.Drawing.Size(790, 707)
        Me.tabHistory.TabIndex = 5
        Me.tabHistory.Tag = "history"
        Me.tabHistory.Text = "History"
        Me.tabHistory.UseVisualStyleBackColor = True
        '
        'trvHistory
        '
        Me.trvHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvHistory.ImageIndex = 0
        Me.trvHistory.ImageList = Me.ImageList1
        Me.trvHistory.Location = New System.Drawing.Point(8, 3)
        Me.trvHistory.Name = "trvHistory"
        Me.trvHistory.SelectedImageIndex = 0
        Me.trvHistory.Size = New System.Drawing.Size(779, 671)
        Me.trvHistory.TabIndex = 0
        '
        'tabChemical
        '
        Me.tabChemical.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.tabChemical.Controls.Add(Me.txtChemicalInfo)
        Me.tabChemical.Controls.Add(Me.dgvChemical)
        Me.tabChemical.Location = New System.Drawing.Point(4, 22)
        Me.tabChemical.Name = "tabChemical"
        Me.tabChemical.Size = New System.Drawing.Size(790, 707)
        Me.tabChemical.TabIndex = 4
        Me.tabChemical.Tag = "chemical"
        Me.tabChemical.Text = "Chemical Warfare"
        '
        'txtChemicalInfo
        '
        Me.txtChemicalInfo.AutoSize = True
        Me.txtChemicalInfo.BackColor = System.Drawing.Color.Transparent
        Me.txtChemicalInfo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtChemicalInfo.ForeColor = System.Drawing.Color.Black
        Me.txtChemicalInfo.Location = New System.Drawing.Point(128, 684)
        Me.txtChemicalInfo.Name = "txtChemicalInfo"
        Me.txtChemicalInfo.Size = New System.Drawing.Size(128, 19)
        Me.txtChemicalInfo.TabIndex = 17
        Me.txtChemicalInfo.Text = "txtChemicalInfo"
        '
        'dgvChemical
        '
        Me.dgvChemical.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvChemical.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvChemical.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvChemical.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvChemical.Location = New System.Drawing.Point(132, 22)
        Me.dgvChemical.Name = "dgvChemical"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvChemical.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvChemical.Size = New System.Drawing.Size(717, 659)
        Me.dgvChemical.TabIndex = 0
        '
        'tabWater
        '
        Me.tabWater.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.tabWater.Controls.Add(Me.txtInfoWaterTab)
        Me.tabWater.Controls.Add(Me.dgvWater)
        Me.tabWater.Location = New System.Drawing.Point(4, 22)
        Me.tabWater.Name = "tabWater"
        Me.tabWater.Size = New System.Drawing.Size(790, 707)
        Me.tabWater.TabIndex = 3
        Me.tabWater.Tag = "water"
        Me.tabWater.Text = "Water Reactive"
        Me.tabWater.ToolTipText = "Water Reactive Materials"
        '
        'txtInfoWaterTab
        '
        Me.txtInfoWaterTab.AutoSize = True
        Me.txtInfoWaterTab.BackColor = System.Drawing.Color.Transparent
        Me.txtInfoWaterTab.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtInfoWaterTab.ForeColor = System.Drawing.Color.Black
        Me.txtInfoWaterTab.Location = New System.Drawing.Point(3, 684)
        Me.txtInfoWaterTab.Name = "txtInfoWaterTab"
        Me.txtInfoWaterTab.Size = New System.Drawing.Size(128, 19)
        Me.txtInfoWaterTab.TabIndex = 16
        Me.txtInfoWaterTab.Text = "txtInfoWaterTab"
        '
        'dgvWater
        '
        Me.dgvWater.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvWater.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvWater.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWater.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvWater.Location = New System.Drawing.Point(3, 3)
        Me.dgvWater.Name = "dgvWater"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvWater.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvWater.Size = New System.Drawing.Size(776, 678)
        Me.dgvWater.TabIndex = 0
        '
        'tabTIH
        '
        Me.tabTIH.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.tabTIH.Controls.Add(Me.TIIPADInfo2)
        Me.tabTIH.Controls.Add(Me.TIIPADInfo)
        Me.tabTIH.Controls.Add(Me.dgvTable1)
        Me.tabTIH.Controls.Add(Me.UcTIH2)
        Me.tabTIH.Location = New System.Drawing.Point(4, 22)
        Me.tabTIH.Name = "tabTIH"
        Me.tabTIH.Size = New System.Drawing.Size(790, 707)
        Me.tabTIH.TabIndex = 2
        Me.tabTIH.Tag = "tih"
        Me.tabTIH.Text = "TIIPAD"
        Me.tabTIH.ToolTipText = "Table of Initial Isolation and Protective Action Distances"
        '
        'TIIPADInfo2
        '
        Me.TIIPADInfo2.AutoSize = True
        Me.TIIPADInfo2.BackColor = System.Drawing.Color.Transparent
        Me.TIIPADInfo2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TIIPADInfo2.ForeColor = System.Drawing.Color.Black
        Me.TIIPADInfo2.Location = New System.Drawing.Point(538, 669)
        Me.TIIPADInfo2.Name = "TIIPADInfo2"
        Me.TIIPADInfo2.Size = New System.Drawing.Size(86, 16)
        Me.TIIPADInfo2.TabIndex = 15
        Me.TIIPADInfo2.Text = "Double-click"
        '
        'TIIPADInfo
        '
        Me.TIIPADInfo.AutoSize = True
        Me.TIIPADInfo.BackColor = System.Drawing.Color.Transparent
        Me.TIIPADInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TIIPADInfo.ForeColor = System.Drawing.Color.Black
        Me.TIIPADInfo.Location = New System.Drawing.Point(5, 669)
        Me.TIIPADInfo.Name = "TIIPADInfo"
        Me.TIIPADInfo.Size = New System.Drawing.Size(269, 16)
        Me.TIIPADInfo.TabIndex = 14
        Me.TIIPADInfo.Text = "* Please also consult Table 3 for this material"
        '
        'dgvTable1
        '
        Me.dgvTable1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTable1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvTable1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTable1.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvTable1.Location = New System.Drawing.Point(8, 116)
        Me.dgvTable1.MultiSelect = False
        Me.dgvTable1.Name = "dgvTable1"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTable1.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTable1.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvTable1.Size = New System.Drawing.Size(940, 550)
        Me.dgvTable1.TabIndex = 1
        '
        'UcTIH2
        '
        Me.UcTIH2.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.UcTIH2.ChangeUnit = "METRIC"
        Me.UcTIH2.DangerousGood = Nothing
        Me.UcTIH2.IZoneVisible = False
        Me.UcTIH2.Location = New System.Drawing.Point(8, 3)
        Me.UcTIH2.Name = "UcTIH2"
        Me.UcTIH2.ShowParent = False
        Me.UcTIH2.ShowTIH = False
        Me.UcTIH2.Size = New System.Drawing.Size(940, 113)
        Me.UcTIH2.TabIndex = 0
        Me.UcTIH2.UnmodifiedName = Nothing
        Me.UcTIH2.ZoneVisible = False
        '
        'tabGuidePage
        '
        Me.tabGuidePage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabGuidePage.Controls.Add(Me.btnToTable3)
        Me.tabGuidePage.Controls.Add(Me.lblFootnote)
        Me.tabGuidePage.Controls.Add(Me.lblGuidePageList)
        Me.tabGuidePage.Controls.Add(Me.rtbGuidePage)
        Me.tabGuidePage.Controls.Add(Me.lstGuidePages)
        Me.tabGuidePage.Controls.Add(Me.UcTIH1)
        Me.tabGuidePage.Controls.Add(Me.UcGuidePageTitle1)
        Me.tabGuidePage.Location = New System.Drawing.Point(4, 22)
        Me.tabGuidePage.Name = "tabGuidePage"
        Me.tabGuidePage.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGuidePage.Size = New System.Drawing.Size(790, 707)
        Me.tabGuidePage.TabIndex = 1
        Me.tabGuidePage.Tag = "guidepage"
        Me.tabGuidePage.Text = "Emergency Response Guides"
        '
        'lblFootnote
        '
        Me.lblFootnote.AutoSize = True
        Me.lblFootnote.BackColor = System.Drawing.Color.White
        Me.lblFootnote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFootnote.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFootnote.Location = New System.Drawing.Point(132, 663)
        Me.lblFootnote.Name = "lblFootnote"
        Me.lblFootnote.Size = New System.Drawing.Size(564, 18)
        Me.lblFootnote.TabIndex = 12
        Me.lblFootnote.Text = "*For information on ""Compatibility Group"" letters, refer to the Glossary section." &
    ""
        '
        'lblGuidePageList
        '
        Me.lblGuidePageList.AutoSize = True
        Me.lblGuidePageList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGuidePageList.Location = New System.Drawing.Point(6, 11)
        Me.lblGuidePageList.Name = "lblGuidePageList"
        Me.lblGuidePageList.Size = New System.Drawing.Size(79, 13)
        Me.lblGuidePageList.TabIndex = 10
        Me.lblGuidePageList.Text = "Guide Pages"
        '
        'rtbGuidePage
        '
        Me.rtbGuidePage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rtbGuidePage.BackColor = System.Drawing.Color.White
        Me.rtbGuidePage.Location = New System.Drawing.Point(132, 315)
        Me.rtbGuidePage.Name = "rtbGuidePage"
        Me.rtbGuidePage.ReadOnly = True
        Me.rtbGuidePage.RightMargin = 685
        Me.rtbGuidePage.Size = New System.Drawing.Size(650, 328)
        Me.rtbGuidePage.TabIndex = 11
        Me.rtbGuidePage.Text = ""
        '
        'lstGuidePages
        '
        Me.lstGuidePages.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstGuidePages.FormattingEnabled = True
        Me.lstGuidePages.Location = New System.Drawing.Point(6, 30)
        Me.lstGuidePages.Name = "lstGuidePages"
        Me.lstGuidePages.Size = New System.Drawing.Size(120, 628)
        Me.lstGuidePages.TabIndex = 9
        '
        'UcTIH1
        '
        Me.UcTIH1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UcTIH1.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.UcTIH1.ChangeUnit = "METRIC"
        Me.UcTIH1.DangerousGood = Nothing
        Me.UcTIH1.ID = ""
        Me.UcTIH1.IZoneVisible = False
        Me.UcTIH1.LargeIsolate = ""
        Me.UcTIH1.LargeProtectDay = ""
        Me.UcTIH1.LargeProtectNight = ""
        Me.UcTIH1.Location = New System.Drawing.Point(132, 6)
        Me.UcTIH1.Name = "UcTIH1"
        Me.UcTIH1.ShowParent = False
        Me.UcTIH1.ShowTIH = True
        Me.UcTIH1.ShowWater = False
        Me.UcTIH1.Size = New System.Drawing.Size(564, 157)
        Me.UcTIH1.SmallIsolate = ""
        Me.UcTIH1.SmallProtectDay = ""
        Me.UcTIH1.SmallProtectNight = ""
        Me.UcTIH1.TabIndex = 8
        Me.UcTIH1.UnmodifiedName = Nothing
        Me.UcTIH1.ZoneVisible = False
        '
        'UcGuidePageTitle1
        '
        Me.UcGuidePageTitle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UcGuidePageTitle1.Location = New System.Drawing.Point(132, 227)
        Me.UcGuidePageTitle1.Name = "UcGuidePageTitle1"
        Me.UcGuidePageTitle1.Size = New System.Drawing.Size(728, 82)
        Me.UcGuidePageTitle1.TabIndex = 5
        '
        'tabPlacards
        '
        Me.tabPlacards.BackColor = System.Drawing.Color.Transparent
        Me.tabPlacards.Controls.Add(Me.btnPlacards2)
        Me.tabPlacards.Controls.Add(Me.btnRoad3)
        Me.tabPlacards.Controls.Add(Me.btnRoad2)
        Me.tabPlacards.Controls.Add(Me.btnRail2)
        Me.tabPlacards.Controls.Add(Me.txtPlacardsInfo)
        Me.tabPlacards.Controls.Add(Me.picLarge)
        Me.tabPlacards.Controls.Add(Me.lblTextLarge)
        Me.tabPlacards.Controls.Add(Me.btnRail1)
        Me.tabPlacards.Controls.Add(Me.btnRoad1)
        Me.tabPlacards.Controls.Add(Me.btnPlacards1)
        Me.tabPlacards.Controls.Add(Me.pnlRoad3)
        Me.tabPlacards.Controls.Add(Me.pnlRail2)
        Me.tabPlacards.Controls.Add(Me.pnlRail)
        Me.tabPlacards.Controls.Add(Me.pnlPlacards1)
        Me.tabPlacards.Controls.Add(Me.pnlRoad)
        Me.tabPlacards.Controls.Add(Me.pnlPlacards2)
        Me.tabPlacards.Controls.Add(Me.pnlRoad2)
        Me.tabPlacards.Location = New System.Drawing.Point(4, 22)
        Me.tabPlacards.Name = "tabPlacards"
        Me.tabPlacards.Size = New System.Drawing.Size(790, 707)
        Me.tabPlacards.TabIndex = 6
        Me.tabPlacards.Tag = "placards"
        Me.tabPlacards.Text = "Placards"
        Me.tabPlacards.UseVisualStyleBackColor = True
        '
        'btnPlacards2
        '
        Me.btnPlacards2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPlacards2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPlacards2.Image = My.Resources.Resources.Placards2
        Me.btnPlacards2.Location = New System.Drawing.Point(386, 508)
        Me.btnPlacards2.Name = "btnPlacards2"
        Me.btnPlacards2.Size = New System.Drawing.Size(94, 119)
        Me.btnPlacards2.TabIndex = 7
        Me.btnPlacards2.UseVisualStyleBackColor = True
        '
        'btnRoad3
        '
        Me.btnRoad3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRoad3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRoad3.Image = My.Resources.Resources.road3
        Me.btnRoad3.Location = New System.Drawing.Point(684, 508)
        Me.btnRoad3.Name = "btnRoad3"
        Me.btnRoad3.Size = New System.Drawing.Size(94, 119)
        Me.btnRoad3.TabIndex = 21
        Me.btnRoad3.UseVisualStyleBackColor = True
        '
        'btnRoad2
        '
        Me.btnRoad2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRoad2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRoad2.Image = My.Resources.Resources.Road2
        Me.btnRoad2.Location = New System.Drawing.Point(586, 508)
        Me.btnRoad2.Name = "btnRoad2"
        Me.btnRoad2.Size = New System.Drawing.Size(94, 119)
        Me.btnRoad2.TabIndex = 18
        Me.btnRoad2.UseVisualStyleBackColor = True
        '
        'btnRail2
        '
        Me.btnRail2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRail2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRail2.Image = My.Resources.Resources.Rail2
        Me.btnRail2.Location = New System.Drawing.Point(684, 383)
        Me.btnRail2.Name = "btnRail2"
        Me.btnRail2.Size = New System.Drawing.Size(94, 119)
        Me.btnRail2.TabIndex = 17
        Me.btnRail2.UseVisualStyleBackColor = True
        '
        'txtPlacardsInfo
        '
        Me.txtPlacardsInfo.AutoSize = True
        Me.txtPlacardsInfo.BackColor = System.Drawing.Color.Transparent
        Me.txtPlacardsInfo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPlacardsInfo.ForeColor = System.Drawing.Color.Black
        Me.txtPlacardsInfo.Location = New System.Drawing.Point(3, 642)
        Me.txtPlacardsInfo.Name = "txtPlacardsInfo"
        Me.txtPlacardsInfo.Size = New System.Drawing.Size(124, 19)
        Me.txtPlacardsInfo.TabIndex = 16
        Me.txtPlacardsInfo.Text = "txtPlacardsInfo"
        '
        'picLarge
        '
        Me.picLarge.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picLarge.BackColor = System.Drawing.Color.White
        Me.picLarge.Location = New System.Drawing.Point(431, 3)
        Me.picLarge.Name = "picLarge"
        Me.picLarge.Size = New System.Drawing.Size(239, 239)
        Me.picLarge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLarge.TabIndex = 1
        Me.picLarge.TabStop = False
        '
        'lblTextLarge
        '
        Me.lblTextLarge.BackColor = System.Drawing.Color.White
        Me.lblTextLarge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTextLarge.Location = New System.Drawing.Point(486, 3)
        Me.lblTextLarge.Name = "lblTextLarge"
        Me.lblTextLarge.Size = New System.Drawing.Size(461, 252)
        Me.lblTextLarge.TabIndex = 4
        Me.lblTextLarge.Visible = False
        '
        'btnRail1
        '
        Me.btnRail1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRail1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRail1.Image = My.Resources.Resources.Rail1
        Me.btnRail1.Location = New System.Drawing.Point(586, 383)
        Me.btnRail1.Name = "btnRail1"
        Me.btnRail1.Size = New System.Drawing.Size(92, 119)
        Me.btnRail1.TabIndex = 6
        Me.btnRail1.UseVisualStyleBackColor = True
        '
        'btnRoad1
        '
        Me.btnRoad1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRoad1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRoad1.Image = My.Resources.Resources.Road1
        Me.btnRoad1.Location = New System.Drawing.Point(486, 508)
        Me.btnRoad1.Name = "btnRoad1"
        Me.btnRoad1.Size = New System.Drawing.Size(94, 119)
        Me.btnRoad1.TabIndex = 5
        Me.btnRoad1.UseVisualStyleBackColor = True
        '
        'btnPlacards1
        '
        Me.btnPlacards1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPlacards1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPlacards1.Image = My.Resources.Resources.Placards1
        Me.btnPlacards1.Location = New System.Drawing.Point(486, 383)
        Me.btnPlacards1.Name = "btnPlacards1"
        Me.btnPlacards1.Size = New System.Drawing.Size(94, 119)
        Me.btnPlacards1.TabIndex = 3
        Me.btnPlacards1.UseVisualStyleBackColor = True
        '
        'pnlRoad3
        '
        Me.pnlRoad3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlRoad3.BackColor = System.Drawing.Color.White
        Me.pnlRoad3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRoad3.Location = New System.Drawing.Point(3, 3)
        Me.pnlRoad3.Name = "pnlRoad3"
        Me.pnlRoad3.Size = New System.Drawing.Size(464, 616)
        Me.pnlRoad3.TabIndex = 22
        Me.pnlRoad3.Visible = False
        '
        'pnlRail2
        '
        Me.pnlRail2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlRail2.BackColor = System.Drawing.Color.White
        Me.pnlRail2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRail2.Location = New System.Drawing.Point(3, 3)
        Me.pnlRail2.Name = "pnlRail2"
        Me.pnlRail2.Size = New System.Drawing.Size(464, 616)
        Me.pnlRail2.TabIndex = 19
        Me.pnlRail2.Visible = False
        '
        'pnlRail
        '
        Me.pnlRail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlRail.BackColor = System.Drawing.Color.White
        Me.pnlRail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRail.Location = New System.Drawing.Point(3, 3)
        Me.pnlRail.Name = "pnlRail"
        Me.pnlRail.Size = New System.Drawing.Size(464, 616)
        Me.pnlRail.TabIndex = 13
        Me.pnlRail.Visible = False
        '
        'pnlPlacards1
        '
        Me.pnlPlacards1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlPlacards1.BackColor = System.Drawing.Color.White
        Me.pnlPlacards1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPlacards1.Location = New System.Drawing.Point(3, 3)
        Me.pnlPlacards1.Name = "pnlPlacards1"
        Me.pnlPlacards1.Size = New System.Drawing.Size(464, 616)
        Me.pnlPlacards1.TabIndex = 12
        '
        'pnlRoad
        '
        Me.pnlRoad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlRoad.BackColor = System.Drawing.Color.White
        Me.pnlRoad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRoad.Location = New System.Drawing.Point(3, 3)
        Me.pnlRoad.Name = "pnlRoad"
        Me.pnlRoad.Size = New System.Drawing.Size(464, 616)
        Me.pnlRoad.TabIndex = 11
        Me.pnlRoad.Visible = False
        '
        'pnlPlacards2
        '
        Me.pnlPlacards2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlPlacards2.BackColor = System.Drawing.Color.White
        Me.pnlPlacards2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPlacards2.Location = New System.Drawing.Point(3, 3)
        Me.pnlPlacards2.Name = "pnlPlacards2"
        Me.pnlPlacards2.Size = New System.Drawing.Size(464, 616)
        Me.pnlPlacards2.TabIndex = 10
        Me.pnlPlacards2.Visible = False
        '
        'pnlRoad2
        '
        Me.pnlRoad2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlRoad2.BackColor = System.Drawing.Color.White
        Me.pnlRoad2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRoad2.Location = New System.Drawing.Point(3, 3)
        Me.pnlRoad2.Name = "pnlRoad2"
        Me.pnlRoad2.Size = New System.Drawing.Size(464, 616)
        Me.pnlRoad2.TabIndex = 20
        Me.pnlRoad2.Visible = False
        '
        'tabWhitePages
        '
        Me.tabWhitePages.BackColor = System.Drawing.Color.Transparent
        Me.tabWhitePages.Controls.Add(Me.lblFloat)
        Me.tabWhitePages.Controls.Add(Me.pnlTOC)
        Me.tabWhitePages.Controls.Add(Me.lblTOC)
        Me.tabWhitePages.Controls.Add(Me.pnlDocument)
        Me.tabWhitePages.Location = New System.Drawing.Point(4, 22)
        Me.tabWhitePages.Name = "tabWhitePages"
        Me.tabWhitePages.Size = New System.Drawing.Size(790, 707)
        Me.tabWhitePages.TabIndex = 7
        Me.tabWhitePages.Tag = "white"
        Me.tabWhitePages.Text = "Table of Contents"
        Me.tabWhitePages.UseVisualStyleBackColor = True
        '
        'lblFloat
        '
        Me.lblFloat.AutoSize = True
        Me.lblFloat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFloat.Location = New System.Drawing.Point(202, 3)
        Me.lblFloat.Name = "lblFloat"
        Me.lblFloat.Size = New System.Drawing.Size(41, 15)
        Me.lblFloat.TabIndex = 6
        Me.lblFloat.Text = "Label1"
        Me.lblFloat.Visible = False
        '
        'pnlTOC
        '
        Me.pnlTOC.AutoScroll = True
        Me.pnlTOC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTOC.Location = New System.Drawing.Point(7, 19)
        Me.pnlTOC.Name = "pnlTOC"
        Me.pnlTOC.Size = New System.Drawing.Size(288, 658)
        Me.pnlTOC.TabIndex = 5
        '
        'lblTOC
        '
        Me.lblTOC.AutoSize = True
        Me.lblTOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOC.Location = New System.Drawing.Point(5, 1)
        Me.lblTOC.Name = "lblTOC"
        Me.lblTOC.Size = New System.Drawing.Size(137, 17)
        Me.lblTOC.TabIndex = 4
        Me.lblTOC.Text = "Table of Contents"
        '
        'pnlDocument
        '
        Me.pnlDocument.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDocument.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDocument.Controls.Add(Me.txtxtDocument)
        Me.pnlDocument.Location = New System.Drawing.Point(301, 19)
        Me.pnlDocument.Name = "pnlDocument"
        Me.pnlDocument.Size = New System.Drawing.Size(481, 651)
        Me.pnlDocument.TabIndex = 8
        '
        'txtxtDocument
        '
        Me.txtxtDocument.AcceptsTab = False
        Me.txtxtDocument.AllowUndo = False
        Me.txtxtDocument.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtxtDocument.EditMode = NorvoZo.EditMode.ReadOnly
        Me.txtxtDocument.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtxtDocument.Location = New System.Drawing.Point(-1, -1)
        Me.txtxtDocument.Name = "txtxtDocument"
        Me.txtxtDocument.Size = New System.Drawing.Size(481, 651)
        Me.txtxtDocument.TabIndex = 8
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabSearch)
        Me.TabControl1.Controls.Add(Me.tabWhitePages)
        Me.TabControl1.Controls.Add(Me.tabPlacards)
        Me.TabControl1.Controls.Add(Me.tabGuidePage)
        Me.TabControl1.Controls.Add(Me.tabTIH)
        Me.TabControl1.Controls.Add(Me.tabWater)
        Me.TabControl1.Controls.Add(Me.tabTable3)
        Me.TabControl1.Controls.Add(Me.tabChemical)
        Me.TabControl1.Controls.Add(Me.tabHistory)
        Me.TabControl1.Location = New System.Drawing.Point(171, 52)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = True
        Me.TabControl1.Size = New System.Drawing.Size(798, 733)
        Me.TabControl1.TabIndex = 2
        '
        'tabSearch
        '
        Me.tabSearch.BackColor = System.Drawing.Color.Yellow
        Me.tabSearch.Controls.Add(Me.txtSearchInfo)
        Me.tabSearch.Controls.Add(Me.dgvBlue)
        Me.tabSearch.Controls.Add(Me.rtbPrint)
        Me.tabSearch.Location = New System.Drawing.Point(4, 22)
        Me.tabSearch.Name = "tabSearch"
        Me.tabSearch.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSearch.Size = New System.Drawing.Size(790, 707)
        Me.tabSearch.TabIndex = 0
        Me.tabSearch.Tag = "search"
        Me.tabSearch.Text = "Search"
        Me.tabSearch.UseVisualStyleBackColor = True
        '
        'txtSearchInfo
        '
        Me.txtSearchInfo.AutoSize = True
        Me.txtSearchInfo.BackColor = System.Drawing.Color.Transparent
        Me.txtSearchInfo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtSearchInfo.ForeColor = System.Drawing.Color.Black
        Me.txtSearchInfo.Location = New System.Drawing.Point(51, 684)
        Me.txtSearchInfo.Name = "txtSearchInfo"
        Me.txtSearchInfo.Size = New System.Drawing.Size(111, 19)
        Me.txtSearchInfo.TabIndex = 15
        Me.txtSearchInfo.Text = "txtSearchInfo"
        '
        'dgvBlue
        '
        Me.dgvBlue.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBlue.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvBlue.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBlue.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvBlue.Location = New System.Drawing.Point(55, 6)
        Me.dgvBlue.MultiSelect = False
        Me.dgvBlue.Name = "dgvBlue"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBlue.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvBlue.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBlue.Size = New System.Drawing.Size(688, 675)
        Me.dgvBlue.TabIndex = 0
        '
        'rtbPrint
        '
        Me.rtbPrint.Location = New System.Drawing.Point(0, 0)
        Me.rtbPrint.Name = "rtbPrint"
        Me.rtbPrint.Size = New System.Drawing.Size(786, 483)
        Me.rtbPrint.TabIndex = 1
        Me.rtbPrint.Text = ""
        Me.rtbPrint.Visible = False
        '
        'tabTable3
        '
        Me.tabTable3.BackColor = System.Drawing.Color.Silver
        Me.tabTable3.Controls.Add(Me.lblCommonTabDisclaimer)
        Me.tabTable3.Controls.Add(Me.btnBacktoGuides)
        Me.tabTable3.Controls.Add(Me.txtTable3Info)
        Me.tabTable3.Controls.Add(Me.dgvTable3)
        Me.tabTable3.Controls.Add(Me.cmbUNTable3)
        Me.tabTable3.Controls.Add(Me.lblcmbUNTable3)
        Me.tabTable3.Controls.Add(Me.UcTIH3)
        Me.tabTable3.Location = New System.Drawing.Point(4, 22)
        Me.tabTable3.Name = "tabTable3"
        Me.tabTable3.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTable3.Size = New System.Drawing.Size(790, 707)
        Me.tabTable3.TabIndex = 8
        Me.tabTable3.Tag = "table3"
        Me.tabTable3.Text = "Common TIH"
        '
        'lblCommonTabDisclaimer
        '
        Me.lblCommonTabDisclaimer.AutoSize = True
        Me.lblCommonTabDisclaimer.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.lblCommonTabDisclaimer.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCommonTabDisclaimer.ForeColor = System.Drawing.Color.Black
        Me.lblCommonTabDisclaimer.Location = New System.Drawing.Point(378, 572)
        Me.lblCommonTabDisclaimer.Name = "lblCommonTabDisclaimer"
        Me.lblCommonTabDisclaimer.Size = New System.Drawing.Size(14, 15)
        Me.lblCommonTabDisclaimer.TabIndex = 17
        Me.lblCommonTabDisclaimer.Text = "+"
        '
        'txtTable3Info
        '
        Me.txtTable3Info.AutoSize = True
        Me.txtTable3Info.BackColor = System.Drawing.Color.White
        Me.txtTable3Info.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTable3Info.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTable3Info.ForeColor = System.Drawing.Color.Black
        Me.txtTable3Info.Location = New System.Drawing.Point(72, 32)
        Me.txtTable3Info.MinimumSize = New System.Drawing.Size(838, 18)
        Me.txtTable3Info.Name = "txtTable3Info"
        Me.txtTable3Info.Size = New System.Drawing.Size(838, 20)
        Me.txtTable3Info.TabIndex = 15
        Me.txtTable3Info.Text = "Table 3 Info text" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'dgvTable3
        '
        Me.dgvTable3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTable3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvTable3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTable3.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgvTable3.Location = New System.Drawing.Point(76, 472)
        Me.dgvTable3.Name = "dgvTable3"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTable3.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvTable3.Size = New System.Drawing.Size(831, 90)
        Me.dgvTable3.TabIndex = 2
        '
        'UcTIH3
        '
        Me.UcTIH3.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.UcTIH3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UcTIH3.ChangeUnit = "METRIC"
        Me.UcTIH3.DangerousGood = Nothing
        Me.UcTIH3.ID = Nothing
        Me.UcTIH3.IZoneVisible = False
        Me.UcTIH3.Location = New System.Drawing.Point(72, 332)
        Me.UcTIH3.Name = "UcTIH3"
        Me.UcTIH3.ShowParent = False
        Me.UcTIH3.ShowTIH = False
        Me.UcTIH3.ShowWater = False
        Me.UcTIH3.Size = New System.Drawing.Size(838, 265)
        Me.UcTIH3.TabIndex = 1
        Me.UcTIH3.UnmodifiedName = Nothing
        Me.UcTIH3.ZoneVisible = False
        '
        'picZone
        '
        Me.picZone.BackColor = System.Drawing.Color.White
        Me.picZone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picZone.Image = CType(resources.GetObject("picZone.Image"), System.Drawing.Image)
        Me.picZone.Location = New System.Drawing.Point(8, 8)
        Me.picZone.Name = "picZone"
        Me.picZone.Size = New System.Drawing.Size(496, 232)
        Me.picZone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picZone.TabIndex = 5
        Me.picZone.TabStop = False
        Me.picZone.Visible = False
        '
        'picIzone
        '
        Me.picIzone.BackColor = System.Drawing.Color.White
        Me.picIzone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picIzone.Image = CType(resources.GetObject("picIzone.Image"), System.Drawing.Image)
        Me.picIzone.InitialImage = Nothing
        Me.picIzone.Location = New System.Drawing.Point(0, 0)
        Me.picIzone.Name = "picIzone"
        Me.picIzone.Size = New System.Drawing.Size(224, 152)
        Me.picIzone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picIzone.TabIndex = 4
        Me.picIzone.TabStop = False
        Me.picIzone.Visible = False
        '
        'picBLEVE
        '
        Me.picBLEVE.BackColor = System.Drawing.Color.White
        Me.picBLEVE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBLEVE.InitialImage = Nothing
        Me.picBLEVE.Location = New System.Drawing.Point(0, 0)
        Me.picBLEVE.Name = "picBLEVE"
        Me.picBLEVE.Size = New System.Drawing.Size(500, 500)
        Me.picBLEVE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picBLEVE.TabIndex = 4
        Me.picBLEVE.TabStop = False
        Me.picBLEVE.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(961, 805)
        Me.Controls.Add(Me.pnlSearch)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.picZone)
        Me.Controls.Add(Me.picIzone)
        Me.Controls.Add(Me.picBLEVE)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximumSize = New System.Drawing.Size(977, 844)
        Me.MinimumSize = New System.Drawing.Size(977, 844)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SELVAZA Emergency Response Guidebook 2020"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.cmsHistory.ResumeLayout(False)
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.cmsDataGridView.ResumeLayout(False)
        Me.tabHistory.ResumeLayout(False)
        Me.tabChemical.ResumeLayout(False)
        Me.tabChemical.PerformLayout()
        CType(Me.dgvChemical, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabWater.ResumeLayout(False)
        Me.tabWater.PerformLayout()
        CType(Me.dgvWater, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTIH.ResumeLayout(False)
        Me.tabTIH.PerformLayout()
        CType(Me.dgvTable1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGuidePage.ResumeLayout(False)
        Me.tabGuidePage.PerformLayout()
        Me.tabPlacards.ResumeLayout(False)
        Me.tabPlacards.PerformLayout()
        CType(Me.picLarge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabWhitePages.ResumeLayout(False)
        Me.tabWhitePages.PerformLayout()
        Me.pnlDocument.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabSearch.ResumeLayout(False)
        Me.tabSearch.PerformLayout()
        CType(Me.dgvBlue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTable3.ResumeLayout(False)
        Me.tabTable3.PerformLayout()
        CType(Me.dgvTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIzone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBLEVE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
