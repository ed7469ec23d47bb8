' Runs the form's web preview and a set of smaller menu and toolbar actions. The preview button
' and menu item share one path. For the current document, that path either reuses the preview tab
' named after the document id or creates a new tab hosting a WebView2. Either way, the address
' comes from AnalisaURLPreview, which saves unsaved text to a temp file, maps project paths to the
' project URL, applies canonical and meta overrides, and may start a local PHP server. Preview
' tabs and browsers are tied to their document by name, which the source-change handler parses
' back. A right-click on the active preview tab opens a resolution menu whose item texts carry the
' sizes that MudaWebRes reads.
Imports System.IO
Imports System.IO.Packaging
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports SkiaSharp
Imports Ude
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Web.WebView2.WinForms
Imports Microsoft.Win32

Partial Public Class Principal
    Inherits System.Windows.Forms.Form

#Region "Preview Interno"

#Region "Criação do Navegador"
    Private Sub PreviewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PreviewToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub 'Sai se não houver documento aberto
        ' Only acts when the selected tab is not itself a preview, so pressing preview on a
        ' preview tab does nothing.
        If Not TabWeb() Then 'Se não for o Preview, cria o Preview. Muda para ele se já houver.
            Dim meuDoc As Integer = IDTabAtual()
            Dim NavOK As Boolean = True
            ' A document with no temp copy is saved first through the save handler, so that it has
            ' a path the browser can load.
            If Not TempCaminho.ContainsKey(meuDoc) Then 'Checa se documento pode ser visualizado no navegador
                SalvarToolStripMenuItem_Click(sender, e)
            End If
            Try 'Tenta mudar para a aba de Preview, caso exista
                ' SelectTab throws when no tab has this name, so the exception doubles as the test
                ' for whether a preview tab already exists for this document.
                Tabs.SelectTab("TabWeb" & meuDoc)
            Catch ex As Exception
                NavOK = False
            End Try
            If NavOK Then 'Atualiza o wabrowser aberto, caso não exista carrega o arquivo salvo
                Try
                    ' The WebView2 is always the first control of a preview tab, as the creation
                    ' branch below adds it.
                    Dim meuWebBrowser As WebView2 = Tabs.TabPages("TabWeb" & meuDoc).Controls(0)
                    ' Edited text is written to the temp file (UTF-8 without a byte order mark)
                    ' before navigating, so the browser reloads the current text rather than the
                    ' last saved copy.
                    If TempCaminho.ContainsKey(meuDoc) And TextoCorrente.Modified Then
                        My.Computer.FileSystem.WriteAllText(TempCaminho(meuDoc), TextoCorrente.Text, False, New System.Text.UTF8Encoding(False))
                    End If
                    meuWebBrowser.CoreWebView2.Navigate(AnalisaURLPreview(meuDoc)) 'Navega para o usrl criada
                Catch ex As Exception
                    If MsgBox("Ocorreu um erro ao carregar o navegador interno. Geralmente isso ocorre quando você não tem instalado o WebView2. Você pode instalá-lo (Windows 10 ou superior) ou, ao invés de usar o Preview (F12), salvar (F5) e visualizar o arquivo em seu navegador, alternando entre as janelas (Shift+F12)." & vbNewLine & vbNewLine & "Deseja baixar o instalador do WebView2?", vbYesNo + vbCritical + vbDefaultButton2, "Preview") = MsgBoxResult.Yes Then
                        URLOpen("https://go.microsoft.com/fwlink/p/?LinkId=2124703")
                    End If
                End Try
            Else 'Cria o WebOwner e o Preview
                Try 'Tenta adicionar mais uma aba
                    ' An overflowing tab counter lands in the Catch and stops preview creation
                    ' before any tab is inserted.
                    TabCounter += 1
                Catch ex As Exception
                    MsgBox("Limite de abas excedido.", vbCritical, "Erro")
                    Exit Sub
                End Try
                Try
                    Dim webBrowser As New WebView2()
                    Dim novaAba As New TabPage()
                    ' The preview tab is inserted right after the document's tab, so each preview
                    ' sits beside its source.
                    Tabs.TabPages.Insert(Tabs.SelectedIndex + 1, novaAba)
                    novaAba.Controls.AddRange(New Control() {webBrowser})
                    ' The tab name "TabWeb" plus the id is how the reuse branch above and
                    ' AnalisaURLPreview find this tab again.
                    novaAba.Name = "TabWeb" & meuDoc
                    novaAba.Text = "👁 Web " & meuDoc
                    novaAba.ToolTipText = DocCaminho(meuDoc)
                    Tabs.SelectedTab = novaAba
                    ' The "Web" prefix is exactly three characters, which WebWinSourceChanged
                    ' strips to recover the document id.
                    webBrowser.Name = "Web" & meuDoc
                    webBrowser.Dock = DockStyle.Fill
                    webBrowser.AllowExternalDrop = False
                    ' Setting Source starts the first navigation. The address is built by
                    ' AnalisaURLPreview, which also renames this tab to the file name for saved
                    ' documents.
                    webBrowser.Source = New Uri(AnalisaURLPreview(meuDoc))
                    AddHandler webBrowser.SourceChanged, AddressOf WebWinSourceChanged
                    'Muda o nome do arquivo na barra de status caso seja uma URL externa (fora do trecho do projeto)
                    If DocCaminho.ContainsKey(meuDoc) Then
                        StatusNomeArquivo.ForeColor = SystemColors.GrayText
                        StatusNomeArquivo.Text = "Preview do documento " & IIf(DocCaminho(meuDoc) = "", meuDoc, DocCaminho(meuDoc))
                        ' A non-file source means the page came from a server or an override URL,
                        ' so the actual address is appended to the status text.
                        If webBrowser.Source.IsFile = False Then
                            StatusNomeArquivo.Text &= ", no caminho " & webBrowser.Source.ToString
                        End If
                    End If
                Catch ex As Exception
                    If MsgBox("Ocorreu um erro ao carregar o navegador interno. Geralmente isso ocorre quando você não tem instalado o WebView2. Você pode instalá-lo (Windows 10 ou superior) ou, ao invés de usar o Preview (F12), salvar (F5) e visualizar o arquivo em seu navegador, alternando entre as janelas (Shift+F12)." & vbNewLine & vbNewLine & "Deseja baixar o instalador do WebView2?", vbYesNo + vbCritical + vbDefaultButton2, "Preview") = MsgBoxResult.Yes Then
                        URLOpen("https://go.microsoft.com/fwlink/p/?LinkId=2124703")
                    End If
                End Try
                SetStatus("Preview do documento", False)
            End If
        End If
    End Sub

    Private Sub WebWinSourceChanged(sender As Object, e As CoreWebView2SourceChangedEventArgs)
        Dim webBrowser As WebView2 = CType(sender, WebView2)
        ' Recovers the document id from the browser name, for example "Web12" gives 12. A rename
        ' that changes the prefix length would break this parse.
        Dim meuDoc As Integer = CInt(webBrowser.Name.Substring(3))
        'Muda o nome do arquivo na barra de status caso seja uma URL externa (fora do trecho do projeto)
        StatusNomeArquivo.ForeColor = SystemColors.GrayText
        ' An unsaved document has an empty path, so the status falls back to showing its numeric
        ' id.
        StatusNomeArquivo.Text = "Preview do documento " & IIf(DocCaminho(meuDoc) = "", meuDoc, DocCaminho(meuDoc))
        If webBrowser.Source.IsFile = False Then
            StatusNomeArquivo.Text &= ", no caminho " & webBrowser.Source.ToString
        End If
    End Sub

