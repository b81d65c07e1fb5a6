' Stand-in for the DevExpress control library: the ribbon form, its pages and groups, and the
' backstage menu, laid out with plain Windows Forms controls.
Imports DevExpress.Utils
Imports DevExpress.Utils.Localization
Imports DevExpress.XtraBars.Localization
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>
    ''' Each of these enums holds only the one member the designer code sets, whereas the library's
    ''' versions offer more schemes, styles and item sizes.
    ''' </summary>
    Public Enum RibbonControlColorScheme
        Blue
    End Enum

    Public Enum RibbonControlStyle
        Office2013
    End Enum

    <Flags>
    Public Enum RibbonItemStyles
        Large = 1
    End Enum

    Public Enum BackstageViewShowRibbonItems
        All
    End Enum

    Public Enum BackstageViewStyle
        Office2013
    End Enum

    ' A form whose title is its ribbon's application caption.
    Public Class RibbonForm
        Inherits Form

        Private _ribbon As RibbonControl

        ''' <summary>
        ''' AllowFormGlass, Appearance and FormBorderEffect are only stored here; unlike DevExpress,
        ''' they do not change how the form is drawn.
        ''' </summary>
        Public Property AllowFormGlass As DefaultBoolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property FormBorderEffect As XtraEditors.FormBorderEffect

        Public Property Ribbon As RibbonControl
            Get
                Return _ribbon
            End Get
            Set(value As RibbonControl)
                _ribbon = value
                Text = value.ApplicationCaption
            End Set
        End Property

        Public ReadOnly Property IsWindowMinimized As Boolean
            Get
                Return WindowState = FormWindowState.Minimized
            End Get
        End Property
    End Class

    Public Class RibbonBarManager
        Public Property DockManager As Docking.DockManager
    End Class

    ' Shows the application button and a tab a page; the chosen page shows its groups.
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Friend Const RowHeight As Integer = 28
        Private ReadOnly header As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30, .WrapContents = False}
        Private ReadOnly body As New Panel With {.Dock = DockStyle.Fill}
        Private ReadOnly tips As New ToolTip()
        Private _caption As String

        Public Sub New()
            Dock = DockStyle.Top
            Controls.Add(body)
            Controls.Add(header)
            ContextMenuStrip = New ContextMenuStrip()
            AddHandler ContextMenuStrip.Opening, AddressOf MenuOpening
        End Sub

        Public Property ApplicationButtonDropDownControl As BackstageViewControl
        ''' <summary>
        ''' ColorScheme and RibbonStyle, like Items, RepositoryItems and ExpandCollapseItem, are
        ''' only stored: the look ignores the scheme and style, unlike DevExpress, and the shown
        ''' items come from the groups' ItemLinks.
        ''' </summary>
        Public Property ColorScheme As RibbonControlColorScheme
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property Items As New List(Of BarItem)
        Public Property MaxItemId As Integer
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public Property RibbonStyle As RibbonControlStyle
        Public ReadOnly Property Manager As New RibbonBarManager

        Public Property ApplicationCaption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Dim f = TryCast(FindForm(), RibbonForm)
                If f IsNot Nothing AndAlso f.Ribbon Is Me Then f.Text = value
            End Set
        End Property

        ' The backstage covers the whole form until it is hidden again.
        Friend Sub ShowApplicationButtonContentControl()
            Dim backstage = ApplicationButtonDropDownControl
            Dim f = FindForm()
            backstage.Parent = f
            backstage.Bounds = f.ClientRectangle
            backstage.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            backstage.Visible = True
            backstage.BringToFront()
        End Sub

        Public Sub HideApplicationButtonContentControl()
            If ApplicationButtonDropDownControl IsNot Nothing AndAlso Not ApplicationButtonDropDownControl.IsDisposed Then ApplicationButtonDropDownControl.Visible = False
        End Sub

        Private Sub MenuOpening(sender As Object, e As CancelEventArgs)
            ' The menu is rebuilt at each opening with only the minimize command, which toggles
            ' the pages' body; the DevExpress ribbon menu offers further commands.
            ContextMenuStrip.Items.Clear()
            ContextMenuStrip.Items.Add(XtraLocalizer(Of BarString).Active.GetLocalizedString(BarString.MinimizeRibbonCommand), Nothing, Sub() MinimizeRibbon(body.Visible))
            e.Cancel = False
        End Sub

        Private Sub MinimizeRibbon(minimize As Boolean)
            body.Visible = Not minimize
            Height = header.Height + If(minimize, 0, 3 * RowHeight + 52)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ' Builds the controls once the designer has set up pages, groups and items.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' Pages, groups and items are read only here, once: unlike DevExpress, a page or link
            ' added after EndInit never shows in this stub.
            If ApplicationButtonDropDownControl IsNot Nothing Then
                Dim app As New Button With {.Text = ApplicationButtonDropDownControl.Text, .AutoSize = True, .FlatStyle = FlatStyle.Flat, .BackColor = Color.SteelBlue, .ForeColor = Color.White}
                AddHandler app.Click, Sub() ShowApplicationButtonContentControl()
                header.Controls.Add(app)
            End If
            For Each page In Pages
                Dim content = page.MakePanel(tips)
                Dim tab As New RadioButton With {.Text = Trim(page.Text), .Appearance = Appearance.Button, .AutoSize = True, .FlatStyle = FlatStyle.Flat}
                AddHandler tab.CheckedChanged, Sub() content.Visible = tab.Checked
                content.Visible = False
                body.Controls.Add(content)
                header.Controls.Add(tab)
                If page Is Pages(0) Then tab.Checked = True
            Next
            MinimizeRibbon(False)
        End Sub
    End Class

    Public Class RibbonPage
        Inherits Component

        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
        Public Property Image As Image
        Public Property KeyTip As String
        Public Property Name As String
        Public Property Text As String

        Friend Function MakePanel(tips As ToolTip) As Control
            Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
            For Each group In Groups
                panel.Controls.Add(group.MakePanel(tips))
            Next
            Return panel
        End Function
    End Class

    ' A titled group; its items stand in columns of three rows, a large item in a column of its own.
    Public Class RibbonPageGroup
        Inherits Component

        Private _visible As Boolean = True
        Private box As Control

        ''' <summary>
        ''' AllowMinimize and ShowCaptionButton are only stored; unlike DevExpress, where
        ''' ShowCaptionButton adds a button to the group's caption, this group never draws one.
        ''' </summary>
        Public Property AllowMinimize As Boolean
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property KeyTip As String
        Public Property Name As String
        Public Property ShowCaptionButton As Boolean
        Public Property Text As String

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If box IsNot Nothing Then box.Visible = value
            End Set
        End Property

        Friend Function MakePanel(tips As ToolTip) As Control
            Const rowHeight = RibbonControl.RowHeight
            box = New Panel With {.BorderStyle = BorderStyle.FixedSingle, .Height = 3 * rowHeight + 24, .Visible = _visible}
            Dim x = 4, row = 0, columnWidth = 0
            For Each link In ItemLinks
                Dim large = (link.Item.RibbonStyle And RibbonItemStyles.Large) <> 0
                If row > 0 AndAlso (large OrElse row = 3) Then
                    x += columnWidth + 4
                    row = 0
                    columnWidth = 0
                End If
                Dim c = link.Item.Show(tips)
                box.Controls.Add(c)
                Dim w = If(TypeOf c Is TextBoxBase OrElse TypeOf c Is ComboBox, c.Width, TextRenderer.MeasureText(c.Text, c.Font).Width + If(large, 16, 36))
                c.AutoSize = False
                c.SetBounds(x, 2 + row * rowHeight, w, If(large, 3 * rowHeight - 4, rowHeight - 4))
                columnWidth = Math.Max(columnWidth, w)
                row = If(large, 3, row + 1)
            Next
            box.Width = x + columnWidth + 8
            box.Controls.Add(New Label With {.Text = Text, .Dock = DockStyle.Bottom, .Height = 18, .TextAlign = ContentAlignment.MiddleCenter, .ForeColor = Color.DimGray})
            Return box
        End Function
    End Class

    Public Class BackstageViewItemEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub BackstageViewItemEventHandler(sender As Object, e As BackstageViewItemEventArgs)

    Public Class BackstageViewOffice2013StyleOptions
        Public Property LeftPaneContentVerticalOffset As Integer
    End Class

    ' The backstage menu: its items down the left, the chosen tab's content beside them.
    Public Class BackstageViewControl
        Inherits Control

        Private ReadOnly pane As New FlowLayoutPanel With {.Dock = DockStyle.Left, .Width = 240, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.SteelBlue}

        Public Sub New()
            Visible = False
            Controls.Add(pane)
        End Sub

        Public Property BackstageViewShowRibbonItems As BackstageViewShowRibbonItems
        Public Property ColorScheme As RibbonControlColorScheme
        Public ReadOnly Property Items As New List(Of BackstageViewItemBase)
        Public ReadOnly Property Office2013StyleOptions As New BackstageViewOffice2013StyleOptions
        Public Property Ribbon As RibbonControl
        Public Property SelectedTab As BackstageViewTabItem
        ''' <summary>
        ''' SelectedTabIndex is only stored: unlike DevExpress, where setting it selects that tab,
        ''' only SelectedTab or a click picks the content shown here.
        ''' </summary>
        Public Property SelectedTabIndex As Integer
        Public Property ShowImage As Boolean
        Public Property Style As BackstageViewStyle

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Not Visible Then Return
            pane.Controls.Clear()
            Dim back As New Button With {.Text = "←", .Width = 40, .FlatStyle = FlatStyle.Flat, .ForeColor = Color.White}
            AddHandler back.Click, Sub() Visible = False
            pane.Controls.Add(back)
            For Each item In Items.Where(Function(i) i.Visible)
                pane.Controls.Add(item.MakeControl(Me))
            Next
            If SelectedTab IsNot Nothing Then ShowContent(SelectedTab)
        End Sub

        Friend Sub ShowContent(tab As BackstageViewTabItem)
            SelectedTab = tab
            If tab.ContentControl Is Nothing Then Return
            tab.ContentControl.Dock = DockStyle.Fill
            tab.ContentControl.Visible = True
            tab.ContentControl.BringToFront()
        End Sub
    End Class

    Public Class BackstageViewClientControl
        Inherits Control
    End Class

    Public MustInherit Class BackstageViewItemBase
        Inherits Component

        Public Property Caption As String
        Public Property Glyph As Image
        Public Property Name As String
        Public Property Visible As Boolean = True

        Friend Overridable Function MakeControl(owner As BackstageViewControl) As Control
            Dim b As New Button With {.Text = Caption, .Image = Glyph, .Width = 230, .Height = 34, .FlatStyle = FlatStyle.Flat, .ForeColor = Color.White,
                .TextAlign = ContentAlignment.MiddleLeft, .ImageAlign = ContentAlignment.MiddleLeft, .TextImageRelation = TextImageRelation.ImageBeforeText}
            b.FlatAppearance.BorderSize = 0
            AddHandler b.Click, Sub() OnClick(owner)
            Return b
        End Function

        Friend Overridable Sub OnClick(owner As BackstageViewControl)
        End Sub
    End Class

    Public Class BackstageViewItemSeparator
        Inherits BackstageViewItemBase

        Friend Overrides Function MakeControl(owner As BackstageViewControl) As Control
            Return New Label With {.BorderStyle = BorderStyle.Fixed3D, .Height = 2, .Width = 230}
        End Function
    End Class

    Public Class BackstageViewButtonItem
        Inherits BackstageViewItemBase

        Public Property CloseBackstageViewOnClick As Boolean = True
        Public Event ItemClick As BackstageViewItemEventHandler

        Friend Overrides Sub OnClick(owner As BackstageViewControl)
            If CloseBackstageViewOnClick Then owner.Visible = False
            RaiseEvent ItemClick(owner, New BackstageViewItemEventArgs())
        End Sub
    End Class

    Public Class BackstageViewTabItem
        Inherits BackstageViewItemBase

        Private _selected As Boolean

        Public Property ContentControl As BackstageViewClientControl
        Public Event SelectedChanged As BackstageViewItemEventHandler

        Public Property Selected As Boolean
            Get
                Return _selected
            End Get
            Set(value As Boolean)
                If value = _selected Then Return
                _selected = value
                RaiseEvent SelectedChanged(Me, New BackstageViewItemEventArgs())
            End Set
        End Property

        ' A click shows the tab and selects it anew.
        Friend Overrides Sub OnClick(owner As BackstageViewControl)
            owner.ShowContent(Me)
            _selected = False
            Selected = True
        End Sub
    End Class

End Namespace
