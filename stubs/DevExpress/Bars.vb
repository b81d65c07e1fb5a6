' Stand-in for the DevExpress control library: bar items (buttons, labels, checks, drop-downs,
' editors) that the ribbon shows as plain Windows Forms controls, one control a link.
Imports DevExpress.Utils
Imports DevExpress.Utils.Localization
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
    End Enum

    Public Enum BarItemEventFireMode
        Immediate
    End Enum

    Public Enum BarItemPaintStyle
        CaptionGlyph
    End Enum

    Public Enum BarLinkUserDefines
        Caption
        PaintStyle
    End Enum

    ''' <summary>
    ''' The key is dropped, so an item's ItemShortcut never raises ItemClick in this stub, unlike
    ''' DevExpress, where pressing the shortcut invokes the item.
    ''' </summary>
    Public Class BarShortcut
        Public Sub New(key As Keys)
        End Sub
    End Class

    ''' <summary>
    ''' Carries no Item or Link, unlike DevExpress's ItemClickEventArgs, so a handler here learns
    ''' the clicked item only from sender.
    ''' </summary>
    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject
    End Class

    Public Class BarItem
        Inherits Component

        Private _visibility As BarItemVisibility
        ' The controls that show this item, one a link.
        Protected ReadOnly Shown As New List(Of Control)

        Public Property Caption As String
        Public Property Id As Integer
        Public Property Name As String
        Public Property Glyph As Image
        Public Property SuperTip As SuperToolTip
        Public Property RibbonStyle As Ribbon.RibbonItemStyles
        Public Property Width As Integer
        Public Property AllowRightClickInMenu As Boolean = True
        Public Property IEBehavior As Boolean
        Public Property ItemClickFireMode As BarItemEventFireMode
        Public Property ItemShortcut As BarShortcut
        Public Property CategoryGuid As Guid
        Public ReadOnly Property ItemAppearance As New BarItemAppearances

        Public Event ItemClick As ItemClickEventHandler

        ' Always shows the item; Never and OnlyInCustomizing hide it.
        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                For Each c In Shown
                    UpdateControl(c)
                Next
            End Set
        End Property

        Public Sub PerformClick()
            OnClick()
        End Sub

        Friend Overridable Sub OnClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs())
        End Sub

        ' The caption, or for an item without one the title of its tool tip.
        Friend ReadOnly Property DisplayText As String
            Get
                If Not String.IsNullOrEmpty(Caption) Then Return Caption.Trim()
                Return If(SuperTip Is Nothing, "", SuperTip.Title)
            End Get
        End Property

        Friend Function Show(tips As ToolTip) As Control
            Dim c = MakeControl()
            If SuperTip IsNot Nothing Then tips.SetToolTip(c, SuperTip.ToString())
            Shown.Add(c)
            UpdateControl(c)
            Return c
        End Function

        Protected Overridable Function MakeControl() As Control
            Dim large = (RibbonStyle And Ribbon.RibbonItemStyles.Large) <> 0
            Dim b As New Button With {.Text = DisplayText, .Image = Glyph,
                .TextImageRelation = If(large, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)}
            AddHandler b.Click, Sub() OnControlClick(b)
            Return b
        End Function

        Protected Overridable Sub OnControlClick(c As Control)
            OnClick()
        End Sub

        Protected Overridable Sub UpdateControl(c As Control)
            c.Visible = _visibility = BarItemVisibility.Always
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarButtonGroup
        Inherits BarItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem

        ''' <summary>
        ''' TextAlignment is never read: the label is always aligned middle-left, whereas DevExpress
        ''' aligns the caption by this property.
        ''' </summary>
        Public Property TextAlignment As StringAlignment
        Public Property LeftIndent As Integer

        Protected Overrides Function MakeControl() As Control
            Return New Label With {.Text = DisplayText, .TextAlign = ContentAlignment.MiddleLeft, .Padding = New Padding(LeftIndent, 0, 0, 0)}
        End Function

        Protected Overrides Sub UpdateControl(c As Control)
            MyBase.UpdateControl(c)
            If ItemAppearance.Normal.Options.UseForeColor Then c.ForeColor = ItemAppearance.Normal.ForeColor
        End Sub
    End Class

    ' A check: a click toggles Checked, then raises ItemClick.
    Public Class BarCheckItem
        Inherits BarItem

        Private _checked As Boolean

        ''' <summary>
        ''' Setting Checked raises no CheckedChanged here, unlike DevExpress's BarCheckItem, so only
        ''' ItemClick reports a toggle.
        ''' </summary>
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                For Each c In Shown
                    CType(c, CheckBox).Checked = value
                Next
            End Set
        End Property

        Friend Overrides Sub OnClick()
            Checked = Not Checked
            MyBase.OnClick()
        End Sub

        Protected Overrides Function MakeControl() As Control
            Dim c As New CheckBox With {.Text = DisplayText, .Checked = _checked, .AutoCheck = False}
            AddHandler c.Click, Sub() OnClick()
            Return c
        End Function
    End Class

    ' A button that drops down its links; a link's own caption stands before its item's.
    Public Class BarSubItem
        Inherits BarItem

        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)

        Protected Overrides Sub OnControlClick(c As Control)
            Dim menu As New ContextMenuStrip()
            For Each info In LinksPersistInfo
                Dim target = info.Item
                menu.Items.Add(If(info.Caption, target.DisplayText), target.Glyph, Sub() target.OnClick())
            Next
            menu.Show(c, New Point(0, c.Height))
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        ''' <summary>
        ''' userDefines and paintStyle are ignored in this stub, while in DevExpress they choose
        ''' which link settings override the item's own.
        ''' </summary>
        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.New(item)
        End Sub

        ''' <summary>
        ''' The caption is kept whatever userDefines says, whereas DevExpress applies a link caption
        ''' only when userDefines includes Caption.
        ''' </summary>
        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, caption As String)
            Me.New(item)
            Me.Caption = caption
        End Sub

        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Caption As String
    End Class

    ' An editor made by its repository item; EditValue and the editors stay in step both ways.
    Public Class BarEditItem
        Inherits BarItem

        Private _value As Object
        Private pushing As Boolean

        Public Property Edit As RepositoryItem
        Public Event EditValueChanged As EventHandler

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If Equals(value, _value) Then Return
                _value = value
                pushing = True
                For Each c In Shown
                    Edit.ShowValue(c, value)
                Next
                pushing = False
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Sub SetValueFromEditor(value As Object)
            If Not pushing Then EditValue = value
        End Sub

        Protected Overrides Function MakeControl() As Control
            Dim c = Edit.CreateEditor(Me)
            c.Width = If(Width > 0, Width, 100)
            pushing = True
            Edit.ShowValue(c, _value)
            pushing = False
            Return c
        End Function
    End Class

    Public Class BarItemLink
        Friend Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
    End Class

    Public Class BarItemLinkCollection
        Inherits List(Of BarItemLink)

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, Nothing)
        End Function

        ''' <summary>
        ''' keyTip is ignored, so links here get no key tips, unlike in the DevExpress ribbon.
        ''' </summary>
        Public Overloads Function Add(item As BarItem, keyTip As String) As BarItemLink
            Dim link As New BarItemLink(item)
            MyBase.Add(link)
            Return link
        End Function
    End Class

    Public Class PopupMenu
        Inherits ComponentBase

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property Name As String
        Public Property Ribbon As Ribbon.RibbonControl
    End Class

End Namespace

Namespace DevExpress.XtraBars.Localization

    Public Enum BarString
        ShowAboveRibbonCommand
        ShowBelowRibbonCommand
        MinimizeRibbonCommand
        AddToToolbarCommand
        RemoveFromToolbarCommand
        CustomizeQuickAccessToolbarItem
    End Enum

    Public Class BarLocalizer
        Inherits XtraLocalizer(Of BarString)
    End Class

End Namespace
