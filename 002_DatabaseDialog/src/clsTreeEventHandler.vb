''' <summary>
''' Declares a class visible only within its own assembly; this declaration adds no members.
''' </summary>
Friend Class clsTreeEventHandler

End Class
