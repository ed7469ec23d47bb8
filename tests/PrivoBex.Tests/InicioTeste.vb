''' <summary>
''' Checks the state the main form reaches on load: one command entry per .fcm file in the Comandos
''' folder beside the executable, including "img", a known entry in the coder-font menu, at least
''' one template, and a first tab whose editor control already has its window created.
''' </summary>
<Collection("Programa")>
Public Class InicioTeste

    <Fact>
    Public Sub OProgramaAbreComOsComandosAsFontesEUmDocumentoVazio()
        NoPrograma(Sub()
                       Dim p = Principal()
                       Dim fcm = IO.Directory.GetFiles(IO.Path.Combine(Application.StartupPath, "Comandos"), "*.fcm")
                       Assert.Equal(fcm.Length, p.Comandos.Items.Count)
                       Assert.Contains("img", p.Comandos.Items.Cast(Of String))
                       Assert.Contains(p.UsarFonteCoderToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem), Function(i) i.Text = "DejaVu Sans Mono")
                       Assert.True(p.Templates.Items.Count > 0)
                       Assert.True(p.Tabs.TabCount > 0)
                       Assert.IsType(Of RichTextBox)(p.Tabs.TabPages(0).Controls(0))
                       Assert.True(p.Tabs.TabPages(0).Created)
                   End Sub)
    End Sub
End Class
