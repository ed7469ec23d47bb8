''' <summary>
''' Checks that opening a project reads its settings file and its stylesheet, and that opening it
''' again closes it. The test writes a CSS file and a three-line project file (folder, URL, CSS
''' path), reloads the project menu and clicks the "Site" entry twice. The Collection attribute
''' makes xUnit run these tests one after another, since they share the one program and its data
''' folder.
''' </summary>
<Collection("Programa")>
Public Class ProjetosTeste

    <Fact>
    Public Sub AbrirProjetoLeAsClassesDoCssEFecharOLimpa()
        NoPrograma(Sub()
                       Dim p = Principal()
                       Dim pasta = IO.Path.Combine(IO.Path.GetTempPath(), "site-projeto")
                       IO.Directory.CreateDirectory(pasta)
                       Dim css = IO.Path.Combine(pasta, "estilo.css")
                       ' The selectors are chosen so that only "aviso", "botao" and "menu" are
                       ' expected: "botao" appears twice and once with ":hover", "li" is an
                       ' element, and "div.x" has an element before its class.
                       IO.File.WriteAllText(css, ".botao, .menu li { color: red } .botao:hover { color: blue } div.x { } .aviso { }")
                       IO.File.WriteAllText(CaminhoDados & "Projetos\Site.fpj", pasta & vbCrLf & "http://localhost/site" & vbCrLf & css & vbCrLf)
                       ProjetosReload()
                       Dim item = p.ProjetosToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = "Site")
                       item.PerformClick()
                       Assert.Equal(pasta, ProjetoCaminho)
                       ' The stored URL has no trailing slash, so the expected value shows that
                       ' one is added.
                       Assert.Equal("http://localhost/site/", ProjetoURL)
                       Assert.Equal({"aviso", "botao", "menu"}, ProjetoCSS.Cast(Of String).ToArray)
                       Assert.Equal("Site", Global.PrivoBex.My.Settings.UltimoProjeto)
                       ' The second click on the same entry is expected to close the project and
                       ' empty the class list.
                       item.PerformClick()
                       Assert.Equal("", ProjetoCaminho)
                       Assert.Empty(ProjetoCSS)
                       ' The project file is deleted and the menu reloaded so that later tests do
                       ' not see a "Site" entry.
                       IO.File.Delete(CaminhoDados & "Projetos\Site.fpj")
                       ProjetosReload()
                   End Sub)
    End Sub
End Class
