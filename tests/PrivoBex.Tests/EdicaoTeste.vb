''' <summary>
''' Drives the editor of a fresh tab through its key handlers and edit menu items. It checks
''' auto-closed pairs, indentation on Enter, single-step undo and redo of text tools, and what the
''' Tab key inserts. Each test runs on the program's own thread through NoPrograma and works on
''' TextoCorrente, the editor of the tab that AddNovaTab just opened.
''' </summary>
<Collection("Programa")>
Public Class EdicaoTeste

    <Fact>
    Public Sub ParesFechamEEnterMantemORecuo()
        NoPrograma(Sub()
                       Principal()
                       AddNovaTab()
                       ' After the handler alone the text is just ")" with the caret at 0, so the
                       ' handler adds only the closing partner, ahead of where the typed character
                       ' would go.
                       NovoTextoKey(TextoCorrente, New KeyPressEventArgs("("c))
                       Assert.Equal(")", TextoCorrente.Text)
                       Assert.Equal(0, TextoCorrente.SelectionStart)
                       TextoCorrente.Text = "    <div>"
                       TextoCorrente.SelectionStart = TextoCorrente.TextLength
                       Dim enter As New KeyEventArgs(Keys.Return)
                       NovoTextoKeyDown(TextoCorrente, enter)
                       ' SuppressKeyPress must be set, or the control would add its own line break
                       ' after the one the handler inserted.
                       Assert.True(enter.SuppressKeyPress)
                       ' Enter after "    <div>" copies the four-space indent onto the new line,
                       ' and the lines are joined with a bare line feed.
                       Assert.Equal("    <div>" & vbLf & "    ", TextoCorrente.Text)
                       ' The line starts with two spaces and holds a tab further on, yet the
                       ' expected result carries only the two leading spaces, so only the indent
                       ' before the first non-blank character is copied.
                       Dim linha = "  x = 1;" & vbTab & "// um"
                       TextoCorrente.Text = linha
                       TextoCorrente.SelectionStart = TextoCorrente.TextLength
                       NovoTextoKeyDown(TextoCorrente, New KeyEventArgs(Keys.Return))
                       Assert.Equal(linha & vbLf & "  ", TextoCorrente.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub FerramentaDeTextoSeDesfazESeRefaz()
        NoPrograma(Sub()
                       Dim p = Principal()
                       AddNovaTab()
                       TextoCorrente.Text = "a" & vbLf & "b"
                       TextoCorrente.SelectAll()
                       ' RemoverquebrasDeLinha turns "a", line feed, "b" into "a b". One Desfazer
                       ' brings the line feed back and one Refazer removes it again, so each tool
                       ' counts as a single undo step.
                       p.RemoverquebrasDeLinhaToolStripMenuItem.PerformClick()
                       Assert.Equal("a b", TextoCorrente.Text)
                       p.DesfazerToolStripMenuItem.PerformClick()
                       Assert.Equal("a" & vbLf & "b", TextoCorrente.Text)
                       p.RefazerToolStripMenuItem.PerformClick()
                       Assert.Equal("a b", TextoCorrente.Text)
                       ' Selecting index 2, the "b", and upper-casing it gives "a B", and the undo
                       ' that follows reverts only that change.
                       TextoCorrente.Select(2, 1)
                       p.TodosEmMaiúsculoToolStripMenuItem.PerformClick()
                       Assert.Equal("a B", TextoCorrente.Text)
                       p.DesfazerToolStripMenuItem.PerformClick()
                       Assert.Equal("a b", TextoCorrente.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DesfazerDesfazSoAUltimaEdicaoETodaEla()
        NoPrograma(Sub()
                       Dim p = Principal()
                       AddNovaTab()
                       TextoCorrente.Text = "abc def"
                       TextoCorrente.Select(0, 3)
                       p.TodosEmMaiúsculoToolStripMenuItem.PerformClick()
                       TextoCorrente.Select(4, 3)
                       p.NegritoToolStripMenuItem.PerformClick()
                       ' Two edits come first: upper-casing "abc", then bolding "def". One undo
                       ' must leave "ABC def", which removes the whole bold edit and nothing of
                       ' the first one.
                       p.DesfazerToolStripMenuItem.PerformClick()
                       Assert.Equal("ABC def", TextoCorrente.Text)
                       TextoCorrente.Text = "pera" & vbLf & "banana"
                       TextoCorrente.Select(4, 0)
                       InsereTextoSimples("#0AFF00")
                       ' The insertion at the end of "pera" is undone entirely in one step, which
                       ' restores both lines exactly.
                       p.DesfazerToolStripMenuItem.PerformClick()
                       Assert.Equal("pera" & vbLf & "banana", TextoCorrente.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub TabInsereSoOsEspacosOuOTab()
        NoPrograma(Sub()
                       Principal()
                       AddNovaTab()
                       TextoCorrente.Text = "a"
                       TextoCorrente.Select(1, 0)
                       ' WndProc is protected, so reflection calls it with two window messages,
                       ' the first carrying Keys.Tab and the second character 9. This runs the
                       ' control's own key processing rather than a handler called directly.
                       Dim wndProc = GetType(RichTextBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                       wndProc.Invoke(TextoCorrente, {Message.Create(TextoCorrente.Handle, &H100, New IntPtr(Keys.Tab), IntPtr.Zero)})
                       wndProc.Invoke(TextoCorrente, {Message.Create(TextoCorrente.Handle, &H102, New IntPtr(9), IntPtr.Zero)})
                       With Global.PrivoBex.My.Settings
                           ' The text must be "a" plus exactly TabSize copies of a tab or a space,
                           ' as TabCharTab chooses. For example, with TabSize 4 and spaces the
                           ' result is "a" and four spaces, so the message pair inserts nothing
                           ' extra.
                           Assert.Equal("a" & StrDup(.TabSize, IIf(.TabCharTab, vbTab, " ")), TextoCorrente.Text)
                       End With
                   End Sub)
    End Sub
End Class
