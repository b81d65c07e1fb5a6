Imports System.Xml
Imports DevExpress.XtraVerticalGrid.Rows

' Job 3: the tax-number lookup, against the registry stand-in, and FillData's rules.
Public Class LookupTests

    Private Shared Function Captions(rows As IEnumerable(Of BaseRow)) As String()
        ' Returns the captions of the given rows in order; a row with no caption gives Nothing.
        Return rows.Select(Function(r) r.Properties.Caption).ToArray()
    End Function

    <Fact>
    Public Sub AValidTaxNumberFillsTheGridAndTheWebTable()
        File.Delete("/tmp/webTable.html")
        Dim form = StartMainForm()
        ' A lookup that succeeds returns no messages.
        Assert.Empty(LookUp(form, "998000010"))
        Dim main = form.VGridControl1.Rows(0)
        ' Row 0 is the business category.
        Assert.Equal("Στοιχεία Επιτηδευματία", main.Properties.Caption)
        Assert.Equal("ΠΑΡΑΔΕΙΓΜΑ ΕΜΠΟΡΙΚΗ ΑΝΩΝΥΜΗ ΕΤΑΙΡΕΙΑ", main.ChildRows.First(Function(r) r.Properties.Caption = "Επωνυμία").Properties.Value)
        ' The category's last child is the address row: street, number, area and zip code,
        ' followed by one row without a caption.
        Assert.Equal({"Οδός", "Αριθμός", "Περιοχή", "Ταχ. Κωδικός", Nothing}, Captions(main.ChildRows.Last().ChildRows))
        ' Row 1, the activities, starts collapsed.
        Assert.False(form.VGridControl1.Rows(1).Expanded)
        ' The file is HTML-decoded first, because the name may be written there as character
        ' entities.
        Assert.Contains("ΠΑΡΑΔΕΙΓΜΑ ΕΜΠΟΡΙΚΗ ΑΝΩΝΥΜΗ ΕΤΑΙΡΕΙΑ", Net.WebUtility.HtmlDecode(File.ReadAllText("/tmp/webTable.html")))
        ' The tax-number box is visible again once the lookup has finished.
        Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, form.edReqAFM.Visibility)
        form.Close()
    End Sub

    ''' <summary>
    ''' The first case is a tax number the service's data has no business for; the other two fail
    ''' its user check. The user a&lt;b&amp;c holds characters that must be escaped in the SOAP
    ''' request: sent unescaped, the server's LoadXml would throw and answer 500 instead of giving
    ''' the error row expected here.
    ''' </summary>
    <Theory>
    <InlineData("111111114", "demo", "Σφάλμα!", "δεν ανήκει")>
    <InlineData("998000010", "nobody", "Σφάλμα!", "δεν είναι έγκυρος")>
    <InlineData("998000010", "a<b&c", "Σφάλμα!", "δεν είναι έγκυρος")>
    Public Sub AnErrorAnswerShowsOneErrorRow(afm As String, user As String, caption As String, description As String)
        Dim form = StartMainForm()
        LookUp(form, afm, user)
        ' The error shows as one top row holding exactly one child row.
        Dim row = Assert.Single(Assert.Single(form.VGridControl1.Rows).ChildRows)
        Assert.Equal(caption, row.Properties.Caption)
        Assert.Contains(description, CStr(row.Properties.Value))
        form.Close()
    End Sub

    ''' <summary>
    ''' An empty user, a missing tax number and a wrong check digit each give one message and leave
    ''' the grid with no rows.
    ''' </summary>
    <Theory>
    <InlineData("", "998000010", "Κωδικός Χρήστη")>
    <InlineData("demo", Nothing, "Συμπληρώστε το ΑΦΜ")>
    <InlineData("demo", "998000011", "δεν είναι σωστό")>
    Public Sub TheChecksShowTheirMessagesAndSendNothing(user As String, afm As String, message As String)
        Dim form = StartMainForm()
        Assert.Contains(message, Assert.Single(LookUp(form, afm, user)))
        Assert.Equal(0, form.VGridControl1.Rows.Count)
        form.Close()
    End Sub

    ''' <summary>
    ''' 998000010 and 998000011 differ only in the last digit. Spaces between digit groups are
    ''' accepted; eight or ten digits, a letter or a dot are not.
    ''' </summary>
    <Theory>
    <InlineData("998000010", True)>
    <InlineData("998000011", False)>
    <InlineData("100000090", True)>
    <InlineData("99800001", False)>
    <InlineData("99800001A", False)>
    <InlineData("998 000 010", True)>
    <InlineData("9980000100", False)>
    <InlineData("12345.678", False)>
    Public Sub IsValidAfmChecksTheCheckDigit(afm As String, valid As Boolean)
        Assert.Equal(valid, Global.SmartSearch.mdlHelper.IsValidAFM(afm))
    End Sub

    <Fact>
    Public Sub AnHttpErrorFromTheServiceIsShownAndTheRequestBoxComesBack()
        ' For this test only, a listener on a free local port takes the place of the usual
        ' service.
        Dim url = "http://127.0.0.1:" & StandIn.FreePort() & "/"
        Dim failing As New Net.HttpListener()
        failing.Prefixes.Add(url)
        failing.Start()
        ' Only one BeginGetContext is made, so only the first request is answered, with status 500
        ' and an empty body.
        failing.BeginGetContext(Sub(r)
                                    Dim answer = failing.EndGetContext(r).Response
                                    answer.StatusCode = 500
                                    answer.Close()
                                End Sub, Nothing)
        Dim form = StartMainForm()
        ' The lookup's single message carries the status in parentheses, the grid stays empty and
        ' the request box comes back.
        Assert.Contains("(500)", Assert.Single(LookUp(form, "998000010", url:=url)))
        Assert.Equal(0, form.VGridControl1.Rows.Count)
        Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, form.edReqAFM.Visibility)
        form.Close()
        ' The listener is closed only after the form, so it was still there while the lookup ran.
        failing.Close()
    End Sub

    ' A registry answer as FillData reads it; a field given as Nothing is left out.
    Private Shared Function Answer(Optional name As String = "ΑΛΦΑ ΒΗΤΑ ΓΑΜΜΑ", Optional legal As String = "ΑΕ", Optional stopDate As String = "",
                                   Optional activities As String = "", Optional errorCode As String = "", Optional street As String = "ΟΔΟΣ") As XmlDocument
        ' Name/value pairs sit in one flat array: even indices are element names, and the next
        ' index holds each one's value.
        Dim fields = {"afm", "123456783", "onomasia", name, "firmFlagDescr", "ΕΠΙΤΗΔΕΥΜΑΤΙΑΣ", "deactivationFlag", "1", "registDate", "2015-03-07",
                      "stopDate", stopDate, "commerTitle", "ΤΙΤΛΟΣ", "legalStatusDescr", legal, "doyDescr", "ΔΟΥ", "INiFlagDescr", "ΜΗ ΦΠ",
                      "postalAddress", street, "postalAddressNo", "7", "postalAreaDescription", "ΑΘΗΝΑ", "postalZipCode", "10679"}
        Dim xml = "<r xmlns:m=""urn:rg"">"
        For i = 0 To fields.Length - 1 Step 2
            ' Values go in unescaped, so test values must be XML-safe. An empty string still
            ' writes an empty element, while Nothing drops the element.
            If fields(i + 1) IsNot Nothing Then xml &= "<m:" & fields(i) & ">" & fields(i + 1) & "</m:" & fields(i) & ">"
        Next
        Dim doc As New XmlDocument()
        ' The activities come after the fields, then errorCode (empty by default) and a fixed
        ' errorDescr that only an error case shows.
        doc.LoadXml(xml & activities & "<m:errorCode>" & errorCode & "</m:errorCode><m:errorDescr>ΠΕΡΙΓΡΑΦΗ</m:errorDescr></r>")
        Return doc
    End Function

    Private Shared Function Activity(kind As String, code As String) As String
        ' Builds one activity whose description is Δ followed by its code, so each row can be
        ' traced back to its input.
        Return "<m:RgWsPublicFirmActRtUser><m:firmActDescr>Δ" & code & "</m:firmActDescr><m:firmActKind>" & kind & "</m:firmActKind>" &
               "<m:firmActKindDescr>ΕΙΔΟΣ</m:firmActKindDescr><m:firmActCode>" & code & "</m:firmActCode></m:RgWsPublicFirmActRtUser>"
    End Function

    <Fact>
    Public Sub AnErrorCodeGivesOnlyTheErrorRowAndNoWebTable()
        Dim form = StartMainForm()
        File.Delete("/tmp/webTable.html")
        ' FillData is called directly with the built document, without going over the network.
        CallPrivate(form, "FillData", Answer(errorCode:="RG_ERR"))
        Dim row = Assert.Single(Assert.Single(form.VGridControl1.Rows).ChildRows)
        ' Caption Σφάλμα! with the errorDescr text is the only row, and the web table file is not
        ' written.
        Assert.Equal({"Σφάλμα!", "ΠΕΡΙΓΡΑΦΗ"}, {row.Properties.Caption, row.Properties.Value})
        Assert.False(File.Exists("/tmp/webTable.html"))
        form.Close()
    End Sub

    ''' <summary>
    ''' With legal form ΑΕ the name stays whole. With none, the last word goes, so ΑΛΦΑ ΒΗΤΑ ΓΑΜΜΑ
    ''' becomes ΑΛΦΑ ΒΗΤΑ, but a one-word name is kept.
    ''' </summary>
    <Theory>
    <InlineData("ΑΛΦΑ ΒΗΤΑ ΓΑΜΜΑ", "ΑΕ", "ΑΛΦΑ ΒΗΤΑ ΓΑΜΜΑ")>
    <InlineData("ΑΛΦΑ ΒΗΤΑ ΓΑΜΜΑ", "", "ΑΛΦΑ ΒΗΤΑ")>
    <InlineData("ΑΛΦΑ", "", "ΑΛΦΑ")>
    Public Sub WithoutALegalFormTheSearchNameLosesItsLastWord(name As String, legal As String, searchName As String)
        Dim form = StartMainForm()
        CallPrivate(form, "FillData", Answer(name:=name, legal:=legal))
        Assert.Equal(searchName, PrivateField(form, "SearchName"))
        form.Close()
    End Sub

    <Fact>
    Public Sub TheMainActivityComesFirstAndTheOthersAreNumberedFromTwo()
        Dim form = StartMainForm()
        ' Given kinds 2, 1, 2 with codes 111, 222, 333, the kind-1 activity 222 is listed first as
        ' the main one. The others follow in input order as #2 and #3, all after a first child row
        ' with no caption.
        CallPrivate(form, "FillData", Answer(activities:=Activity("2", "111") & Activity("1", "222") & Activity("2", "333")))
        Dim activities = form.VGridControl1.Rows(1)
        Assert.Equal({Nothing, "Κύρια Δραστηριότητα", "Δραστηριότητα #2", "Δραστηριότητα #3"}, Captions(activities.ChildRows))
        ' The last child of each activity row holds its code.
        Assert.Equal({"222", "111", "333"}, activities.ChildRows.Skip(1).Select(Function(r) r.ChildRows.Last().Properties.Value))
        ' SearchKindOfFirm takes the description of the main activity, Δ222.
        Assert.Equal("Δ222", PrivateField(form, "SearchKindOfFirm"))
        form.Close()
    End Sub

    <Fact>
    Public Sub ABlankStopDateKeepsItsRowEmptyAndAMissingTagDropsOnlyItsField()
        Dim form = StartMainForm()
        ' street:=Nothing drops the postalAddress tag, while stopDate defaults to an empty
        ' element.
        CallPrivate(form, "FillData", Answer(street:=Nothing))
        Dim main = form.VGridControl1.Rows(0)
        Assert.Null(main.ChildRows.First(Function(r) r.Properties.Caption = "Ημ/νία Διακοπής").Properties.Value)
        ' registDate 2015-03-07 is shown as a short date in the current culture.
        Assert.Equal(DateSerial(2015, 3, 7).ToShortDateString(), main.ChildRows.First(Function(r) r.Properties.Caption = "Ημ/νία Έναρξης").Properties.Value)
        ' Only the street row is missing from the address children.
        Assert.Equal({"Αριθμός", "Περιοχή", "Ταχ. Κωδικός", Nothing}, Captions(main.ChildRows.Last().ChildRows))
        ' With no street tag, searchStreet stays Nothing.
        Assert.Null(PrivateField(form, "searchStreet"))
        form.Close()
    End Sub

End Class
