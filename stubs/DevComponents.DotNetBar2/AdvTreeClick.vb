' Stand-in for DevComponents AdvTree (see AdvTree.vb): as there, a press on a node selects it, so that
' Click, which Mono's tree view raises before its node click, finds the clicked node selected.
Namespace DevComponents.AdvTree

    Partial Public Class AdvTree
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Dim node As Node = TryCast(GetNodeAt(e.Location), Node)
            If node IsNot Nothing AndAlso ModifierKeys = Keys.None AndAlso Not SelectedNodes.Contains(node) Then SelectNode(node)
            MyBase.OnMouseDown(e)
        End Sub
    End Class

End Namespace
