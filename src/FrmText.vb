''' <summary>
''' The "Pop Up" window: a copy of the editor text in a window of its own.
''' </summary>
Public Class FrmText

End Class
