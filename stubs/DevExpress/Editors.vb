' Stand-in for the DevExpress control library: editors and repository items, on plain Windows
' Forms, with only the members that src/ uses.
Imports DevExpress.Utils.Localization
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        Flat
    End Enum

    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Enum ProgressViewStyle
        Solid
    End Enum

    Public Enum StringId
        TextEditMenuUndo
        TextEditMenuCut
        TextEditMenuCopy
        TextEditMenuPaste
        TextEditMenuDelete
        TextEditMenuSelectAll
    End Enum

    Public Class Localizer
        Inherits XtraLocalizer(Of StringId)
    End Class

    Public Class EditorButton
        Public Sub New(kind As ButtonPredefines)
        End Sub
    End Class

    Public Class ImageComboBoxItem
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub

        Public Property Description As String
        Public Property Value As Object
        Public Property ImageIndex As Integer

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Enum FormBorderEffect
        None
    End Enum

    ' A text box whose context menu takes its texts from the active Localizer.
    Public Class TextEdit
        Inherits TextBox

        Public Sub New()
            ContextMenu = Nothing ' Mono's TextBox holds a menu of its own, which a right-click shows before ContextMenuStrip
            ContextMenuStrip = New ContextMenuStrip()
            AddHandler ContextMenuStrip.Opening, AddressOf MenuOpening
        End Sub

        Private Sub MenuOpening(sender As Object, e As CancelEventArgs)
            Dim loc = Localizer.Active
            Dim items = ContextMenuStrip.Items
            items.Clear()
            items.Add(loc.GetLocalizedString(StringId.TextEditMenuUndo), Nothing, Sub() Undo()).Enabled = CanUndo
            items.Add(New ToolStripSeparator())
            items.Add(loc.GetLocalizedString(StringId.TextEditMenuCut), Nothing, Sub() Cut()).Enabled = SelectionLength > 0
            items.Add(loc.GetLocalizedString(StringId.TextEditMenuCopy), Nothing, Sub() Copy()).Enabled = SelectionLength > 0
            items.Add(loc.GetLocalizedString(StringId.TextEditMenuPaste), Nothing, Sub() Paste())
            items.Add(loc.GetLocalizedString(StringId.TextEditMenuDelete), Nothing, Sub() SelectedText = "").Enabled = SelectionLength > 0
            items.Add(New ToolStripSeparator())
            items.Add(loc.GetLocalizedString(StringId.TextEditMenuSelectAll), Nothing, Sub() SelectAll())
            e.Cancel = False
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        ''' <summary>
        ''' Only stored: the panel draws no border from it, unlike DevExpress's PanelControl.
        ''' </summary>
        Public Shadows Property BorderStyle As BorderStyles

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A track bar whose value is EditValue, within its Properties' range.
    Public Class ZoomTrackBarControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly bar As New TrackBar With {.Dock = DockStyle.Fill, .TickStyle = TickStyle.None, .AutoSize = False}
        Private _value As Object
        Private pushing As Boolean

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Controls.Add(bar)
            AddHandler bar.ValueChanged, Sub() If Not pushing Then EditValue = bar.Value
            AddHandler bar.MouseEnter, Sub() OnMouseEnter(EventArgs.Empty)
            AddHandler bar.MouseLeave, Sub() OnMouseLeave(EventArgs.Empty)
            AddHandler bar.DoubleClick, Sub() OnDoubleClick(EventArgs.Empty)
        End Sub

        Public ReadOnly Property Properties As New Repository.RepositoryItemZoomTrackBar
        Public Property MenuManager As Object
        Public Property ToolTip As String

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If Equals(value, _value) Then Return
                _value = value
                ShowValue()
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>
        ''' Write-only in this stub, whereas DevExpress's ZoomTrackBarControl also lets Value be
        ''' read.
        ''' </summary>
        Public WriteOnly Property Value As Integer
            Set(value As Integer)
                EditValue = value
            End Set
        End Property

        ''' <summary>
        ''' Range and step sizes from Properties reach the bar only here, so Properties changed
        ''' after EndInit show nothing until EditValue next changes, unlike DevExpress, which
        ''' applies them at once.
        ''' </summary>
        Friend Sub ShowValue()
            pushing = True
            bar.SetRange(Properties.Minimum, Math.Max(Properties.Minimum, Properties.Maximum))
            bar.SmallChange = Properties.SmallChange
            bar.LargeChange = Properties.LargeChange
            If _value IsNot Nothing Then bar.Value = Math.Min(bar.Maximum, Math.Max(bar.Minimum, CInt(_value)))
            pushing = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowValue()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Enum ScrollThumbStyle
        ArrowDownRight
    End Enum

    ' Describes an editor; a bar edit item shows the editor that its repository item makes.
    Public Class RepositoryItem
        Inherits Utils.ComponentBase

        Public Property Name As String
        Public Property AutoHeight As Boolean
        Public Property AllowFocused As Boolean
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel

        Public Event KeyDown As KeyEventHandler

        Friend Overridable Function CreateEditor(item As BarEditItem) As Control
            Dim editor As New TextEdit()
            AddHandler editor.TextChanged, Sub() item.SetValueFromEditor(editor.Text)
            AddHandler editor.KeyDown, Sub(sender, e) RaiseEvent KeyDown(sender, e)
            Return editor
        End Function

        Friend Overridable Sub ShowValue(editor As Control, value As Object)
            editor.Text = If(value Is Nothing, "", value.ToString())
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Public Property PasswordChar As Char

        Friend Overrides Function CreateEditor(item As BarEditItem) As Control
            Dim editor = CType(MyBase.CreateEditor(item), TextEdit)
            editor.PasswordChar = PasswordChar
            Return editor
        End Function
    End Class

    ' A drop-down list of its items (image and description); the chosen item's value is the EditValue.
    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItem

        ''' <summary>
        ''' Buttons is never read, and Items is copied into an editor only when the editor is made,
        ''' so later changes to Items don't reach editors already shown, unlike DevExpress.
        ''' </summary>
        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Public ReadOnly Property Items As New List(Of ImageComboBoxItem)
        Public Property SmallImages As Object

        Friend Overrides Function CreateEditor(item As BarEditItem) As Control
            Dim editor As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .DrawMode = DrawMode.OwnerDrawFixed}
            editor.Items.AddRange(Items.ToArray())
            AddHandler editor.DrawItem, AddressOf DrawItem
            AddHandler editor.SelectedIndexChanged, Sub() If editor.SelectedItem IsNot Nothing Then item.SetValueFromEditor(CType(editor.SelectedItem, ImageComboBoxItem).Value)
            Return editor
        End Function

        Private Sub DrawItem(sender As Object, e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index < 0 Then Return
            Dim entry = CType(CType(sender, ComboBox).Items(e.Index), ImageComboBoxItem)
            Dim images = TryCast(SmallImages, Utils.ImageCollection)
            If images IsNot Nothing AndAlso entry.ImageIndex < images.Images.Count Then e.Graphics.DrawImage(images.Images(entry.ImageIndex), e.Bounds.Left + 1, e.Bounds.Top + 1, 16, 16)
            TextRenderer.DrawText(e.Graphics, entry.Description, e.Font, New Point(e.Bounds.Left + 20, e.Bounds.Top + 1), e.ForeColor)
        End Sub

        Friend Overrides Sub ShowValue(editor As Control, value As Object)
            CType(editor, ComboBox).SelectedItem = Items.FirstOrDefault(Function(i) Equals(i.Value, value))
        End Sub
    End Class

    ''' <summary>
    ''' Adds nothing to RepositoryItem, so a bar edit item using it gets a text box showing the
    ''' value's text instead of DevExpress's toggle switch.
    ''' </summary>
    Public Class RepositoryItemToggleSwitch
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemRichTextEdit
        Inherits RepositoryItem
        Public Property ShowCaretInReadOnly As Boolean
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItem
    End Class

    ''' <summary>
    ''' This is likewise a text box here rather than a progress bar, and ProgressViewStyle is never
    ''' read.
    ''' </summary>
    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public Property ProgressViewStyle As ProgressViewStyle
    End Class

    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItem

        ''' <summary>
        ''' In a bar edit item this is also a text box. AllowMouseWheel, Middle, ScrollThumbStyle
        ''' and ShowValueToolTip are never read in this stub, though each changes the DevExpress
        ''' control.
        ''' </summary>
        Public Property AllowMouseWheel As Boolean
        Public Property LargeChange As Integer
        Public Property Maximum As Integer
        Public Property Middle As Integer
        Public Property Minimum As Integer
        Public Property ScrollThumbStyle As ScrollThumbStyle
        Public Property ShowValueToolTip As Boolean
        Public Property SmallChange As Integer
    End Class

End Namespace
