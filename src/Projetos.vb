' Keeps a set of named projects, each stored as a file "<name>.fpj" in the Projetos folder under
' CaminhoDados, holding three lines: main folder, preview URL and CSS file path. Loading the form
' lists those files in the combo box, and choosing an entry reads its three lines back into the
' text boxes. The add and remove buttons write or delete the file for the name typed in the combo.
' After each successful write or delete the list is rebuilt, which also calls ProjetosReload. The
' folder and CSS buttons only fill text boxes; nothing is saved until the add button is pressed.
Option Explicit On
Option Strict On

Imports System.IO
Public Class Projetos

    Private Sub Projetos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        ' KeyPreview lets the form see Esc before the focused control does.
        If e.KeyChar = ChrW(Keys.Escape) Then
            ' Cancel marks the form as dismissed without a choice.
            Me.DialogResult = DialogResult.Cancel
            Me.Close()

        End If


    End Sub

    Private Sub Projetos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.MontaListaProjetos()

    End Sub

    Private Sub BtnSelPasta_Click(sender As Object, e As EventArgs) Handles btnSelPasta.Click
        Dim objDialog As New FolderBrowserDialog

        ' Start from the saved default folder, but a folder already typed wins when present.
        objDialog.SelectedPath = My.Settings.SavePath
        objDialog.Description = "Selecionar pasta"
        If Me.txtPathPrinc.Text <> "" Then
            objDialog.SelectedPath = Me.txtPathPrinc.Text
        End If

        If objDialog.ShowDialog = DialogResult.OK Then
            Me.txtPathPrinc.Text = objDialog.SelectedPath
        End If

    End Sub

    Private Sub BtnSelCSS_Click(sender As Object, e As EventArgs) Handles btnSelCSS.Click
        Dim objDialog As New OpenFileDialog

        objDialog.InitialDirectory = My.Settings.SavePath
        objDialog.Title = "Selecionar arquivo CSS"
        objDialog.Filter = "Arquivos CSS (*.css)|*.css|Todos os Arquivos|*.*"

        If Me.txtPathPrinc.Text <> "" Then
            objDialog.InitialDirectory = Me.txtPathPrinc.Text
        End If
        ' The assignments run in order, so the CSS file's own folder beats the main folder, which
        ' beats the saved default; e.g. "C:\site\css\a.css" opens in "C:\site\css".
        If Me.txtArqEstilos.Text <> "" Then
            objDialog.InitialDirectory = Path.GetDirectoryName(Me.txtArqEstilos.Text)
        End If

        If objDialog.ShowDialog = DialogResult.OK Then
            txtArqEstilos.Text = objDialog.FileName
        End If

    End Sub

    Private Sub BtnTestPreview_Click(sender As Object, e As EventArgs) Handles btnTestPreview.Click

        ' Teste de validade básico
        If Uri.IsWellFormedUriString(Me.txtURLPrev.Text.Trim, UriKind.Absolute) Then
            ' Malformed or relative addresses do nothing here, without any message.
            URLOpen(Me.txtURLPrev.Text.Trim)
        End If

    End Sub

    Private Sub BtnAdicionar_Click(sender As Object, e As EventArgs) Handles btnAdicionar.Click

        ' Both a folder and a project name are required; missing either aborts silently.
        If Me.txtPathPrinc.Text = "" Or Me.cmbProjeto.Text = "" Then
            Exit Sub
        End If

        ' The preview URL is optional, but when given it must start with "http" (case-sensitive)
        ' and be an absolute well-formed URI.
        If Me.txtURLPrev.Text <> "" Then
            If Not Me.txtURLPrev.Text.Trim.StartsWith("http", StringComparison.Ordinal) Then
                MsgBox("O endereço de preview deve iniciar com http:// ou https://.", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Protocolo")
                Exit Sub
            End If

            If Not Uri.IsWellFormedUriString(Me.txtURLPrev.Text.Trim, UriKind.Absolute) Then
                MsgBox("O endereço de preview informado é inválido.", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "URL")
                Exit Sub
            End If


        End If

        If File.Exists(CaminhoDados & "Projetos\" & Me.cmbProjeto.Text & ".fpj") Then
            ' DefaultButton2 makes No the default, so pressing Enter keeps the existing file.
            If MsgBox("O projeto especificado já existe, deseja atualizá-lo com as novas informações?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Projeto existente") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' Each value ends with vbNewLine, so an empty URL still takes its own line and the three
        ' positions stay fixed.
        Dim sNewProj As String = ""
        sNewProj &= Me.txtPathPrinc.Text & vbNewLine
        sNewProj &= Me.txtURLPrev.Text.Trim & vbNewLine
        sNewProj &= Me.txtArqEstilos.Text & vbNewLine

        Try
            File.WriteAllText(CaminhoDados & "Projetos\" & Me.cmbProjeto.Text & ".fpj", sNewProj)
            MsgBox("O projeto foi gravado com sucesso.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Projeto gravado")
        Catch ex As Exception
            MsgBox("Erro ao gravar o arquivo de projeto, verifique se você tem permissão de gravação na pasta.", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Erro")
            ' Leaving here skips the list rebuild, so the combo stays as it was.
            Exit Sub
        End Try

        Me.MontaListaProjetos()

    End Sub

    Private Sub MontaListaProjetos()
        Dim item As String

        Me.cmbProjeto.Items.Clear()
        ' Every file in the folder is listed, whatever its extension, by its name without
        ' extension.
        For Each item In My.Computer.FileSystem.GetFiles(CaminhoDados & "Projetos\")
            Me.cmbProjeto.Items.Add(Path.GetFileNameWithoutExtension(item))
        Next

        ProjetosReload()

    End Sub

    Private Sub BtnRemover_Click(sender As Object, e As EventArgs) Handles btnRemover.Click

        ' Only an existing project file can be removed; the confirmation defaults to No.
        If Not File.Exists(CaminhoDados & "Projetos\" & Me.cmbProjeto.Text & ".fpj") Then
            Exit Sub
        Else

            If MsgBox("Confirma excluir as informações deste projeto?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Remover projeto") = MsgBoxResult.No Then
                Exit Sub
            End If

        End If

        Try
            File.Delete(CaminhoDados & "Projetos\" & Me.cmbProjeto.Text & ".fpj")
        Catch ex As Exception
            MsgBox("Erro ao excluir o arquivo de projeto, verifique se você tem permissão de gravação na pasta.", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Erro")
            Exit Sub
        End Try

        ' Clear the fields so the deleted project's data is not left on screen.
        Me.txtPathPrinc.Text = ""
        Me.txtURLPrev.Text = ""
        Me.txtArqEstilos.Text = ""

        MontaListaProjetos()

    End Sub

    Private Sub CmbProjeto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbProjeto.SelectedIndexChanged

        If File.Exists(CaminhoDados & "Projetos\" & Me.cmbProjeto.Text & ".fpj") Then
            Try
                Dim arrLinhas() As String = File.ReadAllText(CaminhoDados & "Projetos\" & Me.cmbProjeto.Text & ".fpj").Split({vbNewLine}, StringSplitOptions.None)
                Me.txtPathPrinc.Text = arrLinhas(0)
                Me.txtURLPrev.Text = arrLinhas(1)
                Me.txtArqEstilos.Text = arrLinhas(2)

            Catch ex As Exception
                MsgBox("Erro ao ler o arquivo de projeto", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Erro")

            End Try

        End If

    End Sub

End Class
