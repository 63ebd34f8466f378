''' <summary>
''' Declares the Web_browser class, which defines no members here.
''' </summary>
Public Class Web_browser

End Class
