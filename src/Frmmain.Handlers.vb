' Runs the main window: at load it restores the saved size, window state, splitter position and
' theme, and from then on it keeps an undo/redo history of the central text editor WStext. Edits
' go through SetWStextbox into the memText list, with currentindex marking the entry shown; the
' Back and Next buttons walk that list, and _TextChanged copies the editor text into the data
' member of each control gathered into Tcolonc1 at load. A hex view shows the same text as bytes
' through a DynamicByteProvider that is rebuilt from the text. Navigation buttons bring one tool
' panel to the front, and several buttons build script text from the editor's lines and hand it to
' Gomma1. Theme changes go through VColor, which takes 1 to 6, while My.Settings.Theme stores the
' same choice as 0 to 5.
Partial Public Class Frmmain
    Inherits System.Windows.Forms.Form

#Region "View Must Go On"
    ''' <summary>
    ''' Order matters here: settings are read before they are applied, Tcolonc1 is filled before
    ''' anything can raise _TextChanged, and the splitter is restored before the theme buttons are
    ''' sized from it.
    ''' </summary>
    Private Sub Frmmain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ItemAdder1.BringToFront()
        Opacity = 1
        ' Reload re-reads the stored settings and drops any unsaved in-memory changes, so size,
        ' state, splitter and theme all come from the last saved values.
        My.Settings.Reload()
        Size = My.Settings.SizeForm
        WindowState = My.Settings.Statex
        SplitContainer1.SplitterDistance = My.Settings.SplitDelimeter
        '...Command buttons Catch
        For Each com In SplitContainer2.Panel1.Controls
            Tcolonc1.Add(com)
        Next
        ' Called with Nothing arguments to size the six theme buttons to the restored panel width;
        ' it also writes the splitter distance back to settings, where the value is unchanged.
        SplitContainer1_SplitterMoved(Nothing, Nothing)
        '....Menu Strip Theming
        ToolStrip1.Renderer = New Renderers.WindowsVistaRenderer()
        ToolStrip2.Renderer = New Renderers.WindowsVistaRenderer()
        ToolStrip3.Renderer = New Renderers.WindowsVistaRenderer()
        ToolStrip4.Renderer = New Renderers.WindowsVistaRenderer()
        ToolStrip5.Renderer = New Renderers.WindowsVistaRenderer()
        ToolStrip6.Renderer = New Renderers.WindowsVistaRenderer()
        ToolStrip7.Renderer = New Renderers.WindowsVistaRenderer()
        ' Theme 0 to 5 replays the click of ToolStripButton5 to ToolStripButton10, which pass
        ' VColor 1 to 6. For example, Theme 3 calls ToolStripButton8_Click, which gives VColor 4
        ' and a DodgerBlue background. Any other stored value checks no theme button and leaves
        ' the default color.
        If My.Settings.Theme = 0 Then
            ToolStripButton5_Click(Nothing, Nothing)
        ElseIf My.Settings.Theme = 1 Then
            ToolStripButton6_Click(Nothing, Nothing)
        ElseIf My.Settings.Theme = 2 Then
            ToolStripButton7_Click(Nothing, Nothing)
        ElseIf My.Settings.Theme = 3 Then
            ToolStripButton8_Click(Nothing, Nothing)
        ElseIf My.Settings.Theme = 4 Then
            ToolStripButton9_Click(Nothing, Nothing)
        ElseIf My.Settings.Theme = 5 Then
            ToolStripButton10_Click(Nothing, Nothing)
        End If
        ' Tcolonc gets the same Panel1 controls as Tcolonc1; this file reads only Tcolonc1.
        For Each com In SplitContainer2.Panel1.Controls
            Tcolonc.Add(com)
        Next
        ' The tools' multi-line boxes work on CRLF lines, which a typed Enter gives on Windows but not on Mono.
        For Each box In {PRo2o1.TextBox13, PRo2o1.TextBox14, Ro2m1.TextBox13, Ro2m1.TextBox14, GrJoin1.TextBox6, GrJoin1.TextBox7,
                         Ro2o1.TextBox13, Ro2o1.TextBox14, Ro2oF1.TextBox13, Ro2oF1.TextBox14, Ra2a1.TextBox41, Ra2a1.TextBox42,
                         Ro2C1.TextBox14, Ro2oL1.TextBox14, Ro2oLL1.TextBox14, Ro2ob1.TextBox14, GrSplit1.TextBox12}
            ' The handler is attached once for each box each time Load runs.
            AddHandler box.KeyDown, AddressOf MultiLineBox_KeyDown
        Next
        NaviBar2.ActiveBand = NaviBand1
        ' The number of large buttons shown in the navigation bar comes from the saved ButShow
        ' setting.
        NaviBar2.VisibleLargeButtons = My.Settings.ButShow
    End Sub
    ''' <summary>A typed Enter in a tool's multi-line box puts CRLF in, as on Windows.</summary>
    Private Sub MultiLineBox_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Setting SelectedText replaces any selection with the line break, just as typing
            ' would. Suppressing the key press stops the box from also inserting its own newline.
            sender.SelectedText = vbCrLf
            e.SuppressKeyPress = True
        End If
    End Sub
    ''' <summary>
    ''' The distance is saved on every move so the next Load restores it. Each theme button is the
    ''' panel width minus 6 with a fixed height of 30; for example, a 200-pixel panel gives buttons
    ''' 194 wide.
    ''' </summary>
    Private Sub SplitContainer1_SplitterMoved(sender As System.Object, e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        My.Settings.SplitDelimeter = SplitContainer1.SplitterDistance
        ToolStripButton5.Width = SplitContainer1.Panel1.Width - 6
        ToolStripButton5.Height = 30

        ToolStripButton6.Width = SplitContainer1.Panel1.Width - 6
        ToolStripButton6.Height = 30

        ToolStripButton7.Width = SplitContainer1.Panel1.Width - 6
        ToolStripButton7.Height = 30

        ToolStripButton8.Width = SplitContainer1.Panel1.Width - 6
        ToolStripButton8.Height = 30

        ToolStripButton9.Width = SplitContainer1.Panel1.Width - 6
        ToolStripButton9.Height = 30

        ToolStripButton10.Width = SplitContainer1.Panel1.Width - 6
        ToolStripButton10.Height = 30
    End Sub
    Private Sub WStext_LocationChanged(sender As Object, e As EventArgs) Handles WStext.LocationChanged
    End Sub
    ''' <summary>
    ''' Handles WStext.TextChanged, and Fixtext, Back and Next also call it directly with Nothing.
    ''' It assigns the whole editor text to each control in Tcolonc1, so the work grows with both
    ''' the text length and the number of panels.
    ''' </summary>
    Private Sub _TextChanged(sender As Object, e As FastColoredTextBoxNS.TextChangedEventArgs) Handles WStext.TextChanged
        Dim _child As Object

        For Each com In Tcolonc1
            _child = com
            _child.data = WStext.Text
        Next
    End Sub
