Imports SkiaSharp

<Collection("Programa")>
Public Class ImagensTeste

    ''' <summary>
    ''' Writes a solid-colored PNG of the given size to Caminho and returns that same path, so
    ''' callers can create a source file and pass it on in one expression.
    ''' </summary>
    Private Shared Function Png(Caminho As String, Largura As Integer, Altura As Integer) As String
        Using bmp As New Bitmap(Largura, Altura)
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.CornflowerBlue)
            End Using
            bmp.Save(Caminho, Imaging.ImageFormat.Png)
        End Using
        Return Caminho
    End Function

    <Fact>
    Public Sub ConversorGravaJpegComAQualidadePedida()
        Dim origem = Png(IO.Path.Combine(IO.Path.GetTempPath(), "conv-teste.png"), 40, 30)
        Dim destino = IO.Path.ChangeExtension(origem, ".jpg")
        ' ConvertToFormat reports success as a Boolean. Reading the output back through SKCodec
        ' checks that the file really is a JPEG and that it kept the 40-pixel width.
        Assert.True(ConvImagens.ConvertToFormat(origem, destino, SKEncodedImageFormat.Jpeg, 80))
        Using jpg = SKCodec.Create(destino)
            Assert.Equal(SKEncodedImageFormat.Jpeg, jpg.EncodedFormat)
            Assert.Equal(40, jpg.Info.Width)
        End Using
    End Sub

    <Fact>
    Public Sub ConversorTrocaSoAExtensaoDoNomeDoArquivo()
        NoPrograma(Sub()
                       ' The folder's own name ends in ".png", and one source file has no
                       ' extension at all. The expected outputs, "a.webp" and "sem extensao.webp",
                       ' show that only the file name's extension is replaced and the folder part
                       ' is left alone.
                       Dim pasta = IO.Path.Combine(IO.Path.GetTempPath(), "fotos.png")
                       IO.Directory.CreateDirectory(pasta)
                       ' Outputs left by an earlier run are removed first, and File.Delete does
                       ' nothing when the file is absent.
                       IO.File.Delete(IO.Path.Combine(pasta, "a.webp"))
                       IO.File.Delete(IO.Path.Combine(pasta, "sem extensao.webp"))
                       Using conv As New ConvImagens
                           conv.Show()
                           conv.RadioWebp.PerformClick()
                           conv.ImagemCaminho.Items.Add(Png(IO.Path.Combine(pasta, "a.png"), 4, 4))
                           conv.ImagemCaminho.Items.Add(Png(IO.Path.Combine(pasta, "sem extensao"), 4, 4))
                           ' Responde arms a timer that clicks OK in the modal dialog expected
                           ' after Conclui, so the click can return.
                           Using Responde("OK")
                               conv.Conclui.PerformClick()
                           End Using
                       End Using
                       Assert.True(IO.File.Exists(IO.Path.Combine(pasta, "a.webp")))
                       Assert.True(IO.File.Exists(IO.Path.Combine(pasta, "sem extensao.webp")))
                   End Sub)
    End Sub
End Class
