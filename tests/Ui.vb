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

    ''' <summary>Types text into an editor: a key goes down, the text changes, the key comes up.</summary>
    Sub Type(ByVal editor As Control, ByVal text As String)
        Dim inner As Control = If(editor.Controls.Count > 0, editor.Controls(0), editor)
        Dim keyEvent = Sub(name As String) inner.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(inner, {New KeyEventArgs(Keys.A)})
        keyEvent("OnKeyDown")
        DirectCast(inner, TextBoxBase).SelectedText = text
        keyEvent("OnKeyUp")
        Application.DoEvents()
    End Sub

    Function TempFolder() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "seltemex-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function
End Module