#End Region

#Region "Working Similo Area"
    ''' <summary>
    ''' Zr chooses the mode. With 0, a text equal to the editor's is ignored, so no duplicate
    ''' history entry is made. With 1, the text is always recorded and written to the editor. With
    ''' 2, it is recorded but not written, because the editor already shows it. A new entry is
    ''' always appended at the end, and currentindex moves to it. For example, with [a,b,c] after
    ''' going back to index 0, adding d gives [a,b,c,d] and index 3.
    ''' </summary>
    Public Sub SetWStextbox(ByVal texttodesplay As String, Optional ByVal Zr As Integer = 0)
        ' The empty Then branch makes an unchanged text with Zr 0 a no-op: no history entry, no
        ' hex refresh, no index move.
        If ((texttodesplay = WStext.Text) And Zr = 0) Then
        Else
            memText.Add(texttodesplay)
            If (Zr <> 2) Then
                WStext.Text = memText(memText.Count - 1)
            End If
            ' The hex view is rebuilt only while it is the active view; otherwise it is refreshed
            ' when the user switches to it.
            If Me.ToolStripButton4.Checked Then ShowHex()
            currentindex = memText.Count - 1
        End If
    End Sub
    Private Sub WStext_KeyDown(sender As Object, e As KeyEventArgs) Handles WStext.KeyDown
        ' Snapshot of the text before the key takes effect, which KeyUp compares against.
        tmpDataing = WStext.Text
    End Sub

    Private Sub WStext_KeyUp(sender As Object, e As KeyEventArgs) Handles WStext.KeyUp
        ' Keys that leave the text as it was, such as arrows or Shift, add no history entry. A
        ' changed text is recorded with Zr 2, because the editor already holds it.
        If tmpDataing = WStext.Text Then
        Else
            SetWStextbox(WStext.Text, 2)
        End If
    End Sub

    Private Sub btnFixtext_Click(sender As System.Object, e As System.EventArgs) Handles btnFixtext.Click
        ' Recorded with Zr 0, so if Fixtext returns the text unchanged nothing is added.
        ' _TextChanged then pushes the editor text to the panels explicitly.
        SetWStextbox(basTextEditor.Fixtext(WStext.Text))
        _TextChanged(Nothing, Nothing)
    End Sub

    Private Sub BckButton_Click(sender As System.Object, e As System.EventArgs) Handles BckButton.Click
        ' An empty history exits at once, so memText(currentindex) is never read out of range.
        If memText.Count = 0 Then Exit Sub
        If currentindex > 0 Then
            currentindex -= 1
        End If
        ' Setting Text directly shows the entry without adding a new one. At index 0, Back simply
        ' shows entry 0 again.
        WStext.Text = memText(currentindex)
        ' Unlike SetWStextbox, this rebuilds the hex view whether or not it is showing.
        ShowHex()
        _TextChanged(Nothing, Nothing)
    End Sub

    Private Sub NextButton_Click(sender As System.Object, e As System.EventArgs) Handles NextButton.Click
        If memText.Count = 0 Then Exit Sub
        ' Stops at the last entry; pressing Next there shows the newest text again.
        If currentindex < memText.Count - 1 Then
            currentindex += 1
        End If
        WStext.Text = memText(currentindex)
        ShowHex()

        _TextChanged(Nothing, Nothing)
    End Sub

    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        ' When there is no history yet, the current text is saved first so Back can recover it.
        ' For example, with "abc" in the editor and an empty history, the clear leaves memText as
        ' ["abc",""] at index 1, and Back shows "abc".
        If (WStext.Text <> "") And memText.Count = 0 Then
            memText.Add(WStext.Text)
        End If
        SetWStextbox("")
        ShowHex()
    End Sub

    ''' <summary>
    ''' Only the history is dropped; the editor keeps its text. With the list empty, Back and Next
    ''' do nothing until SetWStextbox adds an entry.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        memText.Clear()
        currentindex = 0
    End Sub
