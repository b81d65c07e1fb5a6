' Restores and saves the main ribbon form's window placement through My.Settings, switches
' DevExpress UI strings to Greek localizers and applies a numbered skin. The constructor picks a
' screen from the saved index, then applies maximized bounds, a default centred size or the saved
' location and size. Load enables TLS 1.2, opens a blank page in WebBrowser1, fills the code,
' password and AFM editors from settings, docks two panels as documents and starts a timer chosen
' by IsXPOS. FormClosing writes back the screen index, the placement and the maximized flag, then
' turns navigation sounds back on.
Imports System.Net

Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Localization

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Localization
Imports DevExpress.XtraVerticalGrid.Rows

Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    Dim isScrolling As Boolean = False
    ''' <summary>
    ''' Holds WebBrowser1's ActiveX object, assigned in Form1_Load.
    ''' </summary>
    Dim wb As Object = Nothing
    Dim CanZoom As Boolean = True
    Private htmFile As String = Environ("TEMP") & "\news.html"
    Private appBoot As Boolean = True

    Public Sub New()

        ' To support the Windows Forms Designer
        SuspendLayout()
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Ribbon.Manager.DockManager = DockManager1

        ' LastScreen is the index written at close; if screens were removed and the index is now
        ' out of range, the primary screen is used.
        Dim targetScreen As Screen = Nothing
        If My.Settings.LastScreen < Screen.AllScreens.Count Then
            targetScreen = Screen.AllScreens(My.Settings.LastScreen)
        Else
            targetScreen = Screen.PrimaryScreen
        End If
        If My.Settings.IsMaximized Then
            ' A maximized start fills the whole screen bounds rather than setting WindowState.
            Bounds = targetScreen.Bounds
        Else
            Dim savedLocation As Point = My.Settings.FormLocation
            ' -1,-1 means no saved position: the form takes three quarters of the working area,
            ' offset by a quarter, e.g. 1920x1040 at 0,0 gives 1440x780 at 480,260.
            If savedLocation.X = -1 And savedLocation.Y = -1 Then
                Width = (targetScreen.WorkingArea.Width \ 4) * 3
                Height = (targetScreen.WorkingArea.Height \ 4) * 3
                Left = CInt(targetScreen.WorkingArea.Left + targetScreen.WorkingArea.Width / 4)
                Top = CInt(targetScreen.WorkingArea.Top + targetScreen.WorkingArea.Height / 4)
            Else
                ' A saved location outside the target screen is ignored, and so is the saved size.
                If targetScreen.Bounds.Contains(savedLocation) Then
                    Location = savedLocation
                    Size = My.Settings.FormSize
                End If
            End If
        End If


        'Here is made translation in Greek Language.
        Localizer.Active = New GreekMenuLocalizer()
        BarLocalizer.Active = New GreekBarLocalizer()
        DocumentManagerLocalizer.Active = New GreekDocLocalizer()
        XtraLocalizer(Of DockManagerStringId).Active = New GreekDockManagerLocalizer()


        InitSkins()

        ResumeLayout()

        Try
            ' SET_FEATURE_ON_PROCESS applies the setting to this process only. A failure is ignored
            ' so startup continues.
            CoInternetSetFeatureEnabled(FEATURE_DISABLE_NAVIGATION_SOUNDS, SET_FEATURE_ON_PROCESS, True)
        Catch ex As Exception

        End Try


    End Sub


    Private Sub InitSkins()
        ' A stored 0 is treated as unset, replaced by 1 (Office 2010 Blue) and saved at once.
        If My.Settings.Skins = 0 Then
            My.Settings.Skins = 1
            My.Settings.Save()
        End If
        Me.edSetSkin.EditValue = My.Settings.Skins
    End Sub

    Public Function setAppSkin(ByVal usrSkin As Integer) As Boolean

        Dim themeStr As String = Nothing
        ' For a value outside 1 to 6, themeStr stays Nothing when it is passed to SetSkinStyle.
        Select Case usrSkin
            Case 1
                themeStr = "Office 2010 Blue"
            Case 2
                themeStr = "Office 2010 Silver"
            Case 3
                themeStr = "Office 2010 Black"
            Case 4
                themeStr = "Office 2013"
            Case 5
                themeStr = "Office 2013 Light Gray"
            Case 6
                themeStr = "Office 2013 Dark Gray"
        End Select

        ' This check runs on every skin change, not only at startup.
        If IsXPOS() = False Then
            Me.DockPanel3.Visibility = DockVisibility.Hidden 'Hide Analysed data Panel
        End If

        UserLookAndFeel.Default.SetSkinStyle(themeStr)  'Here is set the new Skins

        ' The function returns True in every case.
        Return True

    End Function

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Reset first so the flag is only True when the form closes maximized.
        My.Settings.IsMaximized = False
        Dim currentScreen As Screen
        ' i starts at -1 so the first screen gets index 0; if no bounds match, LastScreen keeps
        ' its old value.
        Dim i As Integer = -1
        For Each currentScreen In Screen.AllScreens
            i += 1
            If Screen.FromHandle(Handle).Bounds = currentScreen.Bounds Then
                My.Settings.LastScreen = i
                Exit For
            End If
        Next

        If IsWindowMinimized Then
            ' RestoreBounds supplies the normal-state placement while the window is minimized.
            My.Settings.FormLocation = RestoreBounds.Location
            My.Settings.FormSize = RestoreBounds.Size
        Else
            Select Case WindowState
                Case FormWindowState.Normal
                    My.Settings.FormLocation = Location
                    My.Settings.FormSize = Size
                Case FormWindowState.Maximized
                    ' A maximized close only sets the flag and keeps the previously saved location
                    ' and size.
                    My.Settings.IsMaximized = True
            End Select
        End If
        My.Settings.Save()


        Try
            CoInternetSetFeatureEnabled(FEATURE_DISABLE_NAVIGATION_SOUNDS, SET_FEATURE_ON_PROCESS, False)
        Catch ex As Exception

        End Try


    End Sub




    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

        ' From here on, an error in any statement of Load is skipped and execution continues with
        ' the next one.
        On Error Resume Next

        ZoomTimer.Enabled = True


        ' Open Blank Document
        WebBrowser1.Navigate("about:blank")

        wb = WebBrowser1.ActiveXInstance

        edMyCode.EditValue = My.Settings.MyCode
        edMyPass.EditValue = My.Settings.MyPass
        edMyAFM.EditValue = My.Settings.MyAFM

        ZoomTrackBarControl1.EditValue = 100
        DockPanel1.DockAsMdiDocument()
        DockPanel2.DockAsMdiDocument()

        DockPanel1.Options.AllowDockLeft = False
        DockPanel2.Options.AllowDockLeft = False

        DockPanel1.Select()

        ' IsXPOS selects which ribbon item is hidden and which of the two timers starts.
        If IsXPOS() = True Then
            RibbonPageCompat.Visible = False
            Timer4.Enabled = True
        Else
            bsHelp.Visible = False
            Timer3.Enabled = True
        End If


    End Sub




    Private Sub BarCmdSubmit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarCmdSubmit.ItemClick


        ' fAFM is cleared before Timer1 is enabled, which is this handler's only other action.
        fAFM = Nothing

        Try

            Timer1.Enabled = True

        Catch ex As Exception

        End Try


    End Sub


End Class
