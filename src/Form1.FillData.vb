' Turns one XML registry response into a DevExpress vertical grid of category and editor rows,
' plus a matching HTML table and tab-separated text string kept in the form fields strHtml and
' strText. Each field is looked up by its prefixed tag name, taking the first match, inside its
' own Try block, so an absent or unreadable field drops out of all three outputs without stopping
' the rest. Along the way it fills the form-level Search* fields from the name, title, address and
' main-activity values, and keeps the activities category in expRow. An error code in the response
' ends the fill early with a single error row.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports System.Xml
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraVerticalGrid.Events


Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Fills the grid, an HTML table (strHtml) and a tab-separated text copy (strText) from one
    ''' registry response, so each field is appended to all three in the same order. The HTML is
    ''' written to a temp file and shown in WebBrowser2, and the directory and web search boxes
    ''' are cleared at the end.
    ''' </summary>
    Private Sub FillData(xmlDoc As XmlDocument)
        Dim Activities As XmlNodeList = Nothing
        ' These hold the year, month and day substrings cut from a date text. They are reset
        ' before each of the two date blocks so the stop date never reuses registration-date
        ' pieces.
        Dim DtYear As String = Nothing
        Dim DtMonth As String = Nothing
        Dim DtDay As String = Nothing
        Dim DtTemp As String = Nothing
        Dim EdRow As EditorRow
        Dim XmlNode1 As XmlNode = Nothing
        Dim activityNode As XmlNode = Nothing
        ' rowMain is the top category. Every firm field and, later, rowAddress hang under it, and
        ' it reaches the grid only at the end or on the error path.
        Dim rowMain As New CategoryRow()
        ' A value of -1 means the first pass over the activities found no main activity, so the
        ' second pass then numbers every activity.
        Dim MainActivityIndex As Integer = -1
        rowMain.Height = 21

        ' The grid is emptied first, so each response replaces the previous one instead of adding
        ' to it.
        VGridControl1.Rows.Clear()
        ' The shared search values are reset so that a field absent from this response cannot keep
        ' its value from an earlier lookup.
        strText = Nothing
        SearchKindOfFirm = Nothing
        SearchName = Nothing
        strName = Nothing
        SearchCommerTitle = Nothing
        searchStreet = Nothing
        SearchNumber = Nothing
        SearchPostalCode = Nothing
        SearchArea = Nothing

        ' ΑΡΧΙΚΟΠΟΙΗΣΗ HTML ΑΡΧΕΙΟΥ
        strHtml = "<html><head><meta content=""text/html; charset=utf-8"" http-equiv=""Content-Type"">"
        ' Inline CSS gives every cell a light border and a small monospace font. The table spans
        ' the full page width.
        strHtml &= "<style type=""text/css"">"
        strHtml &= "table td {border: 1px solid #F0F0F0;border: 1px solid #F0F0F0;color:#333333;font-size:x-small;font-family:'Courier New', Courier, monospace;}"
        strHtml &= "</style></head><body>"
        strHtml &= "<table cellpadding=""0"" cellspacing=""0"" style=""width: 100%"">"

        rowMain.Properties.Caption = "Στοιχεία Επιτηδευματία"
        rowMain.Properties.ImageIndex = 0
        ' Category captions go into the text copy as the caption, a tab and a line break, with no
        ' colon, so they read as section headers.
        strText &= rowMain.Properties.Caption & vbTab & vbCrLf
        ' The header row spans both columns and stamps the current date in the machine's short
        ' date format.
        strHtml &= "<tr><td style=""text-align: center;background-color:#808080;color:white"" colspan=""2"">" & rowMain.Properties.Caption & " - Ημερομηνία ανάκτησης: " & Date.Now.ToShortDateString & "</td></tr>"

        Try
            ' GetElementsByTagName matches the literal prefixed name, and indexing past the end of
            ' the list gives Nothing. If the response has no m:errorCode element, reading
            ' InnerText throws and the Catch below shows that exception message as the error. A
            ' normal response must therefore carry this element, even if it is empty.
            XmlNode1 = xmlDoc.GetElementsByTagName("m:errorCode")(0)
            ' Comparing a string with Nothing in VB treats Nothing as an empty string, so this
            ' branch runs only when the trimmed error code has text.
            If Trim(XmlNode1.InnerText) <> Nothing Then
                XmlNode1 = xmlDoc.GetElementsByTagName("m:errorDescr")(0)
                EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
                EdRow.Height = 21
                EdRow.Properties.Caption = "Σφάλμα!"
                EdRow.Properties.Value = XmlNode1.InnerText
                EdRow.Properties.ImageIndex = 4
                rowMain.ChildRows.Add(EdRow)
                ' On the error path only rowMain with its one error row is shown. No HTML file is
                ' written, and the browser and search boxes keep their old contents.
                VGridControl1.Rows.Add(rowMain)
                Return
            End If

        Catch ex As Exception
            ' Any failure while checking for an error, including a missing errorCode element, is
            ' shown in the same way as a reported error.
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "Σφάλμα!"
            EdRow.Properties.Value = ex.Message
            EdRow.Properties.ImageIndex = 4
            rowMain.ChildRows.Add(EdRow)
            VGridControl1.Rows.Add(rowMain)
            Return
        End Try


        Try
            ' Each field follows the same pattern. If the tag is absent, XmlNode1 is Nothing and
            ' InnerText throws before anything is appended, so the grid row, HTML row and text
            ' line are all skipped together.
            XmlNode1 = xmlDoc.GetElementsByTagName("m:afm")(0)
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "Α.Φ.Μ"
            EdRow.Properties.ImageIndex = 1
            EdRow.Properties.Value = XmlNode1.InnerText
            strTitle = EdRow.Properties.Caption
            ' Value was just set from InnerText, so the cast yields that string. A non-string
            ' value would come back as Nothing.
            strValue = TryCast(EdRow.Properties.Value, String)
            'make HTML
            strHtml &= "<tr><td style=""width: 200px;"">" + strTitle & "</td><td>'" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
            ' Text lines use the form "Caption:", a tab, then the value.
            strText &= EdRow.Properties.Caption & ":" & vbTab & strValue & vbCrLf
            rowMain.ChildRows.Add(EdRow)
        Catch ex As Exception
        End Try

        Try
            XmlNode1 = xmlDoc.GetElementsByTagName("m:onomasia")(0)
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "Επωνυμία"
            EdRow.Properties.ImageIndex = 1
            strValue = XmlNode1.InnerText
            ' Replace makes a single pass over non-overlapping pairs. "A  B" becomes "A B", but
            ' four spaces become two and three spaces become two.
            strValue = Replace(strValue, "  ", " ")
            EdRow.Properties.Value = strValue
            strTitle = EdRow.Properties.Caption
            'make HTML
            strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
            ' The cleaned name is the start value for the search name, which may be shortened
            ' further after the legal-form field is read.
            SearchName = strValue
            strText &= EdRow.Properties.Caption & ":" & vbTab & strValue & vbCrLf
            rowMain.ChildRows.Add(EdRow)
        Catch ex As Exception
        End Try

        Try
            XmlNode1 = xmlDoc.GetElementsByTagName("m:firmFlagDescr")(0)
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "Ιδιότητα Προσώπου"
            EdRow.Properties.ImageIndex = 1
            EdRow.Properties.Value = XmlNode1.InnerText
            strTitle = EdRow.Properties.Caption
            strValue = TryCast(EdRow.Properties.Value, String)
            'make HTML
            strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
            strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
            rowMain.ChildRows.Add(EdRow)
        Catch ex As Exception
        End Try

        Try
            ' The flag text is shown exactly as received, without being translated to yes or no.
            XmlNode1 = xmlDoc.GetElementsByTagName("m:deactivationFlag")(0)
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "Ενεργός"
            EdRow.Properties.ImageIndex = 1
            EdRow.Properties.Value = XmlNode1.InnerText
            strTitle = EdRow.Properties.Caption
            strValue = TryCast(EdRow.Properties.Value, String)
            'make HTML
            strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
            strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
            rowMain.ChildRows.Add(EdRow)
        Catch ex As Exception
        End Try

        ' All four date parts are cleared so an empty or absent date leaves nothing behind from
        ' the previous block.
        Try
            DtTemp = Nothing
            DtYear = Nothing
            DtMonth = Nothing
            DtDay = Nothing
            XmlNode1 = xmlDoc.GetElementsByTagName("m:registDate")(0)
            DtTemp = XmlNode1.InnerText
            If Trim(DtTemp) <> Nothing Then
                ' The text is read as year-month-day by fixed position. For example, "2015-03-07"
                ' gives year "2015", month "03" from position 6 and day "07" from position 9.
                DtYear = Strings.Left(DtTemp, 4)
                DtMonth = Mid(DtTemp, 6, 2)
                DtDay = Mid(DtTemp, 9, 2)
            End If
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "Ημ/νία Έναρξης"
            EdRow.Properties.ImageIndex = 1
            ' With an empty date, the row is still added below but has no value, and nothing is
            ' written to the HTML or the text copy.
            If Trim(DtTemp) <> Nothing Then
                ' DateSerial takes the string parts by implicit conversion to Integer. Text that
                ' is not a number throws here, and the Catch then drops the whole row.
                EdRow.Properties.Value = DateSerial(DtYear, DtMonth, DtDay).ToShortDateString
                strTitle = EdRow.Properties.Caption
                strValue = TryCast(EdRow.Properties.Value, String)
                'make HTML
                strHtml &= "<tr><td>" + strTitle & "</td><td>" & strValue & "</td></tr>"
                strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf

            End If
            rowMain.ChildRows.Add(EdRow)
        Catch ex As Exception
        End Try

        Try
            DtYear = Nothing
            DtMonth = Nothing
            DtDay = Nothing
            DtTemp = Nothing

            XmlNode1 = xmlDoc.GetElementsByTagName("m:stopDate")(0)
            DtTemp = XmlNode1.InnerText
            If Trim(DtTemp) <> Nothing Then
                DtYear = Strings.Left(DtTemp, 4)
                DtMonth = Mid(DtTemp, 6, 2)
                DtDay = Mid(DtTemp, 9, 2)
            End If
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "Ημ/νία Διακοπής"
            EdRow.Properties.ImageIndex = 1
            ' Unlike the registration date, this row and its HTML and text lines are always
            ' written, with an empty value when no stop date is given.
            If Trim(DtTemp) <> Nothing Then
                EdRow.Properties.Value = DateSerial(DtYear, DtMonth, DtDay).ToShortDateString
            Else
                EdRow.Properties.Value = Nothing
            End If
            strTitle = EdRow.Properties.Caption
            strValue = TryCast(EdRow.Properties.Value, String)
            'make HTML
            strHtml &= "<tr><td>" + strTitle & "</td><td>" & strValue & "</td></tr>"
            strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
            rowMain.ChildRows.Add(EdRow)
        Catch ex As Exception
        End Try

        Try
            XmlNode1 = xmlDoc.GetElementsByTagName("m:commerTitle")(0)
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "Τίτλος Επιχείρησης"
            EdRow.Properties.ImageIndex = 1
            EdRow.Properties.Value = XmlNode1.InnerText
            strTitle = EdRow.Properties.Caption
            strValue = TryCast(EdRow.Properties.Value, String)
            'make HTML
            strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
            ' The business title is kept for the directory and web searches.
            SearchCommerTitle = EdRow.Properties.Value
            strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
            rowMain.ChildRows.Add(EdRow)
        Catch ex As Exception
        End Try

        Try
            XmlNode1 = xmlDoc.GetElementsByTagName("m:legalStatusDescr")(0)
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "Περιγραφή Μορφής μη Φ.Π."
            EdRow.Properties.ImageIndex = 1
            ' strName is reset with the Search* fields and set only here, and the check below
            ' depends on it.
            strName = XmlNode1.InnerText
            EdRow.Properties.Value = strName
            strTitle = EdRow.Properties.Caption
            strValue = TryCast(EdRow.Properties.Value, String)
            'make HTML
            strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
            strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
            rowMain.ChildRows.Add(EdRow)
        Catch ex As Exception
        End Try

        ' When no legal-form description was read, the last space-separated word is cut from
        ' SearchName. For example, "ALPHA BETA GAMMA" becomes "ALPHA BETA"; a name of one word
        ' stays whole.
        If Len(strName) = 0 Then
            ' InStrRev returns 0 when there is no space or when SearchName is Nothing because the
            ' name tag was absent, so the name is left as it is.
            Dim p1 As Integer = InStrRev(SearchName, " ")
            If p1 > 0 Then SearchName = Strings.Left(SearchName, p1 - 1)
        End If

        Try
            ' The tax office description is shown as received.
            XmlNode1 = xmlDoc.GetElementsByTagName("m:doyDescr")(0)
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "ΔΟΥ"
            EdRow.Properties.ImageIndex = 1
            EdRow.Properties.Value = XmlNode1.InnerText
            strTitle = EdRow.Properties.Caption
            strValue = TryCast(EdRow.Properties.Value, String)
            'make HTML
            strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
            strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
            rowMain.ChildRows.Add(EdRow)
        Catch ex As Exception
        End Try

        Try
            XmlNode1 = xmlDoc.GetElementsByTagName("m:INiFlagDescr")(0)
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "ΦΠ/ΜΗ ΦΠ"
            EdRow.Properties.ImageIndex = 1
            EdRow.Properties.Value = XmlNode1.InnerText
            strTitle = EdRow.Properties.Caption
            strValue = TryCast(EdRow.Properties.Value, String)
            'make HTML
            strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
            strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
            rowMain.ChildRows.Add(EdRow)
        Catch ex As Exception
        End Try

        ' The address category is built on its own and attached under rowMain only after all four
        ' address fields are read.
        Dim rowAddress As CategoryRow = New CategoryRow()
        rowAddress.Height = 21
        rowAddress.Properties.Caption = "Διεύθυνση Επιχείρησης"
        rowAddress.Properties.ImageIndex = 2
        strTitle = rowAddress.Properties.Caption
        ' A category row has no value, so strValue is Nothing and the second HTML cell is empty,
        ' giving a shaded sub-header line.
        strValue = TryCast(rowAddress.Properties.Value, String)
        'make HTML
        strHtml &= "<tr><td style=""background-color:#F0F0F0;"">" + strTitle & "</td><td style=""background-color:#F0F0F0;"">" & strValue & "</td></tr>"
        strText &= rowAddress.Properties.Caption & vbTab & vbCrLf

        Try
            XmlNode1 = xmlDoc.GetElementsByTagName("m:postalAddress")(0)
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "Οδός"
            EdRow.Properties.ImageIndex = 1
            EdRow.Properties.Value = XmlNode1.InnerText
            strTitle = EdRow.Properties.Caption
            strValue = TryCast(EdRow.Properties.Value, String)
            'make HTML
            strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
            ' Street, number, area and postal code are each stored for the search boxes as they
            ' are read.
            searchStreet = EdRow.Properties.Value
            strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
            rowAddress.ChildRows.Add(EdRow)
        Catch ex As Exception
        End Try

        Try
            XmlNode1 = xmlDoc.GetElementsByTagName("m:postalAddressNo")(0)
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "Αριθμός"
            EdRow.Properties.ImageIndex = 1
            EdRow.Properties.Value = XmlNode1.InnerText
            strTitle = EdRow.Properties.Caption
            strValue = TryCast(EdRow.Properties.Value, String)
            'make HTML
            strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
            SearchNumber = EdRow.Properties.Value
            strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
            rowAddress.ChildRows.Add(EdRow)
        Catch ex As Exception
        End Try

        Try
            XmlNode1 = xmlDoc.GetElementsByTagName("m:postalAreaDescription")(0)
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "Περιοχή"
            EdRow.Properties.ImageIndex = 1
            EdRow.Properties.Value = XmlNode1.InnerText
            strTitle = EdRow.Properties.Caption
            strValue = TryCast(EdRow.Properties.Value, String)
            'make HTML
            strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
            SearchArea = EdRow.Properties.Value
            strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
            rowAddress.ChildRows.Add(EdRow)
        Catch ex As Exception
        End Try

        Try
            XmlNode1 = xmlDoc.GetElementsByTagName("m:postalZipCode")(0)
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Height = 21
            EdRow.Properties.Caption = "Ταχ. Κωδικός"
            EdRow.Properties.ImageIndex = 1
            EdRow.Properties.Value = XmlNode1.InnerText
            strTitle = EdRow.Properties.Caption
            strValue = TryCast(EdRow.Properties.Value, String)
            'make HTML
            strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
            SearchPostalCode = EdRow.Properties.Value
            strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
            rowAddress.ChildRows.Add(EdRow)

            ' The white, borderless editor row after the postal code acts as a spacer. It sits in
            ' the same Try block, so it appears only when the postal code was read.
            rowAddress.Height = 21
            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            EdRow.Appearance.BackColor = Color.White
            EdRow.Appearance.BorderColor = Color.White
            rowAddress.ChildRows.Add(EdRow)

        Catch ex As Exception
        End Try
        ' The address category becomes the last child of rowMain, after all firm fields.
        rowMain.ChildRows.Add(rowAddress)

        ' ΔΡΑΣΤΗΡΙΟΤΗΤΕΣ
        Dim rowActivity As CategoryRow = New CategoryRow()
        ' The activities category starts collapsed and is kept in expRow for use elsewhere in the
        ' form.
        rowActivity.Height = 21
        rowActivity.Properties.Caption = "Δραστηριότητες"
        rowActivity.Properties.ImageIndex = 3
        rowActivity.Expanded = False
        expRow = rowActivity

        'make HTML
        strHtml &= "<tr><td style=""text-align: center;background-color:#808080;color:white"" colspan=""2"">" & "Δραστηριότητες" & "</td></tr>"
        ' Unlike the other category lines, this one ends with a tab and a space before the line
        ' break.
        strText &= rowActivity.Properties.Caption & vbTab & " " & vbCrLf


        ' GetElementsByTagName returns an empty list rather than Nothing. With no activity
        ' elements, the block still runs and adds only the spacer row.
        Activities = xmlDoc.GetElementsByTagName("m:RgWsPublicFirmActRtUser")
        If Activities IsNot Nothing Then
            Dim rowActivityEmpty As EditorRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
            rowActivityEmpty.Appearance.BackColor = Color.White
            rowActivityEmpty.Appearance.BorderColor = Color.White
            rowActivity.ChildRows.Add(rowActivityEmpty)

            Dim rowMainActivity As CategoryRow = Nothing
            Dim i As Integer

            ' The first pass looks for the main activity: the first activity element that has an
            ' m:firmActKind child whose text is exactly "1".
            For i = 0 To Activities.Count - 1
                activityNode = Activities.Item(i)
                Dim j As Integer
                For j = 0 To activityNode.ChildNodes.Count - 1
                    XmlNode1 = activityNode.ChildNodes.Item(j)
                    If XmlNode1.Name = "m:firmActKind" AndAlso XmlNode1.InnerText = "1" Then ' κύριες δραστηριότητες
                        rowMainActivity = New CategoryRow()
                        rowMainActivity.Height = 21
                        rowMainActivity.Properties.Caption = "Κύρια Δραστηριότητα"
                        rowMainActivity.Properties.ImageIndex = 3
                        strTitle = rowMainActivity.Properties.Caption
                        strValue = TryCast(rowMainActivity.Properties.Value, String)
                        'make HTML
                        strHtml &= "<tr><td style=""background-color:#F0F0F0;"">" + strTitle & "</td><td style=""background-color:#F0F0F0;"">" & strValue & "</td></tr>"
                        strText &= rowMainActivity.Properties.Caption & vbTab & " " & vbCrLf
                        Dim k As Integer
                        ' Once the main activity is found, all of its children are read again from
                        ' the start, so its description, kind and code rows follow their order in
                        ' the XML.
                        For k = 0 To activityNode.ChildNodes.Count - 1

                            XmlNode1 = activityNode.ChildNodes.Item(k)
                            If XmlNode1.Name = "m:firmActDescr" Then
                                EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
                                EdRow.Height = 21
                                EdRow.Properties.ImageIndex = 1
                                EdRow.Properties.Caption = "Περιγραφή"
                                EdRow.Properties.Value = XmlNode1.InnerText
                                strTitle = EdRow.Properties.Caption
                                strValue = TryCast(EdRow.Properties.Value, String)
                                'make HTML
                                strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
                                ' Only the main activity's description becomes the kind-of-firm
                                ' search value.
                                SearchKindOfFirm = EdRow.Properties.Value
                                strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf

                                rowMainActivity.ChildRows.Add(EdRow)
                            ElseIf XmlNode1.Name = "m:firmActKindDescr" Then
                                EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
                                EdRow.Height = 21
                                EdRow.Properties.ImageIndex = 1
                                EdRow.Properties.Caption = "Είδος Δραστηριότητας"
                                EdRow.Properties.Value = XmlNode1.InnerText
                                strTitle = EdRow.Properties.Caption
                                strValue = TryCast(EdRow.Properties.Value, String)
                                'make HTML
                                strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
                                strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf

                                rowMainActivity.ChildRows.Add(EdRow)
                            ElseIf XmlNode1.Name = "m:firmActCode" Then
                                EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
                                EdRow.Height = 21
                                EdRow.Properties.ImageIndex = 1
                                EdRow.Properties.Caption = "Κωδικός Δραστηριότητας"
                                EdRow.Properties.Value = XmlNode1.InnerText
                                strTitle = EdRow.Properties.Caption
                                strValue = TryCast(EdRow.Properties.Value, String)
                                'make HTML
                                strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
                                strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
                                rowMainActivity.ChildRows.Add(EdRow)
                            End If
                        Next

                        rowActivity.ChildRows.Add(rowMainActivity)
                        ' Recording the index and leaving both loops means only the first activity
                        ' of kind "1" is treated as main. For example, if indexes 0 and 2 are both
                        ' kind "1", index 0 is main, index 1 becomes #2 and index 2 becomes #3.
                        MainActivityIndex = i
                        Exit For
                    End If

                Next
                If MainActivityIndex > -1 Then Exit For
            Next

            ' activityNumber is incremented before use, so the other activities are numbered from
            ' #2. For example, with three activities and the main one at index 1, index 0 becomes
            ' #2 and index 2 becomes #3. With no main activity, numbering still starts at #2.
            Dim activityNumber As Integer = 1
            ' The second pass walks every activity in document order and skips only the one chosen
            ' as main.
            For i = 0 To Activities.Count - 1
                Dim rowOtherActivity As CategoryRow

                If Not i = MainActivityIndex Then
                    activityNumber = activityNumber + 1
                    activityNode = Activities.Item(i)
                    rowOtherActivity = New CategoryRow()
                    rowOtherActivity.Height = 21
                    rowOtherActivity.Properties.Caption = "Δραστηριότητα #" & activityNumber
                    rowOtherActivity.Properties.ImageIndex = 3
                    strTitle = rowOtherActivity.Properties.Caption
                    strValue = TryCast(rowOtherActivity.Properties.Value, String)
                    'make HTML
                    strHtml &= "<tr><td style=""background-color:#F0F0F0;"">" + strTitle & "</td><td style=""background-color:#F0F0F0;"">" & strValue & "</td></tr>"
                    strText &= rowOtherActivity.Properties.Caption & vbTab & " " & vbCrLf
                    ' Only description, kind and code children produce rows. Other child elements,
                    ' including the kind flag, are ignored.
                    For k As Integer = 0 To activityNode.ChildNodes.Count - 1

                        XmlNode1 = activityNode.ChildNodes.Item(k)
                        If XmlNode1.Name = "m:firmActDescr" Then
                            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
                            EdRow.Height = 21
                            EdRow.Properties.ImageIndex = 1
                            EdRow.Properties.Caption = "Περιγραφή"
                            EdRow.Properties.Value = XmlNode1.InnerText
                            strTitle = EdRow.Properties.Caption
                            strValue = TryCast(EdRow.Properties.Value, String)
                            'make HTML
                            strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
                            strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
                            rowOtherActivity.ChildRows.Add(EdRow)

                        ElseIf XmlNode1.Name = "m:firmActKindDescr" Then
                            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
                            EdRow.Height = 21
                            EdRow.Properties.ImageIndex = 1
                            EdRow.Properties.Caption = "Είδος Δραστηριότητας"
                            EdRow.Properties.Value = XmlNode1.InnerText
                            strTitle = EdRow.Properties.Caption
                            strValue = TryCast(EdRow.Properties.Value, String)
                            'make HTML
                            strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
                            strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
                            rowOtherActivity.ChildRows.Add(EdRow)

                        ElseIf XmlNode1.Name = "m:firmActCode" Then
                            EdRow = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
                            EdRow.Height = 21
                            EdRow.Properties.ImageIndex = 1
                            EdRow.Properties.Caption = "Κωδικός Δραστηριότητας"
                            EdRow.Properties.Value = XmlNode1.InnerText
                            strTitle = EdRow.Properties.Caption
                            strValue = TryCast(EdRow.Properties.Value, String)
                            'make HTML
                            strHtml &= "<tr><td>" + strTitle & "</td><td>" & WebUtility.HtmlEncode(strValue) & "</td></tr>"
                            strText &= EdRow.Properties.Caption & ":" & vbTab & TryCast(EdRow.Properties.Value, String) & vbCrLf
                            rowOtherActivity.ChildRows.Add(EdRow)

                        End If
                    Next
                    ' Each numbered activity becomes a sibling of the main activity under the
                    ' collapsed activities category.
                    rowActivity.ChildRows.Add(rowOtherActivity)
                End If
            Next
        End If

        ' ΤΕΛΟΣ ΔΡΑΣΤΗΡΙΟΤΗΤΩΝ

        VGridControl1.Rows.Add(rowMain)
        ' The activities category is a second top-level row in the grid, placed after rowMain
        ' rather than inside it.
        VGridControl1.Rows.Add(rowActivity)

        'make HTML
        strHtml &= "</table></body></html>"
        ' The whole document is compacted, values included. Double spaces are halved in one pass,
        ' and a space next to a tag is removed, so "</td> <td>" becomes "</td><td>" and a value's
        ' leading or trailing space is lost.
        strHtml = Replace(strHtml, "  ", " ")
        strHtml = Replace(strHtml, " <", "<")
        strHtml = Replace(strHtml, "> ", ">")
        ' The page is written to the user's TEMP directory under a fixed name, so each call
        ' overwrites the previous page.
        Dim myFolder = Environ("TEMP")
        ' StreamWriter on a path writes UTF-8, which matches the charset declared in the page
        ' header.
        Dim Output As New StreamWriter(myFolder & "\" & "webTable.html")
        Output.Write(strHtml)
        ' The writer is closed before navigating so that the browser loads the complete file.
        Output.Close()
        WebBrowser2.Navigate(myFolder & "\" & "webTable.html")

        ' The directory and web search boxes are emptied so they no longer show text from the
        ' previous lookup.
        OTEArea.EditValue = Nothing
        OTEKindOfFirm.EditValue = Nothing
        OTEName.EditValue = Nothing
        GoogleTextMaps.EditValue = Nothing
        GoogleTextNormal.EditValue = Nothing
        GoogleTextYouTube.EditValue = Nothing

    End Sub

End Class
