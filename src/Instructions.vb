''' <summary>
''' Help dialog that tells how to use the program; OK closes it.
''' </summary>
Public Class Instructions

End Class
