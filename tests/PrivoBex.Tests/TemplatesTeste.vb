''' <summary>
''' Checks that templates are inserted into the current tab with the expected caret position,
''' indentation and handling of the selection. One template is made through the Templates manager
''' and the other is written straight to the data folder. TemplatesReload must run before the combo
''' box can offer either one, and each file is deleted at the end.
''' </summary>
<Collection("Programa")>
Public Class TemplatesTeste

    <Fact>
    Public Sub TemplateGravadoNoGerenciadorEntraComCursorERecuo()
        NoPrograma(Sub()
                       Dim p = Principal()
                       Using gerente As New Templates
                           gerente.Show()
                           gerente.cmbTemplate.Text = "Teste cursor"
                           ' Going by the expected result, "<&>" becomes TabSize spaces of
                           ' indentation and "<#>" marks where the caret ends up.
                           gerente.txtTexto.Text = "<ul>" & vbLf & "<&><li><#></li>" & vbLf & "</ul>"
                           gerente.btnAdicionar.PerformClick()
                           gerente.Close()
                       End Using
                       TemplatesReload()
                       AddNovaTab()
                       p.Templates.SelectedItem = "Teste cursor"
                       ' Pressing Enter (vbCr) on the selected template inserts it.
                       Tecla(p.Templates, vbCr)
                       Dim recuo = StrDup(Global.PrivoBex.My.Settings.TabSize, " ")
                       Assert.Equal("<ul>" & vbLf & recuo & "<li></li>" & vbLf & "</ul>", TextoCorrente.Text)
                       ' The caret is expected right after "<li>", where "<#>" stood.
                       Assert.Equal(("<ul>" & vbLf & recuo & "<li>").Length, TextoCorrente.SelectionStart)
                       IO.File.Delete(CaminhoDados & "Templates\Teste cursor.ftm")
                   End Sub)
    End Sub

    <Fact>
    Public Sub TemplateSemCursorSobreASelecaoDeixaOTextoSelecionadoDepoisDele()
        NoPrograma(Sub()
                       Dim p = Principal()
                       ' This template has no "<#>" marker.
                       IO.File.WriteAllText(CaminhoDados & "Templates\Sem cursor.ftm", "<hr>")
                       TemplatesReload()
                       AddNovaTab()
                       TextoCorrente.Text = "texto"
                       TextoCorrente.SelectAll()
                       p.Templates.SelectedItem = "Sem cursor"
                       ' The Using block keeps Responde("OK") in effect only while the key is
                       ' sent.
                       Using Responde("OK")
                           Tecla(p.Templates, vbCr)
                       End Using
                       ' Without a marker, the template is expected to go before the selected
                       ' text, and that text stays selected after it.
                       Assert.Equal("<hr>texto", TextoCorrente.Text)
                       Assert.Equal("texto", TextoCorrente.SelectedText)
                       IO.File.Delete(CaminhoDados & "Templates\Sem cursor.ftm")
                   End Sub)
    End Sub
End Class
