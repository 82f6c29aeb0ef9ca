' Stand-in for DevComponents AdvTree (not to be had here): a WinForms tree view whose nodes carry cells,
' with a list of selected nodes (several with MultiSelect) kept in step with Node.IsSelected.
Namespace DevComponents.AdvTree

    Partial Public Class AdvTree
        Inherits TreeView
        Implements ISupportInitialize

        Private mNodes As NodeCollection
        Private mAnchor As Node

        Public Event NodeClick(ByVal sender As Object, ByVal e As TreeNodeMouseEventArgs)
        Public Event NodeDoubleClick(ByVal sender As Object, ByVal e As TreeNodeMouseEventArgs)
        Public Shadows Event BeforeExpand(ByVal sender As Object, ByVal e As AdvTreeNodeCancelEventArgs)
        Public Shadows Event AfterExpand(ByVal sender As Object, ByVal e As AdvTreeNodeEventArgs)

        Public Sub New()
            SelectedNodes = New SelectedNodeCollection
            HideSelection = False
            DrawMode = TreeViewDrawMode.OwnerDrawText
        End Sub

        ''' <summary>A node shows its text (or the picture of its hosted control) in its colours, and its further cells in its
        ''' row, each where its column begins.</summary>
        Protected Overrides Sub OnDrawNode(ByVal e As DrawTreeNodeEventArgs)
            Dim node As Node = TryCast(e.Node, Node)
            If node Is Nothing Then e.DrawDefault = True : Return
            Dim fore As Color = If(node.ForeColor.IsEmpty, ForeColor, node.ForeColor)
            If Not node.BackColor.IsEmpty Then e.Graphics.FillRectangle(New SolidBrush(node.BackColor), e.Bounds)
            If node.HostedControl Is Nothing Then
                TextRenderer.DrawText(e.Graphics, node.Text, Font, e.Bounds.Location, fore)
            Else
                Using picture As New Bitmap(node.HostedControl.Width, node.HostedControl.Height)
                    node.HostedControl.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
                    e.Graphics.DrawImage(picture, e.Bounds.Location)
                End Using
            End If
            Dim x As Integer = 0
            For i As Integer = 0 To Math.Min(Columns.Count, node.Cells.Count) - 1
                If i > 0 Then TextRenderer.DrawText(e.Graphics, node.Cells(i).Text, Font, New Point(x, e.Bounds.Y), ForeColor)
                x += If(Columns(i).Width.Absolute > 0, Columns(i).Width.Absolute, Columns(i).Width.Relative * ClientSize.Width \ 100)
            Next
        End Sub

        Public Shadows ReadOnly Property Nodes As NodeCollection
            Get
                If mNodes Is Nothing Then mNodes = New NodeCollection(MyBase.Nodes)
                Return mNodes
            End Get
        End Property

        Public ReadOnly Property SelectedNodes As SelectedNodeCollection

        Public Shadows Property SelectedNode As Node
            Get
                Return If(SelectedNodes.Count > 0, SelectedNodes(0), Nothing)
            End Get
            Set(ByVal value As Node)
                SelectedNodes.Clear()
                If value IsNot Nothing Then SelectedNodes.Add(value)
            End Set
        End Property

        Public Shadows Sub EndUpdate()
            MyBase.EndUpdate()
        End Sub

        Public Shadows Sub EndUpdate(ByVal performLayoutAndRefresh As Boolean)
            ' performLayoutAndRefresh is ignored in this stub, so this ends the update just as the
            ' parameterless overload does. In AdvTree, passing False ends the update without the
            ' layout and refresh.
            MyBase.EndUpdate()
        End Sub

        ''' <summary>A click selects the node; with MultiSelect, Ctrl adds or removes it and Shift takes the range of its siblings.
        ''' A right click on a selected node keeps the selection, for the context menu. A click on the picture of its hosted
        ''' control is the control's.</summary>
        Protected Overrides Sub OnNodeMouseClick(ByVal e As TreeNodeMouseClickEventArgs)
            Dim node As Node = TryCast(e.Node, Node)
            If node Is Nothing Then Return
            If node.HostedControl IsNot Nothing AndAlso e.X >= node.Bounds.X AndAlso e.X < node.Bounds.X + node.HostedControl.Width Then
                GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(node.HostedControl, {New MouseEventArgs(e.Button, e.Clicks, e.X - node.Bounds.X, e.Y - node.Bounds.Y, 0)})
            End If
            If MultiSelect AndAlso (ModifierKeys And Keys.Control) <> 0 Then
                If SelectedNodes.Contains(node) Then SelectedNodes.Remove(node) Else SelectedNodes.Add(node)
            ElseIf MultiSelect AndAlso (ModifierKeys And Keys.Shift) <> 0 AndAlso mAnchor IsNot Nothing AndAlso mAnchor.Parent Is node.Parent Then
                SelectedNodes.Clear()
                For i As Integer = Math.Min(mAnchor.Index, node.Index) To Math.Max(mAnchor.Index, node.Index)
                    SelectedNodes.Add(If(node.Parent Is Nothing, Nodes(i), CType(node.Parent, Node).Nodes(i)))
                Next
            ElseIf e.Button <> MouseButtons.Right OrElse Not SelectedNodes.Contains(node) Then
                SelectNode(node)
            End If
            If (ModifierKeys And Keys.Shift) = 0 Then mAnchor = node
            MyBase.OnNodeMouseClick(e)
            RaiseEvent NodeClick(Me, New TreeNodeMouseEventArgs(node, e))
        End Sub

        Protected Overrides Sub OnNodeMouseDoubleClick(ByVal e As TreeNodeMouseClickEventArgs)
            MyBase.OnNodeMouseDoubleClick(e)
            If TypeOf e.Node Is Node Then RaiseEvent NodeDoubleClick(Me, New TreeNodeMouseEventArgs(e.Node, e))
        End Sub

        ''' <summary>Selection by keys (or a click without Ctrl or Shift) makes the node the one selected.</summary>
        Protected Overrides Sub OnAfterSelect(ByVal e As TreeViewEventArgs)
            If TypeOf e.Node Is Node AndAlso (ModifierKeys And (Keys.Control Or Keys.Shift)) = 0 Then SelectNode(e.Node)
            MyBase.OnAfterSelect(e)
        End Sub

        ''' <summary>Nodes that left the tree (removed, or under a removed node) leave its selection; the tree view has
        ''' then raised AfterSelect for a node that is going too.</summary>
        Friend Sub DropLeftNodes()
            For Each n As Node In SelectedNodes.Cast(Of Node).ToArray()
                If n.TreeView IsNot Me Then SelectedNodes.Remove(n)
            Next
        End Sub

        Private Sub SelectNode(ByVal node As Node)
            If SelectedNodes.Count = 1 AndAlso SelectedNodes(0) Is node Then Return
            SelectedNodes.Clear()
            SelectedNodes.Add(node)
        End Sub

        ''' <summary>The expand mark of an empty node (ExpandVisibility Visible) goes before the handlers run.</summary>
        Protected Overrides Sub OnBeforeExpand(ByVal e As TreeViewCancelEventArgs)
            Dim node As Node = TryCast(e.Node, Node)
            If node IsNot Nothing Then
                node.Nodes.DropMark()
                Dim a As New AdvTreeNodeCancelEventArgs(node)
                RaiseEvent BeforeExpand(Me, a)
                e.Cancel = a.Cancel
            End If
            MyBase.OnBeforeExpand(e)
        End Sub

        Protected Overrides Sub OnAfterExpand(ByVal e As TreeViewEventArgs)
            MyBase.OnAfterExpand(e)
            If TypeOf e.Node Is Node Then RaiseEvent AfterExpand(Me, New AdvTreeNodeEventArgs(e.Node))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Columns here only set where OnDrawNode places the further cells, and no header row is
        ''' drawn. AdvTree shows headers for its columns.
        ''' </summary>
        Public ReadOnly Property Columns As New List(Of ColumnHeader)
        Public ReadOnly Property Styles As New List(Of DotNetBar.ElementStyle)
        Public ReadOnly Property BackgroundStyle As New DotNetBar.ElementStyle
        ''' <summary>
        ''' NodesConnector is only kept in this stub, and the connecting lines are the tree view's
        ''' own. AdvTree draws them in NodesConnector's LineColor.
        ''' </summary>
        Public Property NodesConnector As New NodeConnector
        ''' <summary>
        ''' NodeStyle and NodeStyleSelected are only kept in this stub. OnDrawNode colours a node
        ''' from its BackColor and ForeColor, and selection uses the system highlight colours.
        ''' AdvTree paints nodes in these styles.
        ''' </summary>
        Public Property NodeStyle As DotNetBar.ElementStyle
        Public Property NodeStyleSelected As DotNetBar.ElementStyle
        Public Property MultiSelect As Boolean
        ''' <summary>
        ''' GridLinesColor is only kept, since OnDrawNode draws no grid lines. AdvTree draws its
        ''' grid lines in this colour when they are turned on.
        ''' </summary>
        Public Property GridLinesColor As Color
        ''' <summary>
        ''' SuspendPaint is only kept in this stub, so painting goes on while it is True. In
        ''' AdvTree, True holds painting back.
        ''' </summary>
        Public Property SuspendPaint As Boolean
        Public Property LicenseKey As String
    End Class

    ''' <summary>A list of nodes; that of a tree or node mirrors itself into the tree view's own collection.</summary>
    Partial Public Class NodeCollection
        Inherits CollectionBase

        Friend ReadOnly mView As TreeNodeCollection

        Public Sub New()
        End Sub

        Friend Sub New(ByVal view As TreeNodeCollection)
            mView = view
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Node
            Get
                Return CType(List(index), Node)
            End Get
        End Property

        Public Function Add(ByVal node As Node) As Integer
            Return List.Add(node)
        End Function

        Public Sub AddRange(ByVal nodes() As Node)
            For Each n As Node In nodes
                List.Add(n)
            Next
        End Sub

        Public Sub Insert(ByVal index As Integer, ByVal node As Node)
            List.Insert(index, node)
        End Sub

        Public Sub Remove(ByVal node As Node)
            List.Remove(node)
        End Sub

        Public Function IndexOf(ByVal node As Node) As Integer
            Return List.IndexOf(node)
        End Function

        Public Function Contains(ByVal node As Node) As Boolean
            Return List.Contains(node)
        End Function

        ''' <summary>An empty node whose ExpandVisibility is Visible holds a mark in the view only.</summary>
        Friend Sub SetMark()
            If mView IsNot Nothing AndAlso mView.Count = 0 Then mView.Add(New TreeNode)
        End Sub

        Friend Sub DropMark()
            If mView IsNot Nothing AndAlso Count = 0 Then mView.Clear()
        End Sub

        Protected Overrides Sub OnInsertComplete(ByVal index As Integer, ByVal value As Object)
            CType(value, Node).Owner = Me
            If mView Is Nothing Then Return
            DropMark()
            mView.Insert(index, CType(value, Node))
        End Sub

        Protected Overrides Sub OnRemoveComplete(ByVal index As Integer, ByVal value As Object)
            If mView Is Nothing Then Return
            Dim tree As AdvTree = TryCast(CType(value, Node).TreeView, AdvTree)
            mView.Remove(CType(value, Node))
            tree?.DropLeftNodes()
        End Sub

        Protected Overrides Sub OnSetComplete(ByVal index As Integer, ByVal oldValue As Object, ByVal newValue As Object)
            If mView IsNot Nothing Then mView(index) = CType(newValue, Node)
        End Sub

        Protected Overrides Sub OnClear()
            If mView Is Nothing OrElse Count = 0 Then Return
            Dim tree As AdvTree = TryCast(CType(InnerList(0), Node).TreeView, AdvTree)
            mView.Clear()
            tree?.DropLeftNodes()
        End Sub

        Protected Overrides Sub OnClearComplete()
            If mView IsNot Nothing Then mView.Clear()
        End Sub
    End Class

    ''' <summary>The selected nodes of a tree, each once, shown highlighted.</summary>
    Partial Public Class SelectedNodeCollection
        Inherits NodeCollection

        Public Shadows Function Add(ByVal node As Node) As Integer
            If Contains(node) Then Return IndexOf(node)
            Return MyBase.Add(node)
        End Function

        Protected Overrides Sub OnInsertComplete(ByVal index As Integer, ByVal value As Object)
            Mark(value, SystemColors.Highlight, SystemColors.HighlightText)
        End Sub

        Protected Overrides Sub OnRemoveComplete(ByVal index As Integer, ByVal value As Object)
            Mark(value, Color.Empty, Color.Empty)
        End Sub

        Protected Overrides Sub OnClear()
            For Each n As Node In InnerList
                Mark(n, Color.Empty, Color.Empty)
            Next
        End Sub

        Private Shared Sub Mark(ByVal node As Node, ByVal back As Color, ByVal fore As Color)
            node.BackColor = back
            node.ForeColor = fore
        End Sub
    End Class

    ''' <summary>A node: a tree node with cells, the first of which holds the node's own text.</summary>
    Partial Public Class Node
        Inherits TreeNode

        Private mNodes As NodeCollection
        Private mExpand As eNodeExpandVisibility
        Friend Owner As NodeCollection

        Public Sub New()
            Cells = New CellCollection(Me)
            Cells.Add(New Cell With {.Owner = Me})
        End Sub

        Public Sub New(ByVal text As String)
            Me.New()
            Me.Text = text
        End Sub

        Public ReadOnly Property Cells As CellCollection

        Public Shadows ReadOnly Property Nodes As NodeCollection
            Get
                If mNodes Is Nothing Then mNodes = New NodeCollection(MyBase.Nodes)
                Return mNodes
            End Get
        End Property

        Public Shadows ReadOnly Property IsSelected As Boolean
            Get
                Dim tree As AdvTree = TryCast(TreeView, AdvTree)
                Return tree IsNot Nothing AndAlso tree.SelectedNodes.Contains(Me)
            End Get
        End Property

        ''' <summary>Visible shows the expand mark before the node has children.</summary>
        Public Property ExpandVisibility As eNodeExpandVisibility
            Get
                Return mExpand
            End Get
            Set(ByVal value As eNodeExpandVisibility)
                mExpand = value
                ' Hidden is handled like Auto here: it only drops the mark, so a node with
                ' children still shows its expand button. In AdvTree, Hidden hides that button.
                If value = eNodeExpandVisibility.Visible Then Nodes.SetMark() Else Nodes.DropMark()
            End Set
        End Property

        ''' <summary>
        ''' Image and ImageExpanded are only kept, since OnDrawNode draws no image. AdvTree shows
        ''' Image, and shows ImageExpanded while the node is expanded.
        ''' </summary>
        Public Property Image As Image
        Public Property ImageExpanded As Image
    End Class

    Partial Public Class CellCollection
        Inherits ObjectModel.Collection(Of Cell)

        Private ReadOnly mNode As Node

        Friend Sub New(ByVal node As Node)
            mNode = node
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Cell)
            item.Parent = mNode
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' <summary>A cell of a node; the first cell's text is the node's text.</summary>
    Partial Public Class Cell
        Private mText As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal text As String)
            mText = text
        End Sub

        Friend Property Owner As Node

        Public Property Parent As Node

        Public Property Text As String
            Get
                Return If(Owner Is Nothing, mText, Owner.Text)
            End Get
            Set(ByVal value As String)
                If Owner Is Nothing Then mText = value Else Owner.Text = value
                If Parent IsNot Nothing AndAlso Parent.TreeView IsNot Nothing Then Parent.TreeView.Invalidate()
            End Set
        End Property

        Public Property Tag As Object
        ''' <summary>
        ''' StyleNormal is only kept in this stub, and OnDrawNode draws each further cell in the
        ''' tree's Font and ForeColor. AdvTree paints the cell in this style.
        ''' </summary>
        Public Property StyleNormal As DotNetBar.ElementStyle
    End Class

    Partial Public Class ColumnHeader
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public ReadOnly Property Width As New ColumnWidth
    End Class

    Partial Public Class ColumnWidth
        Public Property Absolute As Integer
        Public Property Relative As Integer
    End Class

    Partial Public Class NodeConnector
        Public Property LineColor As Color
    End Class

    Partial Public Class AdvTreeNodeEventArgs
        Inherits EventArgs
        Public Sub New(ByVal node As Node)
            Me.Node = node
        End Sub
        Public ReadOnly Property Node As Node
    End Class

    Partial Public Class AdvTreeNodeCancelEventArgs
        Inherits CancelEventArgs
        Public Sub New(ByVal node As Node)
            Me.Node = node
        End Sub
        Public ReadOnly Property Node As Node
    End Class

    Partial Public Class TreeNodeMouseEventArgs
        Inherits MouseEventArgs
        Public Sub New(ByVal node As Node, ByVal e As MouseEventArgs)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.Node = node
        End Sub
        Public ReadOnly Property Node As Node
    End Class

    Public Enum eNodeExpandVisibility
        Auto
        Visible
        Hidden
    End Enum

End Namespace