#End Region

#Region "URL do Preview"
    ''' <summary>
    ''' Builds the address the preview loads, in fixed order: base file path, project URL mapping,
    ''' canonical link, privobex-url meta, optional PHP server, then slash cleanup. Each later step
    ''' can replace the result of an earlier one.
    ''' </summary>
    Private Function AnalisaURLPreview(meuDoc As Integer) As String
        Dim urlUsar As String
        Dim custom As Boolean = False
        ' Unsaved documents have no path, so they are previewed from a temp HTML file under the
        ' data folder, named after the current timestamp.
        If DocCaminho(meuDoc) = "" Then
            If Not TempCaminho.ContainsKey(meuDoc) Then
                TempCaminho(meuDoc) = CaminhoDados & "Temp\" & Now.ToString("yyyyMMdd-HHmmss") & ".html"
                My.Computer.FileSystem.WriteAllText(TempCaminho(meuDoc), TextoCorrente.Text, False, New System.Text.UTF8Encoding(False))
            End If
            ' Rewrites the temp file on every call while the editor is marked modified, so the
            ' preview matches the text.
            If TextoCorrente.Modified Then My.Computer.FileSystem.WriteAllText(TempCaminho(meuDoc), TextoCorrente.Text, False, New System.Text.UTF8Encoding(False))
            urlUsar = TempCaminho(meuDoc)
        Else
            urlUsar = DocCaminho(meuDoc)
            ' For saved documents, an existing preview tab is retitled with the file name instead
            ' of the numeric id.
            If Tabs.TabPages("TabWeb" & meuDoc) IsNot Nothing Then Tabs.TabPages("TabWeb" & meuDoc).Text = "👁 " & Path.GetFileName(urlUsar)
        End If
        If ProjetoURL <> "" Then
            If urlUsar.IndexOf(ProjetoCaminho, StringComparison.CurrentCulture) >= 0 Then
                urlUsar = ProjetoURL & urlUsar.Replace(ProjetoCaminho, "").Replace("\", "/")
                ' Any mapped or overridden address sets custom, which later stops the PHP server
                ' from being started.
                custom = True
            End If
        End If
        ' The first match locates a canonical link tag. The second match then extracts only the
        ' quoted HREF value from it.
        Dim matches As Match = Regex.Match(TextoCorrente.Text, "<LINK(.*)REL=""canonical""(.*)HREF=""(.*)""(.*)>", RegexOptions.IgnoreCase)
        If matches IsNot Match.Empty Then 'Há um canonical 
            matches = Regex.Match(matches.Value, "HREF=""([^""]*)""", RegexOptions.IgnoreCase)
            ' Only an absolute, well-formed URI replaces the address; a relative or broken href is
            ' ignored.
            If Uri.IsWellFormedUriString(matches.Groups(1).ToString.Trim, UriKind.Absolute) Then 'Checa se é uma URL válida
                urlUsar = matches.Groups(1).ToString.Trim
                custom = True
            End If
        End If
        ' Checked after the canonical link, so a valid privobex-url meta overrides it.
        matches = Regex.Match(TextoCorrente.Text, "<META(.*)NAME=""privobex-url""(.*)CONTENT=""(.*)"">", RegexOptions.IgnoreCase)
        If matches IsNot Match.Empty Then
            matches = Regex.Match(matches.Value, "CONTENT=""([^""]*)""", RegexOptions.IgnoreCase)
            If Uri.IsWellFormedUriString(matches.Groups(1).ToString.Trim, UriKind.Absolute) Then 'Checa se é uma URL válida
                urlUsar = matches.Groups(1).ToString.Trim
                custom = True
            End If
        End If
        ' The local PHP server is used only when the bundled executable exists, no custom address
        ' was chosen, and the target is a local file ending in exactly ".php" (case-sensitive).
        If File.Exists(CaminhoPrograma & "PHP\PrivoBex6-php.exe") And custom = False Then 'Checa se há uma URL customizada
            If New Uri(urlUsar).IsFile Then
                If Path.GetExtension(urlUsar) = ".php" Then
                    Try
                        ' Every running instance of the bundled PHP executable is killed first, so
                        ' the fixed port is free for a server rooted at this file's folder.
                        Dim killNode = Process.GetProcessesByName("PrivoBex6-php")
                        For node = 0 To killNode.Length - 1
                            killNode(node).Kill()
                        Next
                        Dim php As New Process()
                        php.StartInfo.FileName = CaminhoPrograma & "PHP\PrivoBex6-php.exe"
                        php.StartInfo.Arguments = "-S 127.0.0.1:57680"
                        php.StartInfo.UseShellExecute = False
                        php.StartInfo.CreateNoWindow = True
                        ' The server serves the file's own folder, so only the file name is
                        ' appended to the local address.
                        php.StartInfo.WorkingDirectory = Path.GetDirectoryName(urlUsar)
                        php.Start()
                        urlUsar = "http://127.0.0.1:57680/" & Path.GetFileName(urlUsar)
                    Catch ex As Exception
                    End Try
                End If
            End If
        End If
        ' A network path keeps its leading double backslash.
        urlUsar = IIf(urlUsar.StartsWith("\\"), "\", "") & urlUsar.Replace("://", "<DPBB>").Replace("//", "/").Replace("\\", "\").Replace("<DPBB>", "://") 'remove pastas
        Return urlUsar
    End Function

#End Region

#Region "Botões"
    Private Sub BotaoPreview_Click(sender As Object, e As EventArgs) Handles BotaoPreview.Click
        ' The toolbar button runs exactly the same path as the preview menu item.
        PreviewToolStripMenuItem_Click(sender, e)
    End Sub
#End Region

#End Region

#Region "Menu de Resoluções"

    'Mostra a menu de resoluções
    Private Sub Tabs_MouseUp(sender As Object, e As MouseEventArgs) Handles Tabs.MouseUp
        If e.Button = MouseButtons.Right Then
            Dim selectedTab As TabPage = Nothing
            ' Hit-tests each tab's header rectangle to find which tab was right-clicked.
            For tb As Integer = 0 To Tabs.TabCount - 1
                If Tabs.GetTabRect(tb).Contains(New Point(e.X, e.Y)) Then selectedTab = Tabs.TabPages(tb)
            Next
            ' The resolution menu opens only for a right-click on the tab that is already
            ' selected, and only when that tab is a preview.
            If selectedTab IsNot Nothing AndAlso (selectedTab.Name = Tabs.SelectedTab.Name And TabWeb()) Then
                MenuResolucao.Show(Tabs, e.X, e.Y)
            End If
        End If
    End Sub

    'Volta ao normal
    Private Sub TelaCheiaToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If Not TabWeb() Then Exit Sub
        Dim meuWebBrowser As Control
        meuWebBrowser = Tabs.SelectedTab.Controls(0)
        ' Docking back to Fill undoes the fixed size and centering set by MudaWebRes, and clearing
        ' Tag drops the stored resolution.
        meuWebBrowser.Dock = DockStyle.Fill
        meuWebBrowser.Tag = Nothing
        SetStatus("Visualizando no tamanho máximo", False)
    End Sub

    'Muda tamanho
    Private Sub MudaWebRes(sender As Object, e As EventArgs)
        If Tabs.SelectedTab Is Nothing Then Exit Sub 'Sai se não houver documento aberto
        If Not TabWeb() Then Exit Sub
        ' The sender's text is the menu item caption, split on spaces. "Resolução 1920 x 1080 (FHD
        ' 16:9)" gives width "1920" at index 1 and height "1080" at index 3. Any caption must keep
        ' this word layout.
        Dim tagConfig() As String = sender.ToString.Split(" ")
        Dim meuWebBrowser As WebView2 = Tabs.SelectedTab.Controls(0)
        ' Undocking is required; otherwise the explicit width, height and position below would be
        ' overridden by Fill.
        meuWebBrowser.Dock = DockStyle.None
        meuWebBrowser.Width = tagConfig(1)
        meuWebBrowser.Top = 0
        ' Centers the browser horizontally. With a 2000 pixel display width and a 1280 width, Left
        ' is 1000 - 640 = 360.
        meuWebBrowser.Left = (Tabs.DisplayRectangle.Width / 2) - (CInt(tagConfig(1)) / 2)
        ' The parsed caption is kept in Tag, while TelaCheia clears it when returning to full
        ' size.
        meuWebBrowser.Tag = tagConfig
        ' When the full-height setting is on, only the width follows the chosen resolution, and
        ' the height fills the tab area.
        If My.Settings.WebResFullHeight Then
            meuWebBrowser.Height = Tabs.DisplayRectangle.Height
        Else
            meuWebBrowser.Height = tagConfig(3)
        End If
        ' The dark background marks the area around the resized browser.
        Tabs.SelectedTab.BackColor = Color.DarkGray
        SetStatus("Visualizando em " & sender.ToString, False)
    End Sub

    'Monta menu de resuloções
    Private Sub AjustaContextMenu()
        ' Desktop sizes are offered only when strictly smaller than the tab display area, in both
        ' width and height, so the chosen size always fits.
        If Tabs.DisplayRectangle.Width > 3840 And Tabs.DisplayRectangle.Height > 2160 Then
            MenuResolucao.Items.Add("Resolução 3840 x 2160 (4K UHD 16:9)", Nothing, AddressOf MudaWebRes)
        End If
        If Tabs.DisplayRectangle.Width > 2560 And Tabs.DisplayRectangle.Height > 1600 Then
            MenuResolucao.Items.Add("Resolução 2560 x 1600 (WQXGA 16:9)", Nothing, AddressOf MudaWebRes)
        End If
        If Tabs.DisplayRectangle.Width > 2560 And Tabs.DisplayRectangle.Height > 1440 Then
            MenuResolucao.Items.Add("Resolução 2560 x 1440 (QHD 16:9)", Nothing, AddressOf MudaWebRes)
        End If
        If Tabs.DisplayRectangle.Width > 1920 And Tabs.DisplayRectangle.Height > 1080 Then
            MenuResolucao.Items.Add("Resolução 1920 x 1080 (FHD 16:9)", Nothing, AddressOf MudaWebRes)
        End If
        If Tabs.DisplayRectangle.Width > 1600 And Tabs.DisplayRectangle.Height > 1200 Then
            MenuResolucao.Items.Add("Resolução 1600 x 1200 (UXGA 4:3)", Nothing, AddressOf MudaWebRes)
        End If
        If Tabs.DisplayRectangle.Width > 1600 And Tabs.DisplayRectangle.Height > 900 Then
            MenuResolucao.Items.Add("Resolução 1600 x 900 (HD+ 16:9)", Nothing, AddressOf MudaWebRes)
        End If
        If Tabs.DisplayRectangle.Width > 1360 And Tabs.DisplayRectangle.Height > 768 Then
            MenuResolucao.Items.Add("Resolução 1360 x 768 (HD 16:9)", Nothing, AddressOf MudaWebRes)
        End If
        If Tabs.DisplayRectangle.Width > 1280 And Tabs.DisplayRectangle.Height > 720 Then
            MenuResolucao.Items.Add("Resolução 1280 x 720 (WXGA 16:9)", Nothing, AddressOf MudaWebRes)
        End If
        If Tabs.DisplayRectangle.Width > 1024 And Tabs.DisplayRectangle.Height > 768 Then
            MenuResolucao.Items.Add("Resolução 1024 x 768 (XGA 4:3)", Nothing, AddressOf MudaWebRes)
        End If
        MenuResolucao.Items.Add("Resolução 800 x 600 (SVGA 4:3)", Nothing, AddressOf MudaWebRes)
        MenuResolucao.Items.Add("Resolução 640 x 480 (VGA 4:3)", Nothing, AddressOf MudaWebRes)
        ' A "-" caption is turned into a separator by the ToolStrip item collection.
        MenuResolucao.Items.Add("-")
        MenuResolucao.Items.Add("Mobile 480 x 853 (Vários Android)", Nothing, AddressOf MudaWebRes)
        MenuResolucao.Items.Add("Mobile 412 x 732 (Google/Nexus)", Nothing, AddressOf MudaWebRes)
        MenuResolucao.Items.Add("Mobile 360 x 800 (Vários Android)", Nothing, AddressOf MudaWebRes)
        MenuResolucao.Items.Add("Mobile 320 x 740 (Androids antigos)", Nothing, AddressOf MudaWebRes)
        MenuResolucao.Items.Add("-")
        ' Only the iPad entry among the mobile sizes is conditional, as its 1024 height may not
        ' fit; the phone sizes are always listed.
        If Tabs.DisplayRectangle.Width > 768 And Tabs.DisplayRectangle.Height > 1024 Then
            MenuResolucao.Items.Add("Mobile 768 x 1024 (iPad Mini)", Nothing, AddressOf MudaWebRes)
        End If
        MenuResolucao.Items.Add("Mobile 393 x 852 (iPhone 15)", Nothing, AddressOf MudaWebRes)
        MenuResolucao.Items.Add("Mobile 390 x 844 (iPhone 12-14)", Nothing, AddressOf MudaWebRes)
        MenuResolucao.Items.Add("Mobile 414 x 896 (iPhone 11)", Nothing, AddressOf MudaWebRes)
        MenuResolucao.Items.Add("Mobile 375 x 812 (iPhone X)", Nothing, AddressOf MudaWebRes)
        MenuResolucao.Items.Add("Mobile 375 x 667 (iPhone 6-8)", Nothing, AddressOf MudaWebRes)
        MenuResolucao.Items.Add("Mobile 320 x 568 (iPhone 5)", Nothing, AddressOf MudaWebRes)
    End Sub

    'Usar altura máxima
    Private Sub UsarAlturaMáximaToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim thisMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' Flips the checkmark and the saved setting together, so the menu always mirrors
        ' MudaWebRes's height choice.
        If My.Settings.WebResFullHeight Then
            thisMenu.Checked = False
            My.Settings.WebResFullHeight = False
        Else
            thisMenu.Checked = True
            My.Settings.WebResFullHeight = True
        End If
        ' Reruns the form's resize logic so the new height setting is applied right away.
        Principal_Resize(sender, e)
    End Sub

#End Region

#Region "Templates"
    Private Sub AdministrarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdministrarToolStripMenuItem.Click
        Dim templ = New Templates()
        ' The dialog is modal, so templates are reloaded only after it closes and picks up any
        ' edits made in it.
        templ.ShowDialog()
        TemplatesReload()
    End Sub
#End Region

#Region "Menu Ajuda"
    Private Sub CanIUseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CanIUseToolStripMenuItem.Click
        URLOpen("https://caniuse.com/")
    End Sub
#End Region

#Region "Preferências"
    Private Sub PreferênciasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PreferênciasToolStripMenuItem.Click
        Dim config As New Config
        config.ShowDialog()
        Exit Sub
    End Sub
#End Region

#Region "Icone na Notificação"
    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        ' A double-click on the tray icon toggles between minimized and maximized; it never
        ' restores to the normal window size.
        If WindowState = FormWindowState.Minimized Then
            WindowState = FormWindowState.Maximized
        Else
            WindowState = FormWindowState.Minimized
        End If
    End Sub
#End Region

#Region "Rich Text"
    Private Sub MarqueeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarqueeToolStripMenuItem.Click
        ProcessaComando("marquee", True, False, True)
        SetStatus("Texto rolante", False)
    End Sub
#End Region

#Region "Placeholders"
    Private Sub LoremIpsumToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoremIpsumToolStripMenuItem.Click
        URLOpen("https://www.lipsum.com/")
    End Sub

    Private Sub ComboProcurar_TextChanged(sender As Object, e As EventArgs) Handles ComboProcurar.TextChanged
        ' Any change to the search text clears the replacement field.
        ComboSubstituir.Text = ""
    End Sub
#End Region

#Region "Menu Dados"
    Private Sub W3SchoolsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles W3SchoolsToolStripMenuItem.Click
        URLOpen("https://www.w3schools.com/html/")
    End Sub
#End Region

#Region "Barra de Procura"

    Private Sub ButProcurar_Click(sender As Object, e As EventArgs) Handles ButProcurar.Click
        If ComboProcurar.Text <> "" Then
            ProcurarAdd(False)
            Dim caminho As Integer
            Dim meuEvento As StringComparison = StringComparison.OrdinalIgnoreCase
            ' The case mode comes from the toggle button's caption, which ProcurarCaso_Click
            ' switches between exactly these two texts.
            If ProcurarCaso.Text = "Caso sensitivo" Then meuEvento = StringComparison.Ordinal
            ' Searches from the end of the current selection, so repeated clicks step through
            ' successive matches.
            caminho = TextoCorrente.Text.IndexOf(ComboProcurar.Text, TextoCorrente.SelectionStart + TextoCorrente.SelectionLength, meuEvento)
            ' Wraps to the start when nothing follows. In "abab", searching "ab" with "ab"
            ' selected at 2 finds nothing after 4, then wraps to 0.
            If caminho = -1 Then caminho = TextoCorrente.Text.IndexOf(ComboProcurar.Text, 0, meuEvento)
            If caminho > -1 Then
                ' Sends a fixed window message to the editor before the new selection is set.
                SendMessage(TextoCorrente.Handle, 276, CType(6, IntPtr), IntPtr.Zero)
                TextoCorrente.SelectionStart = caminho
                TextoCorrente.SelectionLength = ComboProcurar.Text.Length
                ' Refreshes the position display after the caret moves.
                UpPosicao()
                SetStatus("Encontrado na posição " & caminho, False)
            Else
                SetStatus("Nenhuma outra ocorrência", False)
            End If
        End If
    End Sub

#End Region

#Region "Atualização do PrivoBex6"
    Private Sub AtualizarPrivoBex_Click(sender As Object, e As EventArgs) Handles AtualizarPrivoBex.Click
        URLOpen("https://www.editor-web.example/download/")
    End Sub

    Private Sub PastaDeArquivosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PastaDeArquivosToolStripMenuItem.Click
        URLOpen(CaminhoDados)
    End Sub

    Private Sub PastaDeConfiguraçõesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PastaDeConfiguraçõesToolStripMenuItem.Click
        URLOpen(Path.GetDirectoryName(CaminhoUserConfig))
    End Sub

#End Region

#Region "PreviewExterno"

#Region "Achar Navegador Padrão"
    Public Shared Function GetDefaultBrowserPath() As String
        Try
            ' Reads the default command registered for the HTTP protocol, opened read-only.
            Dim key As RegistryKey = Registry.ClassesRoot.OpenSubKey("HTTP\shell\open\command", False)
            If key IsNot Nothing Then
                ' A missing default value makes ToString throw, which the Catch turns into
                ' Nothing.
                Dim comando As String = key.GetValue(Nothing).ToString()
                key.Close()
                If Not String.IsNullOrEmpty(comando) Then
                    ' Takes the text between the first pair of quotes. For "\"C:\Apps\b.exe\" --
                    ' \"%1\"" the result is C:\Apps\b.exe. An unquoted command gives start 0, so
                    ' Nothing is returned.
                    Dim start As Integer = comando.IndexOf("""") + 1
                    Dim [end] As Integer = comando.IndexOf("""", start)

                    If start > 0 AndAlso [end] > 0 Then
                        Return comando.Substring(start, [end] - start)
                    End If
                End If
            End If
        Catch
            Return Nothing
        End Try

        Return Nothing
    End Function
#End Region

    Private Sub PreviewexternoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PreviewexternoToolStripMenuItem.Click
        ' External preview is skipped on a preview tab, since that tab is not a document.
        If Tabs.SelectedTab Is Nothing OrElse TabWeb() Then Exit Sub
        Dim browserPath = GetDefaultBrowserPath()
        ' Uses the same address as the internal preview, so unsaved text is written to its temp
        ' file and a PHP server may be started here too.
        Dim filePath As String = AnalisaURLPreview(IDTabAtual())

        If browserPath IsNot Nothing Then
            Try
                ' Using Process.Start for an external process, not for the file
                Process.Start(New ProcessStartInfo With {
                              .UseShellExecute = True,
                              .FileName = browserPath,
                              .Arguments = """" & filePath & """"
                              })
            Catch ex As Exception
                ' If the browser cannot be launched, or none was found in the registry, the
                ' address is handed to URLOpen instead.
                URLOpen(filePath)
            End Try
        Else
            URLOpen(filePath)
        End If
        SetStatus("Preview externo", False)
    End Sub


#End Region

#Region "Correções e Mensagens"

    Private Sub StyleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StyleToolStripMenuItem.Click
        ' Inserts the attribute name followed by =" and passes the closing quote separately. The
        ' same pattern is used for class and id below.
        NovoTextoKeyIns(ComandoMaiusculo("style") & "=""", """", Nothing, 0)
    End Sub

    Private Sub ClassToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClassToolStripMenuItem.Click
        NovoTextoKeyIns(ComandoMaiusculo("class") & "=""", """", Nothing, 0)
    End Sub

    Private Sub IdToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IdToolStripMenuItem.Click
        NovoTextoKeyIns(ComandoMaiusculo("id") & "=""", """", Nothing, 0)
    End Sub

    Private Sub ProcurarCaso_Click(sender As Object, e As EventArgs) Handles ProcurarCaso.Click
        ' The caption itself stores the mode; ButProcurar compares against the exact "Caso
        ' sensitivo" text.
        If ProcurarCaso.Text = "Caso insensitivo" Then
            ProcurarCaso.Text = "Caso sensitivo"
            ProcurarCaso.ForeColor = Color.DarkRed
        Else
            ProcurarCaso.Text = "Caso insensitivo"
            ProcurarCaso.ForeColor = Color.Black
        End If
    End Sub

    Private Sub ProcuraRemove_Click(sender As Object, e As EventArgs) Handles ProcuraRemove.Click
        ' Blank or whitespace-only search text is ignored.
        If ComboProcurar.Text.Trim <> "" Then ProcurarAdd(True)
    End Sub
#End Region

#Region "Menu de ferramentas"
    Private Sub ComparadorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ComparadorToolStripMenuItem.Click
        ' The comparison tool is opened as a modal dialog, with Nothing passed to its constructor.
        Dim comparador As New PrivoBex.CompImagens(Nothing)
        comparador.ShowDialog()
    End Sub


    Private Sub ConversorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConversorToolStripMenuItem.Click
        Dim conversor As New PrivoBex.ConvImagens
        conversor.ShowDialog()
    End Sub

#End Region


End Class
