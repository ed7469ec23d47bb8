' Opens, closes and saves text documents in tabs, and cleans up when the form closes. Each
' document tab has a numeric ID. DocCaminho maps that ID to the file path, which is empty for an
' untitled document, and DocGravadoEm maps it to the file's last write time as seen at load or
' save. Later opens and saves compare that time with the disk to detect external edits.
' TextoCorrente is the editor of the selected tab: a Tag of Nothing means UTF-8 without a byte
' order mark, and any other Tag means ISO-8859-1, and both save paths write with that encoding. A
' result tab keyed "TabWeb" plus the ID can go with a document; it is removed when a file is
' opened into that tab, saved under a new name, or closed.
Imports System.ComponentModel

Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    Private Sub OpenFileDialog1_FileOk(sender As Object, e As CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            ' The chosen filter and folder are stored so the next open dialog can start there; if
            ' reading them fails, the settings fall back to the first filter and the root of drive
            ' C.
            My.Settings.OpenExt = OpenFileDialog1.FilterIndex
            My.Settings.OpenPath = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
        Catch ex As Exception
            My.Settings.OpenExt = 0
            My.Settings.OpenPath = "C:\"
        End Try

        Try
            For Each Arquivo In OpenFileDialog1.FileNames
                If My.Computer.FileSystem.FileExists(Arquivo) Then
                    Dim achou As Boolean = False
                    ' Each file is checked against the paths already open, so a second open of the
                    ' same file switches to its existing tab instead of loading a copy.
                    For Each i In DocCaminho 'verifica se já está em uso
                        If i.Value = Arquivo Then
                            Tabs.SelectTab("Tab" & i.Key)
                            ' If the disk timestamp is newer than the one recorded at load or last
                            ' save, another program changed the file, and the user may discard the
                            ' editor text and reload it.
                            If IO.File.GetLastWriteTime(Arquivo) > DocGravadoEm(i.Key) Then
                                If MsgBox("Atenção! O arquivo foi alterado externamente após a leitura ou última gravação pelo PrivoBex. Deseja recarregar o arquivo em disco? Eventuais mudanças feitas serão perdidas.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Alteração externa") = MsgBoxResult.Yes Then
                                    With TextoCorrente
                                        .Text = ProcessaEncoding(Arquivo)
                                        .SelectionStart = 0
                                        .SelectionLength = 0
                                        .Modified = False
                                    End With
                                    ' The new timestamp is recorded so the same external change is
                                    ' not reported again.
                                    DocGravadoEm(i.Key) = IO.File.GetLastWriteTime(Arquivo)
                                    StatusNomeArquivo.ForeColor = SystemColors.GrayText
                                    SetStatus("Documento recarregado do disco! Alternando para ele.")
                                End If
                            Else
                                SetStatus("Documento já aberto! Alternando para ele.")
                            End If
                            achou = True
                        End If
                    Next
                    ' No open tab holds this file, so it is loaded into the current tab or a new
                    ' one.
                    If achou = False Then 'se não está em uso, adiciona no documento corrente
                        ' Above 1,024,000 bytes the user is asked to confirm; Cancel leaves the
                        ' whole handler, so any remaining selected files are skipped and the
                        ' window title is not updated.
                        If My.Computer.FileSystem.GetFileInfo(Arquivo).Length > 1024000 Then
                            If MsgBox("O arquivo possui mais de 1 Mbyte, o que é incomum para arquivos texto. Deseja continuar?", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Arquivo grande") = MsgBoxResult.Cancel Then
                                Exit Sub
                            End If
                        End If
                        If Tabs.SelectedTab Is Nothing Then
                            AddNovaTab()
                        End If
                        If TabWeb() Then
                            AddNovaTab()
                        End If
                        ' The current tab is reused only when its editor is empty and it has no
                        ' path; otherwise a fresh tab gets the file. With no selected tab, or a
                        ' result tab selected, a new tab is created first.
                        If (TextoCorrente.TextLength > 0) Or (DocCaminho.Item(IDTabAtual()) <> "") Then
                            AddNovaTab()
                        End If
                        'carrega o documento, full encoding
                        TextoCorrente.Text = ProcessaEncoding(Arquivo)
                        ' The caret is placed at the start so a newly loaded document is shown
                        ' from its top.
                        TextoCorrente.SelectionStart = 0
                        TextoCorrente.SelectionLength = 0
                        Tabs.SelectedTab.Text = IO.Path.GetFileName(Arquivo)
                        Tabs.SelectedTab.ToolTipText = Arquivo
                        ' The path and timestamp are stored under the new tab's ID, so later saves
                        ' and the external-change check have their reference.
                        DocCaminho.Item(IDTabAtual()) = Arquivo
                        DocGravadoEm(IDTabAtual()) = IO.File.GetLastWriteTime(Arquivo)
                        StatusNomeArquivo.ForeColor = SystemColors.GrayText
                        StatusNomeArquivo.Text = Arquivo
                        Try 'se já tem um result tab aberto pro doc, ele tá velho, remove key
                            Tabs.TabPages.Remove(Tabs.TabPages("TabWeb" & IDTabAtual()))
                        Catch ex As Exception
                        End Try
                        HistoricoAdd(Arquivo)
                        UpPosicao()
                        SetStatus("Documento aberto (" & IDTabAtual() & ")")
                    End If
                End If
            Next
            ' The title shows the path of whichever tab is selected after all files are processed,
            ' which is the last file opened or switched to.
            Me.Text = Versao & " - [" & DocCaminho.Item(IDTabAtual()) & "]"
        Catch ex As Exception
            MsgBox("Ocorreu um erro ao tentar carregar o arquivo, verifique se o local é válido e se você tem direito de leitura.", vbCritical, "Erro ao ler")
        End Try
    End Sub

    Private Sub FecharToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FecharToolStripMenuItem.Click
        If Not Tabs.SelectedTab Is Nothing Then
            If TabWeb() Then
                RemoveAba(Tabs.SelectedTab)
            Else
                ' An empty document is closed without asking, even if it is marked as modified.
                If TextoCorrente.Modified And TextoCorrente.TextLength > 0 Then
                    If MsgBox("O documento foi modificado. Deseja fechá-lo sem salvar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Fechar documento") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
                ProcuraSubstitui.Hide()
                ' The ID is read before RemoveAba changes the selection, because it is still
                ' needed to clear both dictionaries and to find the result tab.
                Dim atual As Integer = IDTabAtual()
                DocCaminho.Remove(atual)
                DocGravadoEm.Remove(atual)
                RemoveAba(Tabs.SelectedTab)
                Try 'se tem um result tab aberto pro doc, fecha
                    RemoveAba(Tabs.TabPages("TabWeb" & atual))
                Catch ex As Exception
                End Try
                ' When the last tab has been closed, the status bar and title go back to their
                ' idle state and prompt for a new or opened file.
                If Tabs.SelectedTab Is Nothing Then
                    LinhaColuna.Text = "0 : 0"
                    LinhasBytes.Text = "0 / 0"
                    ProgressTexto.Value = 0
                    ProgressTexto.Visible = True
                    LinhaColuna.Visible = True
                    LinhasBytes.Visible = True
                    isLatin1.Visible = False
                    Me.Text = Versao
                    StatusNomeArquivo.ForeColor = SystemColors.GrayText
                    StatusNomeArquivo.Text = "Abra um arquivo (F4) ou crie um novo documento (F2)"
                    Tabs.Focus()
                End If
                ' The save button returns to its normal colour; a successful save sets it to
                ' DarkKhaki.
                BotaoGravar.BackColor = SystemColors.Control
                SetStatus("Documento fechado (" & atual & ")")
            End If
        End If
    End Sub

    ' Windows selects the first tab when the selected one is removed. Mono raises no
    ' SelectedIndexChanged then, and fails when the removed page holds the focus, so the tab to
    ' show (or none) is selected before the removal.
    Private Sub RemoveAba(Pagina As TabPage)
        ' Worked example: with three tabs and index 0 selected, index 1 is shown; with index 2
        ' selected, index 0 is shown; with a single tab, the selection becomes -1.
        If Pagina Is Tabs.SelectedTab Then Tabs.SelectedIndex = IIf(Tabs.TabCount = 1, -1, IIf(Tabs.SelectedIndex = 0, 1, 0))
        Tabs.TabPages.Remove(Pagina)
    End Sub

    Private Sub SalvarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalvarToolStripMenuItem.Click
        If Not Tabs.SelectedTab Is Nothing Then
            If Not TabWeb() Then
                Try
                    Dim atual As Integer = IDTabAtual()
                    If TextoCorrente.Modified Then 'documento foi modificado, procede com o save
                        ' An untitled document has no path yet, so saving goes through Salvar como
                        ' to ask for one.
                        If DocCaminho.Item(atual) = "" Then
                            SalvarComoToolStripMenuItem_Click(sender, e)
                        Else
                            ' Before the file is overwritten, its disk timestamp is compared with
                            ' the recorded one; a newer file means external changes that this save
                            ' would lose, so the user can stop here.
                            If IO.File.GetLastWriteTime(DocCaminho.Item(atual)) > DocGravadoEm(atual) Then
                                If MsgBox("Atenção! O arquivo foi gravado externamente após a leitura ou última gravação pelo PrivoBex. Salvar o arquivo agora pode resultar em perda das modificações feitas externamente. Deseja continuar?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Alteração externa") = MsgBoxResult.No Then
                                    Exit Sub
                                End If
                            End If
                            ' A saved document no longer needs its TempCaminho entry, so the entry
                            ' is dropped.
                            TempCaminho.Remove(atual)
                            If TextoCorrente.Tag Is Nothing Then
                                ' The encoding follows the Tag marker, so a file loaded or saved
                                ' as ISO-8859-1 keeps that encoding; otherwise UTF-8 is written
                                ' without a byte order mark.
                                My.Computer.FileSystem.WriteAllText(DocCaminho.Item(atual), TextoCorrente.Text, False, New System.Text.UTF8Encoding(False))
                            Else
                                My.Computer.FileSystem.WriteAllText(DocCaminho.Item(atual), TextoCorrente.Text, False, System.Text.Encoding.GetEncoding("ISO-8859-1"))
                            End If
                            ' The timestamp is taken after the write, so this program's own save
                            ' is not later seen as an external change.
                            DocGravadoEm(atual) = IO.File.GetLastWriteTime(DocCaminho.Item(atual))
                            StatusNomeArquivo.ForeColor = SystemColors.GrayText
                            TextoCorrente.Modified = False
                            BotaoGravar.BackColor = Color.DarkKhaki
                            SetStatus("Documento gravado")
                        End If
                    Else
                        ' When the caller's text is Preview, with or without the mnemonic
                        ' ampersand, the message saying no save was needed is not shown.
                        If sender.ToString() <> "&Preview" And sender.ToString() <> "Preview" Then
                            SetStatus("Não é necessário gravar, nenhuma alteração recente")
                        End If
                    End If
                Catch ex As Exception
                    MsgBox("Ocorreu um erro ao tentar gravar o arquivo " & DocCaminho.Item(IDTabAtual()) & ", verifique se o local é válido e se você tem direito de gravação.", vbCritical, "Erro ao gravar")
                End Try
            End If
        End If
    End Sub

    Private Sub SalvarComoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalvarComoToolStripMenuItem.Click
        If Not Tabs.SelectedTab Is Nothing Then
            If Not TabWeb() Then
                ' The default encoding matches the document's current one, taken from the Tag
                ' marker.
                Dim useEncoding As System.Text.Encoding = IIf(TextoCorrente.Tag Is Nothing, New System.Text.UTF8Encoding(False), System.Text.Encoding.GetEncoding("ISO-8859-1"))
                ' Holding Shift offers the other encoding once; the default button is No, so
                ' pressing Enter keeps the current encoding.
                If My.Computer.Keyboard.ShiftKeyDown Then
                    If TextoCorrente.Tag Is Nothing Then
                        If MsgBox("Você selecionou Salvar Como com a tecla Shift pressionada. Isso permite optar em salvar o arquivo com o formato ANSI ao invés do padrão UTF-8." & vbNewLine & vbNewLine & "Deseja salvar em ANSI?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Salvar em ANSI") = MsgBoxResult.Yes Then
                            useEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
                        End If
                    Else
                        If MsgBox("Você selecionou Salvar Como com a tecla Shift pressionada. Isso permite optar em salvar o arquivo com o formato UTF-8 ao invés do padrão ANSI." & vbNewLine & vbNewLine & "Deseja salvar em UTF-8?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Salvar em UTF-8") = MsgBoxResult.Yes Then
                            useEncoding = New System.Text.UTF8Encoding(False)
                        End If
                    End If
                End If
                Dim dlgSave As New SaveFileDialog With {
                        .Title = "Salvar como",
                        .Filter = "Arquivos HTML (*.html,*.htm)|*.html;*.htm|Arquivos PHP (*.php)|*.php|Arquivos ASP (*.asp)|*.asp|Todos os Arquivos|*.*",
                        .RestoreDirectory = True,
                        .OverwritePrompt = True
                    }

                Try
                    Dim atual As Integer = IDTabAtual()
                    If (DocCaminho.Item(atual) <> "") Then
                        Select Case IO.Path.GetExtension(DocCaminho.Item(atual)).ToLower.Replace(".", "")
                            Case "html", "htm"
                                dlgSave.FilterIndex = 1
                            Case "php"
                                dlgSave.FilterIndex = 2
                            Case "asp"
                                dlgSave.FilterIndex = 3
                            Case Else
                                dlgSave.FilterIndex = 4
                        End Select
                        dlgSave.InitialDirectory = IO.Path.GetDirectoryName(DocCaminho.Item(atual))
                        dlgSave.FileName = IO.Path.GetFileName(DocCaminho.Item(atual))
                    Else
                        ' An untitled document starts from the filter and folder of the last
                        ' Salvar como.
                        dlgSave.FilterIndex = My.Settings.SaveExt
                        dlgSave.InitialDirectory = My.Settings.SavePath
                    End If
                    ' When a project path is set and the last save folder does not contain it as a
                    ' substring, the dialog starts in the project folder instead, and this
                    ' overrides the document's own folder too.
                    If (ProjetoCaminho <> "" And Not My.Settings.SavePath.IndexOf(ProjetoCaminho, StringComparison.CurrentCulture) >= 0) Then
                        dlgSave.InitialDirectory = ProjetoCaminho
                    End If
                Catch ex As Exception
                    ' If any lookup above fails, the dialog falls back to filter 0 and the root of
                    ' drive C.
                    dlgSave.FilterIndex = 0
                    dlgSave.InitialDirectory = "C:\"
                End Try

                If dlgSave.ShowDialog = DialogResult.OK Then
                    Dim savepath As String = dlgSave.FileName
                    Try
                        Dim atual As Integer = IDTabAtual()
                        My.Computer.FileSystem.WriteAllText(savepath, TextoCorrente.Text, False, useEncoding)
                        If useEncoding Is System.Text.Encoding.GetEncoding("ISO-8859-1") Then
                            ' The encoding chosen here becomes the document's encoding, so later
                            ' plain saves and the Latin-1 indicator follow it.
                            TextoCorrente.Tag = {"latin1"}
                            isLatin1.Visible = True
                        Else
                            TextoCorrente.Tag = Nothing
                            isLatin1.Visible = False
                        End If
                        TempCaminho.Remove(atual)
                        If Tabs.TabPages.ContainsKey("TabWeb" & atual) Then Tabs.TabPages.RemoveByKey("TabWeb" & atual) 'Se já tinha um result do arquivo sendo salvo, remove para não confundir
                        ' The new path, timestamp, tab caption, tooltip and window title are all
                        ' updated only after the write succeeds; a failed write leaves the
                        ' document unchanged.
                        DocCaminho.Item(atual) = savepath
                        DocGravadoEm(atual) = IO.File.GetLastWriteTime(savepath)
                        StatusNomeArquivo.ForeColor = SystemColors.GrayText
                        StatusNomeArquivo.Text = savepath
                        Tabs.SelectedTab.ToolTipText = savepath
                        Tabs.SelectedTab.Text = IO.Path.GetFileName(savepath)
                        Me.Text = Versao & " - [" & savepath & "]"
                        TextoCorrente.Modified = False
                        HistoricoAdd(savepath)
                        SetStatus("Documento gravado")
                    Catch ex As Exception
                        MsgBox("Ocorreu um erro ao tentar gravar o arquivo " & savepath & ", verifique se o local é válido e se você tem direito de gravação.", vbCritical, "Erro ao gravar")
                        ' After a failed write, the dialog's filter and folder are not remembered.
                        Exit Sub
                    End Try
                    Try
                        ' The filter and folder of a successful save are kept as the starting
                        ' point for the next untitled document.
                        My.Settings.SaveExt = dlgSave.FilterIndex
                        My.Settings.SavePath = IO.Path.GetDirectoryName(dlgSave.FileName)
                    Catch ex As Exception
                        My.Settings.SaveExt = 0
                        My.Settings.SavePath = "C:\"
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The toolbar buttons below only forward to their menu handlers, so toolbar and menu share one
    ''' code path.
    ''' </summary>
    Private Sub BotaoAbrir_Click(sender As Object, e As EventArgs) Handles BotaoAbrir.Click
        AbrirToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub BotaoFechar_Click(sender As Object, e As EventArgs) Handles BotaoFechar.Click
        FecharToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ProcurarESubstituirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProcurarESubstituirToolStripMenuItem.Click
        If Not Tabs.SelectedTab Is Nothing Then
            If Not TabWeb() Then
                ' The search history setting is created on first use, so ProcurarReload always
                ' finds a collection.
                If My.Settings.Procurar Is Nothing Then
                    My.Settings.Procurar = New Specialized.StringCollection
                End If
                ' The same command toggles the search panel, showing it with the focus in the
                ' search box or hiding it.
                If Not ProcuraSubstitui.Visible Then
                    ProcurarReload()
                    ProcuraSubstitui.Show()
                    ComboProcurar.Focus()
                Else
                    ProcuraSubstitui.Hide()
                End If
            End If
        End If
    End Sub

    Private Sub ProcurarPróximaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProcurarPróximaToolStripMenuItem.Click
        If Not Tabs.SelectedTab Is Nothing Then
            If Not TabWeb() Then
                ' With nothing to search for yet, the panel is opened instead of running a search.
                If ComboProcurar.Text = "" Then
                    Call ProcurarESubstituirToolStripMenuItem_Click(sender, e)
                Else
                    Call ButProcurar_Click(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub Principal_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' When iniClose is set, all prompts, the reopen list and the cleanup below are skipped.
        If Not iniClose Then
            Dim savelist As New Specialized.StringCollection
            For Each tab As TabPage In Tabs.TabPages
                ' Only tabs whose first control is a RichTextBox are documents; result tabs are
                ' passed over.
                If TypeOf tab.Controls(0) Is RichTextBox Then
                    With CType(tab.Controls(0), RichTextBox)
                        ' The document ID is the editor name after its first three characters, so
                        ' a name such as "abc7" gives ID 7.
                        Dim presaveid As Integer = .Name.Substring(3)
                        If .Modified And .TextLength > 0 Then
                            Tabs.SelectTab(tab)
                            ' The prompt title shows the full path when there is one, or else the
                            ' tab caption; answering No cancels the close and leaves every tab
                            ' open.
                            If MsgBox("Este documento foi modificado. Deseja fechá-lo sem salvar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, IIf(tab.ToolTipText = "", tab.Text, tab.ToolTipText)) = MsgBoxResult.No Then
                                e.Cancel = True
                                Exit Sub
                            End If
                        End If
                        ' Only documents with a path are remembered for reopening; untitled ones
                        ' are left out.
                        If My.Settings.ManterAberto Then
                            If DocCaminho.ContainsKey(presaveid) Then
                                If DocCaminho.Item(presaveid) <> "" Then
                                    savelist.Add(DocCaminho.Item(presaveid))
                                End If
                            End If
                        End If
                    End With
                End If
            Next
            ' The list is stored even when it is empty or ManterAberto is off, so an earlier list
            ' never survives this close.
            My.Settings.ManterAbertoLista = savelist
            ' Each pass removes the first page, so the loop ends once every tab and its dictionary
            ' entries are gone.
            Do While Tabs.TabPages.Count > 0
                Dim t = CType(Tabs.Controls.Item(0), TabPage)
                If TypeOf t.Controls(0) Is RichTextBox Then
                    DocCaminho.Remove(t.Name.Substring(3))
                    DocGravadoEm.Remove(t.Name.Substring(3))
                End If
                RemoveAba(t)
            Loop
            Try
                ' Files left in the Temp folder under CaminhoDados are deleted; a missing folder
                ' or a locked file is ignored.
                For Each arquivo As String In IO.Directory.GetFiles(CaminhoDados & "Temp\", "*.*")
                    IO.File.Delete(arquivo)
                Next
            Catch ex As Exception
            End Try
            Try
                For Each proc As Process In Process.GetProcessesByName("PrivoBex6-php")
                    ' Each matching server process is ended. Errors are ignored so the exit still
                    ' completes.
                    proc.Kill()
                Next
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Both save buttons forward to the menu handlers, so their encoding and external-change checks
    ''' are the same.
    ''' </summary>
    Private Sub BotaoGravar_Click(sender As Object, e As EventArgs) Handles BotaoGravar.Click
        SalvarToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub BotaoGravarComo_Click(sender As Object, e As EventArgs) Handles BotaoGravarComo.Click
        SalvarComoToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub BotaoLinkRel_Click(sender As Object, e As EventArgs) Handles BotaoLinkRel.Click
        LinkToolStripMenuItem1_Click(sender, e)
    End Sub

    Private Sub BotaoAjuda_Click(sender As Object, e As EventArgs) Handles BotaoAjuda.Click
        ConteúdoToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ConteúdoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConteúdoToolStripMenuItem.Click
        ' Help opens as a web page through URLOpen instead of in a local window.
        URLOpen("https://www.editor-help.example/ajuda/")
    End Sub

End Class
