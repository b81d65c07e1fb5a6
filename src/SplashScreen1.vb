Partial Public Class SplashScreen1
    Inherits DevExpress.XtraSplashScreen.SplashScreen

    ''' <summary>
    ''' Builds the white 360 by 140 window with its centred title.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.Font = New System.Drawing.Font("DejaVu Sans", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Text = "Smart Search"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplashScreen1
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(360, 140)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "SplashScreen1"
        Me.Text = "Smart Search"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Docked to fill the form, so the title stays centred.
    ''' </summary>
    Friend WithEvents lblTitle As System.Windows.Forms.Label
End Class
