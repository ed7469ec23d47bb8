<Collection("Programa")>
Public Class EdicaoTeste

    <Fact>
    Public Sub ParesFechamEEnterMantemORecuo()
        NoPrograma(Sub()
                       Principal()
                       AddNovaTab()
                       NovoTextoKey(TextoCorrente, New KeyPressEventArgs("("c))
                       Assert.Equal(")", TextoCorrente.Text)
                       Assert.Equal(0, TextoCorrente.SelectionStart)
                       TextoCorrente.Text = "    <div>"
                       TextoCorrente.SelectionStart = TextoCorrente.TextLength
                       Dim enter As New KeyEventArgs(Keys.Return)
                       NovoTextoKeyDown(TextoCorrente, enter)
                       Assert.True(enter.SuppressKeyPress)
                       Assert.Equal("    <div>" & vbLf & "    ", TextoCorrente.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub FerramentaDeTextoSeDesfazESeRefaz()
        NoPrograma(Sub()
                       Dim p = Principal()
                       AddNovaTab()
                       TextoCorrente.Text = "a" & vbLf & "b"
                       TextoCorrente.SelectAll()
                       p.RemoverquebrasDeLinhaToolStripMenuItem.PerformClick()
                       Assert.Equal("a b", TextoCorrente.Text)
                       p.DesfazerToolStripMenuItem.PerformClick()
                       Assert.Equal("a" & vbLf & "b", TextoCorrente.Text)
                       p.RefazerToolStripMenuItem.PerformClick()
                       Assert.Equal("a b", TextoCorrente.Text)
                       TextoCorrente.Select(2, 1)
                       p.TodosEmMaiúsculoToolStripMenuItem.PerformClick()
                       Assert.Equal("a B", TextoCorrente.Text)
                       p.DesfazerToolStripMenuItem.PerformClick()
                       Assert.Equal("a b", TextoCorrente.Text)
                   End Sub)
    End Sub
End Class
