''' <summary>
''' Declares an empty class, visible only within its own assembly, with no members.
''' </summary>
Friend Class EditForm

End Class
