Public Class DB_Copyright

    ' The OK button's DialogResult closes this modal notice.
End Class
