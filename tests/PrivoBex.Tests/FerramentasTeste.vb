''' <summary>
''' Checks the text filters and the color picker of the tools menu, each applied through its menu
''' item to the whole text of a fresh tab. Aplica opens a new tab on every call, so each filter
''' starts from its own input rather than from the previous result.
''' </summary>
<Collection("Programa")>
Public Class FerramentasTeste

    ''' <summary>
    ''' Selects all the text before the click, because the filters work on the selection, and
    ''' returns the editor's text after the item has run.
    ''' </summary>
    Private Shared Function Aplica(Item As ToolStripMenuItem, Texto As String) As String
        AddNovaTab()
        TextoCorrente.Text = Texto
        TextoCorrente.SelectAll()
        Item.PerformClick()
        Return TextoCorrente.Text
    End Function

    <Fact>
    Public Sub FiltrosECaracteresTrabalhamNaSelecao()
        NoPrograma(Sub()
                       Dim p = Principal()
                       Assert.Equal("a b", Aplica(p.RemoverduplosEspaçosToolStripMenuItem, "a     b"))
                       Assert.Equal("x" & vbLf & "y", Aplica(p.RemoverEspaçosNocomeçoDasLinhasToolStripMenuItem, "  x" & vbLf & vbTab & "y"))
                       Assert.Equal("acao publica", Aplica(p.RemoveracentuaçãoToolStripMenuItem, "ação pública"))
                       Assert.Equal("&lt;b&gt; &amp;", Aplica(p.ConverterToolStripMenuItem, "<b> &"))
                       Assert.Equal("<b> &", Aplica(p.ReverterToolStripMenuItem, "&lt;b&gt; &amp;"))
                       Assert.Equal("ABC", Aplica(p.TodosEmMaiúsculoToolStripMenuItem, "aBc"))
                       Assert.Equal(StrDup(Global.PrivoBex.My.Settings.TabSize, " ") & "x", Aplica(p.TrocarTabsPorespaçosToolStripMenuItem, vbTab & "x"))
                       ' Numerar prefixes the lines with "1. " and "2. " in their existing order
                       ' without sorting them, so "b" stays first.
                       Assert.Equal("1. b" & vbLf & "2. a", Aplica(p.NumerarToolStripMenuItem, "b" & vbLf & "a"))
                       ' The URL reverse turns %3C and %3E back into angle brackets and "+" into a
                       ' space, and it leaves the already accented letters as they are.
                       Assert.Equal("<p> ação", Aplica(p.ReverterURLToolStripMenuItem, "%3Cp%3E+ação"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub EscreverCorGuardaAsCoresPersonalizadasParaAProximaVez()
        NoPrograma(Sub()
                       Dim p = Principal()
                       ' Sixteen equal entries prefill the stored custom colors. After the dialog
                       ' closes with OK the count must still be 16, so saving neither grows nor
                       ' shrinks the list.
                       Global.PrivoBex.My.Settings.CustomCores = String.Join(",", Enumerable.Repeat("16777215", 16))
                       AddNovaTab()
                       Using Responde("OK")
                           p.EscreverCorToolStripMenuItem.PerformClick()
                       End Using
                       ' Accepting the dialog writes the color as "#" followed by six upper-case
                       ' hex digits.
                       Assert.Matches("^#[0-9A-F]{6}$", TextoCorrente.Text)
                       Assert.Equal(16, Global.PrivoBex.My.Settings.CustomCores.Split(","c).Length)
                   End Sub)
    End Sub
End Class
