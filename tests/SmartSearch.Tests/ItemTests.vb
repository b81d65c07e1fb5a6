Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

' Jobs 2, 9 to 13, 16 and 20: the ribbon's items.
Public Class ItemTests

    <Fact>
    Public Sub SavedCredentialsAreInTheirFieldsAtTheNextStart()
        FirstRunSettings()
        Dim form = StartMainForm()
        form.edMyCode.EditValue = "demo"
        form.edMyPass.EditValue = "demo123"
        form.edMyAFM.EditValue = "094770184"
        form.cmdSaveCode.PerformClick()
        form.Close()
        ' Reload discards the in-memory settings and reads the stored ones again, so the second
        ' form sees only what cmdSaveCode and Close persisted.
        Global.SmartSearch.My.MySettings.Default.Reload()
        Dim again = StartMainForm()
        ' The values are compared in order: code, password, tax number.
        Assert.Equal({"demo", "demo123", "094770184"}, {again.edMyCode.EditValue, again.edMyPass.EditValue, again.edMyAFM.EditValue})
        again.Close()
    End Sub

    <Fact>
    Public Sub AChosenSkinIsSavedAndAppliedAgainAtTheNextStart()
        FirstRunSettings()
        Dim form = StartMainForm()
        ' After FirstRunSettings the skin starts as Office 2010 Blue, which is number 1 in the
        ' theory below.
        Assert.Equal("Office 2010 Blue", UserLookAndFeel.Default.SkinName)
        ' Changing the editor alone switches the skin at once; number 3 is Office 2010 Black.
        form.edSetSkin.EditValue = 3
        Assert.Equal("Office 2010 Black", UserLookAndFeel.Default.SkinName)
        form.Close()
        ' Clearing the global skin here means the check after the restart passes only if the new
        ' form applied the saved number again, not because the old skin lingered.
        UserLookAndFeel.Default.SetSkinStyle(Nothing)
        Global.SmartSearch.My.MySettings.Default.Reload()
        Dim again = StartMainForm()
        Assert.Equal(3, again.edSetSkin.EditValue)
        Assert.Equal("Office 2010 Black", UserLookAndFeel.Default.SkinName)
        again.Close()
    End Sub

    ''' <summary>
    ''' Number 3 is covered by the test above. Number 7 is past the numbers listed and leaves the
    ''' skin name as Nothing.
    ''' </summary>
    <Theory>
    <InlineData(1, "Office 2010 Blue")>
    <InlineData(2, "Office 2010 Silver")>
    <InlineData(4, "Office 2013")>
    <InlineData(5, "Office 2013 Light Gray")>
    <InlineData(6, "Office 2013 Dark Gray")>
    <InlineData(7, Nothing)>
    Public Sub SkinNumbersGiveTheirSkinNames(number As Integer, name As String)
        Dim form = StartMainForm()
        form.setAppSkin(number)
        Assert.Equal(name, UserLookAndFeel.Default.SkinName)
        form.Close()
    End Sub

    <Fact>
    Public Sub FillButtonsCopyTheLastLookupOnlyOnceThereIsOne()
        FirstRunSettings()
        Dim form = StartMainForm()
        form.OTEInsertName.PerformClick()
        ' With no lookup yet, the fill button leaves the directory name empty.
        Assert.Null(form.OTEName.EditValue)
        LookUp(form, "998000010")
        form.OTEInsertName.PerformClick()
        form.OTEInsertArea.PerformClick()
        form.GoogleInsertToMaps.PerformClick()
        form.GoogleInsertToSearch.PerformClick()
        Assert.Equal("ΠΑΡΑΔΕΙΓΜΑ ΕΜΠΟΡΙΚΗ ΑΝΩΝΥΜΗ ΕΤΑΙΡΕΙΑ", form.OTEName.EditValue)
        Assert.Equal("ΑΘΗΝΑ", form.OTEArea.EditValue)
        ' The maps text is the zip code, street and number, then a comma and the area.
        Assert.Equal("10679 ΠΑΝΕΠΙΣΤΗΜΙΟΥ 42, ΑΘΗΝΑ", form.GoogleTextMaps.EditValue)
        Assert.Equal("ΠΑΡΑΔΕΙΓΜΑ ΕΜΠΟΡΙΚΗ ΑΝΩΝΥΜΗ ΕΤΑΙΡΕΙΑ ΠΑΡΑΔΕΙΓΜΑ Α.Ε.", form.GoogleTextNormal.EditValue)
        form.Close()
    End Sub

    <Theory>
    <InlineData("OTESearchName", "OTEName", "Επωνυμία")>
    <InlineData("OTESearchKindOfFirm", "OTEKindOfFirm", "Είδος Επιχείρησης")>
    Public Sub ADirectorySearchAsksForItsFieldsWhenTheAreaIsEmpty(search As String, field As String, fieldName As String)
        Dim form = StartMainForm()
        ' Ribbon items are reached as non-public instance properties named in the test data. Only
        ' the search field gets a value; the area stays empty.
        CType(form.GetType().GetProperty(field, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), DevExpress.XtraBars.BarEditItem).EditValue = "ΦΟΥΡΝΟΣ"
        Dim button = CType(form.GetType().GetProperty(search, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), DevExpress.XtraBars.BarItem)
        Dim messages = Answering(Sub() button.PerformClick())
        ' Exactly one message is expected, and it must name the missing field.
        Assert.Contains(fieldName, Assert.Single(messages))
        form.Close()
    End Sub

    ''' <summary>
    ''' Letters come out upper-case and a space becomes '+', so "abc 12" gives "ABC+12". The Greek
    ''' cases are compared as percent-encoded bytes.
    ''' </summary>
    <Theory>
    <InlineData("Άγιος Νικόλαος", "%CE%91%CE%93%CE%99%CE%9F%CE%A3+%CE%9D%CE%99%CE%9A%CE%9F%CE%9B%CE%91%CE%9F%CE%A3")>
    <InlineData("ψώνια για όλους", "%CE%A8%CE%A9%CE%9D%CE%99%CE%91+%CE%93%CE%99%CE%91+%CE%9F%CE%9B%CE%9F%CE%A5%CE%A3")>
    <InlineData("Έβρος Ήπειρος Ύδρα", "%CE%95%CE%92%CE%A1%CE%9F%CE%A3+%CE%97%CE%A0%CE%95%CE%99%CE%A1%CE%9F%CE%A3+%CE%A5%CE%94%CE%A1%CE%91")>
    <InlineData("abc 12", "ABC+12")>
    Public Sub EncodeUrlSpellsGreekInCapitalsWithoutAccents(text As String, encoded As String)
        Dim form = StartMainForm()
        Assert.Equal(encoded, CallPrivate(form, "EncodeURL", text))
        form.Close()
    End Sub

    <Theory>
    <InlineData("example.gr", "http://example.gr")>
    <InlineData("  http://example.gr ", "http://example.gr")>
    <InlineData("https://example.gr/a", "https://example.gr/a")>
    <InlineData("ftp://example.gr", "ftp://example.gr")>
    <InlineData("", Nothing)>
    Public Sub RepairUrlAddsTheSchemeOnlyWhereNoneIsGiven(typed As String, repaired As String)
        Dim form = StartMainForm()
        form.ToolStripTextURL.Text = typed
        Assert.Equal(repaired, CallPrivate(form, "RepairUrl"))
        form.Close()
    End Sub

    <Fact>
    Public Sub BrowserCompatibilityFindsAnOldBrowserUnderMono()
        Dim form = StartMainForm()
        form.edRepairBrowserEmulation.PerformClick()
        ' Under Mono the compatibility check must report the browser version as old.
        Assert.True(Global.SmartSearch.mdlHelper.IEVersionIsOld)
        form.Close()
    End Sub

    <Fact>
    Public Sub TheLibrarysOwnMenusSpeakGreek()
        Dim form = StartMainForm()
        Dim field = Descendants(form).OfType(Of TextEdit)().First()
        Dim shown As String() = Nothing
        ' The posted delegate can run only once the message loop turns again after the
        ' right-click. If the field's own strip is up, its item texts are taken and the strip is
        ' closed. Otherwise Mono's built-in menu is showing: shown is set empty, which ends the
        ' wait and fails the comparison, and that menu is hidden through Control's private
        ' context_menu field.
        form.BeginInvoke(Sub() ' runs once the right-click's menu is open
                             If field.ContextMenuStrip.Visible Then
                                 shown = field.ContextMenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToArray()
                                 field.ContextMenuStrip.Close()
                             Else ' Mono's own menu opened
                                 shown = {}
                                 CallPrivate(GetType(Control).GetField("context_menu", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(field), "Hide")
                             End If
                         End Sub)
        For Each msg In {&H204, &H205} ' a right-click as the field receives it: button down, button up
            ' wParam 2 is MK_RBUTTON, the right button held. lParam packs y in the high word and x
            ' in the low word, so 5 << 16 Or 5 = 327685 is the point (5, 5) in the field.
            CallPrivate(field, "WndProc", Message.Create(field.Handle, msg, New IntPtr(2), New IntPtr(5 << 16 Or 5)))
        Next
        ' Waits until the posted delegate has set shown.
        PumpUntil(Function() shown IsNot Nothing)
        ' The empty texts stand where the strip's separators are.
        Assert.Equal({"Αναίρεση", "", "Αποκοπή", "Αντιγραφή", "Επικόλληση", "Διαγραφή", "", "Επιλογή όλων"}, shown)
        ' The ribbon's own menu opens at the ribbon's top-left corner, and only its first item is
        ' checked.
        form.Ribbon.ContextMenuStrip.Show(form.Ribbon, Point.Empty)
        Assert.Equal("Ελαχιστοποίηση κορδέλας", form.Ribbon.ContextMenuStrip.Items(0).Text)
        form.Ribbon.ContextMenuStrip.Close()
        form.Close()
    End Sub

End Class
