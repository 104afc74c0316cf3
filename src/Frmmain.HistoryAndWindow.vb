Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports Vista_Api
Imports System.Security.AccessControl
Imports FastColoredTextBoxNS
Partial Public Class Frmmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every transformation control reports its result string through Changed. This one handler
    ''' passes them all to SetWStextbox, so a new tool only has to be added to the Handles list.
    ''' </summary>
    Private Sub CHE_Changed(ByVal e As String) Handles ByLine1.Changed, CipherDecipher1.Changed, _
                                                        Byletter1.Changed, ItemAdder1.Changed, _
                                                        CTrim1.Changed, _
                                                        Searcher1.Changed, _
                                                        CSort1.Changed, _
                                                        Ro2m1.Changed, Repeating1.Changed, _
                                                        Ro2oL1.Changed, Ro2oLL1.Changed, _
                                                        Ro2o1.Changed, Ro2oF1.Changed, _
                                                        Ro2ob1.Changed, Ro2C1.Changed, _
                                                        Numbers1.Changed, Ascee1.Changed, _
                                                        SplitText1.Changed, Bysplit1.Changed, _
                                                        Letters1.Changed, Ra2a1.Changed, _
                                                        Fnumber1.Changed, _
                                                        MD51.Changed, ItemsDeleter1.Changed,
                                                        CurrencyToText1.Changed, Gomma1.Changed,
                                                        CExtractLink1.Changed, XDelete1.Changed,
                                                        DelStartWith1.Changed, PRo2o1.Changed,
                                                        GrSplit1.Changed, GrJoin1.Changed
        SetWStextbox(e, 0)
    End Sub

    Private Sub Frmmain_CursorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CursorChanged
    End Sub
    Private Sub Frmmain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Size and WindowState are stored separately, so the window's size and its minimized or
        ' maximized state can both be restored; a minimized or maximized window stores the size it
        ' has when normal.
        My.Settings.SizeForm = If(WindowState = FormWindowState.Normal, Size, RestoreBounds.Size)
        My.Settings.ButShow = NaviBar2.VisibleLargeButtons
        My.Settings.Statex = WindowState

    End Sub
    ''' <summary>
    ''' Current index from the stack
    ''' </summary>
    ''' <value>The integer number of the current element in the stack</value>
    Private Property currentindex() As Long
        Get
            Return _curind
        End Get
        Set(ByVal value As Long)
            ' The backing field is set first because the Next check below reads currentindex back
            ' through the getter.
            _curind = value
            ' Back is disabled only at the first entry (index 0).
            BckButton.Enabled = Not (value = 0)
            If memText.Count = 1 Then
                NextButton.Enabled = False
            ElseIf currentindex < memText.Count - 1 Then
                NextButton.Enabled = True
            Else
                NextButton.Enabled = False
            End If
            ' Shown 1-based. For example, index 0 of 3 entries reads "1/3".
            ProbeLabel.Text = (_curind + 1) & "/" & memText.Count
        End Set
    End Property
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        MyBase.WndProc(m)
        ' Runs after the base handler so the hit-test result already exists. HTCLIENT is turned
        ' into HTCAPTION, so dragging anywhere in the client area moves the window like dragging
        ' the title bar.
        If m.Msg = WM_NCHITTEST AndAlso m.Result.ToInt32 = HTCLIENT Then m.Result = New IntPtr(HTCAPTION)
    End Sub
End Class
