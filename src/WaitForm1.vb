Partial Public Class WaitForm1
    Inherits DevExpress.XtraSplashScreen.WaitForm

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' DevExpress's splash screen manager sends its caption and description texts through these
    ''' overrides, and they go into the bold upper label and the lower label.
    ''' </summary>
    Public Overrides Sub SetCaption(ByVal caption As String)
        lblCaption.Text = caption
    End Sub

    Public Overrides Sub SetDescription(ByVal description As String)
        lblDescription.Text = description
    End Sub

    Private Sub InitializeComponent()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblCaption
        '
        Me.lblCaption.Font = New System.Drawing.Font("DejaVu Sans", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblCaption.Location = New System.Drawing.Point(12, 12)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(276, 24)
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(12, 40)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(276, 24)
        '
        'WaitForm1
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(300, 76)
        Me.Controls.Add(Me.lblCaption)
        Me.Controls.Add(Me.lblDescription)
        Me.Name = "WaitForm1"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
End Class
