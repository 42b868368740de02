''' <summary>
''' About window, opened by Form1's About button.
''' </summary>
Public Class Form2

End Class
