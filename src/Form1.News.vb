' Downloads the bytes at infoUrl and passes them to SetPanelAndNews; if the download or that call
' throws, the ribbon caption is reset, DockPanel3 is hidden and setHelp runs instead.
Imports System.Net
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    ''' <summary>
    ''' Being an Async Sub, it cannot be awaited by callers and returns to them at the first Await
    ''' while the download continues.
    ''' </summary>
    Public Async Sub StartProc()
        Await LoadNewsAsync()


    End Sub

    Private Async Function LoadNewsAsync() As Task

        Dim client As New Net.WebClient()
        client.Headers.Add("user-agent", "Mozilla/5.0 (Windows NT 6.1; WOW64; rv:25.0) Gecko/20100101 Firefox/25.0")
        Await CheckForNews(infoUrl, client)
    End Function

    Private Enum OLECMDEXECOPT
        OLECMDEXECOPT_DODEFAULT = 0
        OLECMDEXECOPT_PROMPTUSER = 1
        OLECMDEXECOPT_DONTPROMPTUSER = 2
        OLECMDEXECOPT_SHOWHELP = 3
    End Enum

    Private Enum OLECMDID

        ' Sets the current value within the range of the control
        OLECMDID_OPTICAL_ZOOM = 63

    End Enum

    ''' <summary>
    ''' Returns 1 after SetPanelAndNews completes and 0 on any exception, including ones thrown
    ''' inside SetPanelAndNews.
    ''' </summary>
    Private Async Function CheckForNews(url As String, client As WebClient) As Task(Of Integer)
        Try
            Dim bytes As Byte() = Await client.DownloadDataTaskAsync(New Uri(url))
            SetPanelAndNews(bytes)
            Return 1

        Catch ex As Exception
            ribbonControl1.ApplicationCaption = "Smart Search"

            ' Visibility is written only when the panel is not already hidden.
            If DockPanel3.Visibility <> DevExpress.XtraBars.Docking.DockVisibility.Hidden Then DockPanel3.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
            setHelp()
            Return 0
        End Try
    End Function


End Class
