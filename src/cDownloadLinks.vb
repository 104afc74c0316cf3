''' <summary>
''' Its only content is the translucent rounded MbPanel1 that the designer file adds.
''' </summary>
Public Class cDownloadLinks

End Class
