' Stand-in for the DevExpress control library: the rich edit control, kept to its HTML text and
' its PDF export (the HTML's table rows, one a line), which PDFsharp writes.
Imports System.Net
Imports System.Text.RegularExpressions
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace DevExpress.XtraRichEdit

    Public Class FieldOptions
        Public Property UseCurrentCultureDateTimeFormat As Boolean
    End Class

    Public Class MailMergeOptions
        Public Property KeepLastParagraph As Boolean
    End Class

    Public Class RichEditControlOptions
        Public ReadOnly Property Fields As New FieldOptions
        Public ReadOnly Property MailMerge As New MailMergeOptions
    End Class

    Public Class RichEditControl
        Inherits Control

        Public Property MenuManager As Object
        Public ReadOnly Property Options As New RichEditControlOptions
        Public Property HtmlText As String

        Public Sub ExportToPdf(fileName As String)
            DejaVuFontResolver.Register()
            Dim document As New PdfDocument()
            Dim font As New XFont(DejaVuFontResolver.Family, 10)
            Dim page As PdfPage = Nothing
            Dim gfx As XGraphics = Nothing
            Dim y As Double = 0
            ' Only the text of each td cell in each tr row is written, one row a line; unlike
            ' DevExpress's PDF export, the document's other content, formatting and layout are
            ' dropped.
            For Each row As Match In Regex.Matches(If(HtmlText, ""), "<tr[^>]*>(.*?)</tr>", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
                Dim cells = Regex.Matches(row.Groups(1).Value, "<td[^>]*>(.*?)</td>", RegexOptions.Singleline Or RegexOptions.IgnoreCase).Cast(Of Match)().
                    Select(Function(c) WebUtility.HtmlDecode(Regex.Replace(c.Groups(1).Value, "<[^>]+>", "")).Trim())
                If page Is Nothing OrElse y > page.Height.Point - 40 Then
                    If gfx IsNot Nothing Then gfx.Dispose()
                    page = document.AddPage()
                    gfx = XGraphics.FromPdfPage(page)
                    y = 40
                End If
                gfx.DrawString(String.Join("   ", cells), font, XBrushes.Black, 40, y)
                y += 16
            Next
            If gfx IsNot Nothing Then gfx.Dispose()
            document.Save(fileName)
        End Sub
    End Class

    ' Gives PDFsharp the system's DejaVu Sans, which holds the Greek letters.
    Friend Class DejaVuFontResolver
        Implements IFontResolver

        Friend Const Family As String = "DejaVu Sans"
        Private Const FontFile As String = "/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf"

        Friend Shared Sub Register()
            If Not TypeOf GlobalFontSettings.FontResolver Is DejaVuFontResolver Then GlobalFontSettings.FontResolver = New DejaVuFontResolver()
        End Sub

        Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo(Family)
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            Return File.ReadAllBytes(FontFile)
        End Function
    End Class

End Namespace