#End Region

#Region "View related"
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Refreshed on each timer tick rather than on selection changes, so the label can lag the
        ' caret by up to one interval.
        ToolStripStatusLabel2.Text = "Ln " & WStext.Selection.Start.iLine & " ,Col " & WStext.Selection.Start.iChar & " ,Lns " & WStext.LinesCount & " ,chrs " & WStext.Text.Length
    End Sub

#End Region

#Region "Pop up and editing clipboard"
    Private Sub PopUpToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PopUpToolStripMenuItem.Click
        FrmText.Show()
        ' The pop-up gets a copy of the editor text as it is at the moment of the click.
        FrmText.FastColoredTextBox1.Text = WStext.Text
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        ' If the editor's own Copy throws, the selection is put on the clipboard directly. If that
        ' throws too, for example because the selection is empty, the inner Catch ignores it and
        ' the clipboard is left as it was.
        Try
            WStext.Copy()
        Catch ex As Exception
            Try
                Clipboard.SetText(WStext.SelectedText)
            Catch Exs As Exception

            End Try
        End Try
    End Sub
    Private Sub CutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem.Click
        Try
            ' In the fallback, the selection is cleared only after Clipboard.SetText succeeds, so
            ' a failed clipboard write never removes text.
            WStext.Cut()
        Catch ex As Exception
            Try
                Clipboard.SetText(WStext.SelectedText)
                WStext.SelectedText = ""
            Catch ex2 As Exception

            End Try
        End Try
    End Sub
    Private Sub PasteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        Try
            WStext.Paste()
        Catch ex As Exception
            Try
                WStext.SelectedText = Clipboard.GetText
            Catch ex2 As Exception

            End Try
        End Try
        ' Zr 1 records the editor text even when it did not change, so a paste that failed through
        ' both paths still adds a history entry equal to the previous one.
        SetWStextbox(WStext.Text, 1)
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        WStext.SelectAll()
    End Sub
