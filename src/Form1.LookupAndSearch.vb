' Handles the form's result grid, exports, web-registry lookup and embedded browser.
' GetDataFromWeb checks the credentials and the requested tax number, fills the xmlfile resource
' template, posts it over HTTPS and passes the parsed reply to FillData. The strHtml and Search*
' fields set elsewhere from that result drive the rest. A non-empty strHtml gates the export and
' clipboard commands, and a grid with rows gates the buttons that copy result fields into the
' search boxes. The remaining handlers build query URLs for WebBrowser1, keep its navigation
' buttons and address box in step, and restyle the help pages once they finish loading.
Imports DevExpress.XtraVerticalGrid
Imports System.Xml
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports System.Text
Imports System.Threading
Imports mshtml
Imports System.Net
Imports DevExpress.XtraBars.Docking


Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Global Procs No Control Use "
    ' --------------------------------------------------------------------------------
    Private Sub VGridControl1_Resize(sender As Object, e As EventArgs) Handles VGridControl1.Resize
        ' The grid shows one record column, so its width is whatever the row headers leave, e.g.
        ' 600 wide with 180 of headers gives 420; it is recomputed on resize and on header width
        ' changes.
        VGridControl1.RecordWidth = VGridControl1.Width - VGridControl1.RowHeaderWidth
    End Sub
    ' --------------------------------------------------------------------------------
    Private Sub VGridControl1_RowHeaderWidthChanged(sender As Object, e As EventArgs) Handles VGridControl1.RowHeaderWidthChanged
        VGridControl1.RecordWidth = VGridControl1.Width - VGridControl1.RowHeaderWidth
    End Sub
    ' --------------------------------------------------------------------------------
    Private Sub cmdExportAsText_ItemClick(sender As Object, e As ItemClickEventArgs) Handles cmdExportAsText.ItemClick
        ' An empty strHtml means there is no search result yet, so the command does nothing.
        If Len(strHtml) > 0 Then
            Dim sDlg As New SaveFileDialog()
            Try
                ' Expanding expRow before exporting puts its child rows in the output; any
                ' exception here is ignored so the export still goes ahead.
                expRow.Expanded = True
            Catch ex As Exception
            End Try
            ' With AddExtension and this filter, a name typed without an extension gets ".txt"
            ' appended.
            sDlg.AddExtension = True
            sDlg.Filter = "Αρχεία Κειμένου|*.txt"
            sDlg.FileName = GetValidFileName(SearchName)
            If sDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Try
                    ' Export failures such as a locked or read-only file are reported in a message
                    ' box rather than thrown.
                    VGridControl1.Export(ExportTarget.Text, sDlg.FileName)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Smart Search")
                End Try
            End If
        End If
    End Sub
    ' --------------------------------------------------------------------------------
    Private Sub cmdExportAsCsv_ItemClick(sender As Object, e As ItemClickEventArgs) Handles cmdExportAsCsv.ItemClick
        If Len(strHtml) > 0 Then
            Dim sDlg As New SaveFileDialog()
            Try
                expRow.Expanded = True
            Catch ex As Exception
            End Try
            ' With AddExtension on, the dialog appends ".csv" to a name typed without an
            ' extension.
            sDlg.AddExtension = True
            sDlg.FileName = GetValidFileName(SearchName)
            sDlg.Filter = "Αρχεία Κειμένου (*.csv)|*.csv"
            If sDlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Try
                    VGridControl1.Export(ExportTarget.Csv, sDlg.FileName)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Smart Search")
                End Try
            End If
        End If
    End Sub
    ' --------------------------------------------------------------------------------
    Private Sub cmdExportAsPdf_ItemClick(sender As Object, e As ItemClickEventArgs) Handles cmdExportAsPdf.ItemClick
        If Len(strHtml) > 0 Then
            Dim sDlg As New SaveFileDialog()
            Try
                expRow.Expanded = True
            Catch ex As Exception
            End Try
            sDlg.AddExtension = True
            sDlg.FileName = GetValidFileName(SearchName)
            sDlg.Filter = "Αρχεία Κειμένου|*.pdf"
            If sDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim PdfFName As String = sDlg.FileName
                ' The dialog is disposed and the form invalidated, after a short pause, so the
                ' area it covered can repaint before the modal wait form appears.
                sDlg.Dispose()
                Thread.Sleep(200)
                Me.Invalidate()
                SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                SplashScreenManager.Default.SetWaitFormCaption("Παρακαλώ περιμένετε")
                SplashScreenManager.Default.SetWaitFormDescription("Αποξήκευση εγγράφου *.pdf...")
                Try
                    ' The PDF comes from the stored HTML rendered in RichEditControl1, not from
                    ' the grid, so it carries the HTML layout rather than the grid rows.
                    RichEditControl1.HtmlText = strHtml
                    RichEditControl1.ExportToPdf(PdfFName)
                    ' The wait form is closed on both paths, so a failed export doesn't leave it
                    ' on screen.
                    SplashScreenManager.CloseForm(False)
                Catch ex As Exception
                    SplashScreenManager.CloseForm(False)
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Smart Search")
                End Try
            End If
        End If
    End Sub
    ' --------------------------------------------------------------------------------
    Private Function GetDataFromWeb() As Boolean
        ' Security check Protocol
        System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
        ' TLS 1.2 is set on ServicePointManager, which affects every later request the process
        ' makes, not only this one.
        Dim url As String = My.Settings.RgWsPublicUrl
        '
        If DockPanel1.CanSelect = True Then
            DockPanel1.Select()
        End If
        ' Or evaluates all three tests. The first block catches values never set and the second
        ' catches empty ones, because Len of an empty value is 0.
        If edMyCode.EditValue Is Nothing Or edMyPass.EditValue Is Nothing Or edMyAFM.EditValue Is Nothing Then
            Dim strMsg1 = " Για να αναζητήσετε σιγουρευτείτε ότι" + vbLf +
                " στην καρτέλα [Ρυθμίσεις] έχετε συμπληρώσει τα πεδία:" + vbLf +
                vbTab + "● Κωδικός Χρήστη" + vbLf +
                vbTab + "● Συνθηματικό Χρήστη" + vbLf +
                vbTab + "● Το ΑΦΜ μου"
            MsgBox(strMsg1, MsgBoxStyle.Information, "Συμπλήρωση απαιτούμενων πεδίων")
            Return False
        End If
        If Len(edMyCode.EditValue) = 0 Or
            Len(edMyPass.EditValue) = 0 Or
            Len(edMyAFM.EditValue) = 0 Then
            Dim strMsg1 = " Για να αναζητήσετε σιγουρευτείτε ότι" + vbLf +
                " στην καρτέλα [Ρυθμίσεις] έχετε συμπληρώσει τα πεδία:" + vbLf +
                vbTab + "● Κωδικός Χρήστη" + vbLf +
                vbTab + "● Συνθηματικό Χρήστη" + vbLf +
                vbTab + "● Το ΑΦΜ μου"
            MsgBox(strMsg1, MsgBoxStyle.Information, "Συμπλήρωση απαιτούμενων πεδίων")
            Return False
        End If
        ' 
        Dim strXmlDoc As String = My.Resources.xmlfile
        ' The three settings values are known to be present from here on, so ToString can't hit
        ' Nothing.
        Dim myCode = edMyCode.EditValue.ToString
        Dim myPass = edMyPass.EditValue.ToString
        Dim myAfmBy = edMyAFM.EditValue.ToString
        Dim mAFM As String = Nothing
        ' fAFM is filled only when Enter was pressed in the request box; otherwise the number is
        ' read from edReqAFM, and if that is empty the request box is shown and the wait label
        ' hidden before returning.
        If Len(fAFM) > 0 Then
            mAFM = fAFM
        Else
            If edReqAFM.EditValue Is Nothing Then
                edReqAFM.Visibility = BarItemVisibility.Always
                BarStaticItemWait.Visibility = BarItemVisibility.Never
                MsgBox("Συμπληρώστε το ΑΦΜ προς αναζήτηση για να συνεχίσετε.", MsgBoxStyle.Information, "Smart Search")
                Return False
            Else
                mAFM = edReqAFM.EditValue.ToString
            End If
        End If
        ' The number is checked with IsValidAFM before use, and then inserted into the template
        ' unescaped, unlike the three settings values.
        If IsValidAFM(mAFM) = False Then
            MsgBox("Το ΑΦΜ που συμπληρώσατε δεν είναι σωστό!", MsgBoxStyle.Information, "Smart Search")
            Return False
        End If
        ' Skin value 3 gets a white wait label and every other skin gets red, so the label stays
        ' readable.
        If DirectCast(edSetSkin.EditValue, Integer) = 3 Then
            BarStaticItemWait.ItemAppearance.Normal.ForeColor = Color.White
        Else
            BarStaticItemWait.ItemAppearance.Normal.ForeColor = Color.Red
        End If

        DockPanel1.Focus()
        Thread.Sleep(100)
        ' The request box is hidden and the wait label shown for the length of the call; both
        ' paths below restore them.
        edReqAFM.Visibility = BarItemVisibility.Never
        BarStaticItemWait.Visibility = BarItemVisibility.Always
        ' Each placeholder token must match the text in the xmlfile resource exactly. Replace
        ' substitutes every occurrence of the token, with the typed values escaped as XML text.
        strXmlDoc = Replace(strXmlDoc, "uuuuu", System.Security.SecurityElement.Escape(myCode))
        strXmlDoc = Replace(strXmlDoc, "ppppp", System.Security.SecurityElement.Escape(myPass))
        strXmlDoc = Replace(strXmlDoc, "AFMBY", System.Security.SecurityElement.Escape(myAfmBy))
        strXmlDoc = Replace(strXmlDoc, "AFMFOR", mAFM)
        Dim request As System.Net.HttpWebRequest
        request = System.Net.WebRequest.Create(url)
        request.UserAgent = "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.0; .NET CLR 1.1.4322)"
        ' Timeout is in milliseconds, so 300000 allows five minutes for the service to answer.
        request.Timeout = 300000
        request.Method = "POST"
        request.ContentType = "text/xml; charset=utf-8"
        request.Accept = "text/xml; charset=utf-8"
        Dim bodydata As Byte() = System.Text.Encoding.UTF8.GetBytes(strXmlDoc)
        ' ContentLength comes from the UTF-8 byte count, not the string length: a Greek letter is
        ' one character but two bytes.
        request.ContentLength = bodydata.Length
        Dim reqStream As IO.Stream = Nothing
        Dim response As System.Net.HttpWebResponse = Nothing
        Dim responseDoc As New XmlDocument
        Try
            ' A failure to send the request or to read its answer is handled here. It restores
            ' the request box and hides the wait label before returning False.
            reqStream = request.GetRequestStream()
            'Write
            reqStream.Write(bodydata, 0, bodydata.Length)
            reqStream.Close()
            'Get Response
            response = request.GetResponse()
            Dim resStream As New IO.StreamReader(response.GetResponseStream)
            Dim responseMessage As String = resStream.ReadToEnd
            resStream.Close()
            ' With no XmlResolver the reply is parsed without fetching any external DTD or entity
            ' it names.
            responseDoc.XmlResolver = Nothing
            responseDoc.LoadXml(responseMessage)
        Catch ex As Exception
            If response IsNot Nothing Then response.Close()
            request = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Smart Search")
            edReqAFM.Visibility = BarItemVisibility.Always
            BarStaticItemWait.Visibility = BarItemVisibility.Never
            Return False
        End Try
        ' FillData runs only after the reply was received and parsed as XML.
        FillData(responseDoc)
        strXmlDoc = Nothing
        edReqAFM.Visibility = BarItemVisibility.Always
        BarStaticItemWait.Visibility = BarItemVisibility.Never
        Return True
    End Function
    ' --------------------------------------------------------------------------------
    Private Sub edSetSkin_EditValueChanged(sender As Object, e As EventArgs) Handles edSetSkin.EditValueChanged
        ' The new skin is saved to settings only when setAppSkin reports success.
        If setAppSkin(edSetSkin.EditValue) = True Then
            My.Settings.Skins = edSetSkin.EditValue
            My.Settings.Save()
            ' While appBoot is set nothing is rebuilt here. After startup a skin change rebuilds
            ' the layout: on XP through DockPanel3 and SetPanelAndNewsXP, otherwise through
            ' StartProc.
            If appBoot = False Then
                If IsXPOS() Then
                    DockPanel3.Visibility = DockVisibility.Visible
                    Thread.Sleep(100)
                    SetPanelAndNewsXP()
                Else
                    StartProc()
                End If
            End If
        End If
    End Sub
    ' --------------------------------------------------------------------------------
    Private Sub DockPanel1_ClosingPanel(sender As Object, e As DockPanelCancelEventArgs) Handles DockPanel1.ClosingPanel
        ' Cancelling when the closing panel is this one keeps DockPanel1 from being closed by the
        ' user; DockPanel2 below works the same way.
        e.Cancel = e.Panel Is DockPanel1
    End Sub
    ' --------------------------------------------------------------------------------
    Private Sub DockPanel2_ClosingPanel(sender As Object, e As DockPanelCancelEventArgs) Handles DockPanel2.ClosingPanel
        e.Cancel = e.Panel Is DockPanel2
    End Sub
    ' --------------------------------------------------------------------------------
