Imports Microsoft.Web.WebView2.WinForms

<Collection("Programa")>
Public Class PreviewTeste

    ''' <summary>Opens the preview of a new document holding the text, as Arquivo > Preview does.</summary>
    Private Shared Function Previa(p As Principal, Texto As String, Optional Caminho As String = "") As WebView2
        AddNovaTab()
        TextoCorrente.Text = Texto
        TextoCorrente.Modified = False
        If Caminho <> "" Then DocCaminho(IDTabAtual()) = Caminho
        p.PreviewToolStripMenuItem.PerformClick()
        Assert.True(TabWeb())
        Return CType(p.Tabs.SelectedTab.Controls(0), WebView2)
    End Function

    <Fact>
    Public Sub DocumentoNaoGravadoVaiPorArquivoTemporario()
        NoPrograma(Sub()
                       Dim web = Previa(Principal(), "<p>rascunho</p>")
                       Assert.True(web.Source.IsFile)
                       Assert.StartsWith(IO.Path.GetFullPath(CaminhoDados & "Temp"), web.Source.LocalPath)
                       Assert.Equal("<p>rascunho</p>", IO.File.ReadAllText(web.Source.LocalPath))
                   End Sub)
    End Sub

    <Fact>
    Public Sub CanonicalEPrivobexUrlTrocamOEndereco()
        NoPrograma(Sub()
                       Dim p = Principal()
                       Dim canonical = "<link rel=""canonical"" href=""https://example.org/x"">"
                       Assert.Equal("https://example.org/x", Previa(p, canonical).Source.ToString)
                       Dim meta = canonical & vbLf & "<meta name=""privobex-url"" content=""https://example.org/y"">"
                       Assert.Equal("https://example.org/y", Previa(p, meta).Source.ToString)
                       Assert.True(Previa(p, "<link rel=""canonical"" href=""/relativo"">").Source.IsFile)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DocumentoDoProjetoAbreNoEnderecoDoProjeto()
        NoPrograma(Sub()
                       Dim pasta = IO.Path.Combine(IO.Path.GetTempPath(), "projeto-preview")
                       IO.Directory.CreateDirectory(IO.Path.Combine(pasta, "sub"))
                       Dim arquivo = IO.Path.Combine(pasta, "sub", "pagina.html")
                       IO.File.WriteAllText(arquivo, "<p>x</p>")
                       ProjetoCaminho = pasta
                       ProjetoURL = "http://localhost/site/"
                       Try
                           Assert.Equal("http://localhost/site/sub/pagina.html", Previa(Principal(), "<p>x</p>", arquivo).Source.ToString)
                       Finally
                           ProjetoCaminho = ""
                           ProjetoURL = ""
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub PhpGravadoAbrePeloServidorPhpLocal()
        NoPrograma(Sub()
                       Dim arquivo = IO.Path.Combine(IO.Path.GetTempPath(), "preview.php")
                       IO.File.WriteAllText(arquivo, "<?php echo 2 + 3;")
                       Try
                           Dim web = Previa(Principal(), "<?php echo 2 + 3;", arquivo)
                           Assert.Equal("http://127.0.0.1:57680/preview.php", web.Source.ToString)
                           Dim resposta As String = Nothing
                           For tentativa = 1 To 50
                               Try
                                   resposta = New Net.WebClient().DownloadString(web.Source)
                                   Exit For
                               Catch ex As Net.WebException
                                   Threading.Thread.Sleep(100)
                               End Try
                           Next
                           Assert.Equal("5", resposta)
                       Finally
                           For Each servidor In Diagnostics.Process.GetProcessesByName("PrivoBex6-php")
                               servidor.Kill()
                           Next
                       End Try
                   End Sub)
    End Sub
End Class