#End Region

#Region "Navigation Buton Bar related"
    Private Sub VistaButton2_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton2.Click
        ' Each navigation button brings one tool panel to the front of the shared area; the panel
        ' brought forward last is the one visible. ItemAdder1 is also the panel shown at load.
        ItemAdder1.BringToFront()
    End Sub

    Private Sub VistaButton3_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton3.Click
        Numbers1.BringToFront()
    End Sub

    Private Sub VistaButton1_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton1.Click
        Ro2m1.BringToFront()
    End Sub

    Private Sub VistaButton4_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton4.Click
        Ro2o1.BringToFront()
    End Sub

    Private Sub VistaButton7_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton7.Click
        Letters1.BringToFront()
    End Sub

    Private Sub VistaButton8_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton8.Click
        SplitText1.BringToFront()
    End Sub

    Private Sub VistaButton5_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton5.Click
        Ra2a1.BringToFront()
    End Sub

    Private Sub VistaButton9_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton9.Click
        Convertor1.BringToFront()
    End Sub

    Private Sub WStext_Load(sender As System.Object, e As System.EventArgs) Handles WStext.Load

    End Sub

    Private Sub NaviGroup6_Click(sender As System.Object, e As System.EventArgs) Handles NaviGroup6.Click

    End Sub


    Private Sub VistaButton12_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton12.Click
        VistaClock1.BringToFront()
    End Sub

    Private Sub VistaButton10_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton10.Click
        ByLine1.BringToFront()
    End Sub

    Private Sub VistaButton6_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton6.Click
        Byletter1.BringToFront()
    End Sub

    Private Sub Byletter1_Load(sender As System.Object, e As System.EventArgs) Handles Byletter1.Load

    End Sub

    Private Sub VistaButton11_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton11.Click
        Bysplit1.BringToFront()
    End Sub

    Private Sub VistaButton13_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton13.Click
        CTrim1.BringToFront()
    End Sub

    Private Sub VistaButton14_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton14.Click
        CurrencyToText1.BringToFront()
    End Sub

    Private Sub VistaButton15_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton15.Click
        MD51.BringToFront()
    End Sub

    Private Sub VistaButton16_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton16.Click
        Fnumber1.BringToFront()
    End Sub

    Private Sub NaviGroup7_Click(sender As System.Object, e As System.EventArgs) Handles NaviGroup7.Click

    End Sub

    Private Sub VistaButton18_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton18.Click
        CipherDecipher1.BringToFront()
    End Sub

    ''' <summary>
    ''' This handler and VistaButton15_Click handle the same click. Bringing MD51 to the front twice
    ''' gives the same result as doing it once.
    ''' </summary>
    Private Sub VistaButton15_Click_1(sender As System.Object, e As System.EventArgs) Handles VistaButton15.Click
        MD51.BringToFront()
    End Sub

    Private Sub VistaButton17_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton17.Click
        Ascee1.BringToFront()
    End Sub

    Private Sub VistaButton19_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton19.Click
        CSort1.BringToFront()
    End Sub
    ''' <summary>
    ''' Builds the string one character per byte with Chr, so a 3-byte array gives 3 characters and
    ''' an empty array gives "".
    ''' </summary>
    Private Function ConvertByteArrayToString(ByVal byteArray As Byte()) As String
        Dim m_sb As New System.Text.StringBuilder
        Dim m_byte As Byte
        For Each m_byte In byteArray
            m_sb.Append(Chr(m_byte)) 'and finally make a string out of the converted bytes
        Next
        Return m_sb.ToString
    End Function
