<Collection("Programa")>
Public Class TemplatesTeste

    <Fact>
    Public Sub TemplateGravadoNoGerenciadorEntraComCursorERecuo()
        NoPrograma(Sub()
                       Dim p = Principal()
                       Using gerente As New Templates
                           gerente.Show()
                           gerente.cmbTemplate.Text = "Teste cursor"
                           gerente.txtTexto.Text = "<ul>" & vbLf & "<&><li><#></li>" & vbLf & "</ul>"
                           gerente.btnAdicionar.PerformClick()
                           gerente.Close()
                       End Using
                       TemplatesReload()
                       AddNovaTab()
                       p.Templates.SelectedItem = "Teste cursor"
                       GetType(Principal).GetMethod("Templates_KeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(p, {p.Templates, New KeyEventArgs(Keys.Enter)})
                       Dim recuo = StrDup(Global.PrivoBex.My.Settings.TabSize, " ")
                       Assert.Equal("<ul>" & vbLf & recuo & "<li></li>" & vbLf & "</ul>", TextoCorrente.Text)
                       Assert.Equal(("<ul>" & vbLf & recuo & "<li>").Length, TextoCorrente.SelectionStart)
                       IO.File.Delete(CaminhoDados & "Templates\Teste cursor.ftm")
                   End Sub)
    End Sub
End Class
