''' <summary>
''' Declares the class with an empty body, adding no members or behaviour.
''' </summary>
Public Class UcNote

End Class
