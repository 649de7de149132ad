''' <summary>
''' Confirming dialog: Label1 holds the question; OK returns DialogResult.OK, Cancel or the close
''' box returns DialogResult.Cancel.
''' </summary>
Public Class warning

End Class
