Imports Microsoft.VisualBasic.Logging
Imports DevExpress.XtraBars

Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(SplashScreen1), True, True)
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem45 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem47 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem48 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem49 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim DockPanel3_Container_Appearance As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.ribbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BackstageViewControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewControl()
        Me.BackstageViewClientControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.BsBrowser = New System.Windows.Forms.WebBrowser()
        Me.BackstageViewItemSeparator4 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.bsHelp = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator3 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.cmdPrintHtml = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.cmdPrinterSettings = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.cmdPrintPreview = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.cmdPageSetup = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator2 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.cmdClose = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator1 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.edMyCode = New DevExpress.XtraBars.BarEditItem()
        Me.txtMyCode = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.edMyPass = New DevExpress.XtraBars.BarEditItem()
        Me.txtMyPass = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.edMyAFM = New DevExpress.XtraBars.BarEditItem()
        Me.txtMyAfm = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.edReqAFM = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemReqAFM = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarCmdSubmit = New DevExpress.XtraBars.BarButtonItem()
        Me.OTESearchName = New DevExpress.XtraBars.BarButtonItem()
        Me.OTEName = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemOTEName = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.OTEKindOfFirm = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemOTEKindOfFirm = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.OTEArea = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryOTEArea = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.OTEInsertName = New DevExpress.XtraBars.BarButtonItem()
        Me.OTEInsertArea = New DevExpress.XtraBars.BarButtonItem()
        Me.OTEInsertKindOfFirm = New DevExpress.XtraBars.BarButtonItem()
        Me.GoogleInsertToMaps = New DevExpress.XtraBars.BarButtonItem()
        Me.GoogleInsertToSearch = New DevExpress.XtraBars.BarButtonItem()
        Me.GoogleTextNormal = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextNormal = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GoogleTextMaps = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextMaps = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GoogleSearchNormal = New DevExpress.XtraBars.BarButtonItem()
        Me.GoogleInsertToYouTube = New DevExpress.XtraBars.BarButtonItem()
        Me.GoogleTextYouTube = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextYouTube = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GoogleSearchMaps = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.cmdExportAsText = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdExportAsCsv = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdExportAsPdf = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdClipAsTable = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem8 = New DevExpress.XtraBars.BarStaticItem()
        Me.edSetSkin = New DevExpress.XtraBars.BarEditItem()
        Me.SkinComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.OTESearchKindOfFirm = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.GoogleSearchYouTube1 = New DevExpress.XtraBars.BarButtonItem()
        Me.GoogleSearchYouTube2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdSaveCode = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdPrintPreviewhtml = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdPrintHrml = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdShowPrintDialog = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdGetHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItemWait = New DevExpress.XtraBars.BarStaticItem()
        Me.cmdTaxView = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdMso = New DevExpress.XtraBars.BarButtonItem()
        Me.edRepairBrowserEmulation = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonGroup1 = New DevExpress.XtraBars.BarButtonGroup()
        Me.BarButtonGroup2 = New DevExpress.XtraBars.BarButtonGroup()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemToggleSwitch4 = New DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemToggleSwitch5 = New DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch()
        Me.BarEditItem3 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemToggleSwitch6 = New DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch()
        Me.BarCheckInternBrowsing = New DevExpress.XtraBars.BarCheckItem()
        Me.cmdHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ribbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageCompat = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemRichTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit()
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemToggleSwitch1 = New DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch()
        Me.RepositoryItemToggleSwitch2 = New DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch()
        Me.RepositoryItemToggleSwitch3 = New DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.DockPanel3 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel3_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.NewsBrowser = New System.Windows.Forms.WebBrowser()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.DockPanel1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.VGridControl1 = New DevExpress.XtraVerticalGrid.VGridControl()
        Me.DockPanel2 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel2_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.ZoomLabel = New System.Windows.Forms.Label()
        Me.ZoomTrackBarControl1 = New DevExpress.XtraEditors.ZoomTrackBarControl()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdGoBack = New System.Windows.Forms.ToolStripButton()
        Me.cmdGoFF = New System.Windows.Forms.ToolStripButton()
        Me.cmdGoHome = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextURL = New System.Windows.Forms.ToolStripTextBox()
        Me.cmdOpenBrowserProc = New System.Windows.Forms.ToolStripButton()
        Me.cmdGo = New System.Windows.Forms.ToolStripButton()
        Me.RichEditControl1 = New DevExpress.XtraRichEdit.RichEditControl()
        Me.row = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row1 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row2 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row3 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row4 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row5 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row6 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row7 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row8 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row9 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row10 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row11 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row12 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row13 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.DocumentManager1 = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.TabbedView1 = New DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.ZoomTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ribbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewControl1.SuspendLayout()
        Me.BackstageViewClientControl1.SuspendLayout()
        CType(Me.txtMyCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMyPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMyAfm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemReqAFM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemOTEName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemOTEKindOfFirm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryOTEArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextMaps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextYouTube, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SkinComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemToggleSwitch4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemToggleSwitch5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemToggleSwitch6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRichTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemToggleSwitch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemToggleSwitch2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemToggleSwitch3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel3.SuspendLayout()
        Me.DockPanel3_Container.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.DockPanel1.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.VGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel2.SuspendLayout()
        Me.DockPanel2_Container.SuspendLayout()
        CType(Me.ZoomTrackBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZoomTrackBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ribbonControl1
        '
        Me.ribbonControl1.ApplicationButtonDropDownControl = Me.BackstageViewControl1
        Me.ribbonControl1.ApplicationCaption = "Smart Search"
        Me.ribbonControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Blue
        Me.ribbonControl1.ExpandCollapseItem.Id = 0
        Me.ribbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ribbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.edMyCode, Me.BarStaticItem2, Me.BarStaticItem3, Me.edMyPass, Me.edMyAFM, Me.BarStaticItem4, Me.edReqAFM, Me.BarCmdSubmit, Me.OTESearchName, Me.OTEName, Me.OTEKindOfFirm, Me.OTEArea, Me.OTEInsertName, Me.OTEInsertArea, Me.OTEInsertKindOfFirm, Me.GoogleInsertToMaps, Me.GoogleInsertToSearch, Me.GoogleTextNormal, Me.GoogleTextMaps, Me.GoogleSearchNormal, Me.GoogleInsertToYouTube, Me.GoogleTextYouTube, Me.GoogleSearchMaps, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarSubItem1, Me.cmdExportAsText, Me.cmdExportAsCsv, Me.BarButtonItem16, Me.cmdExportAsPdf, Me.BarStaticItem8, Me.edSetSkin, Me.BarButtonItem13, Me.OTESearchKindOfFirm, Me.cmdClipAsTable, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarSubItem2, Me.GoogleSearchYouTube1, Me.GoogleSearchYouTube2, Me.BarButtonItem3, Me.cmdSaveCode, Me.BarButtonItem5, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.cmdPrintPreviewhtml, Me.cmdPrintHrml, Me.cmdShowPrintDialog, Me.BarButtonItem4, Me.BarButtonItem6, Me.BarButtonItem10, Me.cmdGetHelp, Me.BarStaticItemWait, Me.cmdTaxView, Me.cmdMso, Me.edRepairBrowserEmulation, Me.BarButtonGroup1, Me.BarButtonGroup2, Me.BarEditItem1, Me.BarEditItem2, Me.BarEditItem3, Me.BarCheckInternBrowsing, Me.cmdHelp})
        Me.ribbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.ribbonControl1.MaxItemId = 1
        Me.ribbonControl1.Name = "ribbonControl1"
        Me.ribbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage2, Me.ribbonPage1})
        Me.ribbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtMyCode, Me.txtMyPass, Me.txtMyAfm, Me.RepositoryOTEArea, Me.RepositoryItemOTEName, Me.RepositoryItemOTEKindOfFirm, Me.RepositoryItemReqAFM, Me.RepositoryItemTextNormal, Me.RepositoryItemTextMaps, Me.RepositoryItemTextYouTube, Me.SkinComboBox, Me.RepositoryItemRichTextEdit1, Me.RepositoryItemHyperLinkEdit1, Me.RepositoryItemProgressBar1, Me.RepositoryItemToggleSwitch1, Me.RepositoryItemToggleSwitch2, Me.RepositoryItemToggleSwitch3, Me.RepositoryItemToggleSwitch4, Me.RepositoryItemToggleSwitch5, Me.RepositoryItemToggleSwitch6})
        Me.ribbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2013
        Me.ribbonControl1.Size = New System.Drawing.Size(1208, 147)
        '
        'BackstageViewControl1
        '
        Me.BackstageViewControl1.BackstageViewShowRibbonItems = DevExpress.XtraBars.Ribbon.BackstageViewShowRibbonItems.All
        Me.BackstageViewControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Blue
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl1)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator4)
        Me.BackstageViewControl1.Items.Add(Me.bsHelp)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator3)
        Me.BackstageViewControl1.Items.Add(Me.cmdPrintHtml)
        Me.BackstageViewControl1.Items.Add(Me.cmdPrinterSettings)
        Me.BackstageViewControl1.Items.Add(Me.cmdPrintPreview)
        Me.BackstageViewControl1.Items.Add(Me.cmdPageSetup)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator2)
        Me.BackstageViewControl1.Items.Add(Me.cmdClose)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator1)
        Me.BackstageViewControl1.Location = New System.Drawing.Point(49, 73)
        Me.BackstageViewControl1.Name = "BackstageViewControl1"
        Me.BackstageViewControl1.Office2013StyleOptions.LeftPaneContentVerticalOffset = 62
        Me.BackstageViewControl1.Ribbon = Me.ribbonControl1
        Me.BackstageViewControl1.SelectedTab = Me.cmdPrintHtml
        Me.BackstageViewControl1.SelectedTabIndex = 3
        Me.BackstageViewControl1.ShowImage = False
        Me.BackstageViewControl1.Size = New System.Drawing.Size(285, 244)
        Me.BackstageViewControl1.Style = DevExpress.XtraBars.Ribbon.BackstageViewStyle.Office2013
        Me.BackstageViewControl1.TabIndex = 2
        Me.BackstageViewControl1.Text = "Αρχείο"
        '
        'BackstageViewClientControl1
        '
        Me.BackstageViewClientControl1.Controls.Add(Me.BsBrowser)
        Me.BackstageViewClientControl1.Location = New System.Drawing.Point(219, 63)
        Me.BackstageViewClientControl1.Name = "BackstageViewClientControl1"
        Me.BackstageViewClientControl1.Size = New System.Drawing.Size(65, 180)
        Me.BackstageViewClientControl1.TabIndex = 0
        '
        'BsBrowser
        '
        Me.BsBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BsBrowser.IsWebBrowserContextMenuEnabled = False
        Me.BsBrowser.Location = New System.Drawing.Point(0, 0)
        Me.BsBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.BsBrowser.Name = "BsBrowser"
        Me.BsBrowser.ScriptErrorsSuppressed = True
        Me.BsBrowser.Size = New System.Drawing.Size(65, 180)
        Me.BsBrowser.TabIndex = 0
        Me.BsBrowser.WebBrowserShortcutsEnabled = False
        '
        'BackstageViewItemSeparator4
        '
        Me.BackstageViewItemSeparator4.Name = "BackstageViewItemSeparator4"
        '
        'bsHelp
        '
        Me.bsHelp.Caption = "Βοήθεια"
        Me.bsHelp.CloseBackstageViewOnClick = False
        Me.bsHelp.Glyph = My.Resources.Resources.ShapeBasicsHelp
        Me.bsHelp.Name = "bsHelp"
        '
        'BackstageViewItemSeparator3
        '
        Me.BackstageViewItemSeparator3.Name = "BackstageViewItemSeparator3"
        '
        'cmdPrintHtml
        '
        Me.cmdPrintHtml.Caption = "Εκτύπωση"
        Me.cmdPrintHtml.ContentControl = Me.BackstageViewClientControl1
        Me.cmdPrintHtml.Glyph = My.Resources.Resources.FilePrintQuick
        Me.cmdPrintHtml.Name = "cmdPrintHtml"
        Me.cmdPrintHtml.Selected = True
        '
        'cmdPrinterSettings
        '
        Me.cmdPrinterSettings.Caption = "Ρυθμίσεις Εκτύπωτή"
        Me.cmdPrinterSettings.Glyph = My.Resources.Resources.ViewerPrint1
        Me.cmdPrinterSettings.Name = "cmdPrinterSettings"
        '
        'cmdPrintPreview
        '
        Me.cmdPrintPreview.Caption = "Προεπισκόπηση εκτύπωσης"
        Me.cmdPrintPreview.Glyph = My.Resources.Resources.PrintPreviewFullScreen1
        Me.cmdPrintPreview.Name = "cmdPrintPreview"
        '
        'cmdPageSetup
        '
        Me.cmdPageSetup.Caption = "Διαμόρφωση σελίδας"
        Me.cmdPageSetup.Glyph = My.Resources.Resources.PageSetupDialog
        Me.cmdPageSetup.Name = "cmdPageSetup"
        '
        'BackstageViewItemSeparator2
        '
        Me.BackstageViewItemSeparator2.Name = "BackstageViewItemSeparator2"
        '
        'cmdClose
        '
        Me.cmdClose.Caption = "Κλείσιμο εφαρμογής"
        Me.cmdClose.Glyph = My.Resources.Resources.WindowClose
        Me.cmdClose.Name = "cmdClose"
        '
        'BackstageViewItemSeparator1
        '
        Me.BackstageViewItemSeparator1.Name = "BackstageViewItemSeparator1"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Κωδικός Χρήστη:"
        Me.BarStaticItem1.Id = 4
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'edMyCode
        '
        Me.edMyCode.Edit = Me.txtMyCode
        Me.edMyCode.EditValue = ""
        Me.edMyCode.Id = 5
        Me.edMyCode.Name = "edMyCode"
        Me.edMyCode.Width = 140
        '
        'txtMyCode
        '
        Me.txtMyCode.AutoHeight = False
        Me.txtMyCode.Name = "txtMyCode"
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "Συνθηματικό Χρήστη:"
        Me.BarStaticItem2.Id = 6
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem3
        '
        Me.BarStaticItem3.Caption = "Το ΑΦΜ μου:"
        Me.BarStaticItem3.Id = 7
        Me.BarStaticItem3.Name = "BarStaticItem3"
        Me.BarStaticItem3.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'edMyPass
        '
        Me.edMyPass.Edit = Me.txtMyPass
        Me.edMyPass.Id = 8
        Me.edMyPass.Name = "edMyPass"
        Me.edMyPass.Width = 140
        '
        'txtMyPass
        '
        Me.txtMyPass.AutoHeight = False
        Me.txtMyPass.Name = "txtMyPass"
        Me.txtMyPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        '
        'edMyAFM
        '
        Me.edMyAFM.Edit = Me.txtMyAfm
        Me.edMyAFM.Id = 9
        Me.edMyAFM.Name = "edMyAFM"
        Me.edMyAFM.Width = 140
        '
        'txtMyAfm
        '
        Me.txtMyAfm.AutoHeight = False
        Me.txtMyAfm.Name = "txtMyAfm"
        '
        'BarStaticItem4
        '
        Me.BarStaticItem4.Caption = "ΑΦΜ προς Αναζήτηση"
        Me.BarStaticItem4.Id = 10
        Me.BarStaticItem4.LeftIndent = 6
        Me.BarStaticItem4.Name = "BarStaticItem4"
        Me.BarStaticItem4.TextAlignment = System.Drawing.StringAlignment.Near
        Me.BarStaticItem4.Width = 120
        '
        'edReqAFM
        '
        Me.edReqAFM.AllowRightClickInMenu = False
        Me.edReqAFM.Edit = Me.RepositoryItemReqAFM
        Me.edReqAFM.Id = 11
        Me.edReqAFM.IEBehavior = True
        Me.edReqAFM.ItemClickFireMode = DevExpress.XtraBars.BarItemEventFireMode.Immediate
        Me.edReqAFM.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F))
        Me.edReqAFM.Name = "edReqAFM"
        SuperToolTip4.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem4.Appearance.Image = My.Resources.Resources.WordArtEditTextClassic
        ToolTipTitleItem4.Appearance.Options.UseImage = True
        ToolTipTitleItem4.Image = My.Resources.Resources.WordArtEditTextClassic
        ToolTipTitleItem4.Text = " ΑΦΜ προς Αναζήτηση"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Πληκτρολογήστε ένα έγκυρο ΑΦΜ και πατήστε το πλήκτρο Enter ή το κουμπί ""Αναζήτηση"""
        ToolTipTitleItem6.Appearance.Image = My.Resources.Resources.Info
        ToolTipTitleItem6.Appearance.Options.UseImage = True
        ToolTipTitleItem6.Image = My.Resources.Resources.Info
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Μπορείτε να μεταβείτε στο πεδίο αυτό χρησιμοποιώντας το συνδυασμό πλήκτρων" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CTRL + F"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        Me.edReqAFM.SuperTip = SuperToolTip4
        Me.edReqAFM.Width = 120
        '
        'RepositoryItemReqAFM
        '
        Me.RepositoryItemReqAFM.AutoHeight = False
        Me.RepositoryItemReqAFM.Name = "RepositoryItemReqAFM"
        '
        'BarCmdSubmit
        '
        Me.BarCmdSubmit.Caption = "Αναζήτηση"
        Me.BarCmdSubmit.Glyph = My.Resources.Resources.SearchOnWeb
        Me.BarCmdSubmit.Id = 13
        Me.BarCmdSubmit.Name = "BarCmdSubmit"
        Me.BarCmdSubmit.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem9.Appearance.Image = My.Resources.Resources.SearchOnWeb
        ToolTipTitleItem9.Appearance.Options.UseImage = True
        ToolTipTitleItem9.Image = My.Resources.Resources.SearchOnWeb
        ToolTipTitleItem9.Text = "Αναζήτηση"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Αναζήτηση επιτηδευματία με βάση το ΑΦΜ του."
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        SuperToolTip8.Items.Add(ToolTipItem10)
        Me.BarCmdSubmit.SuperTip = SuperToolTip8
        '
        'OTESearchName
        '
        Me.OTESearchName.Glyph = My.Resources.Resources.WebOpenSearchPage
        Me.OTESearchName.Id = 18
        Me.OTESearchName.Name = "OTESearchName"
        ToolTipTitleItem11.Appearance.Image = My.Resources.Resources.SearchOnWeb
        ToolTipTitleItem11.Appearance.Options.UseImage = True
        ToolTipTitleItem11.Image = My.Resources.Resources.SearchOnWeb
        ToolTipTitleItem11.Text = "Αναζήτηση τηλεφώνου"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Αναζήτηση τηλεφώνικού αριθμού του επιτηδευματία με βάση την επωνυμία και την περι" &
    "οχή. "
        SuperToolTip9.Items.Add(ToolTipTitleItem11)
        SuperToolTip9.Items.Add(ToolTipItem12)
        Me.OTESearchName.SuperTip = SuperToolTip9
        '
        'OTEName
        '
        Me.OTEName.Edit = Me.RepositoryItemOTEName
        Me.OTEName.Id = 20
        Me.OTEName.Name = "OTEName"
        Me.OTEName.Width = 200
        '
        'RepositoryItemOTEName
        '
        Me.RepositoryItemOTEName.AutoHeight = False
        Me.RepositoryItemOTEName.Name = "RepositoryItemOTEName"
        '
        'OTEKindOfFirm
        '
        Me.OTEKindOfFirm.Edit = Me.RepositoryItemOTEKindOfFirm
        Me.OTEKindOfFirm.Id = 23
        Me.OTEKindOfFirm.Name = "OTEKindOfFirm"
        Me.OTEKindOfFirm.Width = 200
        '
        'RepositoryItemOTEKindOfFirm
        '
        Me.RepositoryItemOTEKindOfFirm.AutoHeight = False
        Me.RepositoryItemOTEKindOfFirm.Name = "RepositoryItemOTEKindOfFirm"
        '
        'OTEArea
        '
        Me.OTEArea.Edit = Me.RepositoryOTEArea
        Me.OTEArea.Id = 24
        Me.OTEArea.Name = "OTEArea"
        Me.OTEArea.Width = 200
        '
        'RepositoryOTEArea
        '
        Me.RepositoryOTEArea.AutoHeight = False
        Me.RepositoryOTEArea.Name = "RepositoryOTEArea"
        '
        'OTEInsertName
        '
        Me.OTEInsertName.Caption = "Επωνυμία"
        Me.OTEInsertName.Glyph = My.Resources.Resources.RightArrow2
        Me.OTEInsertName.Id = 27
        Me.OTEInsertName.Name = "OTEInsertName"
        ToolTipTitleItem13.Appearance.Image = My.Resources.Resources.SendContactMenu
        ToolTipTitleItem13.Appearance.Options.UseImage = True
        ToolTipTitleItem13.Image = My.Resources.Resources.SendContactMenu
        ToolTipTitleItem13.Text = "Συμπλήρωση Επωνυμίας στο πεδίο"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Συμπλήρωση επωνυμίας από το φύλλο δεδομένων του επιτηδευματία."
        SuperToolTip10.Items.Add(ToolTipTitleItem13)
        SuperToolTip10.Items.Add(ToolTipItem14)
        Me.OTEInsertName.SuperTip = SuperToolTip10
        '
        'OTEInsertArea
        '
        Me.OTEInsertArea.Caption = "Περιοχή"
        Me.OTEInsertArea.Glyph = My.Resources.Resources.RightArrow2
        Me.OTEInsertArea.Id = 28
        Me.OTEInsertArea.Name = "OTEInsertArea"
        ToolTipTitleItem15.Appearance.Image = My.Resources.Resources.SendContactMenu
        ToolTipTitleItem15.Appearance.Options.UseImage = True
        ToolTipTitleItem15.Image = My.Resources.Resources.SendContactMenu
        ToolTipTitleItem15.Text = "Συμπλήρωση Περιοχής στο πεδίο"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Συμπλήρωση περιοχής από το φύλλο δεδομένων του επιτηδευματία."
        SuperToolTip11.Items.Add(ToolTipTitleItem15)
        SuperToolTip11.Items.Add(ToolTipItem16)
        Me.OTEInsertArea.SuperTip = SuperToolTip11
        '
        'OTEInsertKindOfFirm
        '
        Me.OTEInsertKindOfFirm.Caption = "Είδος Επιχείρησης"
        Me.OTEInsertKindOfFirm.Glyph = My.Resources.Resources.RightArrow2
        Me.OTEInsertKindOfFirm.Id = 29
        Me.OTEInsertKindOfFirm.Name = "OTEInsertKindOfFirm"
        ToolTipTitleItem17.Appearance.Image = My.Resources.Resources.SendContactMenu
        ToolTipTitleItem17.Appearance.Options.UseImage = True
        ToolTipTitleItem17.Image = My.Resources.Resources.SendContactMenu
        ToolTipTitleItem17.Text = "Συμπλήρωση χαρακτηριστικών της κύριας δραστηριότητας στο πεδίο"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Συμπλήρωση χαρακτηριστικών της κύριας δραστηριότητας από το φύλλο δεδομένων του επ" &
    "ιτηδευματία." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip12.Items.Add(ToolTipTitleItem17)
        SuperToolTip12.Items.Add(ToolTipItem18)
        Me.OTEInsertKindOfFirm.SuperTip = SuperToolTip12
        '
        'GoogleInsertToMaps
        '
        Me.GoogleInsertToMaps.Caption = "Αναζήτηση Google Maps"
        Me.GoogleInsertToMaps.Glyph = My.Resources.Resources.RightArrow2
        Me.GoogleInsertToMaps.Id = 33
        Me.GoogleInsertToMaps.Name = "GoogleInsertToMaps"
        ToolTipTitleItem19.Appearance.Image = My.Resources.Resources.SendContactMenu
        ToolTipTitleItem19.Appearance.Options.UseImage = True
        ToolTipTitleItem19.Image = My.Resources.Resources.SendContactMenu
        ToolTipTitleItem19.Text = "Συμπλήρωση Διεύθυνσης"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Συμπλήρωση διεύθυνσης από το φύλλο δεδομένων του επιτηδευματία."
        SuperToolTip13.Items.Add(ToolTipTitleItem19)
        SuperToolTip13.Items.Add(ToolTipItem20)
        Me.GoogleInsertToMaps.SuperTip = SuperToolTip13
        '
        'GoogleInsertToSearch
        '
        Me.GoogleInsertToSearch.Caption = "Αναζήτηση Google"
        Me.GoogleInsertToSearch.Glyph = My.Resources.Resources.RightArrow2
        Me.GoogleInsertToSearch.Id = 36
        Me.GoogleInsertToSearch.Name = "GoogleInsertToSearch"
        ToolTipTitleItem21.Appearance.Image = My.Resources.Resources.SendContactMenu
        ToolTipTitleItem21.Appearance.Options.UseImage = True
        ToolTipTitleItem21.Image = My.Resources.Resources.SendContactMenu
        ToolTipTitleItem21.Text = "Συμπλήρωση Eπωνυμίας"
        ToolTipItem22.LeftIndent = 6
        ToolTipItem22.Text = "Συμπλήρωση επωνυμίας από το φύλλο δεδομένων του επιτηδευματία."
        SuperToolTip14.Items.Add(ToolTipTitleItem21)
        SuperToolTip14.Items.Add(ToolTipItem22)
        Me.GoogleInsertToSearch.SuperTip = SuperToolTip14
        '
        'GoogleTextNormal
        '
        Me.GoogleTextNormal.Edit = Me.RepositoryItemTextNormal
        Me.GoogleTextNormal.Id = 38
        Me.GoogleTextNormal.Name = "GoogleTextNormal"
        Me.GoogleTextNormal.Width = 200
        '
        'RepositoryItemTextNormal
        '
        Me.RepositoryItemTextNormal.AutoHeight = False
        Me.RepositoryItemTextNormal.Name = "RepositoryItemTextNormal"
        '
        'GoogleTextMaps
        '
        Me.GoogleTextMaps.Edit = Me.RepositoryItemTextMaps
        Me.GoogleTextMaps.Id = 39
        Me.GoogleTextMaps.Name = "GoogleTextMaps"
        Me.GoogleTextMaps.Width = 200
        '
        'RepositoryItemTextMaps
        '
        Me.RepositoryItemTextMaps.AutoHeight = False
        Me.RepositoryItemTextMaps.Name = "RepositoryItemTextMaps"
        '
        'GoogleSearchNormal
        '
        Me.GoogleSearchNormal.Glyph = My.Resources.Resources.WebOpenSearchPage
        Me.GoogleSearchNormal.Id = 45
        Me.GoogleSearchNormal.Name = "GoogleSearchNormal"
        ToolTipTitleItem23.Appearance.Image = My.Resources.Resources.SearchOnWeb
        ToolTipTitleItem23.Appearance.Options.UseImage = True
        ToolTipTitleItem23.Image = My.Resources.Resources.SearchOnWeb
        ToolTipTitleItem23.Text = "Αναζήτηση"
        ToolTipItem24.LeftIndent = 6
        ToolTipItem24.Text = "Αναζήτηση στην Google."
        SuperToolTip15.Items.Add(ToolTipTitleItem23)
        SuperToolTip15.Items.Add(ToolTipItem24)
        Me.GoogleSearchNormal.SuperTip = SuperToolTip15
        '
        'GoogleInsertToYouTube
        '
        Me.GoogleInsertToYouTube.Caption = "Αναζήτηση στο Youtube"
        Me.GoogleInsertToYouTube.Glyph = My.Resources.Resources.RightArrow2
        Me.GoogleInsertToYouTube.Id = 48
        Me.GoogleInsertToYouTube.Name = "GoogleInsertToYouTube"
        ToolTipTitleItem25.Appearance.Image = My.Resources.Resources.SendContactMenu
        ToolTipTitleItem25.Appearance.Options.UseImage = True
        ToolTipTitleItem25.Image = My.Resources.Resources.SendContactMenu
        ToolTipTitleItem25.Text = "Συμπλήρωση Επωνυμίας"
        ToolTipItem26.LeftIndent = 6
        ToolTipItem26.Text = "Συμπλήρωση επωνυμίας από το φύλλο δεδομένων του επιτηδευματία."
        SuperToolTip16.Items.Add(ToolTipTitleItem25)
        SuperToolTip16.Items.Add(ToolTipItem26)
        Me.GoogleInsertToYouTube.SuperTip = SuperToolTip16
        '
        'GoogleTextYouTube
        '
        Me.GoogleTextYouTube.Edit = Me.RepositoryItemTextYouTube
        Me.GoogleTextYouTube.Id = 49
        Me.GoogleTextYouTube.Name = "GoogleTextYouTube"
        Me.GoogleTextYouTube.Width = 200
        '
        'RepositoryItemTextYouTube
        '
        Me.RepositoryItemTextYouTube.AutoHeight = False
        Me.RepositoryItemTextYouTube.Name = "RepositoryItemTextYouTube"
        '
        'GoogleSearchMaps
        '
        Me.GoogleSearchMaps.Glyph = My.Resources.Resources.WebOpenSearchPage
        Me.GoogleSearchMaps.Id = 50
        Me.GoogleSearchMaps.Name = "GoogleSearchMaps"
        ToolTipTitleItem27.Appearance.Image = My.Resources.Resources.SearchOnWeb
        ToolTipTitleItem27.Appearance.Options.UseImage = True
        ToolTipTitleItem27.Image = My.Resources.Resources.SearchOnWeb
        ToolTipTitleItem27.Text = "Αναζήτηση"
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = "Αναζήτηση στους χάρτες της Google."
        SuperToolTip17.Items.Add(ToolTipTitleItem27)
        SuperToolTip17.Items.Add(ToolTipItem28)
        Me.GoogleSearchMaps.SuperTip = SuperToolTip17
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "BarButtonItem11"
        Me.BarButtonItem11.Id = 55
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "BarButtonItem12"
        Me.BarButtonItem12.Id = 56
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Εξαγωγή"
        Me.BarSubItem1.Glyph = My.Resources.Resources.Export
        Me.BarSubItem1.Id = 57
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cmdExportAsText, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdExportAsCsv), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdExportAsPdf), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.cmdClipAsTable, "Αντιγραφή στο πρόχειρο ως πίνακας")})
        Me.BarSubItem1.Name = "BarSubItem1"
        Me.BarSubItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        SuperToolTip18.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem29.Appearance.Image = My.Resources.Resources.Export
        ToolTipTitleItem29.Appearance.Options.UseImage = True
        ToolTipTitleItem29.Image = My.Resources.Resources.Export
        ToolTipTitleItem29.Text = "Εξαγωγή"
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = "Εξαγωγή φύλλου ιδιοτήτων του επιτηδευματία" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Επιλέξτε τη μορφή που θέλετε " &
    "να εξάγετε τα δεδομένα."
        SuperToolTip18.Items.Add(ToolTipTitleItem29)
        SuperToolTip18.Items.Add(ToolTipItem30)
        Me.BarSubItem1.SuperTip = SuperToolTip18
        '
        'cmdExportAsText
        '
        Me.cmdExportAsText.Caption = "Απλό Κείμενο"
        Me.cmdExportAsText.Glyph = My.Resources.Resources.NotepadToolExport
        Me.cmdExportAsText.Id = 58
        Me.cmdExportAsText.Name = "cmdExportAsText"
        '
        'cmdExportAsCsv
        '
        Me.cmdExportAsCsv.Caption = "CSV (Οριοθετημένο με κόμματα)"
        Me.cmdExportAsCsv.Glyph = My.Resources.Resources.SaveAsCsv
        Me.cmdExportAsCsv.Id = 59
        Me.cmdExportAsCsv.Name = "cmdExportAsCsv"
        '
        'cmdExportAsPdf
        '
        Me.cmdExportAsPdf.Caption = "PDF (*.pdf)"
        Me.cmdExportAsPdf.Glyph = My.Resources.Resources.SaveAsPDF
        Me.cmdExportAsPdf.Id = 62
        Me.cmdExportAsPdf.Name = "cmdExportAsPdf"
        '
        'cmdClipAsTable
        '
        Me.cmdClipAsTable.Caption = "BarButtonItem1"
        Me.cmdClipAsTable.Glyph = My.Resources.Resources.CopyInvitationToClipboard
        Me.cmdClipAsTable.Id = 50
        Me.cmdClipAsTable.Name = "cmdClipAsTable"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Αρχείο PDF (*.pdf)"
        Me.BarButtonItem16.Id = 61
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarStaticItem8
        '
        Me.BarStaticItem8.Caption = "Εμφάνιση και στύλ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "τ" &
    "ης Εφαρμογής"
        Me.BarStaticItem8.Id = 65
        Me.BarStaticItem8.LeftIndent = 18
        Me.BarStaticItem8.Name = "BarStaticItem8"
        Me.BarStaticItem8.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.BarStaticItem8.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'edSetSkin
        '
        Me.edSetSkin.Edit = Me.SkinComboBox
        Me.edSetSkin.Id = 66
        Me.edSetSkin.Name = "edSetSkin"
        ToolTipTitleItem31.Appearance.Image = My.Resources.Resources.OfficeExtensionsGallery
        ToolTipTitleItem31.Appearance.Options.UseImage = True
        ToolTipTitleItem31.Image = My.Resources.Resources.OfficeExtensionsGallery
        ToolTipTitleItem31.Text = "Εμφάνιση και στυλ εφαρμογής"
        ToolTipItem32.LeftIndent = 6
        ToolTipItem32.Text = "Επιλέξτε χρώμα κα σχήμα της αρεσκείας σας από την πτυσσόμενη λίστα"
        SuperToolTip19.Items.Add(ToolTipTitleItem31)
        SuperToolTip19.Items.Add(ToolTipItem32)
        Me.edSetSkin.SuperTip = SuperToolTip19
        Me.edSetSkin.Width = 200
        '
        'SkinComboBox
        '
        Me.SkinComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SkinComboBox.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Office 2010 ανοιχτό μπλέ", 1, 8), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Office 2010 ασημί", 2, 10), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Office 2010 σκούρο", 3, 9), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Office 2013", 4, 5), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Office 2013 ανοιχτό γκρι ", 5, 7), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Office 2013 σκούρο γκρί", 6, 6)})
        Me.SkinComboBox.Name = "SkinComboBox"
        Me.SkinComboBox.SmallImages = Me.ImageCollection1
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.InsertGalleryImage("customer_16x16.png", "images/people/customer_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/people/customer_16x16.png"), 0)
        Me.ImageCollection1.Images.SetKeyName(0, "customer_16x16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "bullet_green.png")
        Me.ImageCollection1.InsertGalleryImage("home_16x16.png", "images/navigation/home_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/navigation/home_16x16.png"), 2)
        Me.ImageCollection1.Images.SetKeyName(2, "home_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("currency_16x16.png", "images/miscellaneous/currency_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/miscellaneous/currency_16x16.png"), 3)
        Me.ImageCollection1.Images.SetKeyName(3, "currency_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("cancel_16x16.png", "images/actions/cancel_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/cancel_16x16.png"), 4)
        Me.ImageCollection1.Images.SetKeyName(4, "cancel_16x16.png")
        Me.ImageCollection1.Images.SetKeyName(5, "Image1.png")
        Me.ImageCollection1.Images.SetKeyName(6, "Image2.png")
        Me.ImageCollection1.Images.SetKeyName(7, "Image3.png")
        Me.ImageCollection1.Images.SetKeyName(8, "Image4.png")
        Me.ImageCollection1.Images.SetKeyName(9, "Image5.png")
        Me.ImageCollection1.Images.SetKeyName(10, "Image6.png")
        Me.ImageCollection1.InsertGalleryImage("tag_16x16.png", "images/programming/tag_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/programming/tag_16x16.png"), 11)
        Me.ImageCollection1.Images.SetKeyName(11, "tag_16x16.png")
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "BarButtonItem13"
        Me.BarButtonItem13.Id = 1
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'OTESearchKindOfFirm
        '
        Me.OTESearchKindOfFirm.Glyph = My.Resources.Resources.WebOpenSearchPage
        Me.OTESearchKindOfFirm.Id = 49
        Me.OTESearchKindOfFirm.Name = "OTESearchKindOfFirm"
        ToolTipTitleItem33.Appearance.Image = My.Resources.Resources.SearchOnWeb
        ToolTipTitleItem33.Appearance.Options.UseImage = True
        ToolTipTitleItem33.Image = My.Resources.Resources.SearchOnWeb
        ToolTipItem34.LeftIndent = 6
        ToolTipItem34.Text = "Αναζήτηση  επιχείρησης  με βάση την περιοχή και το είδος της επιχείρησης. "
        SuperToolTip20.Items.Add(ToolTipTitleItem33)
        SuperToolTip20.Items.Add(ToolTipItem34)
        Me.OTESearchKindOfFirm.SuperTip = SuperToolTip20
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 53
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 54
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.AllowRightClickInMenu = False
        Me.BarSubItem2.Glyph = My.Resources.Resources.WebOpenSearchPage
        Me.BarSubItem2.Id = 55
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GoogleSearchYouTube1), New DevExpress.XtraBars.LinkPersistInfo(Me.GoogleSearchYouTube2)})
        Me.BarSubItem2.Name = "BarSubItem2"
        ToolTipTitleItem35.Appearance.Image = My.Resources.Resources.SearchOnWeb
        ToolTipTitleItem35.Appearance.Options.UseImage = True
        ToolTipTitleItem35.Image = My.Resources.Resources.SearchOnWeb
        ToolTipTitleItem35.Text = "Αναζήτηση"
        ToolTipItem36.LeftIndent = 6
        ToolTipItem36.Text = "Αναζήτηση στο Youtube."
        SuperToolTip21.Items.Add(ToolTipTitleItem35)
        SuperToolTip21.Items.Add(ToolTipItem36)
        Me.BarSubItem2.SuperTip = SuperToolTip21
        '
        'GoogleSearchYouTube1
        '
        Me.GoogleSearchYouTube1.Caption = "Σε μορφή VideoWall"
        Me.GoogleSearchYouTube1.Glyph = My.Resources.Resources.vw
        Me.GoogleSearchYouTube1.Id = 57
        Me.GoogleSearchYouTube1.Name = "GoogleSearchYouTube1"
        '
        'GoogleSearchYouTube2
        '
        Me.GoogleSearchYouTube2.Caption = "Σε κλασσική μορφή"
        Me.GoogleSearchYouTube2.Glyph = My.Resources.Resources.youtubeicon
        Me.GoogleSearchYouTube2.Id = 58
        Me.GoogleSearchYouTube2.Name = "GoogleSearchYouTube2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "BarButtonItem3"
        Me.BarButtonItem3.Id = 1
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'cmdSaveCode
        '
        Me.cmdSaveCode.Caption = "Αποθήκευση στοιχείων"
        Me.cmdSaveCode.Glyph = My.Resources.Resources.SaveAll
        Me.cmdSaveCode.Id = 2
        Me.cmdSaveCode.Name = "cmdSaveCode"
        Me.cmdSaveCode.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem37.Appearance.Image = My.Resources.Resources.SaveAll
        ToolTipTitleItem37.Appearance.Options.UseImage = True
        ToolTipTitleItem37.Image = My.Resources.Resources.SaveAll
        ToolTipTitleItem37.Text = "Αποθήκευση στοιχείων πρόσβασης "
        ToolTipItem38.LeftIndent = 6
        ToolTipItem38.Text = "Αποθήκευση στοιχείων πρόσβασης στην  ηλεκτρονική υπηρεσία της Γενικής Γραμματείας" &
    " Πληροφοριακών Συστημάτων."
        SuperToolTip22.Items.Add(ToolTipTitleItem37)
        SuperToolTip22.Items.Add(ToolTipItem38)
        Me.cmdSaveCode.SuperTip = SuperToolTip22
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "BarButtonItem5"
        Me.BarButtonItem5.Id = 3
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "BarButtonItem7"
        Me.BarButtonItem7.Id = 5
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "BarButtonItem8"
        Me.BarButtonItem8.Id = 6
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "BarButtonItem9"
        Me.BarButtonItem9.Id = 7
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'cmdPrintPreviewhtml
        '
        Me.cmdPrintPreviewhtml.Caption = "Προεπισκόπηση εκτύπωσης"
        Me.cmdPrintPreviewhtml.Glyph = My.Resources.Resources.PrintPreviewFullScreen1
        Me.cmdPrintPreviewhtml.Id = 8
        Me.cmdPrintPreviewhtml.Name = "cmdPrintPreviewhtml"
        '
        'cmdPrintHrml
        '
        Me.cmdPrintHrml.Caption = "Εκτύπωση"
        Me.cmdPrintHrml.Glyph = My.Resources.Resources.FilePrintQuick
        Me.cmdPrintHrml.Id = 9
        Me.cmdPrintHrml.Name = "cmdPrintHrml"
        '
        'cmdShowPrintDialog
        '
        Me.cmdShowPrintDialog.Caption = "Ρυθμίσεις εκτύπωσης"
        Me.cmdShowPrintDialog.Glyph = My.Resources.Resources.OLPrintOptions
        Me.cmdShowPrintDialog.Id = 10
        Me.cmdShowPrintDialog.Name = "cmdShowPrintDialog"
        Me.cmdShowPrintDialog.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Ρυθμίσεις εκτύπωσης"
        Me.BarButtonItem4.Id = 12
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Αναίρεση"
        Me.BarButtonItem6.Id = 13
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "BarButtonItem10"
        Me.BarButtonItem10.Id = 14
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'cmdGetHelp
        '
        Me.cmdGetHelp.Caption = "Οδηγίες χρήσης της υπηρεσίας"
        Me.cmdGetHelp.Glyph = My.Resources.Resources.HelpDevResources1
        Me.cmdGetHelp.Id = 18
        Me.cmdGetHelp.Name = "cmdGetHelp"
        Me.cmdGetHelp.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem39.Appearance.Image = My.Resources.Resources.HelpDevResources
        ToolTipTitleItem39.Appearance.Options.UseImage = True
        ToolTipTitleItem39.Image = My.Resources.Resources.HelpDevResources
        ToolTipTitleItem39.Text = "Οδηγίες χρήσης της υπηρεσίας"
        ToolTipItem40.LeftIndent = 6
        ToolTipItem40.Text = "Οδηγίες χρήσης της ηλεκτρονικής υπηρεσίας της Γενικής Γραμματείας Πληροφοριακών " &
    "Συστημάτων."
        SuperToolTip23.Items.Add(ToolTipTitleItem39)
        SuperToolTip23.Items.Add(ToolTipItem40)
        Me.cmdGetHelp.SuperTip = SuperToolTip23
        '
        'BarStaticItemWait
        '
        Me.BarStaticItemWait.Caption = "Παρακαλώ περιμένετε..."
        Me.BarStaticItemWait.Id = 22
        Me.BarStaticItemWait.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.BarStaticItemWait.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarStaticItemWait.LeftIndent = 3
        Me.BarStaticItemWait.Name = "BarStaticItemWait"
        Me.BarStaticItemWait.TextAlignment = System.Drawing.StringAlignment.Near
        Me.BarStaticItemWait.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'cmdTaxView
        '
        Me.cmdTaxView.Caption = " fiscalnotes.example"
        Me.cmdTaxView.Glyph = My.Resources.Resources.fakos
        Me.cmdTaxView.Id = 23
        Me.cmdTaxView.Name = "cmdTaxView"
        Me.cmdTaxView.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'cmdMso
        '
        Me.cmdMso.Caption = "spreadsheethelp.example"
        Me.cmdMso.Glyph = My.Resources.Resources.logo1
        Me.cmdMso.Id = 24
        Me.cmdMso.Name = "cmdMso"
        Me.cmdMso.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'edRepairBrowserEmulation
        '
        Me.edRepairBrowserEmulation.Caption = "Προσαρμογή συμβατότητας του Περιηγητή"
        Me.edRepairBrowserEmulation.Glyph = My.Resources.Resources.PictureSwapTwoPictureFormat1
        Me.edRepairBrowserEmulation.Id = 25
        Me.edRepairBrowserEmulation.Name = "edRepairBrowserEmulation"
        ToolTipTitleItem41.Appearance.Image = My.Resources.Resources.PictureSwapTwoPictureFormat
        ToolTipTitleItem41.Appearance.Options.UseImage = True
        ToolTipTitleItem41.Image = My.Resources.Resources.PictureSwapTwoPictureFormat
        ToolTipTitleItem41.Text = "Προσαρμογή συμβατότητας του Περιηγητή"
        ToolTipItem42.LeftIndent = 6
        ToolTipItem42.Text = "Ενδέχεται η διαδραστικότητα στους  χάρτες της Google να είναι περιορισμένη." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Κάντε " &
    "κλικ για να τροποποιήσετε και να αποθηκεύσετε  τη ρύθμιση συμβατότητας του περιη" &
    "γητή."
        ToolTipTitleItem43.Appearance.Image = My.Resources.Resources.GroupAdminister
        ToolTipTitleItem43.Appearance.Options.UseImage = True
        ToolTipTitleItem43.Image = My.Resources.Resources.GroupAdminister
        ToolTipTitleItem43.LeftIndent = 6
        ToolTipTitleItem43.Text = "Θα πρέπει ο τρέχων λογαριασμός χρήστη να έχει δικαιώματα Διαχειριστή για να απο" &
    "θηκευτεί η ρύθμιση."
        SuperToolTip24.Items.Add(ToolTipTitleItem41)
        SuperToolTip24.Items.Add(ToolTipItem42)
        SuperToolTip24.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip24.Items.Add(ToolTipTitleItem43)
        Me.edRepairBrowserEmulation.SuperTip = SuperToolTip24
        '
        'BarButtonGroup1
        '
        Me.BarButtonGroup1.Caption = "BarButtonGroup1"
        Me.BarButtonGroup1.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.BarButtonGroup1.Id = 26
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        '
        'BarButtonGroup2
        '
        Me.BarButtonGroup2.Caption = "BarButtonGroup2"
        Me.BarButtonGroup2.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.BarButtonGroup2.Id = 27
        Me.BarButtonGroup2.Name = "BarButtonGroup2"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "BarEditItem1"
        Me.BarEditItem1.Edit = Me.RepositoryItemToggleSwitch4
        Me.BarEditItem1.Id = 35
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemToggleSwitch4
        '
        Me.RepositoryItemToggleSwitch4.AutoHeight = False
        Me.RepositoryItemToggleSwitch4.Name = "RepositoryItemToggleSwitch4"
        '
        'BarEditItem2
        '
        Me.BarEditItem2.Caption = "BarEditItem2"
        Me.BarEditItem2.Edit = Me.RepositoryItemToggleSwitch5
        Me.BarEditItem2.Id = 36
        Me.BarEditItem2.Name = "BarEditItem2"
        '
        'RepositoryItemToggleSwitch5
        '
        Me.RepositoryItemToggleSwitch5.AutoHeight = False
        Me.RepositoryItemToggleSwitch5.Name = "RepositoryItemToggleSwitch5"
        '
        'BarEditItem3
        '
        Me.BarEditItem3.Caption = "BarEditItem3"
        Me.BarEditItem3.Edit = Me.RepositoryItemToggleSwitch6
        Me.BarEditItem3.Id = 37
        Me.BarEditItem3.Name = "BarEditItem3"
        '
        'RepositoryItemToggleSwitch6
        '
        Me.RepositoryItemToggleSwitch6.AutoHeight = False
        Me.RepositoryItemToggleSwitch6.Name = "RepositoryItemToggleSwitch6"
        '
        'BarCheckInternBrowsing
        '
        Me.BarCheckInternBrowsing.Caption = "Προβολή Ανακοινώσεων στον Περιηγητή"
        Me.BarCheckInternBrowsing.Checked = My.MySettings.Default.InternBrowsing
        Me.BarCheckInternBrowsing.Glyph = My.Resources.Resources.AddCalendarFromInternet
        Me.BarCheckInternBrowsing.Id = 39
        Me.BarCheckInternBrowsing.Name = "BarCheckInternBrowsing"
        ToolTipTitleItem44.Appearance.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipTitleItem44.Appearance.Options.UseImage = True
        ToolTipTitleItem44.Image = CType(resources.GetObject("ToolTipTitleItem21.Image"), System.Drawing.Image)
        ToolTipTitleItem44.Text = "Εμφάνιση ανακοινώσεων στον ενσωματωμένο Περιηγητή"
        ToolTipItem45.LeftIndent = 6
        ToolTipItem45.Text = "Επιλέξτε αν θέλετε να εμφανίζετε τις ανακοινώσεις στον ενσωματωμένο περιηγητή της " &
    "εφαρμογής."
        SuperToolTip25.Items.Add(ToolTipTitleItem44)
        SuperToolTip25.Items.Add(ToolTipItem45)
        Me.BarCheckInternBrowsing.SuperTip = SuperToolTip25
        '
        'cmdHelp
        '
        Me.cmdHelp.Caption = "Βοήθεια Εφαρμογής"
        Me.cmdHelp.Glyph = My.Resources.Resources.Help
        Me.cmdHelp.Id = 40
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem46.Appearance.Image = My.Resources.Resources.Help
        ToolTipTitleItem46.Appearance.Options.UseImage = True
        ToolTipTitleItem46.Image = My.Resources.Resources.Help
        ToolTipTitleItem46.Text = "Βοήθεια και οδηγίες χρήσης της εφαρμογής"
        ToolTipItem47.LeftIndent = 6
        ToolTipItem47.Text = "Η βοήθεια της εφαρμογής είναι σε μορφή *.HTML και εμφανίζεται στον περιηγητή." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip26.Items.Add(ToolTipTitleItem46)
        SuperToolTip26.Items.Add(ToolTipItem47)
        Me.cmdHelp.SuperTip = SuperToolTip26
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup8, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup7})
        Me.RibbonPage2.Image = My.Resources.Resources.WebOpenSearchPage
        Me.RibbonPage2.KeyTip = "Α"
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = " Αναζητήσεις"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowMinimize = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarStaticItem4, "ΑΦ")
        Me.RibbonPageGroup1.ItemLinks.Add(Me.edReqAFM, "0")
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarStaticItemWait)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarCmdSubmit, "ΑΑ")
        Me.RibbonPageGroup1.KeyTip = "ΑΝ"
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Αναζήτηση ΑΦΜ"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowMinimize = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarSubItem1)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        Me.RibbonPageGroup8.Text = " "
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.OTEInsertName, "1")
        Me.RibbonPageGroup3.ItemLinks.Add(Me.OTEInsertArea, "2")
        Me.RibbonPageGroup3.ItemLinks.Add(Me.OTEInsertKindOfFirm, "3")
        Me.RibbonPageGroup3.ItemLinks.Add(Me.OTEName, "4")
        Me.RibbonPageGroup3.ItemLinks.Add(Me.OTEArea, "5")
        Me.RibbonPageGroup3.ItemLinks.Add(Me.OTEKindOfFirm, "6")
        Me.RibbonPageGroup3.ItemLinks.Add(Me.OTESearchName, "ΑΉ")
        Me.RibbonPageGroup3.ItemLinks.Add(Me.OTESearchKindOfFirm)
        Me.RibbonPageGroup3.KeyTip = "ΑΖ"
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        Me.RibbonPageGroup3.Text = "Αναζήτηση τηλεφωνικού αριθμού (11 888)"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.GoogleInsertToYouTube, "7")
        Me.RibbonPageGroup4.ItemLinks.Add(Me.GoogleInsertToSearch, "8")
        Me.RibbonPageGroup4.ItemLinks.Add(Me.GoogleInsertToMaps, "90")
        Me.RibbonPageGroup4.ItemLinks.Add(Me.GoogleTextYouTube, "91")
        Me.RibbonPageGroup4.ItemLinks.Add(Me.GoogleTextNormal, "92")
        Me.RibbonPageGroup4.ItemLinks.Add(Me.GoogleTextMaps, "93")
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarSubItem2)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.GoogleSearchNormal)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.GoogleSearchMaps)
        Me.RibbonPageGroup4.KeyTip = "ΑΤ"
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        Me.RibbonPageGroup4.Text = "Αναζήτηση  στοιχείων Επιτηδευματία στο Διαδίκτυο"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.cmdTaxView)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.cmdMso)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        Me.RibbonPageGroup7.Text = "Δημιουργοί"
        '
        'ribbonPage1
        '
        Me.ribbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup6, Me.RibbonPageGroup5, Me.RibbonPageCompat})
        Me.ribbonPage1.Image = My.Resources.Resources.ToolboxGallery
        Me.ribbonPage1.KeyTip = "Ρ"
        Me.ribbonPage1.Name = "ribbonPage1"
        Me.ribbonPage1.Text = " Ρυθμίσεις"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarStaticItem1, "Κ")
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarStaticItem2, "ΣΥ")
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarStaticItem3, "Ο")
        Me.RibbonPageGroup2.ItemLinks.Add(Me.edMyCode, "0")
        Me.RibbonPageGroup2.ItemLinks.Add(Me.edMyPass, "1")
        Me.RibbonPageGroup2.ItemLinks.Add(Me.edMyAFM, "2")
        Me.RibbonPageGroup2.ItemLinks.Add(Me.cmdSaveCode)
        Me.RibbonPageGroup2.KeyTip = "ΣΤ"
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "Στοιχεία πρόσβασης υπηρεσίας"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.cmdGetHelp)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.cmdHelp)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Text = "Υποστήριξη"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarStaticItem8, "Ε")
        Me.RibbonPageGroup5.ItemLinks.Add(Me.edSetSkin, "3")
        Me.RibbonPageGroup5.KeyTip = "R"
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        Me.RibbonPageGroup5.Text = "Εμφάνιση"
        '
        'RibbonPageCompat
        '
        Me.RibbonPageCompat.ItemLinks.Add(Me.edRepairBrowserEmulation)
        Me.RibbonPageCompat.ItemLinks.Add(Me.BarCheckInternBrowsing)
        Me.RibbonPageCompat.Name = "RibbonPageCompat"
        Me.RibbonPageCompat.ShowCaptionButton = False
        Me.RibbonPageCompat.Text = "Περιήγηση"
        '
        'RepositoryItemRichTextEdit1
        '
        Me.RepositoryItemRichTextEdit1.Name = "RepositoryItemRichTextEdit1"
        Me.RepositoryItemRichTextEdit1.ShowCaretInReadOnly = False
        '
        'RepositoryItemHyperLinkEdit1
        '
        Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.AllowFocused = False
        Me.RepositoryItemProgressBar1.LookAndFeel.SkinName = "Office 2013"
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        Me.RepositoryItemProgressBar1.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        '
        'RepositoryItemToggleSwitch1
        '
        Me.RepositoryItemToggleSwitch1.AutoHeight = False
        Me.RepositoryItemToggleSwitch1.Name = "RepositoryItemToggleSwitch1"
        '
        'RepositoryItemToggleSwitch2
        '
        Me.RepositoryItemToggleSwitch2.AutoHeight = False
        Me.RepositoryItemToggleSwitch2.Name = "RepositoryItemToggleSwitch2"
        '
        'RepositoryItemToggleSwitch3
        '
        Me.RepositoryItemToggleSwitch3.AutoHeight = False
        Me.RepositoryItemToggleSwitch3.Name = "RepositoryItemToggleSwitch3"
        '
        'DockManager1
        '
        Me.DockManager1.DockingOptions.HideImmediatelyOnAutoHide = True
        Me.DockManager1.Form = Me
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.DockPanel3, Me.DockPanel1, Me.DockPanel2})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'DockPanel3
        '
        Me.DockPanel3.Controls.Add(Me.DockPanel3_Container)
        ToolTipTitleItem48.Appearance.Image = My.Resources.Resources.RefreshMeetingDetailsRunning
        ToolTipTitleItem48.Appearance.Options.UseImage = True
        ToolTipTitleItem48.Image = My.Resources.Resources.RefreshMeetingDetailsRunning
        ToolTipTitleItem48.Text = "Ανανέωση περιεχόμενου"
        ToolTipItem49.LeftIndent = 6
        ToolTipItem49.Text = "Ανανεώστε τα περιεχόμενα της στήλης ανακοινώσεων."
        SuperToolTip27.Items.Add(ToolTipTitleItem48)
        SuperToolTip27.Items.Add(ToolTipItem49)
        Me.DockPanel3.CustomHeaderButtons.AddRange(New DevExpress.XtraBars.Docking2010.IButton() {New DevExpress.XtraBars.Docking.CustomHeaderButton("", My.Resources.Resources.RefreshMeetingDetailsRunning, -1, DevExpress.XtraBars.Docking2010.HorizontalImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", True, -1, True, SuperToolTip27, True, True, True, DockPanel3_Container_Appearance, Nothing, Nothing, -1)})
        Me.DockPanel3.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.DockPanel3.FloatSize = New System.Drawing.Size(0, 0)
        Me.DockPanel3.ID = New System.Guid("c592496c-f8ea-4dc9-9fee-d2a878a6732c")
        Me.DockPanel3.Location = New System.Drawing.Point(980, 147)
        Me.DockPanel3.Name = "DockPanel3"
        Me.DockPanel3.Options.AllowDockAsTabbedDocument = False
        Me.DockPanel3.Options.AllowDockBottom = False
        Me.DockPanel3.Options.AllowDockFill = False
        Me.DockPanel3.Options.AllowDockLeft = False
        Me.DockPanel3.Options.AllowDockTop = False
        Me.DockPanel3.Options.AllowFloating = False
        Me.DockPanel3.Options.FloatOnDblClick = False
        Me.DockPanel3.Options.ShowCloseButton = False
        Me.DockPanel3.OriginalSize = New System.Drawing.Size(228, 200)
        Me.DockPanel3.Size = New System.Drawing.Size(228, 494)
        Me.DockPanel3.Text = "Τα νέα μας"
        '
        'DockPanel3_Container
        '
        Me.DockPanel3_Container.Controls.Add(Me.PanelControl2)
        Me.DockPanel3_Container.Controls.Add(Me.StatusStrip2)
        Me.DockPanel3_Container.Location = New System.Drawing.Point(4, 28)
        Me.DockPanel3_Container.Name = "DockPanel3_Container"
        Me.DockPanel3_Container.Size = New System.Drawing.Size(220, 462)
        Me.DockPanel3_Container.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.PanelControl2.Controls.Add(Me.NewsBrowser)
        Me.PanelControl2.Location = New System.Drawing.Point(-2, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(224, 435)
        Me.PanelControl2.TabIndex = 2
        '
        'NewsBrowser
        '
        Me.NewsBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NewsBrowser.IsWebBrowserContextMenuEnabled = False
        Me.NewsBrowser.Location = New System.Drawing.Point(2, 2)
        Me.NewsBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.NewsBrowser.Name = "NewsBrowser"
        Me.NewsBrowser.ScriptErrorsSuppressed = True
        Me.NewsBrowser.ScrollBarsEnabled = False
        Me.NewsBrowser.Size = New System.Drawing.Size(220, 431)
        Me.NewsBrowser.TabIndex = 0
        Me.NewsBrowser.Url = New System.Uri("res://i", System.UriKind.Absolute)
        Me.NewsBrowser.WebBrowserShortcutsEnabled = False
        '
        'StatusStrip2
        '
        Me.StatusStrip2.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 440)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(220, 22)
        Me.StatusStrip2.SizingGrip = False
        Me.StatusStrip2.TabIndex = 1
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'DockPanel1
        '
        Me.DockPanel1.Appearance.Options.UseTextOptions = True
        Me.DockPanel1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DockPanel1.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.DockPanel1.FloatSize = New System.Drawing.Size(548, 476)
        Me.DockPanel1.ForeColor = System.Drawing.Color.White
        Me.DockPanel1.ID = New System.Guid("c2606a0a-a496-44d6-9897-7599df67082c")
        Me.DockPanel1.Location = New System.Drawing.Point(0, 147)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.Options.AllowDockBottom = False
        Me.DockPanel1.Options.AllowDockFill = False
        Me.DockPanel1.Options.AllowDockRight = False
        Me.DockPanel1.Options.AllowDockTop = False
        Me.DockPanel1.Options.ShowCloseButton = False
        Me.DockPanel1.OriginalSize = New System.Drawing.Size(287, 200)
        Me.DockPanel1.Size = New System.Drawing.Size(287, 494)
        Me.DockPanel1.TabStop = False
        Me.DockPanel1.Text = "Αποτελέσματα Αναζήτησης"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.StatusStrip3)
        Me.DockPanel1_Container.Controls.Add(Me.WebBrowser2)
        Me.DockPanel1_Container.Controls.Add(Me.VGridControl1)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(279, 467)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'StatusStrip3
        '
        Me.StatusStrip3.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip3.Location = New System.Drawing.Point(0, 445)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(279, 22)
        Me.StatusStrip3.SizingGrip = False
        Me.StatusStrip3.TabIndex = 2
        Me.StatusStrip3.Text = "StatusStrip3"
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(78, 56)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(153, 146)
        Me.WebBrowser2.TabIndex = 1
        Me.WebBrowser2.Url = New System.Uri("about:blank", System.UriKind.Absolute)
        Me.WebBrowser2.Visible = False
        '
        'VGridControl1
        '
        Me.VGridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VGridControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.VGridControl1.ImageList = Me.ImageCollection1
        Me.VGridControl1.Location = New System.Drawing.Point(0, 0)
        Me.VGridControl1.Name = "VGridControl1"
        Me.VGridControl1.OptionsBehavior.Editable = False
        Me.VGridControl1.OptionsBehavior.ResizeRowHeaders = False
        Me.VGridControl1.RecordWidth = 175
        Me.VGridControl1.RowHeaderWidth = 220
        Me.VGridControl1.Size = New System.Drawing.Size(279, 440)
        Me.VGridControl1.TabIndex = 0
        '
        'DockPanel2
        '
        Me.DockPanel2.Controls.Add(Me.DockPanel2_Container)
        Me.DockPanel2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.DockPanel2.FloatSize = New System.Drawing.Size(337, 500)
        Me.DockPanel2.ID = New System.Guid("fae5f8e3-5ef9-4380-a914-519577f36c6b")
        Me.DockPanel2.Location = New System.Drawing.Point(287, 147)
        Me.DockPanel2.Name = "DockPanel2"
        Me.DockPanel2.Options.AllowDockBottom = False
        Me.DockPanel2.Options.AllowDockFill = False
        Me.DockPanel2.Options.AllowDockRight = False
        Me.DockPanel2.Options.AllowDockTop = False
        Me.DockPanel2.Options.ShowAutoHideButton = False
        Me.DockPanel2.Options.ShowCloseButton = False
        Me.DockPanel2.OriginalSize = New System.Drawing.Size(521, 200)
        Me.DockPanel2.Size = New System.Drawing.Size(521, 494)
        Me.DockPanel2.Text = "Περιηγητής"
        '
        'DockPanel2_Container
        '
        Me.DockPanel2_Container.Controls.Add(Me.ZoomLabel)
        Me.DockPanel2_Container.Controls.Add(Me.ZoomTrackBarControl1)
        Me.DockPanel2_Container.Controls.Add(Me.StatusStrip1)
        Me.DockPanel2_Container.Controls.Add(Me.PanelControl1)
        Me.DockPanel2_Container.Controls.Add(Me.ToolStrip1)
        Me.DockPanel2_Container.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel2_Container.Name = "DockPanel2_Container"
        Me.DockPanel2_Container.Size = New System.Drawing.Size(513, 467)
        Me.DockPanel2_Container.TabIndex = 0
        '
        'ZoomLabel
        '
        Me.ZoomLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZoomLabel.BackColor = System.Drawing.Color.Transparent
        Me.ZoomLabel.Location = New System.Drawing.Point(301, 448)
        Me.ZoomLabel.Name = "ZoomLabel"
        Me.ZoomLabel.Size = New System.Drawing.Size(74, 15)
        Me.ZoomLabel.TabIndex = 5
        Me.ZoomLabel.Text = "Zoom: 100%"
        '
        'ZoomTrackBarControl1
        '
        Me.ZoomTrackBarControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZoomTrackBarControl1.EditValue = 25
        Me.ZoomTrackBarControl1.Location = New System.Drawing.Point(381, 446)
        Me.ZoomTrackBarControl1.MenuManager = Me.ribbonControl1
        Me.ZoomTrackBarControl1.Name = "ZoomTrackBarControl1"
        Me.ZoomTrackBarControl1.Properties.AllowFocused = False
        Me.ZoomTrackBarControl1.Properties.AllowMouseWheel = False
        Me.ZoomTrackBarControl1.Properties.LargeChange = 10
        Me.ZoomTrackBarControl1.Properties.Maximum = 175
        Me.ZoomTrackBarControl1.Properties.Middle = 5
        Me.ZoomTrackBarControl1.Properties.Minimum = 25
        Me.ZoomTrackBarControl1.Properties.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        Me.ZoomTrackBarControl1.Properties.ShowValueToolTip = True
        Me.ZoomTrackBarControl1.Properties.SmallChange = 5
        Me.ZoomTrackBarControl1.Size = New System.Drawing.Size(129, 18)
        Me.ZoomTrackBarControl1.TabIndex = 4
        Me.ZoomTrackBarControl1.ToolTip = "Μεγένθση Σμίκρυνση (Zoom) του περιηγητή"
        Me.ZoomTrackBarControl1.Value = 25
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 445)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(298, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(19, 17)
        Me.StatusLabel.Text = "    "
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.PanelControl1.Controls.Add(Me.WebBrowser1)
        Me.PanelControl1.Controls.Add(Me.BackstageViewControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(-1, 30)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(515, 411)
        Me.PanelControl1.TabIndex = 3
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(2, 2)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(511, 407)
        Me.WebBrowser1.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.CanOverflow = False
        Me.ToolStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdGoBack, Me.cmdGoFF, Me.cmdGoHome, Me.ToolStripTextURL, Me.cmdOpenBrowserProc, Me.cmdGo})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(513, 31)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdGoBack
        '
        Me.cmdGoBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdGoBack.Enabled = False
        Me.cmdGoBack.Image = My.Resources.Resources.ViewGoBack
        Me.cmdGoBack.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGoBack.Name = "cmdGoBack"
        Me.cmdGoBack.Size = New System.Drawing.Size(28, 28)
        Me.cmdGoBack.Text = "Πίσω"
        '
        'cmdGoFF
        '
        Me.cmdGoFF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdGoFF.Enabled = False
        Me.cmdGoFF.Image = My.Resources.Resources.ViewGoForward
        Me.cmdGoFF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGoFF.Name = "cmdGoFF"
        Me.cmdGoFF.Size = New System.Drawing.Size(28, 28)
        Me.cmdGoFF.Text = "Εμπρός"
        '
        'cmdGoHome
        '
        Me.cmdGoHome.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdGoHome.Image = My.Resources.Resources.QuickSearchHasHomeAddress
        Me.cmdGoHome.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGoHome.Name = "cmdGoHome"
        Me.cmdGoHome.Size = New System.Drawing.Size(28, 28)
        Me.cmdGoHome.Text = "Αρχική σελίδα"
        '
        'ToolStripTextURL
        '
        Me.ToolStripTextURL.AcceptsReturn = True
        Me.ToolStripTextURL.AutoSize = False
        Me.ToolStripTextURL.Name = "ToolStripTextURL"
        Me.ToolStripTextURL.Size = New System.Drawing.Size(100, 21)
        '
        'cmdOpenBrowserProc
        '
        Me.cmdOpenBrowserProc.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdOpenBrowserProc.Image = My.Resources.Resources.OpenViewInBrowser
        Me.cmdOpenBrowserProc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOpenBrowserProc.Name = "cmdOpenBrowserProc"
        Me.cmdOpenBrowserProc.Size = New System.Drawing.Size(28, 28)
        Me.cmdOpenBrowserProc.ToolTipText = "Εμφάνιση περιεχομένου στον περιηγητή μου"
        '
        'cmdGo
        '
        Me.cmdGo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdGo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdGo.Image = My.Resources.Resources.RefreshWebView
        Me.cmdGo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(28, 28)
        Me.cmdGo.Text = "Ανανέωση"
        '
        'RichEditControl1
        '
        Me.RichEditControl1.Location = New System.Drawing.Point(774, 336)
        Me.RichEditControl1.MenuManager = Me.ribbonControl1
        Me.RichEditControl1.Name = "RichEditControl1"
        Me.RichEditControl1.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.RichEditControl1.Options.MailMerge.KeepLastParagraph = False
        Me.RichEditControl1.Size = New System.Drawing.Size(103, 113)
        Me.RichEditControl1.TabIndex = 3
        Me.RichEditControl1.Text = "RichEditControl1"
        Me.RichEditControl1.Visible = False
        '
        'row
        '
        Me.row.Name = "row"
        Me.row.Properties.ImageIndex = 1
        '
        'row1
        '
        Me.row1.Name = "row1"
        Me.row1.Properties.ImageIndex = 1
        '
        'row2
        '
        Me.row2.Name = "row2"
        Me.row2.Properties.ImageIndex = 1
        '
        'row3
        '
        Me.row3.Name = "row3"
        Me.row3.Properties.ImageIndex = 1
        '
        'row4
        '
        Me.row4.Name = "row4"
        Me.row4.Properties.ImageIndex = 1
        '
        'row5
        '
        Me.row5.Name = "row5"
        Me.row5.Properties.ImageIndex = 1
        '
        'row6
        '
        Me.row6.Name = "row6"
        Me.row6.Properties.ImageIndex = 1
        '
        'row7
        '
        Me.row7.Name = "row7"
        Me.row7.Properties.ImageIndex = 1
        '
        'row8
        '
        Me.row8.Name = "row8"
        Me.row8.Properties.ImageIndex = 1
        '
        'row9
        '
        Me.row9.Name = "row9"
        Me.row9.Properties.ImageIndex = 1
        '
        'row10
        '
        Me.row10.Name = "row10"
        Me.row10.Properties.ImageIndex = 1
        '
        'row11
        '
        Me.row11.Name = "row11"
        Me.row11.Properties.ImageIndex = 1
        '
        'row12
        '
        Me.row12.Name = "row12"
        Me.row12.Properties.ImageIndex = 1
        '
        'row13
        '
        Me.row13.Name = "row13"
        Me.row13.Properties.ImageIndex = 1
        '
        'DocumentManager1
        '
        Me.DocumentManager1.ContainerControl = Me
        Me.DocumentManager1.View = Me.TabbedView1
        Me.DocumentManager1.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.TabbedView1})
        '
        'PopupMenu1
        '
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.ribbonControl1
        '
        'Timer3
        '
        Me.Timer3.Interval = 3000
        '
        'Timer4
        '
        Me.Timer4.Interval = 4000
        '
        'Timer5
        '
        Me.Timer5.Interval = 500
        '
        'ZoomTimer
        '
        Me.ZoomTimer.Enabled = True
        '
        'Form1
        '
        Me.AllowFormGlass = DevExpress.Utils.DefaultBoolean.[False]
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.ClientSize = New System.Drawing.Size(1208, 641)
        Me.Controls.Add(Me.RichEditControl1)
        Me.Controls.Add(Me.DockPanel2)
        Me.Controls.Add(Me.DockPanel1)
        Me.Controls.Add(Me.DockPanel3)
        Me.Controls.Add(Me.ribbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Form1"
        Me.Ribbon = Me.ribbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Smart Search"
        CType(Me.ribbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewControl1.ResumeLayout(False)
        Me.BackstageViewClientControl1.ResumeLayout(False)
        CType(Me.txtMyCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMyPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMyAfm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemReqAFM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemOTEName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemOTEKindOfFirm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryOTEArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextMaps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextYouTube, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkinComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemToggleSwitch4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemToggleSwitch5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemToggleSwitch6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRichTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemToggleSwitch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemToggleSwitch2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemToggleSwitch3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel3.ResumeLayout(False)
        Me.DockPanel3_Container.ResumeLayout(False)
        Me.DockPanel3_Container.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.DockPanel1.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        Me.DockPanel1_Container.PerformLayout()
        CType(Me.VGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel2.ResumeLayout(False)
        Me.DockPanel2_Container.ResumeLayout(False)
        Me.DockPanel2_Container.PerformLayout()
        CType(Me.ZoomTrackBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZoomTrackBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
