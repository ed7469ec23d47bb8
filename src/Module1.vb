' Holds the editor's shared state and the routines that run on the selected tab's editor: paths,
' fonts, per-document dictionaries, the current RichTextBox and a snapshot used for undo.
' AddNovaTab creates each editor and attaches the key, click and change handlers here. Those
' handlers route typed pairs, Return and shortcuts to NovoTextoKeyIns. ProcessaComando chooses
' between the Comandos dialog and InsereTagSimples. Insertions record their before and after text
' through GuardaDesfazer. TextoCorrente must point at the selected tab's editor before any of this
' runs, and the editing routines do nothing on a tab whose name starts with "TabWeb".
Imports System.Configuration
Imports System.Drawing.Text
Module Module1
    Public Versao As String = ""
    Public Revisao As String = "0"

    Public CaminhoPrograma As String = Application.StartupPath & "\"
    ''' <summary>
    ''' Ends in a separator too, so TemplatesReload and ProjetosReload append their folder names
    ''' straight to it.
    ''' </summary>
    Public CaminhoDados As String = Application.UserAppDataPath & "\"
    ''' <summary>
    ''' Path of the per-user configuration file at the roaming-and-local level, resolved once when
    ''' the module loads.
    ''' </summary>
    Public CaminhoUserConfig As String = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath
    ''' <summary>
    ''' A single timer shared by SetStatus and SetStatusClean, so each new message restarts the
    ''' countdown for the previous one.
    ''' </summary>
    Private ReadOnly TimerLimpaStatus As New Timer

    ''' <summary>
    ''' CheckInstallFont calls this to register a font file with GDI when the named family does not
    ''' resolve.
    ''' </summary>
    Public Declare Function AddFontResource Lib "gdi32" Alias "AddFontResource" (lpFileName As String) As Integer
    ''' <summary>
    ''' AjustaFonteLoad searches these families by name, ignoring case.
    ''' </summary>
    Public myFontes As New PrivateFontCollection
    ''' <summary>
    ''' New editors take this font and colour in AddNovaTab; AjustaFonte and AjustaFonteLoad replace
    ''' them.
    ''' </summary>
    Public myFontesAtual As Font = SystemFonts.DefaultFont
    Public myFontesAtualColor As Color = Color.Black

    ''' <summary>
    ''' The high bit (1 &lt;&lt; 15) of the result is set while the key is held, which lets
    ''' ProcessaComando tell right Ctrl and right Alt from the left keys.
    ''' </summary>
    Public Declare Function GetAsyncKeyState Lib "user32" (vKey As Keys) As Short
    ''' <summary>
    ''' Caret index recorded by NovoTextoClick.
    ''' </summary>
    Public CursorPos As Integer = 0

    Public Declare Function GetScrollPos Lib "user32.dll" (hWnd As IntPtr, nBar As Integer) As Integer
    Public Declare Function SetScrollPos Lib "user32" (hWnd As IntPtr, nBar As Integer, nPos As Integer, bRedraw As Boolean) As Integer
    Public Declare Function SendMessage Lib "user32" (hWnd As IntPtr, wMsg As Integer, wParam As Integer, lParam As Integer) As Integer

    Public Declare Function LockWindowUpdate Lib "user32" (hWndLock As IntPtr) As Boolean

    Public ProjetoCaminho As String = ""
    Public ProjetoURL As String = ""
    Public ProjetoCSS As Array = New String() {}

    Public Eventos As String() = {}
    Public Estilos As String() = {}

    ''' <summary>
    ''' Keyed by the tab id, the number after "Tab" in the page name that IDTabAtual parses;
    ''' AddNovaTab stores "" here for a new document with no file yet.
    ''' </summary>
    Public DocCaminho As Dictionary(Of Integer, String) = New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Keyed by the same tab id as DocCaminho.
    ''' </summary>
    Public DocGravadoEm As Dictionary(Of Integer, Date) = New Dictionary(Of Integer, Date)

    Public DocWebTab As Dictionary(Of Integer, Integer) = New Dictionary(Of Integer, Integer)

    Public TempCaminho As Dictionary(Of Integer, String) = New Dictionary(Of Integer, String)

    ''' <summary>
    ''' Editor of the selected tab; every editing routine reads and writes it, and AddNovaTab sets
    ''' it to each new editor.
    ''' </summary>
    Public TextoCorrente As RichTextBox

    ''' <summary>
    ''' Snapshot for undo: ManualUndo and ManualUndoPos hold the whole text and caret from before
    ''' the last insertion, ManualRedo and ManualRedoPos those from after it. GuardaDesfazer writes
    ''' them and NovoTextoKey clears them after each typed key, so a snapshot only describes the
    ''' insertion just made.
    ''' </summary>
    Public ManualUndo As String
    Public ManualRedo As String
    Public ManualUndoPos As Integer
    Public ManualRedoPos As Integer

    ''' <summary>
    ''' Inserts a tag either through the Comandos dialog or as plain text. Modifier keys turn the
    ''' full form off. Right Ctrl or right Alt, Scroll Lock or the TagsFull setting turn it back on.
    ''' A missing .fcm file forces the plain form last. For example, with Shift held and TagsFull
    ''' set, the dialog opens only if the command file exists.
    ''' </summary>
    Public Sub ProcessaComando(Tag As String, Optional Fechar As Boolean = True, Optional EntreLinha As Boolean = False, Optional FormatoCompleto As Boolean = True)

        If Principal.Tabs.SelectedTab Is Nothing Then Exit Sub

        If TabWeb() Then Exit Sub

        ' Hides the find-and-replace panel and returns focus to the editor, so that the insertion
        ' lands in the text.
        If Principal.ProcuraSubstitui.Visible Then
            Principal.ProcuraSubstitui.Visible = False
            TextoCorrente.Focus()
        End If

        ' CaminhoPrograma ends in a separator, so the folder name is appended straight to it.
        Dim ArquivoExiste As Boolean = My.Computer.FileSystem.FileExists(CaminhoPrograma & "Comandos\" & Tag & ".fcm")

        If My.Computer.Keyboard.ShiftKeyDown Or My.Computer.Keyboard.CtrlKeyDown Or My.Computer.Keyboard.AltKeyDown Then
            FormatoCompleto = False
        End If

        ' Right Ctrl also makes CtrlKeyDown true, which cleared the flag just above; this check
        ' must come after it to restore the full form.
        If (GetAsyncKeyState(Keys.RControlKey) And 1 << 15) <> 0 Or (GetAsyncKeyState(Keys.RMenu) And 1 << 15) <> 0 Then
            FormatoCompleto = True
        End If

        If My.Computer.Keyboard.ScrollLock Then
            FormatoCompleto = True
        End If

        If My.Settings.TagsFull Then
            FormatoCompleto = True
        End If

        ' Checked last, so no key or setting can open the dialog without a command file.
        If Not ArquivoExiste Then
            FormatoCompleto = False
        End If

        'Tem arquivo e ele esta habilitado
        If FormatoCompleto Then

            Dim FCom As New Comandos
            ' Text and caret from before the dialog, kept so that GuardaDesfazer can record them
            ' if the user confirms.
            Dim Antes As String = TextoCorrente.Text, PosAntes As Integer = TextoCorrente.SelectionStart

            Try
                FCom.Comando = Tag
                FCom.Fechar = Fechar
                FCom.EntreLinha = EntreLinha
                FCom.Inicializa()
            Catch ex As Exception
                MsgBox("Erro ao inicializar a tag " & Tag, vbCritical,
                    "Erro")
            Finally
                ' Only OK marks the document modified and records the snapshot; the text as the
                ' dialog left it becomes the redo state.
                If FCom.ShowDialog() = DialogResult.OK Then
                    TextoCorrente.Modified = True
                    GuardaDesfazer(Antes, PosAntes)
                End If
            End Try

        Else
            InsereTagSimples(Tag, Fechar, EntreLinha)
        End If
    End Sub

    Public vColunaRetorna As Integer = 0
    ''' <summary>
    ''' KeyPress handler for every editor. With AbreFechaChars set, an opening bracket or quote
    ''' inserts its closing partner and leaves the caret before it; e.Handled stays False, so the
    ''' text box then types the opener itself. For example, "f|" then "(" gives "f|)" and then
    ''' "f(|)". Tab is replaced by TabSize tab or space characters and marked handled.
    ''' </summary>
    Public Sub NovoTextoKey(sender As Object, e As KeyPressEventArgs)

        If Principal.Tabs.SelectedTab Is Nothing Then Exit Sub

        If TabWeb() Then Exit Sub

        Select Case e.KeyChar
            Case "("
                If My.Settings.AbreFechaChars Then
                    NovoTextoKeyIns("", ")", e, 0)
                End If
            Case "["
                If My.Settings.AbreFechaChars Then
                    NovoTextoKeyIns("", "]", e, 0)
                End If
            Case "{"
                If My.Settings.AbreFechaChars Then
                    NovoTextoKeyIns("", "}", e, 0)
                End If
            Case "'"
                If My.Settings.AbreFechaChars Then
                    NovoTextoKeyIns("", "'", e, 0)
                End If
            Case """"
                If My.Settings.AbreFechaChars Then
                    NovoTextoKeyIns("", """", e, 0)
                End If
            Case vbTab
                InsereTextoSimples(StrDup(My.Settings.TabSize, IIf(My.Settings.TabCharTab, vbTab, " ")))
                e.Handled = True
        End Select
        ' Runs after every key, including the tab inserted just above, so no snapshot survives a
        ' typed key.
        ManualUndo = ""
        ManualRedo = ""

        ManualUndoPos = 0
        ManualRedoPos = 0
    End Sub

    ''' <summary>
    ''' Inserts Ini and Fim around the selection, or a new line with indentation when Ini is vbLf.
    ''' The indent column is the 1-based position where the line's trimmed text starts, the caret
    ''' column on a blank line, or ColunaFixa when it is above zero. For example, on the line "
    ''' &lt;p&gt;" the trimmed "&lt;p&gt;" starts at 5, so a new line gets 4 indent characters. A
    ''' Nothing e marks a call from a shortcut or from Return rather than from a typed key.
    ''' </summary>
    Public Sub NovoTextoKeyIns(Ini As String, Fim As String, e As KeyPressEventArgs, Optional ColunaFixa As Integer = 0)

        If Principal.Tabs.SelectedTab Is Nothing Then Exit Sub

        If TabWeb() Then Exit Sub

        ' Line and column are 1-based, hence the - 1 when indexing Lines.
        Dim Dados As Integer() = GetCaretInfo()

        Dim linha As String = ""
        Dim CharDepois As String = ""
        Try
            ' At the end of the text Substring throws; the exception is swallowed and CharDepois
            ' stays "".
            CharDepois = TextoCorrente.Text.Substring(TextoCorrente.SelectionStart, 1)
        Catch ex As Exception
        End Try
        Try
            linha = TextoCorrente.Lines(Dados(0) - 1).Replace(ControlChars.Tab, IIf(My.Settings.TabCharTab, vbTab, " ")).Trim
        Catch ex As Exception
        End Try
        Dim Coluna As Integer = 0

        Try
            If linha <> "" Then
                Coluna = InStr(TextoCorrente.Lines(Dados(0) - 1).Replace(ControlChars.Tab, IIf(My.Settings.TabCharTab, vbTab, " ")), linha)
            Else
                Coluna = Dados(1)
            End If
        Catch ex As Exception
        End Try

        If ColunaFixa > 0 Then
            Coluna = ColunaFixa
        End If

        ' A typed pair keeps no text for Desfazer: NovoTextoKey drops it after every key.
        Dim Antes As String = If(e Is Nothing, TextoCorrente.Text, ""), PosAntes As Integer = TextoCorrente.SelectionStart
        Try
            Dim Atual As String = TextoCorrente.SelectedText
            If Ini = vbLf Then
                TextoCorrente.SelectedText = vbLf & StrDup(Coluna - 1, IIf(My.Settings.TabCharTab, vbTab, " "))
            Else
                ' The pair is inserted only when the next character is a space, a line break or
                ' the end of the text, or when there is a selection, a multi-character Ini or a
                ' shortcut call. Otherwise only Ini is inserted, which is "" for a typed key, so
                ' the text box types the opener alone.
                If CharDepois = " " Or CharDepois = "" Or CharDepois = vbCr Or CharDepois = vbLf Or Atual <> "" Or Ini.Length > 1 Or e Is Nothing Then
                    TextoCorrente.SelectedText = Ini & Atual & Fim
                    ' Moves the caret back over the selection and Fim, then reselects it. For
                    ' example, selecting "abc" with "<" and ">" gives "<abc>" with "abc" selected
                    ' again.
                    TextoCorrente.SelectionStart -= (Atual & Fim).Length
                    TextoCorrente.SelectionLength = Atual.Length
                Else
                    TextoCorrente.SelectedText = Ini
                End If
            End If
        Catch ex As Exception
        End Try
        ' Return from NovoTextoKeyDown also passes Nothing, so an auto-indented new line is
        ' recorded for Desfazer as well.
        If e Is Nothing Then GuardaDesfazer(Antes, PosAntes)


        TextoCorrente.Modified = True
    End Sub

    ''' <summary>
    ''' Returns {line, column}, both 1-based. In "abc" &amp; vbLf &amp; "def" with the caret at
    ''' index 6, the line is 1 + 1 = 2 and the column is 6 - 4 + 1 = 3.
    ''' </summary>
    Public Function GetCaretInfo() As Integer()

        Dim Linha As Integer = TextoCorrente.GetLineFromCharIndex(TextoCorrente.SelectionStart) + 1
        Dim Coluna As Integer = TextoCorrente.SelectionStart - TextoCorrente.GetFirstCharIndexOfCurrentLine + 1

        Return {Linha, Coluna}
    End Function

    ''' <summary>
    ''' KeyUp handler. It refreshes the position display, maps Shift+Delete and Shift+Insert to the
    ''' cut and paste menu handlers, and maps Ctrl+Shift with comma, period, 9, [ or ' to
    ''' NovoTextoKeyIns pairs that wrap the selection.
    ''' </summary>
    Public Sub NovoTextoKeyUp(sender As Object, e As KeyEventArgs)

        If Principal.Tabs.SelectedTab Is Nothing Then Exit Sub

        If TabWeb() Then Exit Sub

        UpPosicao()

        If e.KeyCode = Keys.Delete And e.Shift Then
            Principal.RecortarToolStripMenuItem_Click(sender, e)
            e.Handled = True
        End If

        If e.KeyCode = Keys.Insert And e.Shift Then
            Principal.ColarToolStripMenuItem_Click(sender, e)
            e.Handled = True
        End If

        If e.Shift And e.Control And e.KeyCode = Keys.Oemcomma Then
            NovoTextoKeyIns("<", ">", Nothing, 0)
            e.Handled = True
        End If
        If e.Shift And e.Control And e.KeyCode = Keys.OemPeriod Then
            NovoTextoKeyIns("</", ">", Nothing, 0)
            e.Handled = True
        End If
        If e.Shift And e.Control And e.KeyCode = Keys.D9 Then
            NovoTextoKeyIns("(", ")", Nothing, 0)
            e.Handled = True
        End If
        If e.Shift And e.Control And e.KeyCode = Keys.OemOpenBrackets Then
            NovoTextoKeyIns("{", "}", Nothing, 0)
            e.Handled = True
        End If
        If e.Shift And e.Control And e.KeyCode = Keys.OemQuotes Then
            NovoTextoKeyIns("""", """", Nothing, 0)
            e.Handled = True
        End If
    End Sub

    Public Sub NovoTextoKeyDown(sender As Object, e As KeyEventArgs)
        ' Keeps Ctrl+Shift with comma, period or Insert from typing a character, as NovoTextoKeyUp
        ' acts on these keys.
        If (e.Control AndAlso e.Shift) And (e.KeyValue = Keys.Oemcomma OrElse e.KeyValue = Keys.OemPeriod OrElse e.KeyValue = Keys.Insert) Then
            e.SuppressKeyPress = True
        End If
        ' Mono's text box types its own tab on KeyDown; the tab or the spaces come from KeyPress.
        If e.KeyCode = Keys.Tab And Not e.Control Then e.Handled = True
        ' Return becomes an auto-indented line break from NovoTextoKeyIns, and suppressing the key
        ' stops the text box from adding its own.
        If e.KeyCode = Keys.Return Then
            NovoTextoKeyIns(vbLf, "", Nothing, 0)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Dark red file name marks unsaved changes; AjustaFonte sets it back to gray when the current
    ''' editor is not modified.
    ''' </summary>
    Public Sub NovoTextoChanged(sender As Object, e As EventArgs)

        Principal.StatusNomeArquivo.ForeColor = Color.DarkRed

    End Sub

    Public Sub NovoTextoClick(sender As Object, e As EventArgs)
        CursorPos = TextoCorrente.SelectionStart
        UpPosicao()
    End Sub

    ''' <summary>
    ''' Applies the font and colours to each RichTextBox placed directly on a tab page. Modified is
    ''' saved and restored, so restyling does not change a document's unsaved state. When the text
    ''' colour equals the background, white (dark mode) or black is used instead. Cor is updated to
    ''' match, so the saved setting and later tabs get the readable colour.
    ''' </summary>
    Public Sub AjustaFonte(Fonte As Font, Cor As Color, BgColor As Color)

        For Each Guia As Control In Principal.Tabs.Controls

            For Each RTB As RichTextBox In Guia.Controls.OfType(Of RichTextBox)
                Dim ModifyAtual As Boolean
                Try
                    ModifyAtual = RTB.Modified
                    RTB.SelectionStart = 0
                    RTB.SelectionLength = 0
                    RTB.Font = Fonte
                    RTB.ForeColor = Cor
                    RTB.BackColor = BgColor
                    If Cor = BgColor Then
                        If Principal.UsarDarkModeToolStripMenuItem.Checked Then
                            RTB.ForeColor = Color.White
                        Else
                            RTB.ForeColor = Color.Black
                        End If
                        Cor = RTB.ForeColor

                    End If
                    RTB.Modified = ModifyAtual
                Catch ex As Exception

                Finally
                    My.Settings.Fonte = Fonte
                    My.Settings.FonteColor = Cor

                    myFontesAtual = Fonte
                    myFontesAtualColor = Cor

                    Principal.StatusNomeArquivo.ForeColor = IIf(TextoCorrente.Modified, Color.DarkRed, Color.Gray)
                End Try
            Next
        Next
    End Sub

    ''' <summary>
    ''' Starts from the saved font's family and switches to a private family whose name matches
    ''' NomeFonte, ignoring case. On a match it checks the menu entry with the same name and its
    ''' parent item. The resulting font is always size 11, whatever size was saved.
    ''' </summary>
    Public Sub AjustaFonteLoad(NomeFonte As String)

        Dim FamiliaToUse As FontFamily = My.Settings.Fonte.FontFamily
        Dim familias As FontFamily() = myFontes.Families
        For i As Integer = 0 To familias.Length - 1
            If String.Compare(familias(i).Name, NomeFonte, True) = 0 Then
                FamiliaToUse = familias(i)
                For Each Item As ToolStripMenuItem In Principal.UsarFonteCoderToolStripMenuItem.DropDownItems
                    If Item.Text = FamiliaToUse.Name Then
                        Item.Checked = True
                    End If
                Next
                Principal.UsarFonteCoderToolStripMenuItem.Checked = True
            End If

        Next
        ' By name, as the saved setting is read: Mono's RichTextBox finds no private family.
        myFontesAtual = New Font(FamiliaToUse.Name, 11)

    End Sub

    ''' <summary>
    ''' Replaces the selection with Texto and records the snapshot. If the tab strip has focus, the
    ''' editor is focused first so the text goes into the document.
    ''' </summary>
    Public Sub InsereTextoSimples(Texto As String)

        If Principal.Tabs.SelectedTab Is Nothing Then Exit Sub

        If TabWeb() Then Exit Sub

        If Principal.ActiveControl.Name = "Tabs" Then
            TextoCorrente.Focus()
        End If
        Dim Antes As String = TextoCorrente.Text, PosAntes As Integer = TextoCorrente.SelectionStart
        TextoCorrente.SelectedText = Texto
        GuardaDesfazer(Antes, PosAntes)
        TextoCorrente.Modified = True
    End Sub

    ' Mono's RichTextBox undoes only part of a replaced selection, so an insertion keeps the whole
    ' text from before it for Desfazer, as the text tools do.
    Public Sub GuardaDesfazer(Antes As String, PosAntes As Integer)
        ManualUndo = Antes
        ManualUndoPos = PosAntes
        ' Callers take Antes and PosAntes before changing the text and call this afterwards, so
        ' the current text and caret become the redo state.
        ManualRedo = TextoCorrente.Text
        ManualRedoPos = TextoCorrente.SelectionStart
    End Sub

    ''' <summary>
    ''' Replaces the selection with "&lt;tag&gt;", optional new line and indent, the selected text,
    ''' another optional new line and indent, and "&lt;/tag&gt;" when Fechar is set. The tag is
    ''' upper-cased by ComandoMaiusculo when that setting is on. For "head" the selected text is not
    ''' kept inside the tag and the recorded caret position is 0.
    ''' </summary>
    Public Sub InsereTagSimples(Tag As String, Optional Fechar As Boolean = True, Optional EntreLinha As Boolean = False)

        If Principal.Tabs.SelectedTab Is Nothing Then Exit Sub

        If TabWeb() Then Exit Sub

        If Principal.ActiveControl.Name = "Tabs" Then
            TextoCorrente.Focus()
        End If
        Dim DadoAtual As String = TextoCorrente.SelectedText
        Dim Selstart As Integer = TextoCorrente.SelectionStart

        If Tag = "head" Then
            DadoAtual = ""
            Selstart = 0
        End If

        ' Indent column found as in NovoTextoKeyIns: where the trimmed line starts, or the caret
        ' column on a blank line.
        Dim Dados As Integer() = GetCaretInfo()

        Dim linha As String = ""
        Dim CharDepois As String = ""
        Try
            CharDepois = TextoCorrente.Text.Substring(TextoCorrente.SelectionStart, 1)
        Catch ex As Exception
        End Try
        Try
            linha = TextoCorrente.Lines(Dados(0) - 1).Replace(vbTab, IIf(My.Settings.TabCharTab, vbTab, " ")).Trim
        Catch ex As Exception
        End Try
        Dim Coluna As Integer
        Try
            If linha <> "" Then
                Coluna = InStr(TextoCorrente.Lines(Dados(0) - 1).Replace(vbTab, IIf(My.Settings.TabCharTab, vbTab, " ")), linha)
            Else
                Coluna = Dados(1)
            End If
        Catch ex As Exception
        End Try

        Dim Antes As String = TextoCorrente.Text
        TextoCorrente.SelectedText = "<" & ComandoMaiusculo(Tag) & ">" & IIf(EntreLinha, vbLf & StrDup(Coluna - 1, IIf(My.Settings.TabCharTab, vbTab, " ")), "") & IIf(DadoAtual <> "", TextoCorrente.SelectedText, "") & IIf(EntreLinha, vbLf & StrDup(Coluna - 1, IIf(My.Settings.TabCharTab, vbTab, " ")), "") & IIf(Fechar, "</" & ComandoMaiusculo(Tag) & ">", "")

        TextoCorrente.Refresh()

        ' A new line plus its Coluna - 1 indent characters adds Coluna characters. So a selection
        ' "hi" at 10 wrapped in "p" becomes "<p>hi</p>" and is reselected from 10 + 1 + 2 = 13.
        If DadoAtual <> "" Then
            TextoCorrente.SelectionStart = Selstart + Tag.Length + 2 + CInt(IIf(EntreLinha, Coluna, 0))
            TextoCorrente.SelectionLength = DadoAtual.Length
        Else
            ' The caret moves back over "</tag>" (tag length + 3) and, with EntreLinha, over one
            ' new line and its indent (Coluna). For "<p>", an indent of 2 and both flags, it moves
            ' back 4 and then 3, landing on the indented empty middle line.
            If Fechar And EntreLinha Then
                If Fechar Then TextoCorrente.SelectionStart -= Tag.Length + 3 + Coluna
            Else
                If Fechar Then TextoCorrente.SelectionStart -= Tag.Length + 3
                If EntreLinha Then TextoCorrente.SelectionStart -= Coluna
            End If
            ' Mono's text box selects its last selection length again wherever the caret is set.
            TextoCorrente.SelectionLength = 0
        End If
        ' Recorded with Selstart, which is 0 for "head".
        GuardaDesfazer(Antes, Selstart)

        TextoCorrente.Modified = True
    End Sub

    ''' <summary>
    ''' Shows Texto and hides it after 90 ms per character plus 2500 ms, plus 5000 ms more with
    ''' MaisLongo. For example, 20 characters gives 4300 ms, or 9300 ms with MaisLongo. Removing the
    ''' handler before adding it keeps a single subscription however often this is called.
    ''' </summary>
    Public Sub SetStatus(Texto As String, Optional MaisLongo As Boolean = False)
        TimerLimpaStatus.Stop()
        Principal.Status.Text = Texto
        Principal.Status.Visible = True
        TimerLimpaStatus.Interval = Texto.Length * 90 + 2500 + IIf(MaisLongo, 5000, 0)
        RemoveHandler TimerLimpaStatus.Tick, AddressOf SetStatusClean
        AddHandler TimerLimpaStatus.Tick, AddressOf SetStatusClean
        TimerLimpaStatus.Start()
    End Sub

    ''' <summary>
    ''' Also resets the save button's colour when the message is hidden.
    ''' </summary>
    Public Sub SetStatusClean(sender As Object, e As EventArgs)
        Principal.BotaoGravar.BackColor = SystemColors.Control
        Principal.Status.Visible = False
        TimerLimpaStatus.Stop()
    End Sub

    ''' <summary>
    ''' Returns the number after the first three characters of the page name, so "Tab12" gives 12.
    ''' Returns 0 when no tab is selected or the rest is not a number, as with "TabWeb3".
    ''' </summary>
    Public Function IDTabAtual() As Integer
        If Principal.Tabs.SelectedTab Is Nothing Then Return 0

        Dim I As Integer
        Try
            I = Principal.Tabs.SelectedTab.Name.Substring(3)
        Catch ex As Exception
            I = 0
        End Try
        Return I
    End Function

    ''' <summary>
    ''' Web tabs are told apart only by the "TabWeb" prefix of the page name.
    ''' </summary>
    Public Function TabWeb() As Boolean
        If Principal.Tabs.SelectedTab Is Nothing Then
            Return False
        End If
        If Principal.Tabs.SelectedTab.Name.StartsWith("TabWeb") Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' GDI+ substitutes another family when the name is not installed, so a different resulting
    ''' name means the font is missing. The matching .ttf file is then registered from the Fontes
    ''' folder.
    ''' </summary>
    Public Sub CheckInstallFont(FontName As String)

        Dim InstallFont As Boolean
        Using fontTester As New Font(FontName, 10)
            InstallFont = (String.Compare(FontName, fontTester.Name, StringComparison.InvariantCultureIgnoreCase) = 0)
        End Using
        If Not InstallFont Then
            AddFontResource(CaminhoPrograma & "Fontes\" & FontName & ".ttf")
        End If
    End Sub

    Public Sub URLOpen(Url As String)

        Dim procStartInfo As New ProcessStartInfo

        procStartInfo.UseShellExecute = True

        procStartInfo.FileName = "explorer.exe"
        ' One quoted argument, so that spaces and backslashes stay in it; a trailing backslash is
        ' doubled so that it does not escape the closing quote.
        procStartInfo.Arguments = """" & Url & IIf(Url.EndsWith("\"), "\", "") & """"
        Process.Start(procStartInfo)

    End Sub

    ''' <summary>
    ''' Moves Arq to the front of the history, removing an exact match first so it never appears
    ''' twice, and keeps at most 20 entries. For example, with 22 entries the loop removes index 20
    ''' twice. It then rebuilds the menu.
    ''' </summary>
    Public Sub HistoricoAdd(Arq As String)
        If My.Settings.Historico.IndexOf(Arq) > -1 Then
            My.Settings.Historico.RemoveAt(My.Settings.Historico.IndexOf(Arq))
        End If

        My.Settings.Historico.Insert(0, Arq)

        If My.Settings.Historico.Count > 20 Then
            For i = 20 To My.Settings.Historico.Count - 1
                My.Settings.Historico.RemoveAt(20)
            Next
        End If
        HistoricoReload()
    End Sub

    ''' <summary>
    ''' Rebuilds the history menu: one entry per path, opened by Principal.OpenHistorico, then a
    ''' separator and the two removal commands. The removal commands are added even if listing the
    ''' paths failed.
    ''' </summary>
    Public Sub HistoricoReload()
        Principal.HistóricoToolStripMenuItem.DropDownItems.Clear()
        Try
            Dim X As String
            For Each X In My.Settings.Historico
                Principal.HistóricoToolStripMenuItem.DropDownItems.Add(X, Nothing, AddressOf Principal.OpenHistorico)
            Next
        Catch ex As Exception
        End Try

        Principal.HistóricoToolStripMenuItem.DropDownItems.Add("-")

        Principal.HistóricoToolStripMenuItem.DropDownItems.Add("Remover obsoletos", Nothing, AddressOf HistoricoLimparBusca)

        Principal.HistóricoToolStripMenuItem.DropDownItems.Add("Remover todos", Nothing, AddressOf HistoricoLimpar)

    End Sub

    Public Sub HistoricoLimpar(sender As Object, e As EventArgs)
        If My.Settings.Historico.Count = 0 Then Exit Sub
        ' The default button is No, so pressing Enter keeps the history.
        If MsgBox("Confirma excluir todos os documentos do histórico?", vbYesNo Or vbQuestion Or vbDefaultButton2) <> vbYes Then Exit Sub
        My.Settings.Historico.Clear()
        HistoricoReload()
        SetStatus("Histórico removido")
    End Sub

    ''' <summary>
    ''' Keeps only paths that still exist as files, in their original order, and replaces the saved
    ''' collection with the result.
    ''' </summary>
    Public Sub HistoricoLimparBusca(sender As Object, e As EventArgs)
        If My.Settings.Historico.Count = 0 Then Exit Sub
        Dim Nova As New Collections.Specialized.StringCollection
        For Each Item As String In My.Settings.Historico
            Try
                If My.Computer.FileSystem.FileExists(Item) Then
                    Nova.Add(Item)
                End If
            Catch ex As Exception
            End Try

        Next
        My.Settings.Historico = Nova
        HistoricoReload()
        SetStatus("Obsoletos do histórico removidos")
    End Sub

    ''' <summary>
    ''' Lists each .ftm file in the data folder's Templates folder by name without extension. Both
    ''' combo boxes are reset to a width of 90.
    ''' </summary>
    Public Sub TemplatesReload()
        Principal.Templates.Items.Clear()
        For Each FileTPL As String In IO.Directory.GetFiles(CaminhoDados & "Templates\", "*.ftm")
            FileTPL = IO.Path.GetFileNameWithoutExtension(FileTPL)
            Principal.Templates.Items.Add(FileTPL)
        Next
        Principal.Templates.Width = 90
        Principal.Comandos.Width = 90
        Principal.Templates.DropDownWidth = 90
        Principal.Comandos.DropDownWidth = 90
    End Sub

    ''' <summary>
    ''' Rebuilds the projects menu: the manager command on Ctrl+F10, a separator, then the sorted
    ''' .fpj names. The entry that matches the open project's name is checked.
    ''' </summary>
    Public Sub ProjetosReload()

        Principal.ProjetosToolStripMenuItem.DropDownItems.Clear()

        Dim GerenciaProj As New ToolStripMenuItem
        GerenciaProj.Text = "Gerenciar projetos"
        GerenciaProj.ShortcutKeys = Keys.Control Or Keys.F10
        With GerenciaProj
            AddHandler .Click, AddressOf ProjetosGerenciar
        End With
        Principal.ProjetosToolStripMenuItem.DropDownItems.Add(GerenciaProj)
        Principal.ProjetosToolStripMenuItem.DropDownItems.Add("-")

        Dim Arquivos As String() = IO.Directory.GetFiles(CaminhoDados & "Projetos\", "*.fpj")
        Array.Sort(Arquivos)
        For Each Arq As String In Arquivos
            Principal.ProjetosToolStripMenuItem.DropDownItems.Add(IO.Path.GetFileNameWithoutExtension(Arq), Nothing, AddressOf Principal.OpenProjeto)
        Next

        For Each Item As Object In Principal.ProjetosToolStripMenuItem.DropDownItems
            ' Separators are skipped, as they cannot be cast to ToolStripMenuItem.
            If Item.GetType IsNot GetType(ToolStripSeparator) Then
                Dim Item2 As ToolStripMenuItem = Item
                If Item2.Text = Principal.ProjetoNome.Text Then Item2.Checked = True
            End If
        Next
    End Sub

    Public Sub ProjetosGerenciar(sender As Object, e As EventArgs)
        Dim JanelaProjetos As New Projetos
        JanelaProjetos.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows line and column, the line count over the character count, and the caret position as a
    ''' percentage. For example, a caret at 50 of 200 characters gives 25. With empty text the
    ''' division gives no finite value; the conversion's exception is swallowed and the bar keeps
    ''' its value.
    ''' </summary>
    Public Sub UpPosicao()

        Dim Dados As Integer() = GetCaretInfo()

        Principal.LinhaColuna.Text = Dados(0) & " : " & Dados(1)
        Principal.LinhasBytes.Text = TextoCorrente.Lines.Length & " / " & TextoCorrente.TextLength

        Try
            Principal.ProgressTexto.Value = (TextoCorrente.SelectionStart * 100) / TextoCorrente.TextLength
        Catch ex As Exception
        End Try

    End Sub

    Public Function ComandoMaiusculo(Texto As String) As String
        If My.Settings.ComandoMaiusculo Then
            Return Texto.ToUpper
        End If
        Return Texto
    End Function

    ''' <summary>
    ''' IconeBarra 0 shows the window in the taskbar only, 1 in the notification area only, and 2 in
    ''' both.
    ''' </summary>
    Public Sub LocalIconeWindows()
        Try
            Select Case My.Settings.IconeBarra
                Case 0
                    Principal.ShowInTaskbar = True
                    Principal.NotifyIcon1.Visible = False
                Case 1
                    Principal.NotifyIcon1.Visible = True
                    Principal.ShowInTaskbar = False
                Case 2
                    Principal.ShowInTaskbar = True
                    Principal.NotifyIcon1.Visible = True
            End Select
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Only AddNovaTab changes it, and only by incrementing, so it never hands out the same id
    ''' twice.
    ''' </summary>
    Public TabCounter As Integer = 0

    ''' <summary>
    ''' Opens an empty document in a new tab. The page is named "Tab" plus the new id and its
    ''' editor a three-character prefix plus the same id, so "Tab12" holds "Txt12".
    ''' </summary>
    Public Sub AddNovaTab()
        TabCounter += 1
        Dim id As Integer = TabCounter
        DocCaminho(id) = ""

        Dim Texto As New RichTextBox With {
            .Name = "Txt" & id,
            .Dock = DockStyle.Fill,
            .AcceptsTab = True,
            .HideSelection = False,
            .WordWrap = My.Settings.BreakLine,
            .Font = myFontesAtual,
            .ForeColor = myFontesAtualColor,
            .BackColor = IIf(Principal.UsarDarkModeToolStripMenuItem.Checked, Color.Black, Color.White),
            .ContextMenuStrip = Principal.HTMLContext
        }
        ' Same rule as in AjustaFonte: a text colour equal to the background is replaced by white
        ' or black.
        If Texto.ForeColor = Texto.BackColor Then Texto.ForeColor = IIf(Principal.UsarDarkModeToolStripMenuItem.Checked, Color.White, Color.Black)
        AddHandler Texto.KeyPress, AddressOf NovoTextoKey
        AddHandler Texto.KeyUp, AddressOf NovoTextoKeyUp
        AddHandler Texto.KeyDown, AddressOf NovoTextoKeyDown
        AddHandler Texto.TextChanged, AddressOf NovoTextoChanged
        AddHandler Texto.Click, AddressOf NovoTextoClick

        Dim Pagina As New TabPage With {.Name = "Tab" & id, .Text = "Documento " & id}
        Pagina.Controls.Add(Texto)
        Principal.Tabs.TabPages.Add(Pagina)
        ' The new page is selected and TextoCorrente set before UpPosicao, which reads the current
        ' editor.
        Principal.Tabs.SelectedTab = Pagina
        TextoCorrente = Texto
        ' The new empty document starts unmodified.
        Texto.Modified = False
        UpPosicao()
    End Sub
End Module