#End Region
#Region " WebBrowser Navigate Funcs "

    ' **********************************************************
    Private Sub OTEInsertName_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OTEInsertName.ItemClick
        ' These insert buttons copy fields of the last search result into the search boxes, and do
        ' nothing while the grid is empty.
        If VGridControl1.Rows.Count > 0 Then
            OTEName.EditValue = SearchName
        End If
    End Sub
    ' **********************************************************
    Private Sub OTEInsertArea_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OTEInsertArea.ItemClick
        If VGridControl1.Rows.Count > 0 Then
            OTEArea.EditValue = SearchArea
        End If
    End Sub
    ' **********************************************************
    Private Sub OTEInsertKindOfFirm_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OTEInsertKindOfFirm.ItemClick
        If VGridControl1.Rows.Count > 0 Then
            OTEKindOfFirm.EditValue = SearchKindOfFirm
        End If
    End Sub
    ' **********************************************************
    Private Sub GoogleInsertToYouTube_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GoogleInsertToYouTube.ItemClick
        If VGridControl1.Rows.Count > 0 Then
            GoogleTextYouTube.EditValue = SearchName
        End If
    End Sub
    ' **********************************************************
    Private Sub GoogleInsertToSearch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GoogleInsertToSearch.ItemClick
        If VGridControl1.Rows.Count > 0 Then
            GoogleTextNormal.EditValue = SearchName & " " & SearchCommerTitle
        End If
    End Sub
    ' **********************************************************
    Private Sub GoogleInsertToMaps_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GoogleInsertToMaps.ItemClick
        If VGridControl1.Rows.Count > 0 Then
            ' The address is built as "postcode street number, area" with each part trimmed, e.g.
            ' "10431 Main 5, Athens".
            GoogleTextMaps.EditValue = Trim(SearchPostalCode) & " " & Trim(searchStreet) & " " & Trim(SearchNumber) & ", " & Trim(SearchArea)
        End If
    End Sub
    ' **********************************************************
    Private Function EncodeURL(strChar As String) As String
        ' Characters encoding all Chars 
        Return Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(
        Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(
        Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(
        Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(
        UCase(Replace(Replace(Replace(Replace(Replace(strChar, "%", "%25"), "+", "%2B"), "&", "%26"), "#", "%23"), "=", "%3D")), "Ά", "Α"), "Έ", "Ε"), "Ί", "Ι"), "Ϊ", "Ι"), "Ή", "Η"), "Ύ", "Υ"), "ϋ", "Υ"), "Ό", "Ο"), "Ώ", "Ω"), "ς", "Σ"), "Α", "%CE%91"),
        "Β", "%CE%92"), "Γ", "%CE%93"), "Δ", "%CE%94"), "Ε", "%CE%95"), "Ζ", "%CE%96"), "Η", "%CE%97"), "Θ", "%CE%98"),
        "Ι", "%CE%99"), "Κ", "%CE%9A"), "Λ", "%CE%9B"), "Μ", "%CE%9C"), "Ν", "%CE%9D"), "Ξ", "%CE%9E"), "Ο", "%CE%9F"),
        "Π", "%CE%A0"), "Ρ", "%CE%A1"), "Σ", "%CE%A3"), "Τ", "%CE%A4"), "Υ", "%CE%A5"), "Φ", "%CE%A6"), "Χ", "%CE%A7"),
        "Ψ", "%CE%A8"), "Ω", "%CE%A9"), "Ϊ", "%CE%AA"), " ", "+")
    End Function
    ' **********************************************************
    Private Sub OTESearchName_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OTESearchName.ItemClick
        Dim in_firmName As String = Nothing
        ' Both the name and the area are required. The "&_wpWhere=" separator is added after
        ' encoding, so it stays a real parameter break, while any "&" the user typed becomes
        ' "%26".
        If OTEName.EditValue <> Nothing And OTEArea.EditValue <> Nothing Then
            in_firmName = EncodeURL(OTEName.EditValue) & "&_wpWhere=" & EncodeURL(OTEArea.EditValue)
        Else
            MsgBox(" Τα πεδία 'Επωνυμία' και η 'Περιοχή' είναι απαραίτητα για την αναζήτηση. Συμπληρώστε τα πεδία και προσπαθήστε ξανά.", MsgBoxStyle.Information, "Smart Search")
            Exit Sub
        End If
        Dim strUrl As String = "http://11888.ote.gr/web/guest/list-names?_wpType=name&_wpName=" & in_firmName
        WebBrowser1.Navigate(strUrl)
    End Sub
    ' **********************************************************
    Private Sub OTESearchKindOfFirm_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OTESearchKindOfFirm.ItemClick
        Dim in_KindOfFirm As String = Nothing
        ' Same scheme as the name search, but with the business-type box and the "_yp" parameter
        ' names.
        If OTEKindOfFirm.EditValue <> Nothing And OTEArea.EditValue <> Nothing Then
            in_KindOfFirm = EncodeURL(OTEKindOfFirm.EditValue) & "&_ypWhere=" & EncodeURL(OTEArea.EditValue)
        Else
            MsgBox(" Τα πεδία 'Είδος Επιχείρησης' και 'Περιοχή' είναι απαραίτητα για την αναζήτηση. Συμπληρώστε τα πεδία και προσπαθήστε ξανά.", MsgBoxStyle.Information, "Smart Search")
            Exit Sub
        End If
        Dim strUrl As String = "http://11888.ote.gr/web/guest/list?_ypType=keywords&_ypWhat=" & in_KindOfFirm
        WebBrowser1.Navigate(strUrl)
    End Sub
    '  *********************************************************
    Private Sub GoogleSearchNormal_ItemClick(sender As Object, e As ItemClickEventArgs) Handles GoogleSearchNormal.ItemClick
        Dim queryParameters As String = Nothing
        ' An empty box makes the Google search do nothing, with no message.
        If GoogleTextNormal.EditValue <> Nothing Then
            queryParameters = EncodeURL(GoogleTextNormal.EditValue)
            Dim strUrl As String = "https://www.google.gr/#q=" & queryParameters
            WebBrowser1.Navigate(strUrl)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Selecting all and copying in WebBrowser2 puts the rendered result table on the clipboard;
    ''' errors are ignored so a failed copy changes nothing.
    ''' </summary>
    Private Sub cmdClipAsTable_ItemClick(sender As Object, e As ItemClickEventArgs) Handles cmdClipAsTable.ItemClick
        If Len(strHtml) > 0 Then
            Try
                If WebBrowser2.Document Is Nothing Then Exit Sub
                WebBrowser2.Document.ExecCommand("SelectAll", False, 0)
                Thread.Sleep(100)
                WebBrowser2.Document.ExecCommand("Copy", False, 0)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub RepositoryItemReqAFM_KeyDown(sender As Object, e As KeyEventArgs) Handles RepositoryItemReqAFM.KeyDown
        ' KeyData includes modifier keys, so only a bare Enter matches.
        If e.KeyData = Keys.Return Then
            e.Handled = True
            ' Enter stores the typed number in fAFM and enables Timer1 rather than searching
            ' inside the key event.
            fAFM = TryCast(sender, DevExpress.XtraEditors.TextEdit).Text
            Timer1.Enabled = True
        Else
            ' Any other key clears fAFM, so a number is taken from it only right after Enter and
            ' otherwise read from edReqAFM.
            fAFM = Nothing
        End If
    End Sub

    Private Sub cmdGoBack_Click(sender As Object, e As EventArgs) Handles cmdGoBack.Click
        WebBrowser1.GoBack()
    End Sub
    Private Sub cmdGoFF_Click(sender As Object, e As EventArgs) Handles cmdGoFF.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub cmdGoHome_Click(sender As Object, e As EventArgs) Handles cmdGoHome.Click
        WebBrowser1.GoHome()
    End Sub

    Private Sub WebBrowser1_CanGoBackChanged(sender As Object, e As EventArgs) Handles WebBrowser1.CanGoBackChanged
        ' The back and forward buttons follow the browser's history state, so they are enabled
        ' only when there is a page to move to.
        cmdGoBack.Enabled = WebBrowser1.CanGoBack
    End Sub

    Private Sub WebBrowser1_CanGoForwardChanged(sender As Object, e As EventArgs) Handles WebBrowser1.CanGoForwardChanged
        cmdGoFF.Enabled = WebBrowser1.CanGoForward
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Only the pages named by helpUrl, helpmenu1 and helpmenu2 are recoloured to match the
        ' current skin. ApphelpUrl gets only the panel check.
        If e.Url.ToString = helpUrl Or e.Url.ToString = helpmenu1 Or e.Url.ToString = helpmenu2 Then
            Dim doc As HTMLDocument = Nothing
            Dim bodyBack As String = ""
            Dim bodyFore As String = ""
            Select Case DirectCast(edSetSkin.EditValue, Integer)
                Case 1
                    bodyBack = "#cfddee"
                    bodyFore = "#eff5fb"
                Case 2
                    bodyBack = "#f0f0f0"
                    bodyFore = "#f4f6f8"
                Case 3
                    bodyBack = "#d4d2d3"
                    bodyFore = "#f3f1f2"
                Case Else
                    bodyBack = "#f3f3f3"
                    bodyFore = "white"
            End Select
            Dim browserBounds As Rectangle = WebBrowser1.Bounds
            ' At 1300 pixels wide or less, a visible DockPanel3 is switched to auto-hide to give
            ' the page more room.
            If browserBounds.Width <= 1300 AndAlso DockPanel3.Visibility = DockVisibility.Visible Then
                DockPanel3.Visibility = DockVisibility.AutoHide
            End If
            ' -----------------------------------------------------------------------------------
            Dim frms As HtmlWindowCollection = WebBrowser1.Document.Window.Frames
            ' The frame named "content" gets the lighter body colour and every other frame gets
            ' the background colour.
            For Each frm As HtmlWindow In frms
                doc = TryCast(frm.Document.DomDocument, HTMLDocument)
                If Not frm.Name = "content" Then
                    doc.body.style.backgroundColor = bodyBack
                Else
                    doc.body.style.backgroundColor = bodyFore
                End If
            Next
        ElseIf e.Url.ToString = ApphelpUrl Then
            Dim browserBounds As Rectangle = WebBrowser1.Bounds
            If browserBounds.Width <= 1300 AndAlso DockPanel3.Visibility = DockVisibility.Visible Then
                DockPanel3.Visibility = DockVisibility.AutoHide
            End If
        End If
    End Sub

    Private Sub WebBrowser1_Navigated(sender As Object, e As WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated
        ' The address box shows the URL actually reached, so redirects replace what the user
        ' typed.
        ToolStripTextURL.Text = WebBrowser1.Document.Url.ToString
    End Sub

    Private Sub cmdGo_Click(sender As Object, e As EventArgs) Handles cmdGo.Click
        ' RepairUrl returns Nothing for an empty address box, which stops navigation; it is called
        ' twice and reads the box each time.
        If RepairUrl() = Nothing Then
            Exit Sub
        Else
            WebBrowser1.Navigate(RepairUrl())
        End If
    End Sub
    ' -------------------------------------------------
    Private Function RepairUrl() As String
        Dim strUrlToGo As String = Nothing
        If Len(ToolStripTextURL.Text) > 0 Then
            strUrlToGo = ToolStripTextURL.Text.Trim
            If strUrlToGo.StartsWith("https://") = False Then
                If strUrlToGo.StartsWith("http://") = False AndAlso
               strUrlToGo.StartsWith("ftp://") = False Then
                    strUrlToGo = "http://" & strUrlToGo
                End If
                Return strUrlToGo
            Else
                Return strUrlToGo
            End If
        Else
            Return strUrlToGo
        End If
    End Function
    ' --------------------------------------------------
    Private Sub ToolStripTextURL_KeyDown(sender As Object, e As KeyEventArgs) Handles ToolStripTextURL.KeyDown
        If e.KeyData = Keys.Return Then
            ' SuppressKeyPress keeps the Enter key from reaching the text box once it has been
            ' used to navigate.
            e.SuppressKeyPress = True
            e.Handled = True
            If RepairUrl() = Nothing Then
                Exit Sub
            Else
                WebBrowser1.Navigate(RepairUrl())
            End If
        End If
    End Sub

    Private Sub cmdOpenBrowserProc_Click(sender As Object, e As EventArgs) Handles cmdOpenBrowserProc.Click
        If WebBrowser1.Document IsNot Nothing Then
            Try
                ' The current page's unencoded URL is handed to Process.Start so the system's
                ' default handler opens it outside the form; any error is ignored.
                Dim doc As HTMLDocument = TryCast(WebBrowser1.Document.DomDocument, HTMLDocument)
                Dim strUrlInDocument As String = doc.URLUnencoded
                Process.Start(strUrlInDocument)

            Catch ex As Exception
            End Try
        End If
    End Sub


End Class
