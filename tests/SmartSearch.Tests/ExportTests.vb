' Jobs 4 to 6: exports of the record after a lookup from the registry stand-in.
Public Class ExportTests

    Private Shared Function Export(item As DevExpress.XtraBars.BarItem, file As String) As List(Of String)
        ' Removing the file first means the checks that follow see only what this click wrote;
        ' File.Delete does nothing when the file is already missing.
        IO.File.Delete(file)
        ' The click runs inside Answering, with the target path given as saveAs, and Answering's
        ' return value is passed on unchanged.
        Return Answering(Sub() item.PerformClick(), saveAs:=file)
    End Function

    <Fact>
    Public Sub TextExportHoldsTheRowsAndTheActivities()
        Dim form = StartMainForm()
        LookUp(form, "998000010")
        Export(form.cmdExportAsText, "/tmp/export.txt")
        Dim lines = File.ReadAllLines("/tmp/export.txt")
        ' The text export puts caption and value on one line, split by a tab. Assert.Contains over
        ' the array of lines needs a whole line to match.
        Assert.Contains("Επωνυμία" & vbTab & "ΠΑΡΑΔΕΙΓΜΑ ΕΜΠΟΡΙΚΗ ΑΝΩΝΥΜΗ ΕΤΑΙΡΕΙΑ", lines)
        Assert.Contains("Κωδικός Δραστηριότητας" & vbTab & "47111000", lines)
        form.Close()
    End Sub

    <Fact>
    Public Sub CsvExportHoldsTheRowsAndTheActivities()
        Dim form = StartMainForm()
        LookUp(form, "998000010")
        Export(form.cmdExportAsCsv, "/tmp/export.csv")
        Dim lines = File.ReadAllLines("/tmp/export.csv")
        Assert.Contains("Επωνυμία,ΠΑΡΑΔΕΙΓΜΑ ΕΜΠΟΡΙΚΗ ΑΝΩΝΥΜΗ ΕΤΑΙΡΕΙΑ", lines)
        ' This is the same record as the text test, but split by commas. It checks a different
        ' activity code, so the two tests cover two activity rows between them.
        Assert.Contains("Κωδικός Δραστηριότητας,46901000", lines)
        form.Close()
    End Sub

    <Fact>
    Public Sub PdfExportHoldsTheBusinesssName()
        Dim form = StartMainForm()
        LookUp(form, "998000010")
        Export(form.cmdExportAsPdf, "/tmp/export.pdf")
        ' With "-" as its output, pdftotext prints the PDF's text to standard output, which is
        ' read whole below.
        Dim reader = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", "/tmp/export.pdf -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Assert.Contains("ΠΑΡΑΔΕΙΓΜΑ ΕΜΠΟΡΙΚΗ ΑΝΩΝΥΜΗ ΕΤΑΙΡΕΙΑ", reader.StandardOutput.ReadToEnd())
        ' No DevExpress splash screen manager may still be active once the export click has
        ' returned.
        Assert.Null(DevExpress.XtraSplashScreen.SplashScreenManager.Default)
        form.Close()
    End Sub

    <Fact>
    Public Sub AnExportBeforeAnyLookupWritesNothing()
        Dim form = StartMainForm()
        Export(form.cmdExportAsText, "/tmp/export.txt")
        ' With no lookup done, the file that Export removed must still be absent.
        Assert.False(File.Exists("/tmp/export.txt"))
        form.Close()
    End Sub

End Class
