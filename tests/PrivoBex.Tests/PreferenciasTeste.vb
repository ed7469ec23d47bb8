''' <summary>
''' Checks that the preferences dialog saves each option as it changes and that dark mode recolors
''' the open editors. Both tests change shared settings and restore them in Finally, because every
''' test runs against the one main form and the same settings.
''' </summary>
<Collection("Programa")>
Public Class PreferenciasTeste

    <Fact>
    Public Sub OpcoesGravamAoMudarETabRealZeraOTamanho()
        NoPrograma(Sub()
                       Dim p = Principal()
                       Dim ajustes = Global.PrivoBex.My.Settings
                       Using prefs As New Config
                           prefs.Show()
                           ' The tab-size combo is zero-based, so a TabSize of n shows at index n
                           ' - 1.
                           Assert.Equal(ajustes.TabSize - 1, prefs.CmbEspacosTab.SelectedIndex)
                           prefs.ChkComandosMaiusculos.Checked = True
                           ' Index 8 is the entry that switches to real tab characters. The
                           ' assertions below expect TabCharTab on and TabSize reset to 1.
                           prefs.CmbEspacosTab.SelectedIndex = 8
                           ' Backup index 0 turns automatic backups off, which the disabled
                           ' tmrBackup confirms.
                           prefs.CmbBackup.SelectedIndex = 0
                           prefs.Close()
                       End Using
                       Try
                           Assert.True(ajustes.ComandoMaiusculo)
                           Assert.True(ajustes.TabCharTab)
                           Assert.Equal(1, ajustes.TabSize)
                           Assert.False(p.tmrBackup.Enabled)
                           AddNovaTab()
                           InsereTagSimples("p")
                           ' With upper-case commands on, InsereTagSimples writes the tag name in
                           ' capitals.
                           Assert.Equal("<P></P>", TextoCorrente.Text)
                       Finally
                           ajustes.ComandoMaiusculo = False
                           ajustes.TabCharTab = False
                           ajustes.TabSize = 4
                           ajustes.AutoBackup = 2
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub DarkModeMudaOsEditoresMesmoComPreviewAberto()
        NoPrograma(Sub()
                       Dim p = Principal()
                       AddNovaTab()
                       TextoCorrente.Modified = False
                       ' The editor is kept in a local so the checks can still reach it after the
                       ' preview tab is selected.
                       Dim editor = TextoCorrente
                       p.PreviewToolStripMenuItem.PerformClick()
                       p.UsarDarkModeToolStripMenuItem.PerformClick()
                       Try
                           Assert.True(Global.PrivoBex.My.Settings.DarkMode)
                           Assert.Equal(Color.Black, editor.BackColor)
                           Assert.NotEqual(editor.BackColor, editor.ForeColor)
                       Finally
                           ' Clicking the item a second time turns dark mode off, after which the
                           ' editor must be back on a white background.
                           p.UsarDarkModeToolStripMenuItem.PerformClick()
                       End Try
                       Assert.Equal(Color.White, editor.BackColor)
                   End Sub)
    End Sub
End Class
