''' <summary>
''' Holds two process-wide public variables: a string list and a wait flag.
''' </summary>
Module Helper

    Public gList As New List(Of String)
    Public gWait As Boolean = False

End Module
