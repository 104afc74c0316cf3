''' <summary>
''' Used for SyneNix Tool Window
''' 17/05/2012
''' Ciphers/Deciphers text using caller specified password.
''' </summary>
''' <remarks></remarks>
Public Class CipherDecipher

#Region "Fields+Consts"
    Private _data As String

    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCAPTION As Integer = 2
    Private Const HTCLIENT As Integer = 1

    Dim Bi As Boolean
    Dim myXSize As Integer
    Dim myYSize As Integer

    Dim deskXSize As Integer
    Dim deskYSize As Integer
#End Region

#Region "Events"
    Public Event Changed(ByVal e As String)
#End Region

#Region "Custom Properties"
    Public Property DATA() As Object
        Get
            Return _data
        End Get
        Set(ByVal Value As Object)
            Me._data = Value
            RaiseEvent Changed(_data)
        End Set
    End Property

#End Region

#Region "Methods"
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        MyBase.WndProc(m)
        If m.Msg = WM_NCHITTEST AndAlso m.Result.ToInt32 = HTCLIENT Then
            m.Result = New IntPtr(HTCAPTION)
        End If
    End Sub
    Private Sub Cipher(ByVal password As String, ByVal from_text As String, ByRef to_text As String)
        Dim pass As Long
        Dim char_num As Integer
        Dim rnd_num As Long

        ' Use the password to seed the random number generator.
        pass = NumericPassword(password)
        Rnd(-1)
        Randomize(pass)

        ' Look at all of the letters in the from_text.
        For i As Integer = 1 To Len(from_text)
            ' Shift the character. AscW and ChrW keep characters outside 32 to 126, letters of
            ' any script among them, as they are.
            char_num = AscW(Mid$(from_text, i, 1))
            If (char_num >= 32) And (char_num <= 126) Then
                ' Shift the character.
                char_num = char_num - 32
                rnd_num = Int(96 * Rnd())
                char_num = (char_num + rnd_num) Mod 95
                char_num = char_num + 32

            End If
            to_text = to_text & ChrW(char_num)
        Next i
    End Sub
    Private Sub Decipher(ByVal password As String, ByVal from_text As String, ByRef to_text As String)
        Dim pass As Long
        Dim char_num As Integer
        Dim rnd_num As Long

        ' Use the password to seed the random number generator.
        pass = NumericPassword(password)
        Rnd(-1)
        Randomize(pass)

        ' Look at all of the letters in the from_text.
        For i As Integer = 1 To Len(from_text)
            char_num = AscW(Mid$(from_text, i, 1))
            If (char_num >= 32) And _
                (char_num <= 126) Then
                ' Shift the character.
                char_num = char_num - 32
                rnd_num = Int(96 * Rnd())
                char_num = (char_num - rnd_num) Mod 95
                If char_num < 0 Then char_num = char_num + 95
                char_num = char_num + 32

            End If
            to_text = to_text & ChrW(char_num)
        Next i
    End Sub
    Private Function NumericPassword(ByVal password As String) As Long
        Dim pass As Long
        Dim char_num As Long
        Dim shift1, shift2 As Long
        Dim i As Integer

        shift1 = 0
        shift2 = 0

        For i = 1 To Len(password)
            char_num = Asc(Mid$(password, i, 1))

            ' XOR the character's and the shift values.
            pass = pass Xor char_num * (2 ^ shift1)
            pass = pass Xor char_num * (2 ^ shift2)

            ' Update shift1 and shift2.
            shift1 = (shift1 + 7) Mod 19
            shift2 = (shift2 + 13) Mod 23
        Next i
        Return pass
    End Function
#End Region

#Region "Events"
    Private Sub CommandLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click
        Dim s As String = DATA
        DATA = ""
        Cipher(txtPassword.Text, s, DATA)
    End Sub

    Private Sub CommandLink2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink2.Click
        Dim s As String = DATA
        DATA = ""
        Decipher(txtPassword.Text, s, DATA)
    End Sub
#End Region
End Class
