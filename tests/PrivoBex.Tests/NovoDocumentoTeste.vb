''' <summary>
''' Checks what AddNovaTab produces: exactly one more tab, which is selected and whose first control
''' is the TextoCorrente editor. The tab and editor names share everything after their first three
''' characters, and the new document has an empty saved path.
''' </summary>
<Collection("Programa")>
Public Class NovoDocumentoTeste

    <Fact>
    Public Sub NovoDocumentoAbreUmaAbaQueViraOTextoCorrente()
        NoPrograma(Sub()
                       Dim p = Principal()
                       Dim antes = p.Tabs.TabCount
                       AddNovaTab()
                       Assert.Equal(antes + 1, p.Tabs.TabCount)
                       Dim aba = p.Tabs.SelectedTab
                       Assert.Same(aba.Controls(0), TextoCorrente)
                       Assert.Equal(aba.Name.Substring(3), TextoCorrente.Name.Substring(3))
                       Assert.Equal("", DocCaminho(IDTabAtual()))
                   End Sub)
    End Sub
End Class