#Region "Hex Viewer"
    ''' <summary>
    ''' Switches back to text view only when text view is not already checked. Pending hex edits are
    ''' committed, and the resulting bytes replace the editor text without adding a history entry.
    ''' If anything fails, for example because no hex provider exists yet, the editor keeps its
    ''' text, but the view still switches.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        If ToolStripButton2.Checked = False Then
            Try
                dynamicFileByteProvider = TryCast(HexBox1.ByteProvider, Be.Windows.Forms.DynamicByteProvider)
                dynamicFileByteProvider.ApplyChanges()
                bytes = dynamicFileByteProvider.Bytes.ToArray
                WStext.Text = ConvertByteArrayToString(bytes)
            Catch ex As Exception
            End Try
            WStext.BringToFront()
            ToolStripButton2.Checked = True
            ToolStripButton4.Checked = False
        End If
    End Sub
    Public Function TextStringToByteArray(ByRef str As String) As Byte()
        ' Encoding.Default depends on the platform and runtime, so the byte count shown for the
        ' same text can differ between systems.
        Return System.Text.Encoding.Default.GetBytes(str)
    End Function

    ''' <summary>
    ''' Each call builds a new provider from the current editor text, so hex edits not yet pulled
    ''' back into the text are replaced. The bytes field is updated to match.
    ''' </summary>
    Public Sub ShowHex()
        Try
            bytes = TextStringToByteArray(WStext.Text)
            dynamicFileByteProvider = New Be.Windows.Forms.DynamicByteProvider(bytes)
            HexBox1.ByteProvider = dynamicFileByteProvider
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        ' Switches to hex view only when hex view is not already checked, rebuilding the provider
        ' from the text first so the hex view matches the editor.
        If ToolStripButton4.Checked = False Then
            ShowHex()
            HexBox1.BringToFront()
            ToolStripButton4.Checked = True
            ToolStripButton2.Checked = False
        End If
    End Sub

    Private Sub HexBox1_TextChanged(sender As Object, e As EventArgs) Handles HexBox1.TextChanged
        ' Commits the provider's pending edits and copies them into bytes, keeping that field
        ' equal to what the hex box shows.
        dynamicFileByteProvider = TryCast(HexBox1.ByteProvider, Be.Windows.Forms.DynamicByteProvider)
        dynamicFileByteProvider.ApplyChanges()
        bytes = dynamicFileByteProvider.Bytes.ToArray
    End Sub

#End Region

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs)
        If Opacity + SStep > 1 Then
            Opacity += SStep / 10
        End If
    End Sub

    Private Sub VistaButton22_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton22.Click
        Searcher1.BringToFront()
    End Sub

    Private Sub Searcher1_Load(sender As System.Object, e As System.EventArgs) Handles Searcher1.Load

    End Sub

    Private Sub VistaButton20_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton20.Click
        ' Builds a script for Gomma1 with one I= assignment and one ReplaceBContent call per
        ' editor line. A and B are placeholder values for the user to edit. Lines are split on
        ' CRLF only, so an empty editor, or a trailing line break, still produces one I="" entry.
        Dim TmpV$ = "SubMain:" & vbCrLf
        TmpV &= "A=""Find by""" & vbCrLf
        TmpV &= "B=""Replace With""" & vbCrLf
        For Each Line In Split(WStext.Text, vbCrLf)
            ' Backslashes are doubled for the script literal, so C:\a becomes C:\\a.
            TmpV &= "I=""" & Replace(Line, "\", "\\", 1, -1, CompareMethod.Binary) & """" & vbCrLf
            TmpV &= "ReplaceBContent(I,A,B)" & vbCrLf
        Next
        TmpV &= "End Sub"
        Gomma1.FastColoredTextBox1.Text = TmpV
        Gomma1.BringToFront()
    End Sub

    Private Sub VistaButton23_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton23.Click
        Ro2ob1.BringToFront()
    End Sub

    Private Sub VistaButton25_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton25.Click
        Ro2oL1.BringToFront()
    End Sub

    Private Sub VistaButton26_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton26.Click
        Ro2oF1.BringToFront()
    End Sub

    Private Sub VistaButton27_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton27.Click
        Ro2C1.BringToFront()
    End Sub

    Private Sub VistaButton28_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton28.Click
        Ro2oLL1.BringToFront()
    End Sub

    Private Sub VistaButton24_Click(sender As System.Object, e As System.EventArgs) Handles VistaButton24.Click
        Repeating1.BringToFront()
    End Sub

#End Region

#Region "Theme Related"


    ''' <summary>
    ''' The setter takes 1 to 6: it checks exactly the matching one of the six theme buttons and
    ''' sets the matching color. Any other value unchecks all six buttons and leaves the color
    ''' unchanged. The getter returns the Color itself, not the number that was set.
    ''' </summary>
    Protected Property VColor As Object
        Set(value As Object)

            ToolStripButton5.Checked = If(value = 1, True, False)
            ToolStripButton6.Checked = If(value = 2, True, False)
            ToolStripButton7.Checked = If(value = 3, True, False)
            ToolStripButton8.Checked = If(value = 4, True, False)
            ToolStripButton9.Checked = If(value = 5, True, False)
            ToolStripButton10.Checked = If(value = 6, True, False)

            If value = 1 Then SplitContainer2.BackColor = Color.Gold
            If value = 2 Then SplitContainer2.BackColor = Color.Silver
            If value = 3 Then SplitContainer2.BackColor = Color.SaddleBrown
            If value = 4 Then SplitContainer2.BackColor = Color.DodgerBlue
            If value = 5 Then SplitContainer2.BackColor = Color.OrangeRed
            If value = 6 Then SplitContainer2.BackColor = Color.HotPink
        End Set
        Get
            Return Me.SplitContainer2.BackColor

        End Get
    End Property
