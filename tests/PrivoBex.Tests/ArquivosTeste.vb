Imports System.Text

<Collection("Programa")>
Public Class ArquivosTeste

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
                       Assert.StartsWith("<p>Atenção", TextoCorrente.Text)
                       Assert.NotNull(TextoCorrente.Tag)
                       Assert.Equal(arquivo, Global.PrivoBex.My.Settings.Historico(0))
                       TextoCorrente.Text = "<p>ação</p>"
                       TextoCorrente.Modified = True
                       p.SalvarToolStripMenuItem.PerformClick()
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
                       HistoricoAdd(IO.Path.Combine(IO.Path.GetTempPath(), "sumiu.html"))
                       HistoricoAdd(existe)
                       HistoricoLimparBusca(Nothing, EventArgs.Empty)
                       Dim historico = Global.PrivoBex.My.Settings.Historico.Cast(Of String).ToList
                       Assert.Equal(existe, historico(0))
                       Assert.DoesNotContain(IO.Path.Combine(IO.Path.GetTempPath(), "sumiu.html"), historico)
                       Assert.Contains(p.HistóricoToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem), Function(i) i.Text = existe)
                   End Sub)
    End Sub
End Class
