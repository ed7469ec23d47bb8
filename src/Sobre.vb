''' <summary>
''' An about dialog that shows the program version and a random item from Principal.Comandos, and
''' opens web pages when its labels are clicked. Typing a hidden key sequence reveals the Face
''' picture and starts Timer1, which bounces it around the form. The form-level fields hold the
''' bouncing speeds, a tick counter and the typed-key buffer. The Face click handler and the Timer1
''' tick handler only come into play after that sequence has shown Face and enabled the timer.
''' </summary>
Public Class Sobre
    ''' <summary>
    ''' FaceTop and FaceLeft are pixel steps per tick, and their sign gives the direction. ContaInt
    ''' counts ticks between speed-ups. Pressado collects the typed keys.
    ''' </summary>
    Dim FaceTop As Integer = 2, FaceLeft As Integer = 2, Pressado As String = "", ContaInt As Integer = 0
    Private Sub Sobre_Click(sender As Object, e As EventArgs) Handles MyBase.Click

        Me.Close()

    End Sub

    Private Sub Sobre_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim Linha As Object, i As Integer, Contador As New List(Of String)

        Me.Width = 637
        Me.Height = 369

        If Environment.OSVersion.Version.Major < 10 Then
            Label2.Visible = False
        End If

        ' If Comandos has no items, i is 0 and Contador.Item(0) below throws.
        For Each Linha In Principal.Comandos.Items
            Contador.Add(CStr(Linha))
        Next

        i = CInt(Math.Floor(Rnd() * Contador.Count)) ' Rnd() retorna um número entre 0 (inclusive) e 1 (exclusive), então multiplicando pelo número de itens e arredondando para baixo, garante um índice entre 0 e o número de itens menos 1

        Label1.Text = "PrivoBex " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & Revisao & vbCrLf & Label1.Text
        Label2.Text = "<" & Contador.Item(i) & ">"
        ' The Tag keeps the bare item, without angle brackets, for building the link.
        Label2.Tag = Contador.Item(i)

        Face.Width = 45
        Face.Height = 45

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

        ' For example, a tag of "div" opens the page tag_div.asp.
        URLOpen("https://www.w3schools.com/tags/tag_" & CStr(Label2.Tag) & ".asp")

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

        URLOpen("https://perfil.example/autor/")

    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ContaInt += 1
        ' Every 201 ticks each speed grows by 1 in its current direction. Only a positive speed
        ' above 50 resets to 2, so a negative one keeps growing until a bounce flips it.
        If ContaInt > 200 Then
            ContaInt = 0
            If FaceTop > 0 Then FaceTop += 1 Else FaceTop -= 1
            If FaceLeft > 0 Then FaceLeft += 1 Else FaceLeft -= 1
            If FaceTop > 50 Then FaceTop = 2
            If FaceLeft > 50 Then FaceLeft = 2
        End If

        Face.Top += FaceTop
        Face.Left += FaceLeft

        ' A bounce flips the sign once the picture passes a limit. With Height 369, the bottom
        ' limit is Top 309.
        If Face.Top > Me.Height - 60 Then FaceTop *= -1
        If Face.Top < 2 Then FaceTop *= -1
        If Face.Left > Me.Width - 60 Then FaceLeft *= -1
        If Face.Left < 2 Then FaceLeft *= -1

    End Sub

    Private Sub Face_Click(sender As Object, e As EventArgs) Handles Face.Click
        If MsgBox("Você encontrou o Easter Egg do PrivoBex! Além do PrivoBex eu produzo um site de música eletrônica chamado Central DJ. Você quer conhecê-lo?",
                  vbInformation + vbYesNo,
                  "Easter Egg") = vbYes _
        Then
            URLOpen("https://www.sitedemusica.example/")
            ' This blocks the UI thread for 1.5 seconds before the second message.
            System.Threading.Thread.Sleep(1500)
            MsgBox("Espero que você tenha gostado do site! Se gostou, divulga para seus amigos, pode ser? Obrigado! :)",
                   vbExclamation,
                   "Central DJ")
        Else
            MsgBox("Que pena, fiquei um pouco triste :(",
                   vbApplicationModal,
                   "Ah...")
        End If
        Me.Close()
    End Sub

    Private Sub Sobre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress

        ' Escape closes the form, but the handler still runs the checks below.
        If e.KeyChar = ChrW(Keys.Escape) Then Me.Close()

        ' Keys are ignored until a "p" starts the sequence.
        If Pressado = "" And e.KeyChar.ToString.Equals("p", StringComparison.CurrentCultureIgnoreCase) = False Then Exit Sub

        ' The buffer only grows, so after one wrong key the word can no longer match until the
        ' form is reopened.
        Pressado &= e.KeyChar.ToString.ToLower

        ' The beep plays only while everything typed so far is a prefix of "privobex".
        If Mid("privobex", 1, Pressado.Length) = Pressado Then My.Computer.Audio.Play(My.Resources.beep, AudioPlayMode.Background)

        If Pressado = "privobex" Then
            Face.Visible = True
            Timer1.Enabled = True
        End If

    End Sub

End Class
