''' <summary>
''' Drives the tag commands the way a user would, through the Bold menu item, the Comandos dialog
''' and the command combo box. Each test opens a new tab and checks the text and selection left in
''' TextoCorrente. The expected strings pin down how a tag wraps a selection, inserts an empty pair,
''' builds an image tag from the file and escapes attribute quotes.
''' </summary>
<Collection("Programa")>
Public Class TagsTeste

    <Fact>
    Public Sub TagSemFcmEnvolveASelecaoEAMantemSelecionada()
        NoPrograma(Sub()
                       Dim p = Principal()
                       AddNovaTab()
                       TextoCorrente.Text = "um texto"
                       ' Select(3, 5) covers "texto", characters 3 to 7 of "um texto".
                       TextoCorrente.Select(3, 5)
                       p.NegritoToolStripMenuItem.PerformClick()
                       Assert.Equal("um <b>texto</b>", TextoCorrente.Text)
                       ' After wrapping, the selection is expected to stay on the inner text, not
                       ' on the whole tag.
                       Assert.Equal("texto", TextoCorrente.SelectedText)
                       ' A tab and a "//" comment follow the selection here, and the test expects
                       ' them to be left as they are.
                       TextoCorrente.Text = "x = 1;" & vbTab & "// um"
                       TextoCorrente.Select(0, 1)
                       p.NegritoToolStripMenuItem.PerformClick()
                       Assert.Equal("<b>x</b> = 1;" & vbTab & "// um", TextoCorrente.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DialogoDeImagemMontaATagComLarguraEAlturaDaImagemEscolhida()
        NoPrograma(Sub()
                       Principal()
                       AddNovaTab()
                       Dim imagem = IO.Path.Combine(IO.Path.GetTempPath(), "tag-img.png")
                       ' A 64 by 48 image, so the width and height written into the tag can be
                       ' checked.
                       Using bmp As New Bitmap(64, 48)
                           bmp.Save(imagem, Imaging.ImageFormat.Png)
                       End Using
                       Using dialogo As New Comandos With {.Comando = "img"}
                           dialogo.Inicializa()
                           dialogo.Show()
                           dialogo.OpenFileDialog1.Title = "Selecionar imagem"
                           dialogo.OpenFileDialog1.FileName = imagem
                           ' The FileOk handler is called directly with Nothing for sender and
                           ' arguments, so the modal file dialog is never shown.
                           dialogo.OpenFileDialog1_FileOk(Nothing, Nothing)
                           dialogo.Conclui.PerformClick()
                       End Using
                       ' The src is expected to be the bare file name and the alt to be the name
                       ' without its extension.
                       Assert.Equal("<img src=""tag-img.png"" width=""64"" height=""48"" alt=""tag-img"">", TextoCorrente.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub TagDepoisDeOutraDeixaOCursorEntreAsTags()
        NoPrograma(Sub()
                       Dim p = Principal()
                       AddNovaTab()
                       TextoCorrente.Text = "abc"
                       TextoCorrente.SelectAll()
                       p.NegritoToolStripMenuItem.PerformClick()
                       ' With the caret at the end and nothing selected, the second Bold is
                       ' expected to insert an empty pair with the caret between the tags, so "X"
                       ' lands inside it.
                       TextoCorrente.SelectionStart = TextoCorrente.TextLength
                       p.NegritoToolStripMenuItem.PerformClick()
                       TextoCorrente.SelectedText = "X"
                       ' The p tag is likewise inserted empty at the end, and "Y" is expected to
                       ' go between its tags.
                       TextoCorrente.SelectionStart = TextoCorrente.TextLength
                       Using dialogo As New Comandos With {.Comando = "p"}
                           dialogo.Inicializa()
                           dialogo.Show()
                           dialogo.Conclui.PerformClick()
                       End Using
                       TextoCorrente.SelectedText = "Y"
                       Assert.Equal("<b>abc</b><b>X</b><p>Y</p>", TextoCorrente.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AspasNoAtributoViramQuot()
        NoPrograma(Sub()
                       Principal()
                       AddNovaTab()
                       Using dialogo As New Comandos With {.Comando = "div"}
                           dialogo.Inicializa()
                           dialogo.Show()
                           ' Picking "title" in the list is expected to create an input named
                           ' "title-obj". Find with True searches nested controls too.
                           dialogo.Atributos.SelectedIndex = dialogo.Atributos.FindStringExact("title")
                           dialogo.Controls.Find("title-obj", True)(0).Text = "diga ""oi"""
                           dialogo.Conclui.PerformClick()
                       End Using
                       ' Only the opening tag is checked, and each double quote in the value is
                       ' expected as &quot;.
                       Assert.StartsWith("<div title=""diga &quot;oi&quot;"">", TextoCorrente.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CtrlEnterNoComboDeComandosInsereATagSimples()
        NoPrograma(Sub()
                       Dim p = Principal()
                       AddNovaTab()
                       p.Comandos.Text = "section"
                       ' Ctrl+Enter gives a line feed as its key character, so sending vbLf stands
                       ' for that key combination.
                       Tecla(p.Comandos, vbLf)
                       Assert.Equal("<section></section>", TextoCorrente.Text)
                   End Sub)
    End Sub
End Class
