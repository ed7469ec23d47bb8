' Holds part of the main form's code: it lays out web preview tabs on resize, keeps a
' search-and-replace history, opens dropped files and folders, and writes timed zip backups of the
' open text tabs. Search history lives in My.Settings.Procurar as "search<Tab>replacement"
' strings, which ProcurarAdd rewrites and ProcurarReload and the combo handlers read back.
' Replace-all stores whole-text snapshots in ManualUndo/ManualRedo, and the redo handler swaps
' them in. A tab's RichTextBox Tag marks it as Latin-1; ProcessaEncoding sets it and the backup
' reads it to choose the byte encoding.
Imports System.Collections.Specialized
Imports System.IO
Imports System.IO.Packaging
Imports System.Text.Encoding
Imports System.Web
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Web.WebView2
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Web.WebView2.WinForms
Imports Ude

Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only while the form is visible. Each web tab is either filled or given a fixed size and
    ''' centred, then the resolution menu is rebuilt.
    ''' </summary>
    Private Sub Principal_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Me.Visible = True Then
            For Each Page As TabPage In Tabs.TabPages
                If TypeOf Page.Controls(0) Is WebView2 Then
                    Dim WebRes As WebView2 = CType(Page.Controls(0), WebView2)
                    ' The Tag is read only at positions 1 (width) and 3 (height). A tab with no
                    ' Tag always fills the page.
                    Dim myTag As System.Collections.IEnumerable = WebRes.Tag

                    If myTag Is Nothing Then
                        WebRes.Dock = DockStyle.Fill
                    ElseIf CInt(myTag(1)) <= Tabs.DisplayRectangle.Width And CInt(IIf(My.Settings.WebResFullHeight, Tabs.DisplayRectangle.Height, CInt(myTag(3)))) <= Tabs.DisplayRectangle.Height Then
                        WebRes.Dock = DockStyle.None
                        WebRes.Width = CInt(myTag(1))
                        WebRes.Top = 0
                        ' Centres horizontally. For example, with a display width of 1200 and a
                        ' tagged width of 800, Left = 600 - 400 = 200.
                        WebRes.Left = Tabs.DisplayRectangle.Width / 2 - CInt(myTag(1)) / 2
                        If My.Settings.WebResFullHeight Then
                            WebRes.Height = Tabs.DisplayRectangle.Height
                        Else
                            WebRes.Height = CInt(myTag(3))
                        End If
                        If WebRes.Width <= Tabs.DisplayRectangle.Width And WebRes.Height <= Tabs.DisplayRectangle.Height Then
                        Else
                            WebRes.Dock = DockStyle.Fill
                        End If
                    Else
                        WebRes.Dock = DockStyle.Fill
                    End If
                End If
            Next

            ' The menu is rebuilt from scratch on every resize. Item 1 must stay "Usar altura
            ' máxima", because its check mark is synced from the setting at the end.
            MenuResolucao.Items.Clear()
            MenuResolucao.Items.Add("Tela Cheia", My.Resources.preview, AddressOf TelaCheiaToolStripMenuItem_Click)
            MenuResolucao.Items.Add("Usar altura máxima", Nothing, AddressOf UsarAlturaMáximaToolStripMenuItem_Click)
            MenuResolucao.Items.Add("Replicar para todas as abas", Nothing, AddressOf ReplicarConfigWebTab)
            MenuResolucao.Items.Add("-")
            AjustaContextMenu()
            CType(MenuResolucao.Items(1), ToolStripMenuItem).Checked = My.Settings.WebResFullHeight
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected web tab's dock, size, position and Tag onto every other web tab, so
    ''' their later resizes follow the same rule. Those pages are greyed.
    ''' </summary>
    Private Sub ReplicarConfigWebTab(sender As Object, e As EventArgs)
        Dim OrigWeb As WebView2 = Tabs.SelectedTab.Controls(0)
        For Each Page As TabPage In Tabs.TabPages
            If TypeOf Page.Controls(0) Is WebView2 AndAlso Page IsNot Tabs.SelectedTab Then
                Dim DestWeb As Control = Page.Controls(0)
                DestWeb.Dock = OrigWeb.Dock
                DestWeb.Width = OrigWeb.Width
                DestWeb.Height = OrigWeb.Height
                DestWeb.Top = OrigWeb.Top
                DestWeb.Left = OrigWeb.Left
                DestWeb.Tag = OrigWeb.Tag
                Page.BackColor = Color.DarkGray
            End If
        Next
        Module1.SetStatus("Aplicado a todos os previews")
    End Sub

    ''' <summary>
    ''' Rebuilds both combos from the stored history. Every search term is listed. A replacement is
    ''' listed only if it is non-empty and not already listed; the check is exact and
    ''' case-sensitive. An entry without a tab throws on Fragments(1) and is skipped.
    ''' </summary>
    Public Sub ProcurarReload()
        ' Procurar e Substituir
        ComboProcurar.Items.Clear()
        ComboSubstituir.Items.Clear()
        Dim NaoRepetir As New StringCollection()
        Dim strEntry As String
        For Each strEntry In My.Settings.Procurar
            Try
                Dim Fragments As String() = strEntry.Split(vbTab)
                ComboProcurar.Items.Add(Fragments(0))
                ' Impede combos idênticos no Substituir
                If Fragments(1) <> "" And NaoRepetir.IndexOf(Fragments(1)) = -1 Then
                    ComboSubstituir.Items.Add(Fragments(1))
                    NaoRepetir.Add(Fragments(1))
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    Private Sub ComboProcurar_KeyUp(sender As Object, e As KeyEventArgs) Handles ComboProcurar.KeyUp
        If e.KeyValue = Keys.Enter Then
            ButProcurar_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Moves the current search/replace pair to the front of the history, or with Remover only
    ''' drops it. Any older entry with the same search text is removed first, so terms stay unique.
    ''' </summary>
    Public Sub ProcurarAdd(Optional Remover As Boolean = False)
        ' Tabs are stripped because a tab separates the two halves of a stored entry.
        Dim StoreProcure As String = ComboProcurar.Text.Replace(vbTab, "")
        Dim StoreSubstituir As String = ComboSubstituir.Text.Replace(vbTab, "")
        Dim newarray As New StringCollection()
        Dim strEntry As String
        For Each strEntry In My.Settings.Procurar
            Try
                ' Entries with no tab are silently dropped when the list is rewritten.
                If strEntry.IndexOf(vbTab) > -1 Then
                    Dim Fragments As String() = strEntry.Split(vbTab)
                    If Fragments(0) <> StoreProcure Then
                        newarray.Add(strEntry)
                    End If
                End If
            Catch ex As Exception
            End Try
        Next

        ' Adiciona
        If Remover = False Then
            newarray.Insert(0, StoreProcure & vbTab & StoreSubstituir)
        End If
        ' Remove
        If newarray.Count > 50 Then
            For i = 50 To newarray.Count - 1
                newarray.RemoveAt(50)
            Next
        End If

        ' Atualiza listas
        My.Settings.Procurar.Clear()
        My.Settings.Procurar = newarray
        ' Reloading clears the combos' text, so the pair is restored below only when it was added.
        Me.ProcurarReload()

        My.Settings.Save()
        If Remover = False Then
            ' Restaura combos
            ComboProcurar.Text = StoreProcure
            ComboSubstituir.Text = StoreSubstituir
        Else
            ' Limpa combos
            ComboProcurar.Text = ""
            ComboSubstituir.Text = ""
        End If
    End Sub

    Private Sub ButCancelarProcura_Click(sender As Object, e As EventArgs) Handles ProcurarFechar.Click
        ProcuraSubstitui.Hide()
        TextoCorrente.Focus()
    End Sub

    ''' <summary>
    ''' Fills the replacement box from the history entry whose search text matches. If several
    ''' match, the last one wins; with no match it stays empty.
    ''' </summary>
    Private Sub ComboProcurar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboProcurar.SelectedIndexChanged
        ComboSubstituir.Text = ""
        Dim strEntry As String
        For Each strEntry In My.Settings.Procurar
            Try
                Dim Fragments As String() = strEntry.Split(vbTab)
                If ComboProcurar.Text = Fragments(0) Then
                    ComboSubstituir.Text = Fragments(1)
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Shortcuts apply only to text tabs. Escape closes the find panel, and Ctrl+Tab moves to the
    ''' next tab, wrapping from the last back to index 0.
    ''' </summary>
    Private Sub Principal_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If Tabs.SelectedTab IsNot Nothing Then
            If Module1.TabWeb = False Then
                If e.KeyValue = Keys.Escape And ProcuraSubstitui.Visible Then
                    ProcuraSubstitui.Hide()
                    TextoCorrente.Focus()
                End If

                If e.KeyCode = Keys.Tab And e.Control Then
                    If Tabs.SelectedIndex = Tabs.TabCount - 1 Then
                        Tabs.SelectedIndex = 0
                    Else
                        Tabs.SelectedIndex += 1
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces only when the current selection already equals the search text, then runs the
    ''' search again to select the next match. Pressing it repeatedly walks through the text one hit
    ''' at a time.
    ''' </summary>
    Private Sub ButSubstituir_Click(sender As Object, e As EventArgs) Handles ButSubstituir.Click
        If ComboProcurar.Text <> "" Then
            ProcurarAdd(False)

            ' This flag is String.Compare's ignoreCase argument: True ignores case unless the
            ' option reads "Caso sensitivo".
            Dim myComparer As Boolean = True
            If ProcurarCaso.Text = "Caso sensitivo" Then
                myComparer = False
            End If

            If String.Compare(TextoCorrente.SelectedText, ComboProcurar.Text, myComparer) = 0 Then
                TextoCorrente.SelectedText = ComboSubstituir.Text
                TextoCorrente.Modified = True
            End If

            ButProcurar_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, records the pair in history, then replaces every occurrence at once.
    ''' The text before and after is kept in the manual undo/redo snapshots.
    ''' </summary>
    Private Sub ButSubstTodos_Click(sender As Object, e As EventArgs) Handles ButSubstTodos.Click
        If ComboProcurar.Text <> "" Then
            Dim Resp As Integer = MsgBox("Confirma substituir todas as ocorrências do texto?", vbQuestion + vbYesNo + vbDefaultButton2, "Substituir tudo")
            If Resp = vbYes Then
                ProcurarAdd(False)

                Dim myComparer As StringComparison = StringComparison.OrdinalIgnoreCase
                If ProcurarCaso.Text = "Caso sensitivo" Then
                    myComparer = StringComparison.Ordinal
                End If

                ManualUndo = TextoCorrente.Text
                ManualUndoPos = TextoCorrente.SelectionStart
                ' Without case, letters match one by one, ordinally: "ss" never matches "ß".
                TextoCorrente.Text = If(myComparer = StringComparison.Ordinal, Replace(TextoCorrente.Text, ComboProcurar.Text, ComboSubstituir.Text, 1, -1, CompareMethod.Binary), System.Text.RegularExpressions.Regex.Replace(TextoCorrente.Text, System.Text.RegularExpressions.Regex.Escape(ComboProcurar.Text), ComboSubstituir.Text.Replace("$", "$$"), System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.CultureInvariant))
                ManualRedo = TextoCorrente.Text
                ManualRedoPos = TextoCorrente.SelectionStart

                TextoCorrente.Modified = True

                SetStatus("Ocorrências substituídas")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Treats the click's X coordinate as a percentage of the text. For example, X = 25 in a
    ''' 2000-character text puts the caret at 500. An out-of-range position is swallowed by the
    ''' Catch.
    ''' </summary>
    Private Sub ProgressTexto_MouseDown(sender As Object, e As MouseEventArgs) Handles ProgressTexto.MouseDown
        If Tabs.SelectedTab IsNot Nothing Then
            If Module1.TabWeb = False Then
                Try
                    TextoCorrente.SelectionStart = e.X * TextoCorrente.TextLength / 100
                    TextoCorrente.SelectionLength = 0
                    TextoCorrente.ScrollToCaret()
                    UpPosicao()
                    ProgressTexto.Value = e.X
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Private Sub Principal_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ProcessaArquivos(e.Data.GetData(DataFormats.FileDrop))
    End Sub

    Private Sub Principal_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Opens dropped files. Folders are expanded recursively, duplicates are removed, and only
    ''' files with a listed extension are kept, compared case-insensitively; for example, "a.HTML"
    ''' matches "html".
    ''' </summary>
    Private Sub ProcessaArquivos(ByVal iFiles As String())
        Dim extensoesPermitidas As String() = {"htm", "html", "php", "asp", "aspx", "js", "css", "json",
                                               "txt", "log"}

        ' 1. Descobrir todos os arquivos (incluindo os que estão em sub-pastas)
        Dim fileList As New List(Of String)
        For Each myItem In iFiles
            ' Folder paths go into the list as well, but File.Exists filters them out later.
            fileList.Add(myItem)
            If IO.Directory.Exists(myItem) Then
                ' Lista todos os arquivos de todas as sub-pastas
                Dim myFiles As String() = IO.Directory.GetFiles(myItem, "*.*", System.IO.SearchOption.AllDirectories)
                For Each myFile In myFiles
                    fileList.Add(myFile)
                Next
            End If
        Next

        Dim fileListFull As List(Of String) = fileList.Distinct.ToList

        ' 2. Checar quais são compatíveis
        Dim fileListOK As New List(Of String)
        For Each myFile In fileListFull
            Try
                ' GetExtension returns "" for a name with no dot, so the check must come before
                ' Substring(1) strips the dot.
                If IO.File.Exists(myFile) AndAlso IO.Path.GetExtension(myFile) <> "" AndAlso
                        extensoesPermitidas.Contains(IO.Path.GetExtension(myFile).Substring(1).ToLower) Then
                    fileListOK.Add(myFile)
                End If
            Catch ex As Exception
                MsgBox("Erro ao ler " & myFile, vbCritical, "Erro Drag & Drop")
            End Try
        Next

        ' 3. Testar quantos são e advertir do risco
        If fileListOK.Count > 15 Then
            Dim Resp As Integer = MsgBox("Foram detectados mais de 15 arquivos que podem ser abertos. Confirma abrir todos eles?", vbQuestion + vbYesNo + vbDefaultButton2, "Muitos arquivos")
            If Resp = vbNo Then
                If Tabs.SelectedIndex = -1 Then
                    Module1.AddNovaTab()
                End If
                Exit Sub
            End If
        End If

        ' 4. Abrir nas abas todos os arquivos compatíveis
        If fileListOK.Count > 150 Then
            MsgBox("Muitos arquivos para abrir em lote. O limite é de 150 arquivos por vez.", vbCritical, "Muitos arquivos")
        Else
            For Each myFile In fileListOK
                OpenHistorico(myFile, EventArgs.Empty)
            Next

            If Tabs.SelectedIndex = -1 Then
                Module1.AddNovaTab()
            End If
            ' After opening, the first tab is selected.
            Tabs.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Writes each RichTextBox tab into a new zip under CaminhoDados\Backups, named with the
    ''' current time in yyyyMMdd-HHmmss format. The manual backup menu calls it too.
    ''' </summary>
    Private Sub tmrBackup_Tick(sender As Object, e As EventArgs) Handles tmrBackup.Tick
        Dim BakFolder As String = "Backups\"
        ' Set path for zip file
        Dim zipPath As String = BakFolder & Now.ToString("yyyyMMdd-HHmmss") & ".zip"
        ' Create / open zip file
        Dim zipFile As Package = ZipPackage.Open(CaminhoDados & zipPath, FileMode.OpenOrCreate, FileAccess.ReadWrite)

        'Start the backup
        For Each MyPage As TabPage In Tabs.TabPages
            If TypeOf MyPage.Controls(0) Is RichTextBox Then
                Dim MyText As RichTextBox = MyPage.Controls(0)
                Dim relPath As String
                ' Define the path in the zip file and avoid problems with invalid characters
                If DocCaminho(MyPage.Name.Substring(3)) = "" Then
                    relPath = "/" & MyPage.Text.Replace(" ", "_") & ".txt"
                Else
                    ' Turns a Windows path into a package part name. For example, "C:\My
                    ' Docs\a.txt" becomes "/C/My_Docs/a.txt".
                    relPath = "/" & DocCaminho(MyPage.Name.Substring(3)).Replace("\", "/").Replace(" ", "_").Replace(":", "")
                End If
                ' An invalid part name, or a second part with the same name, throws from Uri or
                ' CreatePart. That tab is then skipped without notice.
                Try
                    ' Create the Uri
                    Dim partUri As Uri = New Uri(relPath, UriKind.Relative)
                    ' Create the Part
                    Dim PackPart As PackagePart = zipFile.CreatePart(partUri, System.Net.Mime.MediaTypeNames.Text.Plain, CompressionOption.Maximum)
                    ' Fix para Latin1 writing
                    ' Each document is written in its own encoding, as Salvar writes it: Latin-1
                    ' for a tab marked Latin-1, else UTF-8. For example, "Aé" becomes 41 E9 in
                    ' Latin-1 and 41 C3 A9 in UTF-8, and "€" keeps its three UTF-8 bytes.
                    Dim content As Byte() = CType(IIf(MyText.Tag Is Nothing, New System.Text.UTF8Encoding(False), GetEncoding("ISO-8859-1")), System.Text.Encoding).GetBytes(MyText.Text)
                    Dim newContent As Byte()
                    ' Only NUL characters give zero bytes in these encodings, and they are left out.
                    newContent = content.Where(Function(b) b <> 0).ToArray
                    ' Write to Part
                    PackPart.GetStream().Write(newContent, 0, newContent.Length)
                Catch ex As Exception
                End Try
            End If
        Next
        'End the backup
        zipFile.Close()

        ' The status message is shown unless the NaoNotifBak setting turns it off.
        If My.Settings.NaoNotifBak = False Then
            SetStatus("Backup automático executado: " & System.IO.Path.GetFileName(zipPath))
        End If
    End Sub

    Private Sub FazerBackupManualToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FazerBackupManualToolStripMenuItem.Click
        tmrBackup_Tick(sender, e)
        SetStatus("Backup manual executado")
    End Sub

    Private Sub BackupsAutomáticosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackupsAutomáticosToolStripMenuItem.Click
        URLOpen(CaminhoDados & "Backups\")
    End Sub

    ''' <summary>
    ''' Detects the file's charset by feeding the whole stream to the Ude detector. Holding Alt lets
    ''' the user override the result.
    ''' </summary>
    Private Shared Function ProcessaEncoding(Arquivo As String) As String
        Dim charsetDetector As New CharsetDetector

        Dim fs As New FileStream(Arquivo, FileMode.Open, FileAccess.Read, FileShare.Read)
        Dim MyTextoSalvo As String = ""
        charsetDetector.Feed(fs)
        charsetDetector.DataEnd()
        fs.Close()
        MyTextoSalvo = charsetDetector.Charset
        'Probleminhas de teto em ANSI: https://en.wikipedia.org/wiki/Windows-1252

        If My.Computer.Keyboard.AltKeyDown Then
            ' Se, mesmo assim, mostrar problemas
            If (MyTextoSalvo = "windows-1252" Or MyTextoSalvo = "ISO-8859-7") Then
                Dim MyDuvida As Integer = MsgBox("Você selecionou Abrir com a tecla Alt pressionada. Isso permite optar em abrir o arquivo com o formato UTF-8 ao invés do padrão ANSI auto-detectado." & vbCrLf & vbCrLf & "Deseja abrir em UTF-8?", MsgBoxStyle.Question + vbYesNo + MsgBoxStyle.DefaultButton2, "Abrir em UTF8")
                If MyDuvida = vbYes Then
                    ' "ASCII" acts only as a marker that falls through to the default ReadAllText
                    ' branch below.
                    MyTextoSalvo = "ASCII"
                Else
                    MyTextoSalvo = "windows-1252"
                End If
            Else
                Dim MyDuvida As Integer = MsgBox("Você selecionou Abrir com a tecla Alt pressionada. Isso permite optar em abrir o arquivo com o formato ANSI ao invés do padrão UTF-8 auto-detectado." & vbCrLf & vbCrLf & "Deseja abrir em ANSI?", MsgBoxStyle.Question + vbYesNo + MsgBoxStyle.DefaultButton2, "Abrir em ANSI")
                If MyDuvida = vbYes Then
                    MyTextoSalvo = "windows-1252"
                Else
                    MyTextoSalvo = "ASCII"
                End If
            End If
        End If

        Dim MyTextoCarregado As String
        ' Files detected as windows-1252 or ISO-8859-7 are read as ISO-8859-1. The current text
        ' box is tagged as Latin-1, which the backup later uses to pick the byte encoding, and the
        ' Latin-1 indicator is shown.
        If (MyTextoSalvo = "windows-1252" Or MyTextoSalvo = "ISO-8859-7") Then
            MyTextoCarregado = IO.File.ReadAllText(Arquivo, System.Text.Encoding.GetEncoding("ISO-8859-1"))
            TextoCorrente.Tag = {"latin1"}
            Principal.isLatin1.Visible = True
        Else
            ' Without an explicit encoding, ReadAllText detects a BOM and otherwise decodes as
            ' UTF-8.
            MyTextoCarregado = IO.File.ReadAllText(Arquivo)
        End If
        Return MyTextoCarregado
    End Function

    Private Sub Tabs_GotFocus(sender As Object, e As EventArgs) Handles Tabs.GotFocus
        If TextoCorrente IsNot Nothing Then
            TextoCorrente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Redo has two sources. The RichTextBox's own redo is used only when no manual snapshot is
    ''' pending. A snapshot from replace-all takes priority: the current text becomes the undo
    ''' snapshot, and the snapshot is cleared after one use.
    ''' </summary>
    Private Sub RefazerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefazerToolStripMenuItem.Click
        If Tabs.SelectedTab IsNot Nothing Then
            If Module1.TabWeb = False Then
                ' With a combo box focused, redo does nothing, so the editor is not changed while
                ' typing in the find fields.
                If TypeOf Me.ActiveControl Is ComboBox Then
                ElseIf TextoCorrente.CanRedo And ManualRedo = "" Then
                    ' Window redrawing is frozen during the change and released with
                    ' LockWindowUpdate(0) on each branch that froze it.
                    LockWindowUpdate(Me.Handle)
                    TextoCorrente.Redo()
                    Dim MeusLimites As Rectangle = TextoCorrente.ClientRectangle
                    ' Scrolls only when the caret has left the visible area, so the view does not
                    ' jump needlessly.
                    If Not MeusLimites.Contains(TextoCorrente.GetPositionFromCharIndex(TextoCorrente.SelectionStart)) Then
                        TextoCorrente.ScrollToCaret()
                    End If
                    TextoCorrente.Modified = True
                    SetStatus("Refazer")
                    LockWindowUpdate(0)
                ElseIf ManualRedo <> "" Then
                    LockWindowUpdate(Me.Handle)
                    ManualUndo = TextoCorrente.Text
                    ManualUndoPos = TextoCorrente.SelectionStart
                    TextoCorrente.Text = ManualRedo
                    TextoCorrente.SelectionStart = ManualRedoPos
                    TextoCorrente.SelectionLength = 0

                    Dim MeusLimites As Rectangle = TextoCorrente.ClientRectangle
                    If Not MeusLimites.Contains(TextoCorrente.GetPositionFromCharIndex(TextoCorrente.SelectionStart)) Then
                        TextoCorrente.ScrollToCaret()
                    End If

                    TextoCorrente.Modified = True
                    ManualRedo = ""
                    ManualRedoPos = 0
                    SetStatus("Refazer")
                    LockWindowUpdate(0)
                Else
                    SetStatus("Nada a refazer")
                End If
            End If
        End If
    End Sub

    Private Sub Icons8ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Icons8ToolStripMenuItem.Click
        Module1.URLOpen("https://icons8.com/")
    End Sub

    Private Sub SobreOPrivoBexToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SobreOPrivoBexToolStripMenuItem.Click
        Dim SobreOF As New Sobre With {
            .Owner = Me,
            .Width = 638,
            .Height = 369,
            .BackgroundImage = Welcome.BackgroundImage
        }
        SobreOF.ShowDialog()
    End Sub

    ''' <summary>
    ''' Toggles the check, saves it as the DarkMode setting, then reapplies the current font and
    ''' colour. Black is passed as the third argument when dark mode is on, white otherwise.
    ''' </summary>
    Private Sub UsarDarkModeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsarDarkModeToolStripMenuItem.Click
        If UsarDarkModeToolStripMenuItem.Checked Then
            UsarDarkModeToolStripMenuItem.Checked = False
        Else
            UsarDarkModeToolStripMenuItem.Checked = True
        End If

        My.Settings.DarkMode = UsarDarkModeToolStripMenuItem.Checked
        Module1.AjustaFonte(Module1.myFontesAtual, Module1.myFontesAtualColor, CType(IIf(UsarDarkModeToolStripMenuItem.Checked, Color.Black, Color.White), Color))
        SetStatus("Dark mode ajustado")
    End Sub

    Private Sub CréditosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CréditosToolStripMenuItem.Click
        Dim MyURL As String = "https://www.site-produto.example/creditos/"
        URLOpen(MyURL)
    End Sub

End Class