#End Region
    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click

        ' VColor 1 pairs with stored Theme 0; the same offset of one holds for each theme button.
        ' Refresh repaints the form with the new color.
        VColor = 1
        My.Settings.Theme = 0

        Me.Refresh()
    End Sub

    Private Sub ToolStripButton6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton6.Click


        VColor = 2
        My.Settings.Theme = 1
        Me.Refresh()
    End Sub

    Private Sub ToolStripButton7_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton7.Click


        VColor = 3
        My.Settings.Theme = 2
        Me.Refresh()
    End Sub

    Private Sub ScrollBarEx1_Scroll(sender As Object, e As ScrollEventArgs)

    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs)

    End Sub

    Private Sub VistaButton30_Click(sender As Object, e As EventArgs) Handles VistaButton30.Click
        GrSplit1.BringToFront()
    End Sub

    Private Sub VistaButton31_Click(sender As Object, e As EventArgs) Handles VistaButton31.Click
        GrJoin1.BringToFront()
    End Sub

    Private Sub VistaButton32_Click(sender As Object, e As EventArgs) Handles VistaButton32.Click
        ItemsDeleter1.BringToFront()
    End Sub

    Private Sub VistaButton34_Click(sender As Object, e As EventArgs) Handles VistaButton34.Click
        CExtractLink1.BringToFront()
    End Sub

#Region "Saving Methods"
    Private Sub OpenFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFileToolStripMenuItem.Click
        ' The chosen path stays in OpenFileDialog1.FileName, which Save uses as the current
        ' document. It is also copied to the Save As dialog. Loading sets the editor text directly
        ' and adds no history entry.
        If Not OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then
            WStext.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName, System.Text.Encoding.Default)
            SaveFileDialog1.FileName = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        ' Overwrites the current document, since append is False, using the same Encoding.Default
        ' used for opening. With no path known yet, it falls through to Save As.
        If Not OpenFileDialog1.FileName = "" Then
            My.Computer.FileSystem.WriteAllText(OpenFileDialog1.FileName, WStext.Text, False, System.Text.Encoding.Default)
        Else
            SaveAsToolStripMenuItem_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        ' The dialog opens on the current document's path. After OK, that chosen path becomes the
        ' current document, so a later Save writes to it.
        If Not OpenFileDialog1.FileName = "" Then SaveFileDialog1.FileName = OpenFileDialog1.FileName
        If Not SaveFileDialog1.ShowDialog() = DialogResult.Cancel Then
            OpenFileDialog1.FileName = SaveFileDialog1.FileName
            My.Computer.FileSystem.WriteAllText(OpenFileDialog1.FileName, WStext.Text, False, System.Text.Encoding.Default)
        End If
    End Sub
