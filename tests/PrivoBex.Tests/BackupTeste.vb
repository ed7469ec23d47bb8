Imports System.IO.Packaging

<Collection("Programa")>
Public Class BackupTeste

    <Fact>
    Public Sub BackupManualGuardaOsDocumentosAbertosNumZip()
        NoPrograma(Sub()
                       Dim p = Principal()
                       AddNovaTab()
                       ' The text mixes curly quotes, an accented letter and the euro sign, so the
                       ' assertion fails if the backup cannot store the document without losing
                       ' these characters.
                       Dim texto = "<p>guardado " & ChrW(&H201C) & "já" & ChrW(&H201D) & " €</p>"
                       TextoCorrente.Text = texto
                       ' The zip part is named after the tab's caption with spaces turned into
                       ' underscores, so the test builds the same name to look the part up.
                       Dim nome = p.Tabs.SelectedTab.Text.Replace(" ", "_")
                       Dim antes = IO.Directory.GetFiles(CaminhoDados & "Backups\")
                       p.FazerBackupManualToolStripMenuItem.PerformClick()
                       ' Listing the folder before the click lets Except isolate the new zip, and
                       ' Single throws if the backup made none or more than one.
                       Dim zip = IO.Directory.GetFiles(CaminhoDados & "Backups\", "*.zip").Except(antes).Single()
                       Using pacote = Package.Open(zip, IO.FileMode.Open, IO.FileAccess.Read)
                           Dim parte = pacote.GetPart(New Uri("/" & nome & ".txt", UriKind.Relative))
                           Using leitor As New IO.StreamReader(parte.GetStream())
                               Assert.Equal(texto, leitor.ReadToEnd())
                           End Using
                       End Using
                   End Sub)
    End Sub
End Class
