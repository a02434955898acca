Namespace Global.ProjectMergeManager

    ''' <summary>
    ''' The class elements chosen in the wizard's steps for the merge.
    ''' </summary>
    Public Class ElementSelection
    End Class

End Namespace
