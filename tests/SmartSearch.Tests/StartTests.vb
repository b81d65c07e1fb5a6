Imports DevExpress.XtraBars.Docking

' Job 1 (start) and job 19 (close from the backstage).
Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensWithPagesAndPanelsAndComesBackWhereItWasClosed()
        FirstRunSettings()
        Dim form = StartMainForm()
        ' Page texts are trimmed before comparing, so padding around the captions does not matter.
        Assert.Equal({"Αναζητήσεις", "Ρυθμίσεις"}, form.Ribbon.Pages.Select(Function(p) Trim(p.Text)))
        Assert.Equal("Smart Search", form.Text)
        ' Panels 1 and 2 must sit inside tab pages.
        Assert.IsType(Of TabPage)(form.DockPanel1.Parent)
        Assert.IsType(Of TabPage)(form.DockPanel2.Parent)
        Assert.Equal("Τα νέα μας", form.DockPanel3.Text)
        form.Bounds = New Rectangle(120, 80, 900, 600)
        ' A condition that never holds keeps messages pumping up to the limit of 200, so the new
        ' bounds are handled before Close.
        PumpUntil(Function() False, 200)
        form.Close()
        Global.SmartSearch.My.MySettings.Default.Reload()
        Dim again = StartMainForm()
        Assert.Equal(New Rectangle(120, 80, 900, 600), again.Bounds)
        again.Close()
    End Sub

    <Fact>
    Public Sub FirstRunTakesThreeQuartersOfTheWorkingAreaOffsetByAQuarter()
        FirstRunSettings()
        Dim area = Screen.PrimaryScreen.WorkingArea
        Dim form = StartMainForm()
        ' These are integer quarters of the working area: for 1920 by 1040 at 0, 0 the bounds are
        ' 480, 260, 1440, 780.
        Assert.Equal(New Rectangle(area.Left + area.Width \ 4, area.Top + area.Height \ 4, (area.Width \ 4) * 3, (area.Height \ 4) * 3), form.Bounds)
        form.Close()
    End Sub

    <Fact>
    Public Sub ASavedScreenPastTheScreensPresentFallsBackToThePrimaryScreen()
        FirstRunSettings()
        ' A screen number one past the count matches no screen, so the form is expected on the
        ' primary screen with the saved location and size unchanged.
        Global.SmartSearch.My.MySettings.Default.LastScreen = Screen.AllScreens.Length + 1
        Global.SmartSearch.My.MySettings.Default.FormLocation = New Point(30, 40)
        Global.SmartSearch.My.MySettings.Default.FormSize = New Size(700, 500)
        Dim form = StartMainForm()
        Assert.Equal(New Rectangle(30, 40, 700, 500), form.Bounds)
        form.Close()
    End Sub

    <Fact>
    Public Sub CloseFromTheBackstageClosesTheWindowAndSavesItsPlace()
        FirstRunSettings()
        Dim form = StartMainForm()
        form.Location = New Point(55, 66)
        Dim all = Descendants(form)
        ' The Αρχείο button opens the backstage, and its close button is then found among the
        ' backstage's own controls.
        all.OfType(Of Button)().First(Function(b) b.Text = "Αρχείο").PerformClick()
        Descendants(form.BackstageViewControl1).OfType(Of Button)().First(Function(b) b.Text = "Κλείσιμο εφαρμογής").PerformClick()
        ' The form is expected to be disposed within the limit of 3000 after the close click.
        PumpUntil(Function() form.IsDisposed, 3000)
        Assert.True(form.IsDisposed)
        Global.SmartSearch.My.MySettings.Default.Reload()
        ' The location set before closing must have been saved.
        Assert.Equal(New Point(55, 66), Global.SmartSearch.My.MySettings.Default.FormLocation)
    End Sub

End Class
