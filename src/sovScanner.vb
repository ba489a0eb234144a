''' <summary>
''' Declares the sovScanner class with no fields, methods or other members.
''' </summary>
Public Class sovScanner

End Class
