' Handles the document side of the main form. It loads a project file that sets a base path, a
' base URL and a sorted list of CSS class names. It opens files from the history into tabs,
' selects the editor font and keeps the status bar in step when the user switches between text and
' web-preview tabs. It also provides clipboard, undo and HTML tag commands for the current editor.
' Shared state ties these together: TextoCorrente is the current RichTextBox, and DocCaminho and
' DocGravadoEm hold each tab's path and last read or write time by tab ID.
' Tabs_SelectedIndexChanged points TextoCorrente at the chosen tab, and the edit commands act on
' it.
Imports System.IO
Imports Microsoft.Win32
Imports Microsoft.Web.WebView2.WinForms
Imports System.IO.Packaging
Imports ExCSS
Imports System.Web
Imports System.Drawing.Drawing2D
Imports System.Text.Encoding

Partial Public Class Principal
    Inherits Form

#Region " Projetos "

    ''' <summary>
    ''' The sender is a Projetos menu item whose text is the project name and the name of its .fpj
    ''' file. Clicking the item that is already checked turns the project off and clears every
    ''' project value, including the saved last project.
    ''' </summary>
    Public Sub OpenProjeto(sender As Object, e As EventArgs)
        Try
            If CType(sender, ToolStripMenuItem).Checked Then
                DirectCast(sender, ToolStripMenuItem).Checked = False
                ProjetoCaminho = ""
                ProjetoURL = ""
                ProjetoCSS = {}
                ProjetoNome.Text = Nothing
                ProjetoNome.Visible = False
                My.Settings.UltimoProjeto = ""
                Exit Sub
            End If
            ' The file is read first, so a project that cannot be read changes nothing.
            Dim projeto() As String = File.ReadAllText($"{CaminhoDados}Projetos\{sender}.fpj").Split({vbCrLf}, StringSplitOptions.None)
            ' Only one project can be checked, so every other item in the menu is unchecked first.
            ' Separators are skipped because they are not ToolStripMenuItems.
            For Each projetoAtual As Object In ProjetosToolStripMenuItem.DropDownItems
                If TypeOf projetoAtual IsNot ToolStripSeparator Then
                    DirectCast(projetoAtual, ToolStripMenuItem).Checked = False
                End If
            Next
            CType(sender, ToolStripMenuItem).Checked = True
            ProjetoCaminho = projeto(0)
            ProjetoURL = projeto(1)
            If ProjetoURL <> "" AndAlso ProjetoURL.Substring(ProjetoURL.Length - 1) <> "/" Then
                ProjetoURL += "/"
            End If
            ' With no CSS file, or one that does not exist, the class list is emptied rather than
            ' kept from the previous project.
            If projeto(2) <> "" And File.Exists(projeto(2)) Then
                Dim CSS As New List(Of String)
                Dim cssRegras = New StylesheetParser().Parse(File.ReadAllText(projeto(2))).StyleRules
                For Each cssRegra As ExCSS.IStyleRule In cssRegras
                    ' A grouped rule such as ".a,.b" is split on commas, and each selector is
                    ' reduced to its class name separately.
                    If cssRegra.SelectorText.IndexOf(",") > -1 Then
                        Dim cssSeletores() As String = cssRegra.SelectorText.Split(",")
                        Dim cssItem As String
                        For Each cssSeletor As String In cssSeletores
                            cssItem = OpenProjetoItem(cssSeletor)
                            If cssItem <> "" Then CSS.Add(cssItem)
                        Next
                    Else
                        Dim cssItem As String = OpenProjetoItem(cssRegra.SelectorText)
                        If cssItem <> "" Then CSS.Add(cssItem)
                    End If
                Next
                ' Repeated class names from several rules are kept once and then sorted with the
                ' default string comparer before they replace ProjetoCSS.
                Dim cssArray() As String = CSS.Distinct.ToArray
                Array.Sort(cssArray)
                ProjetoCSS = cssArray
            Else
                ProjetoCSS = {}
            End If
            ProjetoNome.Text = sender.ToString
            ProjetoNome.Visible = True
            ' Stores the project name so it can be picked up again later through
            ' My.Settings.UltimoProjeto.
            My.Settings.UltimoProjeto = sender.ToString
        Catch ex As Exception
            MsgBox($"Erro ao carregar o projeto: {sender}. Verifique se o arquivo é legível e se não está corrompido. Se necessário, edite-o ou remova-o no Gerenciar Projetos.", MsgBoxStyle.Critical, "Erro")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the class name at the start of a selector that begins with a dot, cut at the first
    ''' space or colon. For example, ".btn:hover" gives "btn", ".menu li" gives "menu" and "#topo"
    ''' gives "". An empty selector would make Substring throw.
    ''' </summary>
    Private Shared Function OpenProjetoItem(Item As String) As String
        If Item.Substring(0, 1) = "." Then
            Dim cssItem As String = Item.Substring(1)
            If cssItem.IndexOf(" "c) > -1 Then cssItem = cssItem.Substring(0, cssItem.IndexOf(" "c))
            If cssItem.IndexOf(":"c) > -1 Then cssItem = cssItem.Substring(0, cssItem.IndexOf(":"c))
            Return cssItem
        End If
        Return ""
    End Function
