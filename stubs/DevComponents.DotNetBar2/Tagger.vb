' Stand-in for DevComponents AdvTree (see AdvTree.vb): what the Tagger adds.
Namespace DevComponents.AdvTree

    Partial Public Class SelectedNodeCollection

        ''' <summary>A node already selected stays once, where it is.</summary>
        Public Shadows Sub Insert(ByVal index As Integer, ByVal node As Node)
            If Not Contains(node) Then MyBase.Insert(index, node)
        End Sub

    End Class

End Namespace
