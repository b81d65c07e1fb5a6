Imports DevExpress.XtraBars.Docking

' Job 14: the news panel, with the support-site stand-in.
Public Class NewsTests

    ''' <summary>
    ''' The page uses the system colour names activeborder, ActiveCaption and CaptionText and the
    ''' background #F0F0F0. These are the values the skin's colours are checked against in the saved
    ''' news page.
    ''' </summary>
    Private Const Page As String = "<html><head><style>div{border:1px solid activeborder;background:#F0F0F0;}" &
        "h2{background-color:ActiveCaption;color:CaptionText;}</style></head><body><h2>Νέα</h2></body></html>"

    <Fact>
    Public Sub NewsFromTheSiteShowThePanelRecolouredForTheSkin()
        FirstRunSettings()
        StandIn.Use()
        File.Delete("/tmp/news.html")
        Dim form = StartMainForm()
        ' The wait keys on the news panel becoming visible after StartProc.
        form.StartProc()
        PumpUntil(Function() form.DockPanel3.Visibility = DockVisibility.Visible)
        Assert.Equal(DockVisibility.Visible, form.DockPanel3.Visibility)
        Dim news = File.ReadAllText("/tmp/news.html")
        ' First-run settings give skin 1, so activeborder becomes #cfddee and the caption colours
        ' become #b3c8dd and #202020.
        Assert.Contains("border:1px solid #cfddee;", news)
        Assert.Contains("background-color:#b3c8dd;color:#202020;", news)
        form.Close()
    End Sub

    <Fact>
    Public Sub TheRefreshButtonLoadsTheNewsAgain()
        StandIn.Use()
        Dim form = StartMainForm()
        form.StartProc()
        PumpUntil(Function() form.DockPanel3.Visibility = DockVisibility.Visible)
        File.Delete("/tmp/news.html")
        ' The refresh button is the first button in the panel with no text and an image.
        Descendants(form.DockPanel3).OfType(Of Button)().First(Function(b) b.Text = "" AndAlso b.Image IsNot Nothing).PerformClick()
        ' Right after the click the panel is in AutoHide, and the wait below needs it to become
        ' visible again.
        Assert.Equal(DockVisibility.AutoHide, form.DockPanel3.Visibility)
        PumpUntil(Function() form.DockPanel3.Visibility = DockVisibility.Visible)
        Assert.True(File.Exists("/tmp/news.html"))
        form.Close()
    End Sub

    <Fact>
    Public Sub WithoutTheSiteThePanelIsHiddenAndTheCaptionReset()
        Dim form = StartMainForm()
        form.DockPanel3.Visibility = DockVisibility.Visible
        form.Ribbon.ApplicationCaption = "Smart Search - νέα"
        ' All web requests now go through a proxy on port 1 of the local host, which this test
        ' relies on to make the news request fail.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:1")
        form.StartProc()
        PumpUntil(Function() form.DockPanel3.Visibility = DockVisibility.Hidden)
        Assert.Equal(DockVisibility.Hidden, form.DockPanel3.Visibility)
        ' The caption set above loses its suffix, so form.Text is back to Smart Search.
        Assert.Equal("Smart Search", form.Text)
        form.Close()
    End Sub

    ''' <summary>
    ''' Skins 4 and 6 share the #F0F0F0 background and the #b1d6f0 caption; skins 1 to 3 each have
    ''' three colours of their own.
    ''' </summary>
    <Theory>
    <InlineData(1, "#cfddee", "#e4edf7", "#b3c8dd")>
    <InlineData(2, "#eaedf1", "#f4f6f8", "#d1d5d8")>
    <InlineData(3, "#838383", "#d4d2d3", "#626262")>
    <InlineData(4, "#c6c6c6", "#F0F0F0", "#b1d6f0")>
    <InlineData(6, "#ababab", "#F0F0F0", "#b1d6f0")>
    Public Sub EachSkinHasItsColours(skin As Integer, border As String, background As String, caption As String)
        Dim form = StartMainForm()
        form.edSetSkin.EditValue = skin
        CallPrivate(form, "SetPanelAndNews", Text.Encoding.UTF8.GetBytes(Page))
        ' Only the colour values are swapped; the rest of the CSS text stays as it was.
        Assert.Contains("div{border:1px solid " & border & ";background:" & background & ";}h2{background-color:" & caption & ";", File.ReadAllText("/tmp/news.html"))
        Assert.Equal(DockVisibility.Visible, form.DockPanel3.Visibility)
        form.Close()
    End Sub

    <Theory>
    <InlineData(100)>
    <InlineData(-1)>
    Public Sub NoContentOrAHundredBytesOrLessHideThePanel(length As Integer)
        Dim form = StartMainForm()
        form.DockPanel3.Visibility = DockVisibility.Visible
        form.Ribbon.ApplicationCaption = "Smart Search - νέα"
        ' -1 passes Nothing. 100 gives New Byte(99) {}, which is 100 bytes because VB takes the
        ' upper bound. Both must hide the panel and reset the caption.
        CallPrivate(form, "SetPanelAndNews", If(length < 0, Nothing, New Byte(length - 1) {}))
        Assert.Equal(DockVisibility.Hidden, form.DockPanel3.Visibility)
        Assert.Equal("Smart Search", form.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub TheInternalBrowsingCheckIsSavedAndCheckedAtTheNextStart()
        FirstRunSettings()
        Dim form = StartMainForm()
        Assert.False(form.BarCheckInternBrowsing.Checked)
        ' The box starts unchecked after FirstRunSettings. One click checks it, and that state
        ' must survive Reload and a new form.
        form.BarCheckInternBrowsing.PerformClick()
        form.Close()
        Global.SmartSearch.My.MySettings.Default.Reload()
        Dim again = StartMainForm()
        Assert.True(again.BarCheckInternBrowsing.Checked)
        again.Close()
    End Sub

End Class
