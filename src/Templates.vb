' Edits named text templates stored as ".ftm" files in the "Templates" folder under CaminhoDados,
' using the template name as the file name. The combo box lists the folder's files, and picking
' one loads its text into the text box. Add writes the text box to the typed name and Remove
' deletes that file; both refill the list afterwards. Two buttons insert the "<#>" and "<&>"
' markers at the caret.
Imports System.IO
Public Class Templates

    Private Sub Templates_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Escape closes the form with a Cancel result.
        If e.KeyChar = ChrW(Keys.Escape) Then Me.DialogResult = DialogResult.Cancel : Me.Close()
    End Sub

    Private Sub Templates_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With txtTexto
            .Font = myFontesAtual
            .ForeColor = myFontesAtualColor
            ' The back colour follows the dark-mode menu check; if the shared fore colour equals
            ' it, the fore colour is switched to the opposite of black or white so the text stays
            ' visible.
            .BackColor = IIf(Principal.UsarDarkModeToolStripMenuItem.Checked, Color.Black, Color.White)
            If .ForeColor = .BackColor Then
                If Principal.UsarDarkModeToolStripMenuItem.Checked Then
                    .ForeColor = Color.White
                Else
                    .ForeColor = Color.Black
                End If
            End If
        End With

        MontaListaTemplates()
    End Sub

    Private Sub BtnAdicionar_Click(sender As Object, e As EventArgs) Handles btnAdicionar.Click

        ' Nothing is saved without both a name and some text.
        If txtTexto.Text = "" Or cmbTemplate.Text = "" Then Exit Sub

        ' OrElse shows the prompt only when the file already exists; No is the default button, and
        ' only Yes overwrites.
        If Not File.Exists(CaminhoDados & "Templates\" & cmbTemplate.Text & ".ftm") OrElse MsgBox("O template especificado já existe, deseja atualizá-lo com as novas informações?", vbQuestion + vbYesNo + vbDefaultButton2, "Template existente") <> vbNo Then
            Try
                File.WriteAllText(CaminhoDados & "Templates\" & cmbTemplate.Text & ".ftm", txtTexto.Text)
            Catch ex As Exception
                MsgBox("Erro ao gravar o arquivo de template, verifique se você tem permissão de gravação na pasta.", MsgBoxStyle.Critical, "Erro")
                Exit Sub
            End Try
            ' Not reached on a failed write, so the list stays as it was.
            MontaListaTemplates()
        End If
    End Sub

    Private Sub MontaListaTemplates()
        cmbTemplate.Items.Clear()
        ' Every file in the folder is listed whatever its extension, but only names with a
        ' matching ".ftm" file load or delete.
        For Each arquivo As String In My.Computer.FileSystem.GetFiles(CaminhoDados & "Templates\")
            cmbTemplate.Items.Add(Path.GetFileNameWithoutExtension(arquivo))
        Next
    End Sub

    Private Sub BtnRemover_Click(sender As Object, e As EventArgs) Handles btnRemover.Click
        ' A typed name with no file exits silently.
        If Not File.Exists(CaminhoDados & "Templates\" & cmbTemplate.Text & ".ftm") Then Exit Sub
        If MsgBox("Confirma excluir este template?", vbQuestion + vbYesNo + vbDefaultButton2, "Remover template") <> vbNo Then
            Try
                File.Delete(CaminhoDados & "Templates\" & cmbTemplate.Text & ".ftm")
                ' Fields are cleared only after the delete succeeds.
                txtTexto.Text = ""
                cmbTemplate.Text = ""
            Catch ex As Exception
                MsgBox("Erro ao excluir o arquivo de template, verifique se você tem permissão de gravação na pasta.", MsgBoxStyle.Critical, "Erro")
                Exit Sub
            End Try
            MontaListaTemplates()
        End If
    End Sub

    Private Sub CmbTemplate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTemplate.SelectedIndexChanged
        If Not File.Exists(CaminhoDados & "Templates\" & cmbTemplate.Text & ".ftm") Then Exit Sub
        Try
            txtTexto.Text = File.ReadAllText(CaminhoDados & "Templates\" & cmbTemplate.Text & ".ftm")
        Catch ex As Exception
            MsgBox("Erro ao ler o arquivo de template", MsgBoxStyle.Critical, "Erro")
        End Try
    End Sub

    Private Sub TxtTexto_TextChanged(sender As Object, e As EventArgs) Handles txtTexto.TextChanged
        ' Once the text holds a "<#>", the button is disabled, so it inserts at most one.
        If txtTexto.Text.IndexOf("<#>") > -1 Then
            PosiCursor.Enabled = False
        Else
            PosiCursor.Enabled = True
        End If
    End Sub

    Private Sub PosiCursor_Click(sender As Object, e As EventArgs) Handles PosiCursor.Click
        ' SelectedText replaces any selection, or inserts at the caret when nothing is selected.
        txtTexto.SelectedText = "<#>"
    End Sub

    Private Sub BtnRecuo_Click(sender As Object, e As EventArgs) Handles BtnRecuo.Click
        txtTexto.SelectedText = "<&>"
    End Sub

End Class
