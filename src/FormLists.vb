''' <summary>
''' Declares a class that has no members of its own in this body.
''' </summary>
Public Class FormLists

End Class
