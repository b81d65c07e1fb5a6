' Stand-in for the DevExpress control library: appearance, tool tips, image collections,
' localizers and the look-and-feel, with only the members that src/ uses.

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True]
        [False]
    End Enum

    Public Enum HorzAlignment
        Center
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseImage As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property Image As Image
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public MustInherit Class BaseToolTipItem
        Public Property Text As String
        Public Property LeftIndent As Integer
        Public Property Image As Image
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class

    Public Class SuperToolTip
        Public Property AllowHtmlText As DefaultBoolean
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)

        ' The first title, which stands for an item that has no caption of its own.
        Friend ReadOnly Property Title As String
            Get
                Dim t = Items.OfType(Of ToolTipTitleItem)().FirstOrDefault()
                Return If(t Is Nothing, "", Trim(t.Text))
            End Get
        End Property

        ' The tool tip text: the texts of the items, one a line.
        Public Overrides Function ToString() As String
            Return String.Join(vbCrLf, Items.Where(Function(i) Not String.IsNullOrEmpty(i.Text)).Select(Function(i) i.Text.Trim()))
        End Function
    End Class

    ' The stand-in's base for the designer's components: added to the form's container, with
    ' nothing to do at the designer's BeginInit and EndInit.
    Public MustInherit Class ComponentBase
        Inherits Component
        Implements ISupportInitialize

        Protected Sub New()
        End Sub

        Protected Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ImageCollectionStreamer
    End Class

    ' A list of images whose missing entries are blank placeholders.
    Public Class ImageCollectionImages
        Inherits List(Of Image)

        Friend Sub Pad(count As Integer)
            While Me.Count < count
                Add(Images.ImageResourceCache.Default.GetImage(""))
            End While
        End Sub

        Public Sub SetKeyName(index As Integer, name As String)
            Pad(index + 1)
        End Sub
    End Class

    Public Class ImageCollection
        Inherits ComponentBase

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property ImageStream As ImageCollectionStreamer
        Public ReadOnly Property Images As New ImageCollectionImages

        Public Sub InsertGalleryImage(name As String, path As String, image As Image, index As Integer)
            Images.Pad(index)
            Images.Insert(index, image)
        End Sub

        Friend Function ToImageList() As ImageList
            Dim list As New ImageList With {.ImageSize = New Size(16, 16)}
            list.Images.AddRange(Images.ToArray())
            Return list
        End Function
    End Class

End Namespace

Namespace DevExpress.Images

    ' The library's own art is not here: every image is a blank placeholder.
    Public Class ImageResourceCache
        Public Shared ReadOnly Property [Default] As New ImageResourceCache

        Public Function GetImage(path As String) As Image
            Return New Bitmap(16, 16)
        End Function
    End Class

End Namespace

Namespace DevExpress.Utils.Localization

    ' Gives the texts of the library's own menus and buttons; Active is the localizer in use.
    Public Class XtraLocalizer(Of T)
        Public Shared Property Active As XtraLocalizer(Of T) = New XtraLocalizer(Of T)

        Public Overridable Function GetLocalizedString(id As T) As String
            Return id.ToString()
        End Function
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Property SkinName As String

        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName
        End Sub
    End Class

End Namespace
