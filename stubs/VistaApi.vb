' Stand-in for the Vista_Api control library, which no package registry here serves:
' CommandLink is a flat button with a Description line under its Text, and the three dialogs hand
' on to the Windows Forms dialogs.
Namespace Vista_Api
    Public Class CommandLink
        Inherits Button

        Private _description As String

        Public Property Description As String
            Get
                Return _description
            End Get
            Set(value As String)
                _description = value
                TextAlign = If(String.IsNullOrEmpty(value), ContentAlignment.MiddleCenter, ContentAlignment.TopCenter)
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not String.IsNullOrEmpty(_description) Then
                TextRenderer.DrawText(e.Graphics, _description, Font, New Rectangle(4, Height \ 2, Width - 8, Height \ 2), SystemColors.GrayText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.WordBreak)
            End If
        End Sub
    End Class

    ''' <summary>Open and Save dialogs: FileName and Filter handed to the WinForms dialog T.</summary>
    Public MustInherit Class FileDialog(Of T As {System.Windows.Forms.FileDialog, New})
        Inherits System.ComponentModel.Component

        Public Property FileName As String = ""
        Public Property Filter As String

        Public Function ShowDialog() As DialogResult
            Using d As New T()
                d.FileName = FileName
                If Not String.IsNullOrEmpty(Filter) Then d.Filter = Filter
                ShowDialog = d.ShowDialog()
                If ShowDialog <> DialogResult.Cancel Then FileName = d.FileName
            End Using
        End Function
    End Class

    Public Class OpenFileDialog
        Inherits FileDialog(Of System.Windows.Forms.OpenFileDialog)
    End Class

    Public Class SaveFileDialog
        Inherits FileDialog(Of System.Windows.Forms.SaveFileDialog)
    End Class

    Public Class FolderBrowserDialog
        Inherits System.ComponentModel.Component

        Public Property SelectedPath As String = ""

        Public Function ShowDialog() As DialogResult
            Using d As New System.Windows.Forms.FolderBrowserDialog()
                d.SelectedPath = SelectedPath
                ShowDialog = d.ShowDialog()
                If ShowDialog <> DialogResult.Cancel Then SelectedPath = d.SelectedPath
            End Using
        End Function
    End Class
End Namespace
