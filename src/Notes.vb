''' <summary>
''' Note window that Form1 shows on a right-click or from the menu; the user types in it.
''' </summary>
Public Class Notes

End Class
