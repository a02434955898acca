Namespace Global.ProjectMergeManager

    ''' <summary>
    ''' Merges the selected elements of a source project into a destination project.
    ''' </summary>
    Public Class MergeManager

        ''' <summary>
        ''' How the source project is merged: element by element into a destination class, or as
        ''' entire classes.
        ''' </summary>
        Public Enum MergeOption
            MergeElements
            MergeClass
        End Enum

    End Class

End Namespace
