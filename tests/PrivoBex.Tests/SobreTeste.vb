''' <summary>
''' Opens the About form and checks its version label and its reaction to typing. OnKeyPress is
''' protected on Control, so reflection is used to feed it one key at a time. After the keys
''' "xprivobex" arrive, with a stray letter first, the face picture is expected to be visible and
''' the timer running.
''' </summary>
<Collection("Programa")>
Public Class SobreTeste

    <Fact>
    Public Sub SobreMostraAVersaoEReageAoNomeDigitado()
        NoPrograma(Sub()
                       Principal()
                       Using sobre As New Sobre
                           sobre.Show()
                           Assert.Contains("PrivoBex ", sobre.Label1.Text)
                           Dim tecla = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                           For Each letra In "xprivobex"
                               tecla.Invoke(sobre, {New KeyPressEventArgs(letra)})
                           Next
                           Assert.True(sobre.Face.Visible)
                           Assert.True(sobre.Timer1.Enabled)
                           ' The timer is stopped before the form is disposed.
                           sobre.Timer1.Enabled = False
                       End Using
                   End Sub)
    End Sub
End Class
