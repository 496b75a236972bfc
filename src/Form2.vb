''' <summary>
''' Declares Form2 with no members or behavior in this declaration.
''' </summary>
Public Class Form2

End Class
