''' <summary>
''' Declares the about box class, which has no members or handlers of its own.
''' </summary>
Public Class AboutBox1

End Class
