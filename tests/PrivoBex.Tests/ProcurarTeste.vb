''' <summary>
''' Checks search and replace in the toolbar. Searching wraps to the start of the text, the case
''' toggle narrows the matches, replacing stores the pair in history, and replace-all treats "ß" and
''' "SS" as different text.
''' </summary>
<Collection("Programa")>
Public Class ProcurarTeste

    <Fact>
    Public Sub ProcuraVoltaAoInicioRespeitaOCasoESubstitui()
        NoPrograma(Sub()
                       Dim p = Principal()
                       AddNovaTab()
                       TextoCorrente.Text = "Casa casa CASA"
                       ' Starting at 12, inside the last "CASA", the case-insensitive search finds
                       ' nothing further and wraps around to 0.
                       TextoCorrente.SelectionStart = 12
                       p.ComboProcurar.Text = "casa"
                       p.ButProcurar.PerformClick()
                       Assert.Equal(0, TextoCorrente.SelectionStart)
                       p.ProcurarCaso.PerformClick()
                       Assert.Equal("Caso sensitivo", p.ProcurarCaso.Text)
                       ' With case sensitivity on, the next match of "casa" is the lower-case one
                       ' at index 5.
                       p.ButProcurar.PerformClick()
                       Assert.Equal(5, TextoCorrente.SelectionStart)
                       p.ComboSubstituir.Text = "lar"
                       p.ButSubstituir.PerformClick()
                       Assert.Equal("Casa lar CASA", TextoCorrente.Text)
                       ' Procurar(0) holds the latest search and replacement, joined by a tab.
                       Assert.Equal("casa" & vbTab & "lar", Global.PrivoBex.My.Settings.Procurar(0))
                       ' The second click toggles case sensitivity back. Replace-all still leaves
                       ' "Straße" alone because "ß" is not matched as "ss", so only "STRASSE"
                       ' becomes "rua".
                       p.ProcurarCaso.PerformClick()
                       TextoCorrente.Text = "Straße STRASSE"
                       p.ComboProcurar.Text = "strasse"
                       p.ComboSubstituir.Text = "rua"
                       ' Responde clicks Yes in the modal dialog expected from replace-all, so the
                       ' click can return.
                       Using Responde("Yes")
                           p.ButSubstTodos.PerformClick()
                       End Using
                       Assert.Equal("Straße rua", TextoCorrente.Text)
                   End Sub)
    End Sub
End Class
