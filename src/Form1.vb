' Declares the state of the main ribbon window: a native hook into the Internet Explorer browser
' engine, references into a loaded HTML page, search-criterion strings, fixed support-page
' addresses and the designer-created controls. The controls include two WebBrowser instances, a
' rich text editor, docking and backstage panels, several timers and a zoom track bar. No logic
' sits here, so the other part of the Form1 class that handles these controls' events decides how
' the fields are read or written.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports mshtml
Imports System.IO.Path
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraRichEdit.API.Native

Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Calls urlmon to toggle a browser engine feature for embedded WebBrowser controls. Because a
    ''' Declare keeps the native signature, the HRESULT comes back as an Integer instead of raising
    ''' an exception, so zero means success and callers must check it themselves.
    ''' </summary>
    Private Declare Function CoInternetSetFeatureEnabled Lib "urlmon.dll" (ByVal FeatureEntry As Integer, <MarshalAs(UnmanagedType.U4)> ByVal dwFlags As Integer, ByVal fEnable As Boolean) As <MarshalAs(UnmanagedType.Error)> Integer
    ''' <summary>
    ''' Passed as FeatureEntry, so it must equal the urlmon feature enumeration entry its name
    ''' refers to; any other value switches a different feature.
    ''' </summary>
    Private Const FEATURE_DISABLE_NAVIGATION_SOUNDS As Integer = 21
    ''' <summary>
    ''' Scope flag for the second argument. It applies the setting to the whole current process
    ''' rather than only the calling thread.
    ''' </summary>
    Private Const SET_FEATURE_ON_PROCESS As Integer = &H2
    ''' <summary>
    ''' MSHTML interface for the window of a loaded page; it holds Nothing until a document has been
    ''' loaded and assigned to it.
    ''' </summary>
    Private htmlWindow As IHTMLWindow2
    ''' <summary>
    ''' Screen object reachable from an MSHTML window, such as htmlWindow; like it, Nothing until
    ''' assigned.
    ''' </summary>
    Private htmlScreen As IHTMLScreen2
    ''' <summary>
    ''' Category row of a DevExpress vertical grid; Nothing until a row is stored here.
    ''' </summary>
    Private expRow As CategoryRow
    ''' <summary>
    ''' Like every String field here, starts as Nothing, so comparisons and concatenations must
    ''' allow for that before the first assignment.
    ''' </summary>
    Private strText As String
    ''' <summary>
    ''' Fields through fAFM hold separate search criteria, one field per criterion, so each can be
    ''' set or cleared on its own.
    ''' </summary>
    Private SearchKindOfFirm As String
    Private SearchName As String
    Private SearchCommerTitle As String
    Private searchStreet As String
    Private SearchNumber As String
    Private SearchPostalCode As String
    Private SearchArea As String
    Private fAFM As String
    ''' <summary>
    ''' Working strings for page markup, a title, a value and a name.
    ''' </summary>
    Private strHtml As String
    Private strTitle As String
    Private strValue As String
    Private strName As String
    ''' <summary>
    ''' Support pages are compile-time constants, so changing a target address needs a rebuild.
    ''' </summary>
    Private Const infoUrl As String = "http://www.support.example/appsupport/adv/news.html"
    Private Const aboutUrl As String = "http://www.support.example/appsupport/hlp/about.html"
    Private Const helpUrl As String = "http://www.support.example/appsupport/hlp/help.html"
    Private Const ApphelpUrl As String = "http://support.example/appsupport/apphelp/help.html"
    Private Const helpmenu1 As String = "http://www.support.example/appsupport/hlp/menu_1.html"
    Private Const helpmenu2 As String = "http://www.support.example/appsupport/hlp/menu_2.html"

    ''' <summary>
    ''' Designer container for components that are not controls, such as the timers.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Private ribbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Private ribbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    ''' <summary>
    ''' WithEvents lets the event handlers of the other part of the class bind to these controls
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents BackstageViewControl1 As DevExpress.XtraBars.Ribbon.BackstageViewControl
    Friend WithEvents BackstageViewClientControl1 As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents cmdPrintHtml As DevExpress.XtraBars.Ribbon.BackstageViewTabItem
    Friend WithEvents cmdPrintPreview As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents cmdPageSetup As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents cmdPrinterSettings As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents cmdClose As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents BackstageViewItemSeparator2 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents BackstageViewItemSeparator1 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents RepositoryItemRichTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit
    Friend WithEvents DockPanel3 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel3_Container As DevExpress.XtraBars.Docking.ControlContainer
    ''' <summary>
    ''' One of two embedded WebBrowser controls, sitting inside the DockPanel3 container; both use
    ''' the engine that CoInternetSetFeatureEnabled configures.
    ''' </summary>
    Friend WithEvents NewsBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdGetHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    ''' <summary>
    ''' Second WebBrowser, declared among the backstage view items.
    ''' </summary>
    Friend WithEvents BsBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents BackstageViewItemSeparator4 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents BarStaticItemWait As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' Timers 2 through 5 are independent Windows Forms timers; each raises Tick on the UI thread
    ''' only while it is enabled.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents cmdTaxView As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdMso As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents edRepairBrowserEmulation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageCompat As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonGroup1 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents BarButtonGroup2 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents bsHelp As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents BackstageViewItemSeparator3 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    ''' <summary>
    ''' DevExpress rich text editor; the API.Native import supplies its document object model types.
    ''' </summary>
    Friend WithEvents RichEditControl1 As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StatusStrip3 As System.Windows.Forms.StatusStrip
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemToggleSwitch4 As DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemToggleSwitch5 As DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch
    Friend WithEvents BarEditItem3 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemToggleSwitch6 As DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch
    Friend WithEvents RepositoryItemToggleSwitch1 As DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch
    Friend WithEvents RepositoryItemToggleSwitch2 As DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch
    Friend WithEvents RepositoryItemToggleSwitch3 As DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch
    ''' <summary>
    ''' Check item whose checked state can be toggled on and off from the ribbon.
    ''' </summary>
    Friend WithEvents BarCheckInternBrowsing As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents cmdHelp As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Zoom slider; ZoomTimer and ZoomLabel are declared next to it.
    ''' </summary>
    Friend WithEvents ZoomTrackBarControl1 As DevExpress.XtraEditors.ZoomTrackBarControl
    Friend WithEvents ZoomTimer As System.Windows.Forms.Timer
    Friend WithEvents ZoomLabel As Label
End Class
