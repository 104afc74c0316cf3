Imports System.Reflection

''' <summary>
''' Drives the program's windows the way a user does: the main window is built and shown as the
''' program builds it, and clicks and keys go through the controls' own event paths.
''' </summary>
Module Ui
    Function NewMain() As SelteMex.Frmmain
        Dim f As New SelteMex.Frmmain()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Clicks any control (VistaButton, CommandLink, Button) through its OnClick.</summary>
    Sub Click(ByVal c As Object)
        If TypeOf c Is ToolStripItem Then
            DirectCast(c, ToolStripItem).PerformClick()
        Else
            c.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks c and answers the modal box the click opens, as a user fills it in.</summary>
    Sub ClickAnswering(ByVal c As Object, ByVal answer As Action(Of Form))
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   Dim box = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.Modal)
                                   If box Is Nothing Then Exit Sub
                                   t.Stop()
                                   answer(box)
                               End Sub
            t.Start()
            Click(c)
        End Using
    End Sub

    ''' <summary>
    ''' Clicks c and answers its file dialog with a path, as a user types it and presses Open or
    ''' Save. A folder dialog, given no path, is answered OK on the folder it opens on.
    ''' </summary>
    Sub ClickAnsweringFileDialog(ByVal c As Object, Optional ByVal file As String = Nothing)
        ClickAnswering(c, Sub(box)
                              Dim all = Descendants(box).ToList()
                              For Each name In all.OfType(Of ComboBox)().Where(Function(x) file IsNot Nothing AndAlso x.DropDownStyle = ComboBoxStyle.DropDown)
                                  name.Text = file
                              Next
                              all.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save" OrElse b.Text = "OK").PerformClick()
                          End Sub)
    End Sub

    Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    ''' <summary>Types text into an editor: a key goes down, the text changes, the key comes up.</summary>
    Sub Type(ByVal editor As Control, ByVal text As String)
        Dim inner As Control = If(editor.Controls.Count > 0, editor.Controls(0), editor)
        Dim keyEvent = Sub(name As String) inner.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(inner, {New KeyEventArgs(Keys.A)})
        keyEvent("OnKeyDown")
        DirectCast(inner, TextBoxBase).SelectedText = text
        keyEvent("OnKeyUp")
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Types letters and Enter (vbCr) into an emptied box through its own window procedure, as the
    ''' keyboard does: each key's down, the character it makes, then its up.
    ''' </summary>
    Sub TypeKeys(ByVal box As Control, ByVal text As String)
        box.Text = ""
        box.Focus()
        For Each ch In text
            For Each msg In {&H100, &H102, &H101}
                Send(box, msg, If(msg = &H102, AscW(ch), AscW(Char.ToUpper(ch))), 0)
            Next
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Hands a window message to the control's own window procedure, as the system does.</summary>
    Sub Send(ByVal c As Control, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
        c.GetType().GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {Message.Create(c.Handle, msg, New IntPtr(wParam), New IntPtr(lParam))})
    End Sub

    Function TempFolder() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "seltemex-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function
End Module
