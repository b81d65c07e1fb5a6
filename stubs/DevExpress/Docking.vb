' Stand-in for the DevExpress control library: dock panels, their manager and the tabbed
' document view, on plain Windows Forms panels and a tab control.
Imports DevExpress.Utils
Imports DevExpress.Utils.Localization
Imports DevExpress.XtraBars.Docking2010

Namespace DevExpress.XtraBars.Docking

    Public Enum DockingStyle
        Left
        Right
        Fill
    End Enum

    Public Enum DockVisibility
        Visible
        Hidden
        AutoHide
    End Enum

    Public Enum DockManagerStringId
        AutoHideCaption
        CloseCaption
        DockAsTabbedDocumentCaption
        DockAsTabbedDocumentFloatingCaption
        FloatCaption
        MaximizeCaption
        RestoreCaption
    End Enum

    Public Class DockManagerResXLocalizer
        Inherits XtraLocalizer(Of DockManagerStringId)
    End Class

    Public Class DockingOptions
        Public Property HideImmediatelyOnAutoHide As Boolean
    End Class

    Public Class DockManager
        Inherits ComponentBase

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property DockingOptions As New DockingOptions
        Public Property Form As ContainerControl
        Public ReadOnly Property RootPanels As New List(Of DockPanel)
        Public ReadOnly Property TopZIndexControls As New List(Of String)
    End Class

    Public Class DockPanelOptions
        ''' <summary>
        ''' No Allow flag and not FloatOnDblClick is read in this stub: a panel stays where its Dock
        ''' puts it and the user cannot float or redock it, which DevExpress allows.
        ''' </summary>
        Public Property AllowDockAsTabbedDocument As Boolean
        Public Property AllowDockBottom As Boolean
        Public Property AllowDockFill As Boolean
        Public Property AllowDockLeft As Boolean
        Public Property AllowDockRight As Boolean
        Public Property AllowDockTop As Boolean
        Public Property AllowFloating As Boolean
        Public Property FloatOnDblClick As Boolean
        Public Property ShowAutoHideButton As Boolean = True
        ''' <summary>
        ''' Defaults to False and is never read, so the header gets no close button here, whereas a
        ''' DevExpress panel shows one by default.
        ''' </summary>
        Public Property ShowCloseButton As Boolean
    End Class

    Public Class DockPanelEventArgs
        Inherits EventArgs

        Public Sub New(panel As DockPanel)
            Me.Panel = panel
        End Sub

        Public ReadOnly Property Panel As DockPanel
    End Class

    Public Class DockPanelCancelEventArgs
        Inherits DockPanelEventArgs

        Public Sub New(panel As DockPanel)
            MyBase.New(panel)
        End Sub

        Public Property Cancel As Boolean
    End Class

    Public Delegate Sub DockPanelCancelEventHandler(sender As Object, e As DockPanelCancelEventArgs)

    Public Class ControlContainer
        Inherits Panel

        Public Sub New()
            Dock = DockStyle.Fill
            ForeColor = SystemColors.ControlText
        End Sub
    End Class

    Public Class CustomHeaderButton
        Implements IButton

        ''' <summary>
        ''' Only the caption, image and superTip are kept, and visibility, enabled and checked
        ''' state, tag and the rest are dropped, while DevExpress's CustomHeaderButton honours them.
        ''' </summary>
        Public Sub New(caption As String, image As Image, imageIndex As Integer, imageLocation As HorizontalImageLocation, style As ButtonStyle,
                       toolTip As String, useCaption As Boolean, visibleIndex As Integer, enabled As Boolean, superTip As SuperToolTip,
                       useImage As Boolean, checked As Boolean, visible As Boolean, appearance As SerializableAppearanceObject,
                       tag As Object, groupIndex As Object, imageListIndex As Integer)
            Me.Caption = caption
            Me.Image = image
            Me.SuperTip = superTip
        End Sub

        Public ReadOnly Property Caption As String
        Public ReadOnly Property Image As Image
        Public ReadOnly Property SuperTip As SuperToolTip
    End Class

    ' A captioned panel, docked as its Dock says; hidden, or collapsed to a strip in auto-hide.
    Public Class DockPanel
        Inherits Control

        Private ReadOnly header As New Panel With {.Dock = DockStyle.Top, .Height = 26, .BackColor = SystemColors.GradientInactiveCaption}
        Private ReadOnly title As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly buttons As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False}
        Private ReadOnly strip As New Button With {.Dock = DockStyle.Fill, .Visible = False, .FlatStyle = FlatStyle.Flat}
        Private ReadOnly tips As New ToolTip()
        Private _dock As DockingStyle
        Private _visibility As DockVisibility
        Private fullWidth As Integer

        Public Event ClosingPanel As DockPanelCancelEventHandler
        Public Event CustomButtonClick As ButtonEventHandler

        Public Sub New()
            SetStyle(ControlStyles.Selectable, True)
            header.Controls.Add(title)
            header.Controls.Add(buttons)
            Controls.Add(header)
            Controls.Add(strip)
            ' Clicking the strip makes the panel Visible for good. In DevExpress, an auto-hidden
            ' panel slides out on demand and stays auto-hidden.
            AddHandler strip.Click, Sub() Visibility = DockVisibility.Visible
            AddHandler strip.Paint, AddressOf PaintStrip
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property CustomHeaderButtons As New List(Of IButton)
        Public Property FloatSize As Size
        Public Property ID As Guid
        Public ReadOnly Property Options As New DockPanelOptions
        Public Property OriginalSize As Size

        Public Shadows Property Dock As DockingStyle
            Get
                Return _dock
            End Get
            Set(value As DockingStyle)
                _dock = value
                MyBase.Dock = {DockStyle.Left, DockStyle.Right, DockStyle.Fill}(value)
            End Set
        End Property

        Public Property Visibility As DockVisibility
            Get
                Return _visibility
            End Get
            Set(value As DockVisibility)
                If value = _visibility Then Return
                If _visibility = DockVisibility.AutoHide Then Width = fullWidth
                If value = DockVisibility.AutoHide Then
                    fullWidth = Width
                    Width = header.Height
                End If
                _visibility = value
                For Each c As Control In Controls
                    c.Visible = (c Is strip) = (value = DockVisibility.AutoHide)
                Next
                MyBase.Visible = value <> DockVisibility.Hidden
            End Set
        End Property

        Public Shadows ReadOnly Property CanSelect As Boolean
            Get
                Return Enabled AndAlso _visibility <> DockVisibility.Hidden
            End Get
        End Property

        ' Brings the panel's tab forward when it is a tabbed document.
        Public Shadows Sub [Select]()
            Dim page = TryCast(Parent, TabPage)
            If page IsNot Nothing Then CType(page.Parent, TabControl).SelectedTab = page
            MyBase.Select()
        End Sub

        Public Sub DockAsMdiDocument()
            Dim manager = DocumentManager.ForForm(FindForm())
            If manager IsNot Nothing AndAlso manager.View IsNot Nothing Then
                header.Visible = False
                manager.View.AddDocument(manager.ContainerControl, Me)
                Dock = DockingStyle.Fill
            End If
        End Sub

        ' Closes the panel unless a ClosingPanel handler cancels it.
        Friend Sub Close()
            Dim e As New DockPanelCancelEventArgs(Me)
            ' Only ClosingPanel is raised, and this stub has no ClosedPanel event like the one
            ' DevExpress raises after a panel closes.
            RaiseEvent ClosingPanel(Me, e)
            If e.Cancel Then Return
            Dim page = TryCast(Parent, TabPage)
            If page IsNot Nothing Then page.Parent.Controls.Remove(page) Else Visibility = DockVisibility.Hidden
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is ControlContainer Then e.Control.BringToFront()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            title.Text = Text
            strip.Invalidate()
            If TypeOf Parent Is TabPage Then Parent.Text = Text
        End Sub

        ' The header buttons: the custom ones, then auto-hide as the options allow.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Dim texts = XtraLocalizer(Of DockManagerStringId).Active
            For Each b In CustomHeaderButtons.OfType(Of CustomHeaderButton)()
                ' Every custom button raises the event with empty ButtonEventArgs, so with several
                ' buttons a handler cannot tell which one was pressed, unlike DevExpress, whose
                ' e.Button names it.
                AddButton(b.Caption, b.Image, If(b.SuperTip Is Nothing, b.Caption, b.SuperTip.ToString()), Sub() RaiseEvent CustomButtonClick(Me, New ButtonEventArgs()))
            Next
            If Options.ShowAutoHideButton Then AddButton("–", Nothing, texts.GetLocalizedString(DockManagerStringId.AutoHideCaption), Sub() Visibility = DockVisibility.AutoHide)
        End Sub

        Private Sub AddButton(text As String, image As Image, tip As String, action As Action)
            Dim b As New Button With {.Text = text, .Image = image, .Size = New Size(24, 22), .FlatStyle = FlatStyle.Flat, .Margin = New Padding(1)}
            tips.SetToolTip(b, tip)
            AddHandler b.Click, Sub() action()
            buttons.Controls.Add(b)
        End Sub

        Private Sub PaintStrip(sender As Object, e As PaintEventArgs)
            e.Graphics.TranslateTransform(strip.Width - 4, 6)
            e.Graphics.RotateTransform(90)
            e.Graphics.DrawString(Text, Font, SystemBrushes.ControlText, 0, 0)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010

    Public Enum ButtonStyle
        PushButton
    End Enum

    Public Enum HorizontalImageLocation
        [Default]
    End Enum

    Public Interface IButton
    End Interface

    Public Class ButtonEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub ButtonEventHandler(sender As Object, e As ButtonEventArgs)

    Public Enum DocumentManagerStringId
        MdiCloseAllButThis
        MdiCloseAll
        MdiClose
        MdiTileVertical
        MdiTileHorizontal
        DocumentCaption
        FileLocation
        UnFloatDocument
        SelectNextDocument
        SelectPreviousDocument
        DocumentListFormCaption
        TabbedLayoutItem
        TileLayoutItem
    End Enum

    Public Class DocumentManagerLocalizer
        Inherits XtraLocalizer(Of DocumentManagerStringId)
    End Class

    ' Shows the dock panels docked as documents in its view, on its container control.
    Public Class DocumentManager
        Inherits ComponentBase

        Private Shared ReadOnly managers As New Runtime.CompilerServices.ConditionalWeakTable(Of Control, DocumentManager)
        Private _container As ContainerControl

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property View As Views.BaseView
        Public ReadOnly Property ViewCollection As New List(Of Views.BaseView)

        Public Property ContainerControl As ContainerControl
            Get
                Return _container
            End Get
            Set(value As ContainerControl)
                _container = value
                managers.Remove(value)
                managers.Add(value, Me)
            End Set
        End Property

        Friend Shared Function ForForm(form As Control) As DocumentManager
            Dim manager As DocumentManager = Nothing
            If form IsNot Nothing Then managers.TryGetValue(form, manager)
            Return manager
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views

    Public MustInherit Class BaseView
        Inherits ComponentBase

        Protected Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Friend MustOverride Sub AddDocument(container As Control, panel As Docking.DockPanel)
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views.Tabbed

    ' A tab a document; the tabs' context menu closes documents, with texts from the active localizer.
    Public Class TabbedView
        Inherits BaseView

        Private tabs As TabControl

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Friend Overrides Sub AddDocument(container As Control, panel As Docking.DockPanel)
            If tabs Is Nothing Then
                tabs = New TabControl With {.Dock = DockStyle.Fill}
                AddHandler tabs.MouseUp, AddressOf TabsMouseUp
                container.Controls.Add(tabs)
                tabs.BringToFront()
            End If
            Dim page As New TabPage(panel.Text)
            panel.Parent = page
            tabs.TabPages.Add(page)
        End Sub

        Private Sub TabsMouseUp(sender As Object, e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then Return
            Dim pages = tabs.TabPages.Cast(Of TabPage)().ToList()
            Dim this = pages.FirstOrDefault(Function(p) tabs.GetTabRect(pages.IndexOf(p)).Contains(e.Location))
            If this Is Nothing Then Return
            Dim texts = XtraLocalizer(Of DocumentManagerStringId).Active
            Dim menu As New ContextMenuStrip()
            menu.Items.Add(texts.GetLocalizedString(DocumentManagerStringId.MdiClose), Nothing, Sub() CloseDocuments(pages.Where(Function(p) p Is this)))
            menu.Items.Add(texts.GetLocalizedString(DocumentManagerStringId.MdiCloseAll), Nothing, Sub() CloseDocuments(pages))
            menu.Items.Add(texts.GetLocalizedString(DocumentManagerStringId.MdiCloseAllButThis), Nothing, Sub() CloseDocuments(pages.Where(Function(p) p IsNot this)))
            menu.Show(tabs, e.Location)
        End Sub

        Private Sub CloseDocuments(pages As IEnumerable(Of TabPage))
            For Each page In pages.ToList()
                CType(page.Controls(0), Docking.DockPanel).Close()
            Next
        End Sub
    End Class

End Namespace
