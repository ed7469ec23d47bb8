<Collection("Programa")>
Public Class TagsTeste

    <Fact>
    Public Sub TagSemFcmEnvolveASelecaoEAMantemSelecionada()
        NoPrograma(Sub()
                       Dim p = Principal()
                       AddNovaTab()
                       TextoCorrente.Text = "um texto"
                       TextoCorrente.Select(3, 5)
                       p.NegritoToolStripMenuItem.PerformClick()
                       Assert.Equal("um <b>texto</b>", TextoCorrente.Text)
                       Assert.Equal("texto", TextoCorrente.SelectedText)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DialogoDeImagemMontaATagComLarguraEAlturaDaImagemEscolhida()
        NoPrograma(Sub()
                       Principal()
                       AddNovaTab()
                       Dim imagem = IO.Path.Combine(IO.Path.GetTempPath(), "tag-img.png")
                       Using bmp As New Bitmap(64, 48)
                           bmp.Save(imagem, Imaging.ImageFormat.Png)
                       End Using
                       Using dialogo As New Comandos With {.Comando = "img"}
                           dialogo.Inicializa()
                           dialogo.Show()
                           dialogo.OpenFileDialog1.Title = "Selecionar imagem"
                           dialogo.OpenFileDialog1.FileName = imagem
                           dialogo.OpenFileDialog1_FileOk(Nothing, Nothing)
                           dialogo.Conclui.PerformClick()
                       End Using
                       Assert.Equal("<img src=""tag-img.png"" width=""64"" height=""48"" alt=""tag-img"">", TextoCorrente.Text)
                   End Sub)
    End Sub
End Class