#End Region

#Region " Historico "

    ''' <summary>
    ''' The sender's text is the full path of a file from the history menu. If the file is already
    ''' open, that tab is selected. Otherwise the file is loaded into an empty, unsaved text tab,
    ''' and a new tab is created when the current one is not empty and unsaved. A path that no
    ''' longer exists is removed from the history.
    ''' </summary>
    Public Sub OpenHistorico(sender As Object, e As EventArgs)

        Dim doc As String = sender.ToString

        Try
            If My.Computer.FileSystem.FileExists(doc) Then

                For Each docAtual As KeyValuePair(Of Integer, String) In DocCaminho
                    If docAtual.Value = doc Then
                        ' Text tabs are named "Tab" followed by their ID, the same key used in
                        ' DocCaminho.
                        Tabs.SelectTab($"Tab{docAtual.Key}")
                        ' A disk write time later than the one recorded at the last read or save
                        ' means another program changed the file. Reloading replaces the text and
                        ' records the new time, and declining keeps the text in the editor as it
                        ' is.
                        If File.GetLastWriteTime(doc) > DocGravadoEm(docAtual.Key) Then
                            If MsgBox("Atenção! O arquivo foi alterado externamente após a leitura ou última gravação pelo PrivoBex. Deseja recarregar o arquivo em disco? Eventuais mudanças feitas serão perdidas.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Alteração externa") = MsgBoxResult.Yes Then
                                With TextoCorrente
                                    .Text = ProcessaEncoding(doc)
                                    .SelectionStart = 0
                                    .SelectionLength = 0
                                    .Modified = False
                                    DocGravadoEm(docAtual.Key) = File.GetLastWriteTime(doc)
                                End With
                                StatusNomeArquivo.ForeColor = SystemColors.GrayText
                                UpPosicao()
                                SetStatus("Documento recarregado do disco! Alternando para ele.", False)
                            End If
                        Else
                            SetStatus("Documento já aberto! Alternando para ele.", False)
                        End If
                        Exit Sub
                    End If
                Next
                ' Files over 1024000 bytes need confirmation, and Cancel stops before any tab is
                ' touched.
                If My.Computer.FileSystem.GetFileInfo(doc).Length > 1024000 AndAlso MsgBox("O arquivo possui mais de 1 Mbyte, o que é incomum para arquivos texto. Deseja continuar?", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Arquivo grande") = MsgBoxResult.Cancel Then Exit Sub
                ' These three checks leave a usable tab selected. A new tab is added when none is
                ' selected, when the selected one is a web preview, or when the text tab already
                ' has text or a saved path.
                If Tabs.SelectedTab Is Nothing Then AddNovaTab()
                If TabWeb() Then AddNovaTab()
                If TextoCorrente.TextLength > 0 Or DocCaminho.Item(IDTabAtual) <> "" Then AddNovaTab()
                ' Read after the possible AddNovaTab calls, so the ID belongs to the tab that will
                ' receive the file.
                Dim docID As Integer = IDTabAtual()
                Tabs.SelectedTab.Text = Path.GetFileName(doc)
                Tabs.SelectedTab.ToolTipText = doc
                DocCaminho(docID) = doc
                DocGravadoEm(docID) = File.GetLastWriteTime(doc)
                ' Removes the preview tab tied to this ID. Any failure, such as there being no
                ' preview for the ID, is ignored.
                Try
                    Tabs.TabPages.Remove(Tabs.TabPages($"TabWeb{docID}"))
                Catch ex As Exception
                End Try
                ' Records the path in the history and remembers its folder as the starting point
                ' for the next open dialog.
                HistoricoAdd(doc)
                My.Settings.OpenPath = Path.GetDirectoryName(doc)

                With TextoCorrente
                    .Text = ProcessaEncoding(doc)
                    .SelectionStart = 0
                    .SelectionLength = 0
                End With

                UpPosicao()
                StatusNomeArquivo.ForeColor = SystemColors.GrayText
                StatusNomeArquivo.Text = doc
                Text = $"{Versao} - [{DocCaminho.Item(docID)}]"
                SetStatus($"Documento aberto ({docID})", False)
            Else
                ' Only the first history entry equal to the path is removed.
                For i = 0 To My.Settings.Historico.Count - 1
                    If My.Settings.Historico(i) = doc Then
                        My.Settings.Historico.RemoveAt(i)
                        Exit For
                    End If
                Next
                ' Removes the preview tab of the current tab's ID, ignoring any failure as in the
                ' open path above.
                Try
                    Tabs.TabPages.Remove(Tabs.TabPages($"TabWeb{IDTabAtual()}"))
                Catch ex As Exception
                End Try
                HistoricoReload()
                MsgBox("Arquivo não encontrado. Ele foi retirado do histórico.", MsgBoxStyle.Information, "Arquivo inexistente")
            End If
        Catch ex As Exception
            MsgBox($"Ocorreu um erro ao tentar carregar o arquivo {doc}, verifique se o local é válido e se você tem direito de leitura.", MsgBoxStyle.Critical, "Erro ao ler")
        End Try
    End Sub
#End Region

#Region " Fonte "

    ''' <summary>
    ''' The font submenu works like a radio group: every item is unchecked and then the clicked one
    ''' is checked. The parent item is checked too, and the font named by the clicked item's text is
    ''' loaded and applied. The background is black in dark mode and white otherwise.
    ''' </summary>
    Private Sub SelecionaFonte(sender As Object, e As EventArgs)
        For Each fonteAtual As Object In UsarFonteCoderToolStripMenuItem.DropDownItems
            DirectCast(fonteAtual, ToolStripMenuItem).Checked = False
        Next
        DirectCast(sender, ToolStripMenuItem).Checked = True
        UsarFonteCoderToolStripMenuItem.Checked = True
        AjustaFonteLoad(sender.ToString)
        AjustaFonte(myFontesAtual, myFontesAtualColor, IIf(UsarDarkModeToolStripMenuItem.Checked, Drawing.Color.Black, Drawing.Color.White))
    End Sub

#End Region

#Region " Tabs "

    Private Sub BotaoNovo_Click(sender As Object, e As EventArgs) Handles BotaoNovo.Click
        NovoToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub NovoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NovoToolStripMenuItem.Click
        AddNovaTab()
        ' When the AbrirTagHTML setting is on and the form is enabled, the Hipertexto command is
        ' run right away on the new tab.
        If My.Settings.AbrirTagHTML And Enabled Then HipertextoToolStripMenuItem.PerformClick()
        SetStatus($"Novo documento ({IDTabAtual()})", False)
    End Sub

    Private Sub SairToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SairToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AcessorápidoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AcessorápidoToolStripMenuItem.Click
        Me.Templates.Focus()
    End Sub

    ''' <summary>
    ''' The first control on each tab decides what happens. A RichTextBox becomes TextoCorrente and
    ''' shows the text status fields, while a named tab holding a WebView2 hides them and describes
    ''' the preview.
    ''' </summary>
    Private Sub Tabs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tabs.SelectedIndexChanged
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        ProcuraSubstitui.Hide()
        SetStatusClean(sender, e)
        If TypeOf Tabs.SelectedTab.Controls.Item(0) Is RichTextBox Then
            ProgressTexto.Visible = True
            LinhaColuna.Visible = True
            LinhasBytes.Visible = True
            Dim id As Integer = Module1.IDTabAtual
            ' When the ID is 0 the handler returns before TextoCorrente is changed, so it keeps
            ' pointing at the previous editor.
            If id = 0 Then Exit Sub
            TextoCorrente = CType(Tabs.SelectedTab.Controls.Item(0), RichTextBox)
            TextoCorrente.Focus()
            ' The isLatin1 indicator is shown whenever the editor's Tag is set.
            isLatin1.Visible = TextoCorrente.Tag IsNot Nothing
            UpPosicao()
            ' Tabs whose documents were never saved have an empty path, which shows as "(ainda não
            ' gravado)" and leaves the window title without a path. A dark red file name means
            ' unsaved changes.
            StatusNomeArquivo.Text = IIf(DocCaminho.Item(id) = "", "(ainda não gravado)", DocCaminho.Item(id))
            StatusNomeArquivo.ForeColor = IIf(TextoCorrente.Modified, Drawing.Color.DarkRed, SystemColors.GrayText)
            Text = $"{Versao}{IIf(DocCaminho.Item(id) = "", "", $" - [{DocCaminho.Item(id)}]")}"
            ' The manual undo and redo snapshots belong to one editor, so they are cleared on
            ' every switch to keep them from being applied to another tab's text.
            ManualUndo = ""
            ManualRedo = ""
            ManualUndoPos = 0
            ManualRedoPos = 0
        ElseIf Tabs.SelectedTab.Name <> "" Then
            ProgressTexto.Visible = False
            LinhaColuna.Visible = False
            LinhasBytes.Visible = False
            isLatin1.Visible = False
            ' Preview tabs are named "TabWeb" followed by the ID, so the text after six characters
            ' is the ID; "TabWeb12" gives 12.
            Dim id As Integer = Tabs.SelectedTab.Name.Substring(6)
            Dim web As WebView2 = CType(Tabs.SelectedTab.Controls.Item(0), WebView2)
            If DocCaminho.ContainsKey(id) Then
                StatusNomeArquivo.ForeColor = SystemColors.GrayText
                StatusNomeArquivo.Text = $"Preview do documento {IIf(DocCaminho.Item(id) = "", id, DocCaminho.Item(id))}"
                ' For a preview loaded from a URL rather than a local file, the address is added
                ' to the status text.
                If web.Source IsNot Nothing AndAlso Not web.Source.IsFile Then
                    StatusNomeArquivo.Text += $", no caminho {web.Source.ToString}"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Paste does nothing on a web preview. A focused ComboBox gets the clipboard text directly,
    ''' without any of the conversions below.
    ''' </summary>
    Public Sub ColarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ColarToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub
        If TypeOf ActiveControl Is ComboBox Then
            CType(ActiveControl, ComboBox).SelectedText = Clipboard.GetText(TextDataFormat.Text)
            Exit Sub
        End If
        Dim Colar As String
        ' Once this program has copied, Mono reads text from another program as a saved .NET object
        ' and fails; nothing is pasted then.
        Try
            If GetAsyncKeyState(Keys.RControlKey) Then 'Força uso de CTRL+V em CTRL+SHIFT+V para IDEs que usem o padrão Ctrl Shift C e V para Cola de Bloco
                Colar = Clipboard.GetText(TextDataFormat.Text)
            Else
                Colar = Clipboard.GetText(TextDataFormat.UnicodeText)
            End If
        Catch ex As Runtime.Serialization.SerializationException
            Exit Sub
        End Try
        ' Bullet characters copied from formatted documents become "- " so the pasted text stays
        ' plain.
        Colar = Colar.Replace("•", "- ").Replace("◦", "- ")
        ' Each tab is widened to TabSize copies of the indent character, which is a tab when
        ' TabCharTab is set and a space otherwise. For example, with TabSize 4 and TabCharTab off,
        ' one tab becomes four spaces.
        Colar = Colar.Replace(vbTab, StrDup(My.Settings.TabSize, CStr(IIf(My.Settings.TabCharTab, vbTab, " "))))
        TextoCorrente.SelectedText = Colar
        ' Marks the document as changed so the status bar and save logic treat it as modified.
        TextoCorrente.Modified = True
        SetStatus("Colar", False)
    End Sub

    ''' <summary>
    ''' The copy is placed in the try block because Clipboard.SetText throws on an empty string, so
    ''' copying with nothing selected silently does nothing.
    ''' </summary>
    Private Sub CopiarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiarToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub
        Try
            If TypeOf ActiveControl Is ComboBox Then
                Clipboard.SetText(CType(ActiveControl, ComboBox).SelectedText)
            Else
                Clipboard.SetText(TextoCorrente.SelectedText)
                SetStatus("Copiar", False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Cut copies first and only then clears the selection, so a failed copy throws before the text
    ''' is removed and the editor is left unchanged.
    ''' </summary>
    Public Sub RecortarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecortarToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub
        Try
            If TypeOf ActiveControl Is ComboBox Then
                Clipboard.SetText(CType(ActiveControl, ComboBox).SelectedText)
                CType(ActiveControl, ComboBox).SelectedText = ""
            Else
                Clipboard.SetText(TextoCorrente.SelectedText)
                TextoCorrente.SelectedText = ""
                TextoCorrente.Modified = True
                SetStatus("Recortar", False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Select all applies to a focused ComboBox's own text; otherwise it selects the whole current
    ''' document.
    ''' </summary>
    Private Sub SelecionarTudoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelecionarTudoToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub
        If TypeOf ActiveControl Is ComboBox Then
            CType(ActiveControl, ComboBox).SelectAll()
            Exit Sub
        End If
        TextoCorrente.SelectAll()
        SetStatus("Selecionar tudo", False)
    End Sub

    ''' <summary>
    ''' Undo ignores ComboBoxes and previews. Drawing of the window is frozen with LockWindowUpdate
    ''' during the change and released with 0 at the end, so the text swap does not flicker.
    ''' </summary>
    Private Sub DesfazerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesfazerToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub
        If TypeOf ActiveControl Is ComboBox Then Exit Sub
        LockWindowUpdate(Handle)
        ' A text tool's own undo comes first: under Mono the RichTextBox undoes only part of a
        ' replaced selection. It is dropped once a later edit changed the text it left.
        If ManualRedo <> "" And TextoCorrente.Text <> ManualRedo Then ManualUndo = ""
        ' The RichTextBox's own undo is used only when no manual snapshot is pending. Afterwards
        ' the view scrolls only if the caret ended up outside the visible area.
        If TextoCorrente.CanUndo And ManualUndo = "" Then
            TextoCorrente.Undo()
            If Not TextoCorrente.ClientRectangle.Contains(TextoCorrente.GetPositionFromCharIndex(TextoCorrente.SelectionStart)) Then TextoCorrente.ScrollToCaret()
            TextoCorrente.Modified = True
            SetStatus("Desfazer", False)
        ElseIf ManualUndo <> "" Then 'Compatibilidade com WordWrap ativo na opção de desfazer (útil para usuários de bloco de notas)
            ' The current text and caret are saved as the redo state before the snapshot is
            ' restored. The check above compares against this saved text to tell whether a later
            ' edit has happened.
            ManualRedo = TextoCorrente.Text
            ManualRedoPos = TextoCorrente.SelectionStart
            TextoCorrente.Text = ManualUndo
            TextoCorrente.SelectionStart = ManualUndoPos
            TextoCorrente.SelectionLength = 0
            If Not TextoCorrente.ClientRectangle.Contains(TextoCorrente.GetPositionFromCharIndex(TextoCorrente.SelectionStart)) Then TextoCorrente.ScrollToCaret()
            TextoCorrente.Modified = True
            ' A manual snapshot is used once: clearing it lets the next undo fall back to the
            ' RichTextBox's own undo.
            ManualUndo = ""
            ManualUndoPos = 0
            SetStatus("Desfazer", False)
        Else
            SetStatus("Nada a desfazer", False)
        End If
        LockWindowUpdate(0)
    End Sub
#End Region

#Region " HTML "

    ''' <summary>
    ''' Each HTML command passes a tag name to ProcessaComando and then reports the action in the
    ''' status bar. Tags that wrap content, such as b, p and h1, pass True as the second argument,
    ''' while br and hr pass False.
    ''' </summary>
    Private Sub NegritoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NegritoToolStripMenuItem.Click
        ProcessaComando("b", True, False, True)
        SetStatus("Negrito", False)
    End Sub

    ''' <summary>
    ''' Toolbar buttons reuse their menu handlers so both paths insert the same tag and report the
    ''' same status.
    ''' </summary>
    Private Sub BotaoNegrito_Click(sender As Object, e As EventArgs) Handles BotaoNegrito.Click
        NegritoToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ItálicoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItálicoToolStripMenuItem.Click
        ProcessaComando("i", True, False, True)
        SetStatus("Itálico", False)
    End Sub

    Private Sub BotaoItalico_Click(sender As Object, e As EventArgs) Handles BotaoItalico.Click
        ItálicoToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub SublinhadoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SublinhadoToolStripMenuItem.Click
        ProcessaComando("u", True, False, True)
        SetStatus("Sublinhado", False)
    End Sub

    Private Sub BotaoSublinhado_Click(sender As Object, e As EventArgs) Handles BotaoSublinhado.Click
        SublinhadoToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub CentralizadoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CentralizadoToolStripMenuItem.Click
        ProcessaComando("center", True, False, True)
        SetStatus("Centralizado", False)
    End Sub

    Private Sub BotaoCentralizado_Click(sender As Object, e As EventArgs) Handles BotaoCentralizado.Click
        CentralizadoToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub QuebraDeLinhaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuebraDeLinhaToolStripMenuItem.Click
        ProcessaComando("br", False, False, True)
        SetStatus("Quebra de linha", False)
    End Sub

    Private Sub BotaoBR_Click(sender As Object, e As EventArgs) Handles BotaoBR.Click
        QuebraDeLinhaToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ParágrafoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ParágrafoToolStripMenuItem.Click
        ProcessaComando("p", True, False, True)
        SetStatus("Parágrafo", False)
    End Sub

    Private Sub BotaoParagrafo_Click(sender As Object, e As EventArgs) Handles BotaoParagrafo.Click
        ParágrafoToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub BarraHorizontalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BarraHorizontalToolStripMenuItem.Click
        ProcessaComando("hr", False, False, True)
        SetStatus("Barra horizontal", False)
    End Sub

    Private Sub BotaoHR_Click(sender As Object, e As EventArgs) Handles BotaoHR.Click
        BarraHorizontalToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub SobrescritoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SobrescritoToolStripMenuItem.Click
        ProcessaComando("sup", True, False, True)
        SetStatus("Sobrescrito", False)
    End Sub

    Private Sub SubscritoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SubscritoToolStripMenuItem.Click
        ProcessaComando("sub", True, False, True)
        SetStatus("Subscrito", False)
    End Sub

    Private Sub PréformatadoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PréformatadoToolStripMenuItem.Click
        ProcessaComando("pre", True, False, True)
        SetStatus("Pré-formatado", False)
    End Sub

    Private Sub Header1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Header1ToolStripMenuItem.Click
        ProcessaComando("h1", True, False, True)
        SetStatus("Header 1", False)
    End Sub

    Private Sub Header2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Header2ToolStripMenuItem.Click
        ProcessaComando("h2", True, False, True)
        SetStatus("Header 2", False)
    End Sub

    Private Sub Header3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Header3ToolStripMenuItem.Click
        ProcessaComando("h3", True, False, True)
        SetStatus("Header 3", False)
    End Sub

    Private Sub Header4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Header4ToolStripMenuItem.Click
        ProcessaComando("h4", True, False, True)
        SetStatus("Header 4", False)
    End Sub

    Private Sub Header5ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Header5ToolStripMenuItem.Click
        ProcessaComando("h5", True, False, True)
        SetStatus("Header 5", False)
    End Sub

    Private Sub Header6ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Header6ToolStripMenuItem.Click
        ProcessaComando("h6", True, False, True)
        SetStatus("Header 6", False)
    End Sub

    Private Sub PontuadaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PontuadaToolStripMenuItem.Click
        ProcessaComando("ul", True, False, True)
        SetStatus("Lista pontuada", False)
    End Sub

    Private Sub NumeradaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NumeradaToolStripMenuItem.Click
        ProcessaComando("ol", True, False, True)
        SetStatus("Lista numerada", False)
    End Sub

    Private Sub ItemDeListaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemDeListaToolStripMenuItem.Click
        ProcessaComando("li", True, False, True)
        SetStatus("Item de lista", False)
    End Sub

    ''' <summary>
    ''' Despite its name, this item inserts a table tag and reports "Tabela".
    ''' </summary>
    Private Sub DefiniçãoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefiniçãoToolStripMenuItem.Click
        ProcessaComando("table", True, False, True)
        SetStatus("Tabela", False)
    End Sub

    Private Sub BotaoTabela_Click(sender As Object, e As EventArgs) Handles BotaoTabela.Click
        DefiniçãoToolStripMenuItem_Click(sender, e)
    End Sub

#End Region

End Class
