' Event handlers of the main ribbon form connect its editors, buttons, timers and docked panels to
' four embedded browsers. Search boxes and buttons URL-encode the typed text through EncodeURL and
' send a Google, Google Maps or YouTube query to WebBrowser1, while backstage items print or
' preview WebBrowser2 and show help in BsBrowser. A side panel, DockPanel3 hosting NewsBrowser, is
' filled either from a URL or from downloaded bytes that are recolored to match the chosen skin.
' Its Navigating handler keeps that panel on its own page and sends every other link elsewhere.
' One-shot timers defer start-up work, and the CanZoom flag keeps a zoom track bar in step with
' the page's zoom.
Imports System
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports mshtml 'add reference on "Microsoft.mshtml", get it from .NET
Imports WinForms = System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Ribbon

Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Runs a Maps search when Enter is pressed in the maps text box. KeyData includes modifier
    ''' keys, so Shift+Enter or Ctrl+Enter do not match and do nothing.
    ''' </summary>
    Private Sub RepositoryItemTextMaps_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextMaps.KeyDown

        If e.KeyData = WinForms.Keys.Enter Then
            ' The sender is the TextEdit that raised the event. Its current text is encoded before
            ' it is placed in the query string.
            Dim queryParameters As String = EncodeURL(TryCast(sender, DevExpress.XtraEditors.TextEdit).Text)
            Dim url As String = "http://maps.google.gr/maps?q=" & queryParameters & "&hl=el&ie=UTF8&=m&z=17"
            WebBrowser1.Navigate(url)
        End If

    End Sub

    ''' <summary>
    ''' Runs a plain web search on Enter. The same rule as the maps box applies: only an unmodified
    ''' Enter key matches.
    ''' </summary>
    Private Sub RepositoryItemTextNormal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextNormal.KeyDown

        If e.KeyData = WinForms.Keys.Enter Then
            Dim queryParameters As String = EncodeURL(TryCast(sender, DevExpress.XtraEditors.TextEdit).Text)
            ' The query goes after "#q=", so it travels in the URL fragment rather than as a
            ' query-string parameter.
            Dim url As String = "https://www.google.gr/#q=" & queryParameters
            WebBrowser1.Navigate(url)
        End If

    End Sub

    ''' <summary>
    ''' Runs a video search on Enter. The search_query parameter receives the encoded text.
    ''' </summary>
    Private Sub RepositoryItemTextYouTube_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextYouTube.KeyDown

        If e.KeyData = WinForms.Keys.Enter Then
            Dim queryParameters As String = EncodeURL(TryCast(sender, DevExpress.XtraEditors.TextEdit).Text)
            Dim url As String = "http://www.youtube.com/results?search_query=" & queryParameters
            WebBrowser1.Navigate(url)
        End If

    End Sub

    Private Sub ToolStrip1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles ToolStrip1.Paint
        Try
            ' Stretches the address box to end at the Go button. It is done on each paint so it
            ' follows resizes, but only when the width differs: under Mono setting the same width
            ' repaints the strip, which would paint again without end. Layout errors are ignored.
            If ToolStripTextURL.Width <> cmdGo.Bounds.Left - ToolStripTextURL.Bounds.Left Then
                ' Worked example: if the Go button's left edge is at 600 and the text box starts
                ' at 120, the width becomes 480. On later paints the check above then finds no
                ' difference and skips this assignment.
                ToolStripTextURL.Width = cmdGo.Bounds.Left - ToolStripTextURL.Bounds.Left
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Button twin of the YouTube text box handler. It reads the ribbon editor's EditValue instead
    ''' of a sender.
    ''' </summary>
    Private Sub GoogleSearchYouTube2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GoogleSearchYouTube2.ItemClick

        Dim queryParameters As String = Nothing

        ' In Visual Basic, a string compared with "<> Nothing" counts an empty string as Nothing
        ' too. So both an unset and an empty box leave the handler without navigating.
        If DirectCast(GoogleTextYouTube.EditValue, String) <> Nothing Then
            queryParameters = EncodeURL(DirectCast(GoogleTextYouTube.EditValue, String))
        Else
            Exit Sub
        End If

        Dim url As String = "http://www.youtube.com/results?search_query=" & queryParameters
        WebBrowser1.Navigate(url)

    End Sub

    ''' <summary>
    ''' Sends the same YouTube box text to a different video search site, using the same empty-input
    ''' rule as the handler above.
    ''' </summary>
    Private Sub GoogleSearchYouTube1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GoogleSearchYouTube1.ItemClick

        Dim queryParameters As String = Nothing

        If DirectCast(GoogleTextYouTube.EditValue, String) <> Nothing Then
            queryParameters = EncodeURL(DirectCast(GoogleTextYouTube.EditValue, String))
        Else
            Exit Sub
        End If

        Dim url As String = "http://www.videowall.example/videowall/?q=" & queryParameters
        WebBrowser1.Navigate(url)

    End Sub

    ''' <summary>
    ''' Button twin of the maps text box handler. It builds the same URL, with the zoom parameter
    ''' z=17 and the hl=el interface language.
    ''' </summary>
    Private Sub GoogleSearchMaps_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GoogleSearchMaps.ItemClick

        Dim queryParameters As String = Nothing

        If DirectCast(GoogleTextMaps.EditValue, String) <> Nothing Then
            queryParameters = EncodeURL(DirectCast(GoogleTextMaps.EditValue, String))
        Else
            Exit Sub
        End If

        Dim url As String = "http://maps.google.gr/maps?q=" & queryParameters & "&hl=el&ie=UTF8&=m&z=17"
        WebBrowser1.Navigate(url)

    End Sub

    ''' <summary>
    ''' Copies the three account editors into the application settings and persists them. Save is
    ''' needed because assigning My.Settings alone only changes the in-memory values.
    ''' </summary>
    Private Sub cmdSaveCode_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdSaveCode.ItemClick
        My.Settings.MyCode = edMyCode.EditValue.ToString
        My.Settings.MyPass = edMyPass.EditValue.ToString
        My.Settings.MyAFM = edMyAFM.EditValue.ToString
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Prints WebBrowser2's document as soon as this backstage item becomes selected. The strHtml
    ''' check uses the same Nothing-or-empty rule as above, and print errors are swallowed.
    ''' </summary>
    Private Sub cmdPrintHtml_SelectedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles cmdPrintHtml.SelectedChanged
        If strHtml <> Nothing Then
            Try
                ' A missing document means nothing has been loaded yet, so printing is skipped
                ' rather than attempted on an empty control.
                If WebBrowser2.Document Is Nothing Then Exit Sub
                WebBrowser2.Print()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the print preview of WebBrowser2, guarded exactly like the print item: a non-empty
    ''' strHtml and a loaded document are both required.
    ''' </summary>
    Private Sub cmdPrintPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles cmdPrintPreview.ItemClick
        If strHtml <> Nothing Then
            Try
                If WebBrowser2.Document Is Nothing Then Exit Sub
                WebBrowser2.ShowPrintPreviewDialog()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Printer and page setup dialogs run unguarded, so they are shown even when no HTML has been
    ''' loaded.
    ''' </summary>
    Private Sub cmdPrinterSettings_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles cmdPrinterSettings.ItemClick
        WebBrowser2.ShowPrintDialog()
    End Sub

    Private Sub cmdPageSetup_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles cmdPageSetup.ItemClick
        WebBrowser2.ShowPageSetupDialog()
    End Sub

    Private Sub cmdClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles cmdClose.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancels the close request whenever the panel being closed is DockPanel3. The news panel
    ''' therefore cannot be closed from its caption button; code hides it through Visibility
    ''' instead.
    ''' </summary>
    Private Sub DockPanel3_ClosingPanel(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking.DockPanelCancelEventArgs) Handles DockPanel3.ClosingPanel
        e.Cancel = e.Panel Is DockPanel3
    End Sub

    ''' <summary>
    ''' Returns True as soon as a read stream to the search site can be opened, without reading any
    ''' content. Any exception, such as no network, a DNS failure or a timeout, yields False. The
    ''' call is synchronous and blocks its caller until the request finishes or fails.
    ''' </summary>
    Public Shared Function CheckForInternetConnection() As Boolean
        Try
            Using client As WebClient = New WebClient()
                Using stream As Stream = client.OpenRead("http://www.google.com")
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Loads the about page into the backstage browser; navigation errors are ignored.
    ''' </summary>
    Private Sub setHelp()

        Try
            BsBrowser.Navigate(aboutUrl)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Shows the news panel and loads infoUrl directly. It is the path used when IsXPOS returns
    ''' True, instead of the byte-based SetPanelAndNews.
    ''' </summary>
    Private Sub SetPanelAndNewsXP()

        Try
            DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
            ' A short pause on the UI thread after making the panel visible, before NewsBrowser is
            ' asked to navigate.
            System.Threading.Thread.Sleep(100)
            NewsBrowser.Navigate(infoUrl)

        Catch ex As Exception
        End Try

        ' appBoot is cleared after the Try block, so it is reset even if showing the panel or
        ' navigating failed.
        appBoot = False

    End Sub

    ''' <summary>
    ''' Shows downloaded page bytes in the news panel after recoloring them for the current skin, or
    ''' hides the panel when there is nothing usable. Content of 100 bytes or fewer counts as empty,
    ''' and so does Nothing. Either way, BsBrowser is then pointed at aboutUrl and appBoot is
    ''' cleared.
    ''' </summary>
    Private Sub SetPanelAndNews(ByVal content() As Byte)

        ' The bytes are decoded as UTF-8. The length test below counts bytes, not characters.
        Dim page As String = If(content Is Nothing, Nothing, System.Text.Encoding.UTF8.GetString(content))
        ' edSetSkin must hold an Integer. Values 1 to 6 select a color set, and any other value
        ' leaves the page text unchanged.
        Dim skinId As Integer = DirectCast(edSetSkin.EditValue, Integer)

        If content Is Nothing Then
            If DockPanel3.Visibility <> DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
            End If
            ribbonControl1.ApplicationCaption = "Smart Search"
        ElseIf content.Length > 100 Then

            ' Each case swaps system color names and a fixed grey in the page's styles for literal
            ' colors of the chosen skin. For example, skin 3 turns "activeborder" into "#838383"
            ' and ":CaptionText;" into ":#ffffff;". Replace here is case-sensitive, so only exact
            ' spellings change.
            Select Case skinId
                Case 1
                    page = Replace(page, "activeborder", "#cfddee")
                    page = Replace(page, "#F0F0F0", "#e4edf7")
                    page = Replace(page, ":ActiveCaption;", ":#b3c8dd;")
                    page = Replace(page, ":CaptionText;", ":#202020;")
                Case 2
                    page = Replace(page, "activeborder", "#eaedf1")
                    page = Replace(page, "#F0F0F0", "#f4f6f8")
                    page = Replace(page, ":ActiveCaption;", ":#d1d5d8;")
                    page = Replace(page, ":CaptionText;", ":#202020;")
                Case 3
                    page = Replace(page, "activeborder", "#838383")
                    page = Replace(page, "#F0F0F0", "#d4d2d3")
                    page = Replace(page, ":ActiveCaption;", ":#626262;")
                    page = Replace(page, ":CaptionText;", ":#ffffff;")
                ' Skins 4 to 6 leave "#F0F0F0" as it is, and skins 4 and 5 use identical
                ' replacements.
                Case 4
                    page = Replace(page, "activeborder", "#c6c6c6")
                    page = Replace(page, ":ActiveCaption;", ":#b1d6f0;")
                    page = Replace(page, ":CaptionText;", ":#202020;")
                Case 5
                    page = Replace(page, "activeborder", "#c6c6c6")
                    page = Replace(page, ":ActiveCaption;", ":#b1d6f0;")
                    page = Replace(page, ":CaptionText;", ":#202020;")
                Case 6
                    page = Replace(page, "activeborder", "#ababab")
                    page = Replace(page, ":ActiveCaption;", ":#b1d6f0;")
                    page = Replace(page, ":CaptionText;", ":#202020;")
            End Select

            ' Only AutoHide and Hidden are changed to Visible, so a panel that is already visible
            ' is not touched again.
            If DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide Or DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
            End If

            ' The recolored page is written to htmFile, overwriting it, and then loaded from disk.
            ' NewsBrowser therefore shows a local copy rather than the downloaded bytes directly.
            Dim sw As New StreamWriter(htmFile, False)
            sw.WriteLine(page)
            sw.Close()
            NewsBrowser.Navigate(htmFile)

        Else
            If DockPanel3.Visibility <> DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
            End If
            ribbonControl1.ApplicationCaption = "Smart Search"
        End If
        BsBrowser.Navigate(aboutUrl)
        appBoot = False
    End Sub

    ''' <summary>
    ''' Opens the online help in the main browser; errors are ignored.
    ''' </summary>
    Private Sub cmdGetHelp_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdGetHelp.ItemClick
        Try
            WebBrowser1.Navigate(helpUrl)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The panel's custom button reloads the news. When IsXPOS returns True, it shows the panel,
    ''' loads infoUrl and refreshes. Otherwise it auto-hides the panel and lets StartProc do the
    ''' reload.
    ''' </summary>
    Private Sub DockPanel3_CustomButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles DockPanel3.CustomButtonClick
        If IsXPOS() = True Then
            DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
            System.Threading.Thread.Sleep(100)
            SetPanelAndNewsXP()
            Try
                NewsBrowser.Refresh()
            Catch ex As Exception
            End Try
        Else
            DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
            StartProc()
        End If
    End Sub

    ''' <summary>
    ''' These three handlers let Escape close the backstage view, whether focus is in its browser,
    ''' the view itself or its client area.
    ''' </summary>
    Private Sub BsBrowser_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles BsBrowser.PreviewKeyDown
        If e.KeyData = WinForms.Keys.Escape Then
            BackstageViewControl1.Ribbon.HideApplicationButtonContentControl()
        End If
    End Sub

    Private Sub BackstageViewControl1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles BackstageViewControl1.PreviewKeyDown
        If e.KeyData = WinForms.Keys.Escape Then
            BackstageViewControl1.Ribbon.HideApplicationButtonContentControl()
        End If
    End Sub

    Private Sub BackstageViewClientControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BackstageViewClientControl1.KeyDown
        If e.KeyData = WinForms.Keys.Escape Then
            BackstageViewControl1.Ribbon.HideApplicationButtonContentControl()
        End If
    End Sub

    ''' <summary>
    ''' Adjusts the form after the news panel finishes loading. For its own page, it sets the
    ''' caption from the "slogan" element, sets the panel title, decides the panel's visibility from
    ''' what WebBrowser1 shows and may scroll to today's entry. For other pages it hides the panel
    ''' only when IsXPOS returns True. Errors, such as a missing slogan element, also lead to the
    ''' IsXPOS fallback.
    ''' </summary>
    Private Sub NewsBrowser_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles NewsBrowser.DocumentCompleted
        ' isScrolling is True only while the handler itself sets location.hash below. A completion
        ' raised during that assignment is ignored, which stops the scroll from starting the
        ' handler again.
        If isScrolling Then Exit Sub

        Dim d As WinForms.HtmlDocument = NewsBrowser.Document
        Dim document As mshtml.HTMLDocument = TryCast(d.DomDocument, mshtml.HTMLDocument)

        Try
            If NewsBrowser.Url.ToString.Contains("/news.html") = True Then
                Dim slogan As String = d.GetElementById("slogan").InnerText
                If Len(slogan) > 0 Then
                    ribbonControl1.ApplicationCaption = "Smart Search - " & slogan
                Else
                    ribbonControl1.ApplicationCaption = "Smart Search"
                End If
                Dim dockHeader As String = NewsBrowser.DocumentTitle
                DockPanel3.Text = dockHeader

                ' A help page open in the main browser is reloaded each time the news page loads.
                If WebBrowser1.Url IsNot Nothing Then
                    If WebBrowser1.Url.ToString = helpUrl Then WebBrowser1.Refresh()
                End If
                If WebBrowser1.Url IsNot Nothing Then
                    ' While a help page is shown in a main browser 1300 pixels wide or less, the
                    ' panel is auto-hidden to give the help more room. At wider sizes the
                    ' visibility is left as it was. Any other page, or no page at all, makes the
                    ' panel visible.
                    If WebBrowser1.Url.ToString = helpUrl Or WebBrowser1.Url.ToString = ApphelpUrl Then
                        If WebBrowser1.Bounds.Width <= 1300 Then
                            DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
                        End If
                    Else
                        DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                    End If
                Else
                    DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                End If

                BarCheckInternBrowsing.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

                ' Only when the panel's title contains this word does the handler look for a dated
                ' entry to scroll to.
                If dockHeader.Contains("Taxheaven") Then
                    Dim myDay As Integer = Now.Day
                    Dim elements As WinForms.HtmlElementCollection = d.GetElementsByTagName("div")
                    ' Scrolls to the first div, in document order, whose numeric id is at least
                    ' today's day of the month. For example, on the 14th with ids 3, 12 and 15, it
                    ' jumps to 15. Non-numeric ids are skipped by the IsNumeric test before CInt
                    ' is applied.
                    For Each element As WinForms.HtmlElement In elements
                        If IsNumeric(element.Id) AndAlso CInt(element.Id) >= myDay Then
                            isScrolling = True
                            ' Setting the hash navigates within the page. The new URL still
                            ' contains "/news.html", so the Navigating handler below lets it
                            ' through.
                            document.parentWindow.location.hash = element.Id
                            isScrolling = False
                            Exit For
                        End If
                    Next
                End If

            ElseIf IsXPOS() = True Then
                DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
                BarCheckInternBrowsing.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                ribbonControl1.ApplicationCaption = "Smart Search"
            End If
        Catch ex As Exception
            If IsXPOS() = True Then
                DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
                BarCheckInternBrowsing.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                ribbonControl1.ApplicationCaption = "Smart Search"
            End If
        End Try

    End Sub

    Private Sub NewsBrowser_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles NewsBrowser.Navigating
        If Not e.Url.ToString.StartsWith("res://") AndAlso Not e.Url.ToString.Contains("/news.html") Then
            e.Cancel = True
            If BarCheckInternBrowsing.Checked Then
                WebBrowser1.Navigate(e.Url.ToString)
            ElseIf e.Url.Scheme = Uri.UriSchemeHttp OrElse e.Url.Scheme = Uri.UriSchemeHttps OrElse e.Url.Scheme = Uri.UriSchemeMailto Then
                System.Diagnostics.Process.Start(e.Url.ToString)
            End If
        End If
    End Sub

    ''' <summary>
    ''' One-shot start-up step, disabled on entry so it runs once per enabling. When a network is
    ''' available, it shows the wait item and hands the download to Timer2, which fires on a later
    ''' tick. Without a network it only shows a warning box.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Timer1.Enabled = False

        If DockPanel1.CanSelect Then
            DockPanel1.Select()
        End If

        If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable Then
            edReqAFM.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarStaticItemWait.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            ' Running GetDataFromWeb from a later timer tick returns to the message loop first,
            ' giving the wait item a chance to be drawn before the download runs.
            Timer2.Enabled = True
        Else
            MsgBox("Δεν υπάρχει διαθέσιμη δικτυακή σύνδεση! Βεβαιωθείτε ότι ο υπολογιστής σας είναι συνδεμένος με το internet και δοκιμάστε ξανά.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Smart Search")
        End If

    End Sub

    ''' <summary>
    ''' Second step of the start-up chain: it runs GetDataFromWeb, then swaps the wait item back to
    ''' the request editor.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        Timer2.Enabled = False

        If DockPanel1.CanSelect Then
            DockPanel1.Select()
        End If

        GetDataFromWeb()
        edReqAFM.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarStaticItemWait.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

    ''' <summary>
    ''' One-shot timer that runs StartProc once and stays off until something enables it again.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Enabled = False
        StartProc()
    End Sub

    Private Sub cmdMso_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdMso.ItemClick
        System.Diagnostics.Process.Start("http://www.suitetips.example/")
    End Sub

    Private Sub cmdTaxView_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdTaxView.ItemClick
        System.Diagnostics.Process.Start("http://www.ledgerportal.example/")
    End Sub

    ''' <summary>
    ''' Runs CreateBrowserKey for the main browser from the ribbon command.
    ''' </summary>
    Private Sub edRepairBrowserEmulation_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles edRepairBrowserEmulation.ItemClick
        CreateBrowserKey(WebBrowser1)
    End Sub

    ''' <summary>
    ''' Brings the main browser's panel forward whenever it begins a navigation, including
    ''' navigations started from the news panel.
    ''' </summary>
    Private Sub WebBrowser1_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        If DockPanel2.CanSelect Then
            DockPanel2.Select()
        End If
    End Sub

    Private Sub WebBrowser1_StatusTextChanged(sender As Object, e As EventArgs) Handles WebBrowser1.StatusTextChanged
        StatusLabel.Text = WebBrowser1.StatusText
    End Sub

    Private Sub bsHelp_ItemClick(sender As Object, e As BackstageViewItemEventArgs) Handles bsHelp.ItemClick
        setHelp()

    End Sub

    ''' <summary>
    ''' One-shot timer that clears appBoot and loads infoUrl into the news panel.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick

        Timer4.Enabled = False
        appBoot = False

        NewsBrowser.Navigate(infoUrl)

    End Sub

    ''' <summary>
    ''' Persists the internal-browsing toggle at once. NewsBrowser_Navigating reads the checked
    ''' state on each link.
    ''' </summary>
    Private Sub BarCheckInternBrowsing_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarCheckInternBrowsing.ItemClick
        My.Settings.InternBrowsing = BarCheckInternBrowsing.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' When the main browser panel is docked as Fill, its float size is set to the form size minus
    ''' the news panel's width and the ribbon's height. For example, a 1200x800 form with a 300-wide
    ''' panel and a 150-high ribbon gives 900x650. The comparison avoids assigning an equal size,
    ''' and any error is ignored.
    ''' </summary>
    Private Sub DockPanel2_DockChanged(sender As Object, e As EventArgs) Handles DockPanel2.DockChanged

        Try
            Dim barWidth As Integer = DockPanel3.Width
            Dim panel As DevExpress.XtraBars.Docking.DockPanel = TryCast(sender, DevExpress.XtraBars.Docking.DockPanel)
            If panel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill Then
                Dim newSize As New Size(Me.Size.Width - barWidth, Me.Size.Height - ribbonControl1.Height)
                If panel.FloatSize <> newSize Then panel.FloatSize = newSize
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same sizing rule as DockPanel2_DockChanged, applied to DockPanel1.
    ''' </summary>
    Private Sub DockPanel1_DockChanged(sender As Object, e As EventArgs) Handles DockPanel1.DockChanged

        Try
            Dim barWidth As Integer = DockPanel3.Width
            Dim panel As DevExpress.XtraBars.Docking.DockPanel = TryCast(sender, DevExpress.XtraBars.Docking.DockPanel)
            If panel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill Then
                Dim newSize As New Size(Me.Size.Width - barWidth, Me.Size.Height - ribbonControl1.Height)
                If panel.FloatSize <> newSize Then panel.FloatSize = newSize
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Replaces every character that is invalid in a file name on this platform with an underscore.
    ''' For example, "a?b" becomes "a_b". Valid input is returned unchanged.
    ''' </summary>
    Private Shared Function GetValidFileName(ByVal fileName As String) As String
        For Each c As Char In Path.GetInvalidFileNameChars()
            fileName = fileName.Replace(c.ToString(), "_")
        Next
        Return fileName
    End Function


    ''' <summary>
    ''' Opens the application's own help page in the main browser; errors are ignored.
    ''' </summary>
    Private Sub cmdHelp_ItemClick(sender As Object, e As ItemClickEventArgs) Handles cmdHelp.ItemClick
        Try
            WebBrowser1.Navigate(ApphelpUrl)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies the track bar value as the page's optical zoom in percent. The change is skipped
    ''' while CheckZoomValue is syncing the bar, because CanZoom is then False, and also while no
    ''' document is loaded.
    ''' </summary>
    Private Sub ZoomTrackBarControl1_EditValueChanged(sender As Object, e As EventArgs) Handles ZoomTrackBarControl1.EditValueChanged
        If WebBrowser1.Document IsNot Nothing Then
            If CanZoom Then
                Try
                    wb.ExecWB(OLECMDID.OLECMDID_OPTICAL_ZOOM, OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER, CInt(ZoomTrackBarControl1.EditValue), IntPtr.Zero)
                    ZoomLabel.Text = "Zoom: " & CInt(ZoomTrackBarControl1.EditValue) & "%"
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking resets the bar to 100. The EditValueChanged handler then applies 100% zoom.
    ''' </summary>
    Private Sub ZoomTrackBarControl1_DoubleClick(sender As Object, e As EventArgs) Handles ZoomTrackBarControl1.DoubleClick
        ZoomTrackBarControl1.EditValue = 100
    End Sub

    ''' <summary>
    ''' Returns keyboard focus to the page when the pointer leaves the bar.
    ''' </summary>
    Private Sub ZoomTrackBarControl1_MouseLeave(sender As Object, e As EventArgs) Handles ZoomTrackBarControl1.MouseLeave
        Try
            WebBrowser1.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ZoomTrackBarControl1_MouseEnter(sender As Object, e As EventArgs) Handles ZoomTrackBarControl1.MouseEnter
        CheckZoomValue()
    End Sub

    ''' <summary>
    ''' Reads the page's current zoom from the screen DPI and moves the bar to match, without
    ''' zooming the page again. The value is deviceXDPI * 100 / 96, so 144 DPI gives 150%. Values
    ''' outside 25 to 175 are clamped on the bar, while the label shows the raw percentage.
    ''' </summary>
    Private Sub CheckZoomValue()
        Try
            If WebBrowser1.Document Is Nothing Then Exit Sub

            ' The window and screen objects are looked up on the first call and then reused from
            ' these fields.
            If htmlWindow Is Nothing Then
                htmlWindow = TryCast(WebBrowser1.Document.Window.DomWindow, IHTMLWindow2)
                htmlScreen = TryCast(htmlWindow.screen, IHTMLScreen2)
            End If

            Dim CurrentDPI As Double = htmlScreen.deviceXDPI * 100 / 96

            ' Setting EditValue below raises EditValueChanged. Clearing CanZoom first keeps that
            ' handler from sending the value back as a zoom command.
            CanZoom = False

            If Int(CurrentDPI) >= 175 Then
                ZoomTrackBarControl1.EditValue = 175
            ElseIf Int(CurrentDPI) <= 25 Then
                ZoomTrackBarControl1.EditValue = 25
            Else
                ZoomTrackBarControl1.EditValue = Int(CurrentDPI)
            End If

            ZoomLabel.Text = "Zoom: " & Int(CurrentDPI) & "%"
            CanZoom = True
        Catch ex As Exception
            ' CanZoom is restored on failure as well, so a failed read never leaves zooming
            ' disabled.
            CanZoom = True
        End Try
    End Sub

    ''' <summary>
    ''' Periodically resyncs the bar with the page's zoom, as a mouse-enter on the bar also does.
    ''' </summary>
    Private Sub ZoomTimer_Tick(sender As Object, e As EventArgs) Handles ZoomTimer.Tick
        CheckZoomValue()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Releases the designer's components only on an explicit dispose, before the base form
        ' cleans up.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
