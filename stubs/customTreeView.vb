' Stand-in for the customTreeView control, which no package registry serves: a plain TreeView
' with the tree-state properties that the form designer sets.
Namespace JRINCCustomControls

    Public Class customTreeView
        Inherits TreeView

        Public Property PreseveTreeState As Boolean
        Public Property TreeState_dic As Dictionary(Of String, Boolean)
    End Class

End Namespace
