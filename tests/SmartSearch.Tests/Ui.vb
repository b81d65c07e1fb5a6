' Test helpers: the main form as the program creates it, message pumping, answers to the
' dialogs that the program opens, and the registry/support-site stand-in.
Imports System.Threading
Imports Microsoft.VisualBasic.ApplicationServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Ui

    ' The main form that My.Application creates, shown.
    Friend Function StartMainForm() As Global.SmartSearch.Form1
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Dim app As New Global.SmartSearch.My.MyApplication()
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim form = CType(GetType(WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), Global.SmartSearch.Form1)
        form.Show()
        PumpUntil(Function() False, 300)
        Return form
    End Function

    ' The user settings as at a first start.
    Friend Sub FirstRunSettings()
        Dim settings = Global.SmartSearch.My.MySettings.Default
        settings.Reset()
        settings.Reload()
    End Sub

    Friend Sub PumpUntil(done As Func(Of Boolean), Optional milliseconds As Integer = 15000)
        Dim watch = Diagnostics.Stopwatch.StartNew()
        While Not done() AndAlso watch.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ' Runs an action while a timer answers each dialog that it opens; gives the texts of the
    ' message boxes, which are closed.
    Friend Function Answering(action As Action, Optional saveAs As String = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim timer As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                    If dialog.GetType().Name = "MessageBoxForm" Then
                        messages.Add(CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)))
                        dialog.Close()
                    ElseIf saveAs IsNot Nothing Then
                        Dim all = Descendants(dialog)
                        all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = saveAs
                        all.OfType(Of Button)().First(Function(b) b.Text.Contains("Save")).PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return messages
    End Function

    ' A lookup as the user makes it: the credentials, a tax number, "Αναζήτηση"; gives the messages
    ' shown. The registry is the stand-in unless a url is given.
    Friend Function LookUp(form As Global.SmartSearch.Form1, afm As String, Optional user As String = "demo", Optional url As String = Nothing) As List(Of String)
        StandIn.Use()
        If url IsNot Nothing Then Global.SmartSearch.My.MySettings.Default("RgWsPublicUrl") = url
        form.edMyCode.EditValue = user
        form.edMyPass.EditValue = "demo123"
        form.edMyAFM.EditValue = "094770184"
        form.edReqAFM.EditValue = afm
        Return Answering(Sub()
                             form.BarCmdSubmit.PerformClick()
                             PumpUntil(Function() Not form.Timer1.Enabled AndAlso Not form.Timer2.Enabled)
                         End Sub)
    End Function

    ' Calls a private member of the form as the program's own code calls it.
    Friend Function CallPrivate(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Friend Function PrivateField(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    Friend Function Descendants(parent As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each c As Control In parent.Controls
            all.Add(c)
            all.AddRange(Descendants(c))
        Next
        Return all
    End Function

End Module

' The registry service and support site stand-in (stubs/RgWsPublic), started once for the run.
Friend Module StandIn
    Private server As Diagnostics.Process
    Private _port As Integer

    Friend ReadOnly Property Port As Integer
        Get
            If server Is Nothing Then Start()
            Return _port
        End Get
    End Property

    ' A port on this machine that nothing listens on.
    Friend Function FreePort() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
    End Function

    Private Sub Start()
        _port = FreePort()
        Dim exe = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/RgWsPublic/bin/Release/net48/RgWsPublic.exe"))
        server = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & exe & """ " & _port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() server.Kill()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() server.Kill()
        While Not server.StandardOutput.ReadLine().Contains("listening")
        End While
        Dim reader As New Thread(Sub() server.StandardOutput.ReadToEnd()) With {.IsBackground = True}
        reader.Start()
    End Sub

    ' Points the program's registry address and the web proxy at the stand-in.
    Friend Sub Use()
        Global.SmartSearch.My.MySettings.Default("RgWsPublicUrl") = "http://127.0.0.1:" & Port & "/RgWsPublic/RgWsPublicPort"
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & Port)
    End Sub

End Module
