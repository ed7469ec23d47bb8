Imports System.Text

''' <summary>
''' Tests in one xUnit collection run one after another, never in parallel, which these need because
''' they all share the form from Principal.
''' </summary>
<Collection("Programa")>
Public Class ArquivosTeste

    ''' <summary>
    ''' Latin-1 stores each character up to U+00FF as one byte and writes no byte-order mark, so
    ''' "&lt;p&gt;ação&lt;/p&gt;" is 11 bytes here against 13 in UTF-8.
    ''' </summary>
    Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding("ISO-8859-1")

    <Fact>
    Public Sub ArquivoLatin1AbreEGravaEmLatin1EEntraNoHistorico()
        NoPrograma(Sub()
                       Dim p = Principal()
                       Dim arquivo = IO.Path.Combine(IO.Path.GetTempPath(), "latin1.html")
                       Dim texto = "<p>Atenção: a edição de órgãos públicos não é fácil, mas é possível à maioria.</p>" & vbLf
                       IO.File.WriteAllText(arquivo, String.Concat(Enumerable.Repeat(texto, 5)), Latin1)
                       p.OpenHistorico(arquivo, EventArgs.Empty)
                       Assert.Equal(arquivo, DocCaminho(IDTabAtual()))
                       ' The accents come back only if the BOM-less file was read as Latin-1,
                       ' since its bytes do not decode to these characters as UTF-8.
                       Assert.StartsWith("<p>Atenção", TextoCorrente.Text)
                       Assert.NotNull(TextoCorrente.Tag)
                       ' Opening a file also puts its path first in the saved history.
                       Assert.Equal(arquivo, Global.PrivoBex.My.Settings.Historico(0))
                       TextoCorrente.Text = "<p>ação</p>"
                       ' The change is flagged by hand so the save has something pending, and the
                       ' last assert checks that saving clears the flag.
                       TextoCorrente.Modified = True
                       p.SalvarToolStripMenuItem.PerformClick()
                       ' Exact bytes prove the file was written back in Latin-1 and not converted
                       ' to UTF-8.
                       Assert.Equal(Latin1.GetBytes("<p>ação</p>"), IO.File.ReadAllBytes(arquivo))
                       Assert.False(TextoCorrente.Modified)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ArquivoJaAbertoNaoAbreOutraAba()
        NoPrograma(Sub()
                       Dim p = Principal()
                       Dim arquivo = IO.Path.Combine(IO.Path.GetTempPath(), "unico.html")
                       IO.File.WriteAllText(arquivo, "<p>um</p>")
                       p.OpenHistorico(arquivo, EventArgs.Empty)
                       ' The new tab raises the count by one, and reopening the file must leave
                       ' the count there and switch back to the tab that already holds it.
                       Dim abas = p.Tabs.TabCount
                       AddNovaTab()
                       p.OpenHistorico(arquivo, EventArgs.Empty)
                       Assert.Equal(abas + 1, p.Tabs.TabCount)
                       Assert.Equal(arquivo, DocCaminho(IDTabAtual()))
                   End Sub)
    End Sub

    <Fact>
    Public Sub HistoricoPerdeOsArquivosQueNaoExistemMais()
        NoPrograma(Sub()
                       Dim p = Principal()
                       Dim existe = IO.Path.Combine(IO.Path.GetTempPath(), "existe.html")
                       IO.File.WriteAllText(existe, "<p>sim</p>")
                       ' The missing path goes in first and the existing one second, so the check
                       ' on index 0 shows that the latest entry leads the history.
                       HistoricoAdd(IO.Path.Combine(IO.Path.GetTempPath(), "sumiu.html"))
                       HistoricoAdd(existe)
                       ' Afterwards the missing path is gone from the settings and the existing
                       ' one is still listed in the Histórico menu.
                       HistoricoLimparBusca(Nothing, EventArgs.Empty)
                       Dim historico = Global.PrivoBex.My.Settings.Historico.Cast(Of String).ToList
                       Assert.Equal(existe, historico(0))
                       Assert.DoesNotContain(IO.Path.Combine(IO.Path.GetTempPath(), "sumiu.html"), historico)
                       Assert.Contains(p.HistóricoToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem), Function(i) i.Text = existe)
                   End Sub)
    End Sub

    <Fact>
    Public Sub FecharMostraOutroDocumentoEFecharOUltimoNaoEncerra()
        NoPrograma(Sub()
                       Dim p = Principal()
                       For Each aba As TabPage In p.Tabs.TabPages
                           ' Clearing the flag on each text tab lets the loop close everything
                           ' without meeting unsaved changes, and the loop ends only if each close
                           ' removes a tab.
                           If TypeOf aba.Controls(0) Is RichTextBox Then CType(aba.Controls(0), RichTextBox).Modified = False
                       Next
                       While p.Tabs.TabCount > 0
                           p.FecharToolStripMenuItem.PerformClick()
                       End While
                       Dim arquivos = {"um", "dois", "tres"}.Select(Function(n) IO.Path.Combine(IO.Path.GetTempPath(), n & ".html")).ToArray
                       For Each arquivo In arquivos
                           IO.File.WriteAllText(arquivo, IO.Path.GetFileNameWithoutExtension(arquivo))
                           p.OpenHistorico(arquivo, EventArgs.Empty)
                       Next
                       ' The tabs are um, dois and tres, each file holding its own name. Closing
                       ' dois, then tres once it is moved to the last index, leaves um shown both
                       ' times.
                       p.Tabs.SelectedIndex = 1
                       For vez = 1 To 2
                           TextoCorrente.Focus()
                           p.FecharToolStripMenuItem.PerformClick()
                           Assert.Same(p.Tabs.SelectedTab.Controls(0), TextoCorrente)
                           Assert.True(p.Tabs.SelectedTab.Visible)
                           Assert.Equal("um", TextoCorrente.Text)
                           Assert.Contains("um.html", p.Text)
                           p.Tabs.SelectedIndex = p.Tabs.TabCount - 1
                       Next
                       TextoCorrente.Text = "um mudado"
                       TextoCorrente.Modified = True
                       p.SalvarToolStripMenuItem.PerformClick()
                       Assert.Equal("um mudado", IO.File.ReadAllText(arquivos(0)))
                       ' Saving writes only the current document's file.
                       Assert.Equal("tres", IO.File.ReadAllText(arquivos(2)))
                       TextoCorrente.Focus()
                       p.FecharToolStripMenuItem.PerformClick()
                       Assert.Equal(0, p.Tabs.TabCount)
                       ' Closing the last tab leaves the form open with no tabs and sets its title
                       ' back to Versao.
                       Assert.Equal(Versao, p.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CtrlTabPassaParaAProximaAbaEVoltaAPrimeira()
        NoPrograma(Sub()
                       Dim p = Principal()
                       AddNovaTab()
                       AddNovaTab()
                       p.Tabs.SelectedIndex = p.Tabs.TabCount - 2
                       ' OnKeyUp is protected in Control, so it is invoked by reflection, and the
                       ' key data joins Tab with the Control modifier.
                       Dim pressiona = Sub() p.GetType().GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(p, {New KeyEventArgs(Keys.Tab Or Keys.Control)})
                       pressiona()
                       ' From the second-to-last tab, one press reaches the last tab and the next
                       ' wraps around to index 0.
                       Assert.Equal(p.Tabs.TabCount - 1, p.Tabs.SelectedIndex)
                       pressiona()
                       Assert.Equal(0, p.Tabs.SelectedIndex)
                   End Sub)
    End Sub
End Class