#End Region
    Private Sub VistaButton33_Click(sender As Object, e As EventArgs) Handles VistaButton33.Click
        Cdownloadz1.BringToFront()
    End Sub

    Private Sub Cdownloadz1_Load(sender As Object, e As EventArgs) Handles Cdownloadz1.Load

    End Sub

    Private Sub NaviGroup5_Click(sender As Object, e As EventArgs) Handles NaviGroup5.Click

    End Sub

    Private Sub CommandLink1_Click(sender As Object, e As EventArgs) Handles CommandLink1.Click
        Gomma1.BringToFront()
    End Sub

    Private Sub NaviBand7_Click(sender As Object, e As EventArgs) Handles NaviBand7.Click

    End Sub


    Private Sub VistaButton35_Click(sender As Object, e As EventArgs) Handles VistaButton35.Click
        XDelete1.BringToFront()
    End Sub

    Private Sub VistaButton37_Click(sender As Object, e As EventArgs) Handles VistaButton37.Click
        DelStartWith1.BringToFront()
    End Sub

    Private Sub VistaButton36_Click(sender As Object, e As EventArgs) Handles VistaButton36.Click
        PRo2o1.BringToFront()
    End Sub

    Private Sub VistaButton38_Click(sender As Object, e As EventArgs) Handles VistaButton38.Click
        ' The generated script renames each listed file by replacing A with B in its file name
        ' through ReplaceText(GetFileName(I),A,B).
        Dim TmpV$ = "SubMain:" & vbCrLf
        TmpV &= "A=""Find by""" & vbCrLf
        TmpV &= "B=""Replace With""" & vbCrLf
        For Each Line In Split(WStext.Text, vbCrLf)
            TmpV &= "I=""" & Replace(Line, "\", "\\", 1, -1, CompareMethod.Binary) & """" & vbCrLf
            TmpV &= "FileRename(I,ReplaceText(GetFileName(I),A,B))" & vbCrLf
        Next
        TmpV &= "End Sub"
        Gomma1.FastColoredTextBox1.Text = TmpV
        Gomma1.BringToFront()
    End Sub

    Private Sub VistaButton21_Click_1(sender As Object, e As EventArgs) Handles VistaButton21.Click
        ' No A or B lines are emitted, because each listed file is renamed to Ucase of its own
        ' name.
        Dim TmpV$ = "SubMain:" & vbCrLf

        For Each Line In Split(WStext.Text, vbCrLf)
            TmpV &= "I=""" & Replace(Line, "\", "\\", 1, -1, CompareMethod.Binary) & """" & vbCrLf
            TmpV &= "FileRename(I,Ucase(GetFileName(I)))" & vbCrLf
        Next
        TmpV &= "End Sub"
        Gomma1.FastColoredTextBox1.Text = TmpV
        Gomma1.BringToFront()
    End Sub

    Private Sub VistaButton39_Click(sender As Object, e As EventArgs) Handles VistaButton39.Click
        Dim TmpV$ = "SubMain:" & vbCrLf
        ' Numbering starts at 1 for the first line. Two lines give FileRename(I,"1" &
        ' GetExtension(I)) and then the same with "2".
        Dim X& = 1
        For Each Line In Split(WStext.Text, vbCrLf)
            TmpV &= "I=""" & Replace(Line, "\", "\\", 1, -1, CompareMethod.Binary) & """" & vbCrLf
            ' X is a Long written without padding, so the tenth line gives "10", which sorts
            ' before "2" as text.
            TmpV &= "FileRename(I,""" & X & """" & " & GetExtension(I))" & vbCrLf
            X += 1
        Next
        TmpV &= "End Sub"
        Gomma1.FastColoredTextBox1.Text = TmpV
        Gomma1.BringToFront()
    End Sub

    Private Sub CommandLink2_Click(sender As Object, e As EventArgs) Handles CommandLink2.Click
        CodDatabase1.BringToFront()
    End Sub

    Private Sub CommandLink3_Click(sender As Object, e As EventArgs) Handles CommandLink3.Click
        CodeLibrary1.BringToFront()
    End Sub

    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        ' VColor 4 pairs with stored Theme 3.
        VColor = 4
        My.Settings.Theme = 3
        Me.Refresh()
    End Sub

    Private Sub ToolStripButton9_Click(sender As Object, e As EventArgs) Handles ToolStripButton9.Click
        VColor = 5
        My.Settings.Theme = 4
        Me.Refresh()
    End Sub

    Private Sub ToolStripButton10_Click(sender As Object, e As EventArgs) Handles ToolStripButton10.Click
        VColor = 6
        My.Settings.Theme = 5
        Me.Refresh()
    End Sub

    Private Sub VistaButton29_Click(sender As Object, e As EventArgs) Handles VistaButton29.Click
        ' Same layout as the VistaButton20 script, but each line calls ReplaceContent instead of
        ' ReplaceBContent.
        Dim TmpV$ = "SubMain:" & vbCrLf
        TmpV &= "A=""Find by""" & vbCrLf
        TmpV &= "B=""Replace With""" & vbCrLf
        For Each Line In Split(WStext.Text, vbCrLf)
            TmpV &= "I=""" & Replace(Line, "\", "\\", 1, -1, CompareMethod.Binary) & """" & vbCrLf
            TmpV &= "ReplaceContent(I,A,B)" & vbCrLf
        Next
        TmpV &= "End Sub"
        Gomma1.FastColoredTextBox1.Text = TmpV
        Gomma1.BringToFront()
    End Sub

    Private Sub VistaButton40_Click(sender As Object, e As EventArgs) Handles VistaButton40.Click

        ' Each listed file is opened, has A replaced by B and then C by D, and is saved back. C is
        ' searched in the text that the first replacement produced, so the order of the two
        ' Replace lines matters.
        Dim TmpV$ = "SubMain:" & vbCrLf
        TmpV &= "A=""Find by""" & vbCrLf
        TmpV &= "B=""Replace With""" & vbCrLf
        TmpV &= "C=""Find by""" & vbCrLf
        TmpV &= "D=""Replace With""" & vbCrLf
        For Each Line In Split(WStext.Text, vbCrLf)
            TmpV &= "F=""" & Replace(Line, "\", "\\", 1, -1, CompareMethod.Binary) & """" & vbCrLf
            TmpV &= "I=Openfile(F)" & vbCrLf
            TmpV &= "I=Replace(I,A,B)" & vbCrLf
            TmpV &= "I=Replace(I,C,D)" & vbCrLf
            TmpV &= "Savefile(F,I)" & vbCrLf
        Next
        TmpV &= "End Sub"
        Gomma1.FastColoredTextBox1.Text = TmpV
        Gomma1.BringToFront()
    End Sub

    Private Sub VistaButton41_Click(sender As Object, e As EventArgs) Handles VistaButton41.Click
        ' The generated script collects into tmpData each listed file that exists and contains A,
        ' each path followed by the script text \n, and finally assigns the result to Data.
        Dim TmpV$ = "SubMain:" & vbCrLf
        TmpV &= "A=""Find by""" & vbCrLf
        TmpV &= "tmpData=""""" & vbCrLf
        For Each Line In Split(WStext.Text, vbCrLf)
            TmpV &= "F=""" & Replace(Line, "\", "\\", 1, -1, CompareMethod.Binary) & """" & vbCrLf
            TmpV &= "I=Openfile(F)" & vbCrLf
            ' The existence test and the search are joined with andalso in the generated script,
            ' so the search is meant to run only for files that exist.
            TmpV &= "if: (IO.file.exists(F) andalso (instr(1,I,A)<>0))" & vbCrLf
            TmpV &= "tmpData=tmpData & F & ""\n""" & vbCrLf
            TmpV &= "fi" & vbCrLf
        Next
        TmpV &= "Data=tmpData" & vbCrLf
        TmpV &= "End Sub"
        Gomma1.FastColoredTextBox1.Text = TmpV
        Gomma1.BringToFront()
    End Sub

    Private Sub NaviGroup1_Click(sender As Object, e As EventArgs) Handles NaviGroup1.Click

    End Sub


    Private Sub Frmmain_Move(sender As Object, e As EventArgs) Handles Me.Move

    End Sub
End Class
