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
                       ' A document without a path is previewed from a file under the data
                       ' folder's Temp directory, and that file holds exactly the editor text.
                       ' GetFullPath makes CaminhoDados absolute so the prefix comparison matches
                       ' LocalPath.
                       Assert.StartsWith(IO.Path.GetFullPath(CaminhoDados & "Temp"), web.Source.LocalPath)
                       Assert.Equal("<p>rascunho</p>", IO.File.ReadAllText(web.Source.LocalPath))
                   End Sub)
    End Sub

    <Fact>
    Public Sub CanonicalEPrivobexUrlTrocamOEndereco()
        NoPrograma(Sub()
                       Dim p = Principal()
                       Dim canonical = "<link rel=""canonical"" href=""https://example.org/x"">"
                       ' A canonical link with an absolute address replaces the file address with
                       ' that address.
                       Assert.Equal("https://example.org/x", Previa(p, canonical).Source.ToString)
                       ' When both are present, the privobex-url meta wins over the canonical
                       ' link.
                       Dim meta = canonical & vbLf & "<meta name=""privobex-url"" content=""https://example.org/y"">"
                       Assert.Equal("https://example.org/y", Previa(p, meta).Source.ToString)
                       ' A relative canonical href is ignored, so the preview stays on a file.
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
                       ' With a project folder and URL set, a document inside the folder maps to
                       ' the URL plus its relative path with forward slashes. For example,
                       ' sub\pagina.html becomes sub/pagina.html appended to the base URL.
                       ProjetoCaminho = pasta
                       ProjetoURL = "http://localhost/site/"
                       Try
                           Assert.Equal("http://localhost/site/sub/pagina.html", Previa(Principal(), "<p>x</p>", arquivo).Source.ToString)
                       Finally
                           ' Resetting both in Finally keeps the project mapping from reaching
                           ' later previews.
                           ProjetoCaminho = ""
                           ProjetoURL = ""
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub PhpGravadoAbrePeloServidorPhpLocalDaPastaDoDocumento()
        NoPrograma(Sub()
                       Try
                           ' Two sites in separate folders check that the server serves each
                           ' document's own folder and does not stay on the first one.
                           For Each site In {"site1", "site2"}
                               Dim arquivo = IO.Path.Combine(IO.Path.GetTempPath(), site, site & ".php")
                               IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(arquivo))
                               ' The saved file echoes its site name and then 2 + 3, so the
                               ' expected body is, for example, "site15". Because the editor text
                               ' differs from the file, a match shows the server ran the file on
                               ' disk.
                               IO.File.WriteAllText(arquivo, "<?php echo '" & site & "', 2 + 3;")
                               Dim web = Previa(Principal(), "<?php echo 2 + 3;", arquivo)
                               ' The preview address is the local server's root followed by the
                               ' file name only, with no folder.
                               Assert.Equal("http://127.0.0.1:57680/" & site & ".php", web.Source.ToString)
                               Dim resposta As String = Nothing
                               ' The server may still be starting, so the request is retried on
                               ' WebException up to 50 times, 100 ms apart, which is about five
                               ' seconds. Any other exception fails the test at once.
                               For tentativa = 1 To 50
                                   Try
                                       resposta = New Net.WebClient().DownloadString(web.Source)
                                       Exit For
                                   Catch ex As Net.WebException
                                       Threading.Thread.Sleep(100)
                                   End Try
                               Next
                               Assert.Equal(site & "5", resposta)
                           Next
                       Finally
                           ' Killing the server processes by name in Finally keeps them from
                           ' outliving the test.
                           For Each servidor In Diagnostics.Process.GetProcessesByName("PrivoBex6-php")
                               servidor.Kill()
                           Next
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub PreviewExternoNumaAbaDePreviewNaoFalha()
        NoPrograma(Sub()
                       Dim p = Principal()
                       Previa(p, "<p>x</p>")
                       ' Choosing the external preview while the preview tab is selected must not
                       ' throw and must leave a web tab selected.
                       p.PreviewexternoToolStripMenuItem.PerformClick()
                       Assert.True(TabWeb())
                   End Sub)
    End Sub

    <Fact>
    Public Sub PreviewExternoEntregaOCaminhoComEspacosInteiroAoNavegador()
        NoPrograma(Sub()
                       Dim pasta = IO.Path.Combine(IO.Path.GetTempPath(), "site com espaço")
                       Dim arquivo = IO.Path.Combine(pasta, "a b.html")
                       Dim saida = IO.Path.Combine(pasta, "navegado.txt")
                       Dim navegador = IO.Path.Combine(pasta, "navegador")
                       IO.Directory.CreateDirectory(pasta)
                       IO.File.Delete(saida)
                       IO.File.WriteAllText(arquivo, "<p>x</p>")
                       ' The browser here is a shell script that writes each of its arguments
                       ' followed by "|" to a temporary file and then renames it, so the polling
                       ' loop never reads a half-written file.
                       IO.File.WriteAllText(navegador, "#!/bin/sh" & vbLf & "printf '%s|' ""$@"" > """ & saida & ".tmp""" & vbLf & "mv """ & saida & ".tmp"" """ & saida & """" & vbLf)
                       ' chmod makes the script executable, and WaitForExit ensures that has
                       ' happened before the registry points at the script.
                       Diagnostics.Process.Start("chmod", "+x """ & navegador & """").WaitForExit()
                       ' The HTTP open command is set to the script with "%1" in quotes, so the
                       ' path reaches it as one argument. The whole HTTP key is deleted in
                       ' Finally.
                       Using chave = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("HTTP\shell\open\command")
                           chave.SetValue("", """" & navegador & """ ""%1""")
                       End Using
                       Try
                           Dim p = Principal()
                           ' OpenHistorico opens the file as a saved document, so the external
                           ' preview is given its path.
                           p.OpenHistorico(arquivo, EventArgs.Empty)
                           p.PreviewexternoToolStripMenuItem.PerformClick()
                           For tentativa = 1 To 50
                               If IO.File.Exists(saida) Then Exit For
                               Threading.Thread.Sleep(100)
                           Next
                           ' A single trailing "|" means the browser got the whole path, spaces
                           ' included, as one argument.
                           Assert.Equal(arquivo & "|", IO.File.ReadAllText(saida))
                       Finally
                           Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree("HTTP")
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub CaminhoDeRedeMantemAsDuasBarrasDoComeco()
        NoPrograma(Sub()
                       Using Responde("No")
                           Assert.Equal("file://servidor/pasta/a.html", Previa(Principal(), "<p>x</p>", "\\servidor\pasta\a.html").Source.ToString)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub URLOpenEntregaOCaminhoInteiroAoExplorer()
        NoPrograma(Sub()
                       Principal()
                       Dim pasta = IO.Path.Combine(IO.Path.GetTempPath(), "abre url")
                       Dim saida = IO.Path.Combine(pasta, "aberto.txt")
                       Dim xdg = IO.Path.Combine(pasta, "xdg-open")
                       IO.Directory.CreateDirectory(pasta)
                       ' This xdg-open script records only its first argument, so the test sees
                       ' exactly what URLOpen passed.
                       IO.File.WriteAllText(xdg, "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > """ & saida & """" & vbLf)
                       Diagnostics.Process.Start("chmod", "+x """ & xdg & """").WaitForExit()
                       Dim caminho = Environment.GetEnvironmentVariable("PATH")
                       ' Putting the folder first on PATH, joined with ":", makes the shell find
                       ' this script before any other. The old PATH is restored in Finally.
                       Environment.SetEnvironmentVariable("PATH", pasta & ":" & caminho)
                       ' Deletes the previous output, calls URLOpen, then checks up to 50 times at
                       ' 100 ms intervals for the script's file. It returns Nothing if the file
                       ' never appears.
                       Dim aberto = Function(Url As String)
                                        IO.File.Delete(saida)
                                        URLOpen(Url)
                                        For tentativa = 1 To 50
                                            If IO.File.Exists(saida) Then Return IO.File.ReadAllText(saida)
                                            Threading.Thread.Sleep(100)
                                        Next
                                        Return Nothing
                                    End Function
                       Try
                           ' A local folder path must arrive whole, which the test checks by
                           ' confirming the received string names an existing directory. The
                           ' assertion message shows CaminhoDados on failure.
                           Assert.True(IO.Directory.Exists(aberto(CaminhoDados)), CaminhoDados)
                           ' A web address is passed through unchanged.
                           Assert.Equal("https://www.fotor.com/", aberto("https://www.fotor.com/"))
                       Finally
                           Environment.SetEnvironmentVariable("PATH", caminho)
                       End Try
                   End Sub)
    End Sub

End Class
