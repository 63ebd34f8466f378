''' <summary>
''' Declares Room_spec, a class with no fields or methods.
''' </summary>
Public Class Room_spec

End Class
