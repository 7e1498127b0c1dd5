''' <summary>
''' Declares the class Save; this part of it adds no members.
''' </summary>
Public Class Save

End Class
