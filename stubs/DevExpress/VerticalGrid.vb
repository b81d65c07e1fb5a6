' Stand-in for the DevExpress control library: the vertical grid (rows shown as a tree of
' captions and values) and its text and CSV export.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraVerticalGrid.Rows

Namespace DevExpress.XtraPrinting

    Public Enum ExportTarget
        Text
        Csv
    End Enum

End Namespace

Namespace DevExpress.XtraVerticalGrid

    Public Class VGridOptionsBehavior
        Public Property Editable As Boolean
        Public Property ResizeRowHeaders As Boolean
    End Class

    ' Each row is a tree node: its caption, and its value in a column at RowHeaderWidth.
    Public Class VGridControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly tree As New TreeView With {.Dock = DockStyle.Fill, .DrawMode = TreeViewDrawMode.OwnerDrawText, .FullRowSelect = True, .ShowLines = False}
        Private _imageList As Object
        Private _rowHeaderWidth As Integer

        Public Event RowHeaderWidthChanged As EventHandler

        Public Sub New()
            Rows = New VGridRows(Me)
            Controls.Add(tree)
            AddHandler tree.DrawNode, AddressOf DrawNode
            AddHandler tree.AfterExpand, Sub(s, e) CType(e.Node.Tag, BaseRow).Expanded = True
            AddHandler tree.AfterCollapse, Sub(s, e) CType(e.Node.Tag, BaseRow).Expanded = False
        End Sub

        Public ReadOnly Property Rows As VGridRows
        ''' <summary>
        ''' OptionsBehavior and RecordWidth are only stored: unlike DevExpress, values here can
        ''' never be edited and the user cannot drag the row header width.
        ''' </summary>
        Public ReadOnly Property OptionsBehavior As New VGridOptionsBehavior
        Public Property RecordWidth As Integer

        Public Property ImageList As Object
            Get
                Return _imageList
            End Get
            Set(value As Object)
                _imageList = value
                ' Only an ImageCollection reaches the tree, copied once at assignment so later
                ' images do not show; a Windows Forms ImageList, which DevExpress also accepts, is
                ' stored but shows nothing here.
                Dim images = TryCast(value, ImageCollection)
                If images IsNot Nothing Then tree.ImageList = images.ToImageList()
            End Set
        End Property

        Public Property RowHeaderWidth As Integer
            Get
                Return _rowHeaderWidth
            End Get
            Set(value As Integer)
                _rowHeaderWidth = value
                tree.Invalidate()
                RaiseEvent RowHeaderWidthChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Sub RefreshRows()
            tree.BeginUpdate()
            tree.Nodes.Clear()
            AddNodes(tree.Nodes, Rows)
            tree.EndUpdate()
        End Sub

        Private Sub AddNodes(nodes As TreeNodeCollection, rows As VGridRows)
            For Each row In rows
                Dim caption = If(row.Properties.Caption, "")
                Dim node = nodes.Add(caption & "  " & Convert.ToString(row.Properties.Value))
                node.Tag = row
                node.ImageIndex = row.Properties.ImageIndex
                node.SelectedImageIndex = row.Properties.ImageIndex
                If TypeOf row Is CategoryRow Then node.NodeFont = New Font(tree.Font, FontStyle.Bold)
                row.Node = node
                AddNodes(node.Nodes, row.ChildRows)
                If row.Expanded Then node.Expand() Else node.Collapse()
            Next
        End Sub

        Private Sub DrawNode(sender As Object, e As DrawTreeNodeEventArgs)
            Dim row = CType(e.Node.Tag, BaseRow)
            Dim font = If(e.Node.NodeFont, tree.Font)
            TextRenderer.DrawText(e.Graphics, row.Properties.Caption, font, New Point(e.Bounds.Left, e.Bounds.Top), tree.ForeColor)
            Dim valueLeft = Math.Max(RowHeaderWidth, e.Bounds.Left + TextRenderer.MeasureText(If(row.Properties.Caption, ""), font).Width + 8)
            TextRenderer.DrawText(e.Graphics, Convert.ToString(row.Properties.Value), tree.Font, New Point(valueLeft, e.Bounds.Top), tree.ForeColor)
        End Sub

        ' Writes the visible rows, one a line: caption and value, tab-separated for text,
        ' comma-separated with CSV quoting; the children of a collapsed row are left out.
        Public Sub Export(target As ExportTarget, fileName As String)
            Dim lines As New List(Of String)
            AddLines(lines, Rows, target)
            File.WriteAllLines(fileName, lines, System.Text.Encoding.UTF8)
        End Sub

        Private Shared Sub AddLines(lines As List(Of String), rows As VGridRows, target As ExportTarget)
            For Each row In rows
                Dim cells = {If(row.Properties.Caption, ""), Convert.ToString(row.Properties.Value)}
                If target = ExportTarget.Csv Then
                    lines.Add(String.Join(",", cells.Select(AddressOf CsvCell)))
                Else
                    lines.Add(String.Join(vbTab, cells))
                End If
                If row.Expanded Then AddLines(lines, row.ChildRows, target)
            Next
        End Sub

        Private Shared Function CsvCell(text As String) As String
            If text.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return text
            Return """" & text.Replace("""", """""") & """"
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraVerticalGrid.Rows

    Public Class RowProperties
        Public Property Caption As String
        Public Property Value As Object
        Public Property ImageIndex As Integer
    End Class

    Public MustInherit Class BaseRow
        Inherits Component

        Private _expanded As Boolean = True

        Protected Sub New()
            ChildRows = New VGridRows(Nothing)
        End Sub

        Public Property Name As String
        ''' <summary>
        ''' Height and Appearance are only stored: unlike DevExpress, every row keeps the tree's own
        ''' height and colors.
        ''' </summary>
        Public Property Height As Integer
        Public ReadOnly Property Properties As New RowProperties
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ChildRows As VGridRows
        Friend Property Node As TreeNode

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value
                If Node Is Nothing OrElse Node.IsExpanded = value Then Return
                If value Then Node.Expand() Else Node.Collapse()
            End Set
        End Property
    End Class

    Public Class EditorRow
        Inherits BaseRow
    End Class

    Public Class CategoryRow
        Inherits BaseRow
    End Class

    ' A grid's rows or a row's children; a change to the grid's own rows shows at once.
    Public Class VGridRows
        Inherits Collection(Of BaseRow)

        Private ReadOnly grid As VGridControl

        Friend Sub New(grid As VGridControl)
            Me.grid = grid
        End Sub

        ''' <summary>
        ''' Only an insert or a clear rebuilds the tree: removing or replacing a row shows only at
        ''' the next rebuild, whereas DevExpress updates the grid at once.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As BaseRow)
            MyBase.InsertItem(index, item)
            If grid IsNot Nothing Then grid.RefreshRows()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If grid IsNot Nothing Then grid.RefreshRows()
        End Sub
    End Class

End Namespace
