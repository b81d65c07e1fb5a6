' Stand-in for the DevExpress control library: splash and wait forms and their manager.

Namespace DevExpress.XtraSplashScreen

    Public Class SplashScreen
        Inherits Form

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
        End Sub
    End Class

    Public Class WaitForm
        Inherits SplashScreen

        Public Overridable Sub SetCaption(caption As String)
        End Sub

        Public Overridable Sub SetDescription(description As String)
        End Sub
    End Class

    ' Shows a splash or wait form of the given type; Default is the manager of the open wait form.
    Public Class SplashScreenManager
        Private Shared current As SplashScreenManager
        Private ReadOnly form As Form

        Private Sub New(form As Form)
            Me.form = form
            form.Show()
            form.Refresh()
        End Sub

        ' The designer's splash: shown until the parent form is shown.
        Public Sub New(parentForm As Form, splashFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            Me.New(CType(Activator.CreateInstance(splashFormType), Form))
            AddHandler parentForm.Shown, Sub() form.Close()
            AddHandler parentForm.Disposed, Sub() form.Close()
        End Sub

        Public Shared ReadOnly Property [Default] As SplashScreenManager
            Get
                Return current
            End Get
        End Property

        Public Shared Sub ShowForm(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean, throwExceptionIfAlreadyOpened As Boolean)
            ' The form opens on the calling thread, and the fade and throw flags are ignored: an
            ' open form is closed instead of, as in DevExpress, raising an error when
            ' throwExceptionIfAlreadyOpened is True.
            CloseForm(False)
            current = New SplashScreenManager(CType(Activator.CreateInstance(formType), Form))
        End Sub

        Public Shared Sub CloseForm(throwExceptionIfAlreadyClosed As Boolean)
            If current Is Nothing Then Return
            current.form.Close()
            current = Nothing
        End Sub

        Public Sub SetWaitFormCaption(caption As String)
            CType(form, WaitForm).SetCaption(caption)
            form.Refresh()
        End Sub

        Public Sub SetWaitFormDescription(description As String)
            CType(form, WaitForm).SetDescription(description)
            form.Refresh()
        End Sub
    End Class

End Namespace
