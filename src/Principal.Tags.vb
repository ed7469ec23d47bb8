' Event handlers for the editor's main form. Most menu items and toolbar buttons insert an HTML
' tag or entity into the current text box through ProcessaComando, InsereTagSimples,
' InsereTextoSimples or NovoTextoKeyIns, then report the action through SetStatus; each toolbar
' button calls its menu handler instead of repeating it. Other handlers pick the editor font,
' write a colour code, jump to a line, expand template files and collapse repeated spaces while
' recording manual undo state. EnterFeito links Combos_KeyPress to the two KeyUp handlers: it must
' be False while KeyPress calls them and True afterwards, so that a later real KeyUp of the same
' Enter is dropped.
Imports System.Text

Partial Public Class Principal
    Inherits System.Windows.Forms.Form

#Region "Comandos"
    ' LINHA --
    Private Sub LinhaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinhaToolStripMenuItem.Click
        ' The three flags go to ProcessaComando unchanged; most tag commands in this file pass
        ' True, False, True, and the exceptions below differ on purpose.
        ProcessaComando("tr", True, False, True)
        SetStatus("Linha de tabela", False)
    End Sub
    Private Sub BotaoTR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoTR.Click
        ' Toolbar buttons call the menu handler so both entry points insert the same tag and set
        ' the same status text.
        LinhaToolStripMenuItem_Click(sender, e)
    End Sub
    ' COLUNA
    Private Sub ColunaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColunaToolStripMenuItem.Click
        ProcessaComando("td", True, False, True)
        SetStatus("Coluna de tabela", False)
    End Sub
    ' CAIXA DE DIGITAÇÃO --
    Private Sub CaixaDeDigitaçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaixaDeDigitaçãoToolStripMenuItem.Click
        ProcessaComando("textarea", True, False, True)
        SetStatus("Caixa de digitação", False)
    End Sub
    ' CAIXA DE SELEÇÃO --
    Private Sub CaixaDeSeleçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaixaDeSeleçãoToolStripMenuItem.Click
        ProcessaComando("select", True, False, True)
        SetStatus("Caixa de seleção", False)
    End Sub
    ' ITEM DE SELEÇÃO
    Private Sub ItemDeSeleçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemDeSeleçãoToolStripMenuItem.Click
        ' Unlike most tags here, the second flag is False; the wbr command passes the same
        ' pattern.
        ProcessaComando("option", False, False, True)
        SetStatus("Item de seleção", False)
    End Sub
    ' SCRIPT
    Private Sub ScriptToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScriptToolStripMenuItem.Click
        ProcessaComando("script", True, False, True)
        SetStatus("Script", False)
    End Sub
    Private Sub BotaoScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoScript.Click
        ScriptToolStripMenuItem_Click(sender, e)
    End Sub
    ' DIV
    Private Sub DivToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DivToolStripMenuItem.Click
        ProcessaComando("div", True, False, True)
        SetStatus("Divisão", False)
    End Sub
    Private Sub BotaoDiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoDiv.Click
        DivToolStripMenuItem_Click(sender, e)
    End Sub
    ' SPAN
    Private Sub SpanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpanToolStripMenuItem.Click
        ProcessaComando("span", True, False, True)
        SetStatus("Seção", False)
    End Sub
    Private Sub BotaSpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaSpan.Click
        SpanToolStripMenuItem_Click(sender, e)
    End Sub
#End Region

#Region "Opções"
    Private Sub FontePadrãoETamanhoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontePadrãoETamanhoToolStripMenuItem.Click

        ' The dialog opens on the current font and colour held in myFontesAtual and
        ' myFontesAtualColor, and only sizes from 10 to 24 can be chosen.
        Dim Dialogo As New FontDialog With {
            .AllowVectorFonts = False,
            .AllowSimulations = False,
            .AllowScriptChange = False,
            .AllowVerticalFonts = False,
            .ShowColor = True,
            .MinSize = 10,
            .MaxSize = 24,
            .Font = myFontesAtual,
            .Color = myFontesAtualColor
        }

        Try
            ' Any result other than Cancel is applied, not only OK.
            If Dialogo.ShowDialog <> DialogResult.Cancel Then

                ' A font picked here replaces the preset coder fonts, so the parent item and every
                ' entry of its submenu are unchecked.
                UsarFonteCoderToolStripMenuItem.Checked = False
                For Each i As ToolStripMenuItem In UsarFonteCoderToolStripMenuItem.DropDownItems
                    i.Checked = False
                Next

                ' The third argument is black when dark mode is checked and white otherwise.
                AjustaFonte(Dialogo.Font, Dialogo.Color,
                               IIf(UsarDarkModeToolStripMenuItem.Checked, Color.Black, Color.White))
            End If
        Catch ex As Exception
            ' The error text names the program's Fontes folder, built from CaminhoPrograma, as the
            ' place to install the font by hand.
            MsgBox("Não foi possível selecionar esta fonte. O erro foi """ & ex.Message & """. " &
                   "Verifique se a fonte está instala em seu Windows. Caso não, instale-a manualmente em " _
                   & CaminhoPrograma & "Fontes\.", MsgBoxStyle.Exclamation, "Fonte")
        End Try
        ' This check runs even after Cancel or a failed selection. When the dialog font differs
        ' from the saved one and the saved font's OriginalFontName differs from its Name, the font
        ' is reloaded by its original name and the current font is saved again.
        If Dialogo.Font.Name <> My.Settings.Fonte.Name AndAlso My.Settings.Fonte.OriginalFontName <> My.Settings.Fonte.Name Then
            AjustaFonteLoad(My.Settings.Fonte.OriginalFontName)
            My.Settings.Fonte = myFontesAtual
        End If
    End Sub
#End Region

    Private Sub Principal_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Settings are written on close only while iniClose is False.
        If iniClose = False Then My.Settings.Save()
        ' A tray icon left to the finalizer keeps the process alive under Mono.
        NotifyIcon1.Dispose()
    End Sub

#Region "Documentação"
    Private Sub SiteDoPrivoBexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SiteDoPrivoBexToolStripMenuItem.Click
        ' Each handler in this region passes one fixed web address to URLOpen and does nothing
        ' else.
        URLOpen("https://www.editorsite.example/")
    End Sub
    Private Sub GoogleÍconesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleÍconesToolStripMenuItem.Click
        URLOpen("https://fonts.google.com/icons")
    End Sub
    Private Sub GoogleFontesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleFontesToolStripMenuItem.Click
        URLOpen("https://fonts.google.com/")
    End Sub
    Private Sub FotorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FotorToolStripMenuItem.Click
        URLOpen("https://www.fotor.com/")
    End Sub
    Private Sub QRCodeMonkeyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QRCodeMonkeyToolStripMenuItem.Click
        URLOpen("https://www.qrcode-monkey.com/")
    End Sub
    Private Sub ScreenflyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScreenflyToolStripMenuItem.Click
        URLOpen("https://bluetree.ai/screenfly/")
    End Sub
    Private Sub UnicodeTableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnicodeTableToolStripMenuItem.Click
        URLOpen("https://unicode-table.com/pt/")
    End Sub
    Private Sub WhatFontIsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhatFontIsToolStripMenuItem.Click
        URLOpen("https://www.whatfontis.com/")
    End Sub
    Private Sub FaviconGeneratorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaviconGeneratorToolStripMenuItem.Click
        URLOpen("https://realfavicongenerator.net/")
    End Sub
    Private Sub BoxShadowGeneratorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoxShadowGeneratorToolStripMenuItem.Click
        URLOpen("https://box-shadow.dev/")
    End Sub
    Private Sub AdobeColorWheelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdobeColorWheelToolStripMenuItem.Click
        URLOpen("https://color.adobe.com/pt/create/color-wheel/")
    End Sub
    Private Sub AmpWhatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AmpWhatToolStripMenuItem.Click
        URLOpen("https://www.amp-what.com/")
    End Sub
    Private Sub GoogleMobileTestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleMobileTestToolStripMenuItem.Click
        URLOpen("https://www.thinkwithgoogle.com/feature/testmysite/")
    End Sub
    Private Sub RenteNexInternetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenteNexInternetToolStripMenuItem.Click
        URLOpen("https://www.webcompany.example/")
    End Sub
#End Region

    Private Sub BotaoTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoTD.Click
        ColunaToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub BotaoCor_Click(sender As Object, e As EventArgs) Handles BotaoCor.Click
        EscreverCorToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub EscreverCorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EscreverCorToolStripMenuItem.Click
        ' The command needs an open tab; it exits when TabWeb() reports True.
        If Tabs.SelectedTab Is Nothing OrElse TabWeb() Then Exit Sub
        Dim myDialog = New ColorDialog With {
            .AllowFullOpen = True,
            .AnyColor = True,
            .FullOpen = True,
            .SolidColorOnly = False
            }
        ' Custom colours live in settings as one comma-separated string of integers, which is
        ' parsed back into the array the dialog expects.
        Dim myCustomColors As Integer() = {}
        Dim myCount As Integer = 0
        Try
            If My.Settings.CustomCores <> "" Then
                For Each s As String In My.Settings.CustomCores.Split(","c)
                    ' The array grows by one slot per entry, so "255,65280" becomes {255, 65280}.
                    ' Each string is converted to Integer when it is assigned. An entry that
                    ' cannot be converted ends parsing, the error is swallowed, and the dialog
                    ' opens with whatever was read.
                    ReDim Preserve myCustomColors(myCount)
                    myCustomColors(myCount) = s
                    myCount = myCount + 1
                Next
            End If
        Catch ex As Exception
            ' não faz nada
        End Try

        ' The dialog starts on the current font colour, not on the last colour written.
        myDialog.Color = myFontesAtualColor
        myDialog.CustomColors = myCustomColors
        If myDialog.ShowDialog = DialogResult.OK Then
            ' The custom colours are saved in the same comma-separated form that the parsing above
            ' reads back.
            My.Settings.CustomCores = String.Join(",", myDialog.CustomColors)
            ' Hex does not pad, so each channel is padded to two digits. For example, R=10, G=200,
            ' B=5 gives "0A", "C8" and "05", so "#0AC805" is inserted. Alpha is ignored.
            InsereTextoSimples("#" & Hex(myDialog.Color.R).PadLeft(2, "0") & Hex(myDialog.Color.G).PadLeft(2, "0") & Hex(myDialog.Color.B).PadLeft(2, "0"))
        End If
        ' The status is set even when the dialog is cancelled.
        SetStatus("Escreve cor", False)
    End Sub

    Private Sub IrParalinhaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IrParalinhaToolStripMenuItem.Click
        ' An empty document is rejected early, so the prompt below always has a range of at least
        ' 1.
        If Tabs.SelectedTab Is Nothing OrElse TabWeb() OrElse TextoCorrente.Lines.Length = 0 Then Exit Sub
        Dim info = GetCaretInfo()
        ' The first element of GetCaretInfo is offered as the default answer. Cancel returns an
        ' empty string, which fails IsNumeric, so nothing moves.
        Dim myLinha As String = InputBox("Ir para qual linha (1-" & TextoCorrente.Lines.Length & ")?",
                       "Ir para Linha", CStr(info(0)))
        ' The accepted range is 1 to Lines.Length. Decimal input passes IsNumeric and is rounded
        ' as CInt rounds it; the range is checked before CInt, which overflows on huge numbers.
        If IsNumeric(myLinha) AndAlso (Math.Round(CDbl(myLinha)) > 0 And Math.Round(CDbl(myLinha)) < TextoCorrente.Lines.Length + 1) Then
            ' GetFirstCharIndexFromLine is zero-based, hence the minus one. For example, "3"
            ' selects line index 2, and "2.6" rounds to 3 and also lands on index 2.
            TextoCorrente.SelectionStart = TextoCorrente.GetFirstCharIndexFromLine(CInt(myLinha) - 1)
            ' The selection is collapsed to a bare caret at the line start before scrolling it
            ' into view.
            TextoCorrente.SelectionLength = 0
            TextoCorrente.ScrollToCaret()
        End If
    End Sub
    Private Sub LinhaColuna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinhaColuna.Click
        IrParalinhaToolStripMenuItem_Click(sender, e)
    End Sub

#Region "Principal"
    Private Sub BotaoLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoLink.Click
        LinkToolStripMenuItem_Click(sender, e)
    End Sub
    ' LINK
    Private Sub LinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkToolStripMenuItem.Click
        ProcessaComando("a", True, False, True)
        SetStatus("Âncora", False)
    End Sub
    ' IMAGEM
    Private Sub ImagemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImagemToolStripMenuItem.Click
        ProcessaComando("img", True, False, True)
        SetStatus("Imagem", False)
    End Sub
    Private Sub BotaoImagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoImagem.Click
        ImagemToolStripMenuItem_Click(sender, e)
    End Sub
    ' FAST PHP KEY
    Private Sub FastKeysPHP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FastKeysPHP.Click
        ' Inserts the opening and closing markers as a pair through NovoTextoKeyIns; the comment
        ' and CDATA commands below use the same call with different markers.
        NovoTextoKeyIns("<?", "?>", Nothing, 0)
    End Sub
    ' FAST ASP KEY
    Private Sub FastKeysASP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FastKeysASP.Click
        NovoTextoKeyIns("<%", "%>", Nothing, 0)
    End Sub
    ' NBSP
    Private Sub NbspToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NbspToolStripMenuItem.Click
        InsereTextoSimples("&nbsp;")
    End Sub
    ' LT
    Private Sub LtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LtToolStripMenuItem.Click
        InsereTextoSimples("&lt;")
    End Sub
    ' GT
    Private Sub GtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GtToolStripMenuItem.Click
        InsereTextoSimples("&gt;")
    End Sub
    ' FAST KEYS COMMENT
    Private Sub FastKeysComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FastKeysComment.Click
        NovoTextoKeyIns("<!-- ", " -->", Nothing, 0)
    End Sub
    ' AMP
    Private Sub AmpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AmpToolStripMenuItem.Click
        InsereTextoSimples("&amp;")
    End Sub
    ' QUOT
    Private Sub QuotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuotToolStripMenuItem.Click
        InsereTextoSimples("&quot;")
    End Sub
    ' EURO
    Private Sub EuroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EuroToolStripMenuItem.Click
        InsereTextoSimples("&euro;")
    End Sub
    ' copy
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        InsereTextoSimples("&copy;")
    End Sub
    ' reg
    Private Sub RegToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegToolStripMenuItem.Click
        InsereTextoSimples("&reg;")
    End Sub
    ' FAST KEYS COMMENT JS
    Private Sub FastKeysCommentJS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FastKeysCommentJS.Click
        NovoTextoKeyIns("/* ", " */", Nothing, 0)
    End Sub
    ' hipertexto
    Private Sub HipertextoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HipertextoToolStripMenuItem.Click
        ProcessaComando("html", True, False, True)
        SetStatus("Hipertexto", False)
    End Sub
    Private Sub BotaoHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoHTML.Click
        HipertextoToolStripMenuItem_Click(sender, e)
    End Sub
    ' cabeçalho
    Private Sub CabeçalhoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CabeçalhoToolStripMenuItem.Click
        ProcessaComando("head", True, True, True)
        ' Holding Ctrl inserts only the head tag and skips the meta line and the status update.
        If My.Computer.Keyboard.CtrlKeyDown = True Then Exit Sub
        ' A meta tag is inserted, and the attributes are then spliced in one character before the
        ' caret.
        InsereTagSimples("meta", False, False)
        ' Moving back one character puts the attributes ahead of the character that precedes the
        ' caret. The increment after the insertion moves the caret past that character again.
        TextoCorrente.SelectionStart -= 1
        ' The attribute names go through ComandoMaiusculo like other generated tag text, and the
        ' content value carries Versao.
        TextoCorrente.SelectedText = " " + ComandoMaiusculo("name") + "=""generator"" " + ComandoMaiusculo("content") + "=""" + Versao + " - www.editorsite.example"""
        TextoCorrente.SelectionStart += 1

        SetStatus("Cabeçalho", False)
    End Sub
    Private Sub BotaoHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoHead.Click
        CabeçalhoToolStripMenuItem_Click(sender, e)
    End Sub
    ' corpo
    Private Sub CorpoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CorpoToolStripMenuItem.Click
        ProcessaComando("body", True, False, True)
        SetStatus("Corpo", False)
    End Sub
    Private Sub BotaoBody_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoBody.Click
        CorpoToolStripMenuItem_Click(sender, e)
    End Sub
    ' TÍTULO
    Private Sub TítuloToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TítuloToolStripMenuItem.Click
        ProcessaComando("title", True, False, True)
        SetStatus("Título", False)
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        TítuloToolStripMenuItem_Click(sender, e)
    End Sub
    'META TAG
    Private Sub MetaTagToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetaTagToolStripMenuItem.Click
        ProcessaComando("meta", True, False, True)
        SetStatus("Metadados", False)
    End Sub
    ' auto completar
    Private Sub AutoCompletarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoCompletarToolStripMenuItem.Click
        ' Moves focus to the Comandos combo, where Enter runs the chosen command through
        ' Comandos_KeyUp.
        Comandos.Focus()
    End Sub
#End Region

#Region "KeyUps"
    ' Under Mono the combos' suggestion lists take the KeyDown and KeyUp of Enter, and only its
    ' KeyPress arrives. Enter acts on KeyPress, and a KeyUp that still follows it does nothing.
    Private EnterFeito As Boolean
    Private Sub Combos_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Comandos.KeyPress, Templates.KeyPress
        If e.KeyChar <> vbCr And e.KeyChar <> vbLf Then Exit Sub
        ' In Windows Forms, Ctrl+Enter produces a line feed character. A line feed, or Ctrl held
        ' with a carriage return, becomes Enter plus Control, so the KeyUp handlers can tell the
        ' two apart.
        Dim Tecla As New KeyEventArgs(If(e.KeyChar = vbLf Or My.Computer.Keyboard.CtrlKeyDown, Keys.Enter Or Keys.Control, Keys.Enter))
        ' EnterFeito is cleared first so that the KeyUp handler called next acts rather than
        ' treating this Enter as already done.
        EnterFeito = False
        If sender Is Comandos Then Comandos_KeyUp(sender, Tecla) Else Templates_KeyUp(sender, Tecla)
        ' EnterFeito is set after the call, so the next Enter KeyUp for either combo only clears
        ' the flag.
        EnterFeito = True
        ' Marking the key press as handled keeps the carriage return or line feed out of the
        ' combo's text.
        e.Handled = True
    End Sub
    Private Sub Comandos_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Comandos.KeyUp
        If Tabs.SelectedTab Is Nothing OrElse TabWeb() Then Exit Sub
        ' The flag is consumed here, so only one KeyUp is swallowed per synthesized Enter.
        If e.KeyCode = Keys.Enter And EnterFeito Then EnterFeito = False : Exit Sub
        If e.KeyCode = Keys.Enter Then
            ' A selected list item runs as a full command. With no selection, Ctrl+Enter inserts
            ' the typed text as a simple tag, and plain Enter does nothing.
            If Comandos.SelectedItem IsNot Nothing Then
                ProcessaComando(Comandos.SelectedItem.ToString, True, False, True)
                TextoCorrente.Focus()
                ' Resetting the index clears the choice, so the next Enter does not repeat it.
                Comandos.SelectedIndex = -1
            ElseIf e.Control Then
                InsereTagSimples(Comandos.Text, True, False)
                TextoCorrente.Focus()
                Comandos.SelectedIndex = -1
            End If
        End If
    End Sub
    Private Sub Templates_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Templates.KeyUp
        If Tabs.SelectedTab Is Nothing OrElse TabWeb() Then Exit Sub
        If e.KeyCode = Keys.Enter And EnterFeito Then EnterFeito = False : Exit Sub
        If e.KeyCode = Keys.Enter And Templates.SelectedItem IsNot Nothing Then
            Try
                Dim th As String
                Dim myMudaPosicao As Boolean = True
                Dim myPOS As Integer = -1
                Dim info = GetCaretInfo()
                ' The selected text and its length are captured before any template text changes
                ' the selection, so they can be put back afterwards.
                Dim myTextoSelect As String = TextoCorrente.SelectedText
                Dim myLenSelect As Integer = TextoCorrente.SelectionLength
                ' Templates are UTF-8 files named after the combo entry with an .ftm extension, in
                ' the Templates folder under CaminhoDados.
                Using Arquivo As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(CaminhoDados & "Templates\" & Templates.SelectedItem.ToString & ".ftm", System.Text.Encoding.UTF8)
                Do
                    th = Arquivo.ReadLine

                    If Not th Is Nothing Then
                        ' A line break is inserted before every line except the first, so a
                        ' three-line file adds two breaks. info(1) from GetCaretInfo is passed
                        ' along with each break.
                        If myMudaPosicao = False Then NovoTextoKeyIns(vbLf, vbLf, Nothing, info(1))
                        ' Each "<&>" expands to TabSize tabs or TabSize spaces, depending on
                        ' TabCharTab. This happens before the "<#>" offset is measured, so the
                        ' offset includes the expanded indent.
                        If th.Contains("<&>") Then th = th.Replace("<&>", StrDup(My.Settings.TabSize, CStr(IIf(My.Settings.TabCharTab = True, vbTab, " "))))
                        If th.Contains("<#>") Then
                            ' "<#>" marks where the caret should end up, as the current caret plus
                            ' the marker's index in the line. For example, a caret at 100 and the
                            ' line "<td><#></td>" give 104. If several lines carry a marker, the
                            ' last one wins.
                            myPOS = TextoCorrente.SelectionStart + th.IndexOf("<#>")
                            th = th.Replace("<#>", "")
                        End If
                        InsereTextoSimples(th)
                    End If
                    ' This flag is cleared after the first pass, which is what makes later lines
                    ' get a leading break.
                    myMudaPosicao = False
                Loop Until th Is Nothing
                ' Without any marker, the caret stays at the end of the inserted template.
                If myPOS > -1 Then TextoCorrente.SelectionStart = myPOS
                If myTextoSelect <> "" Then
                    ' The saved selection is written back at the caret, then selected again. For
                    ' example, with "abc" selected and no marker, a caret at 200 moves to 203
                    ' after the write, and 203 minus 3 selects 200 to 203.
                    TextoCorrente.SelectedText = myTextoSelect
                    ' Without <#> the text follows the template, at the caret.
                    TextoCorrente.SelectionStart = IIf(myPOS > -1, myPOS, TextoCorrente.SelectionStart - myLenSelect)
                    TextoCorrente.SelectionLength = myLenSelect
                End If
                End Using
            Catch ex As Exception
                ' Any failure, such as a missing file, shows this message. Lines inserted before
                ' the failure stay in the text.
                MsgBox("Ocorreu um erro ao carregar o template, verifique o arquivo.", MsgBoxStyle.Critical, "Template")
            End Try
            ' The combo is cleared and focus returns to the editor whether or not the template
            ' loaded, and UpPosicao then refreshes the position display.
            Templates.Text = ""
            TextoCorrente.Focus()
            UpPosicao()
        End If
    End Sub
#End Region

#Region "Tag's de html"
    ' TH
    Private Sub TableHeaderToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableHeaderToolStripMenuItem1.Click
        ProcessaComando("th", True, False, True)
        SetStatus("Header de tabela", False)
    End Sub
    ' FORM
    Private Sub DefiniçãoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefiniçãoToolStripMenuItem1.Click
        ProcessaComando("form", True, False, True)
        SetStatus("Definição de formulário", False)
    End Sub
    ' INPUT
    Private Sub CampoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CampoToolStripMenuItem.Click
        ProcessaComando("input", True, False, True)
        SetStatus("Campo de formulário", False)
    End Sub
    ' button
    Private Sub BotãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotãoToolStripMenuItem.Click
        ProcessaComando("button", True, False, True)
        SetStatus("Botão de formulário", False)
    End Sub
    ' grupo de seleção
    Private Sub GrupoDeSeleçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrupoDeSeleçãoToolStripMenuItem.Click
        ProcessaComando("optgroup", True, False, True)
        SetStatus("Grupo de seleção", False)
    End Sub
    ' label
    Private Sub LabelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelToolStripMenuItem.Click
        ProcessaComando("label", True, False, True)
        SetStatus("Label de campo", False)
    End Sub
    ' style
    Private Sub EstilosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstilosToolStripMenuItem.Click
        ProcessaComando("style", True, True, True)
        SetStatus("Estilos", False)
    End Sub
    ' AUDIO
    Private Sub AudioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AudioToolStripMenuItem.Click
        ProcessaComando("audio", True, False, True)
        SetStatus("Audio", False)
    End Sub
    ' DATA LIST
    Private Sub ListaDeSeleçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaDeSeleçãoToolStripMenuItem.Click
        ProcessaComando("datalist", True, True, True)
        SetStatus("Lista de seleção", False)
    End Sub
    ' FRAME DEFINITION
    Private Sub DefiniçãoToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefiniçãoToolStripMenuItem2.Click
        ProcessaComando("frameset", True, False, True)
        SetStatus("Definição de frame", False)
    End Sub
    ' FRAME ITEM
    Private Sub ItemDeFrameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemDeFrameToolStripMenuItem.Click
        ProcessaComando("frame", True, False, True)
        SetStatus("Item de frame", False)
    End Sub
    Private Sub FrameFlutuanteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrameFlutuanteToolStripMenuItem.Click
        ProcessaComando("iframe", True, False, True)
        SetStatus("Frame embutido / flutuante", False)
    End Sub
    'CDATA
    Private Sub CdataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CdataToolStripMenuItem.Click
        ' The markers begin with // so they sit inside script code as line comments.
        NovoTextoKeyIns("//<![CDATA[", "//]]>", Nothing, 0)
        SetStatus("Cdata", False)
    End Sub
    'BASE
    Private Sub BaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaseToolStripMenuItem.Click
        ProcessaComando("base", True, False, True)
        SetStatus("URL base", False)
    End Sub
    'BLOCKQUOTE
    Private Sub BlockquoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlockquoteToolStripMenuItem.Click
        ProcessaComando("blockquote", True, False, True)
        SetStatus("Blockquote", False)
    End Sub
    'SIMPLES
    Dim UltimaTagSimples As String
    Private Sub TagSimplesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TagSimplesToolStripMenuItem.Click
        ' As in the other direct-insert commands, an open non-web tab is required.
        If Tabs.SelectedTab Is Nothing OrElse TabWeb() Then Exit Sub
        ' The last tag entered is offered as the default, so the same tag can be repeated with
        ' just Enter.
        Dim NovaTag As String = InputBox("Qual tag você quer inserir rapidamente?", "Tag simples", UltimaTagSimples)
        ' Cancel or an empty answer exits before the remembered tag is changed.
        If NovaTag = "" Then Exit Sub
        UltimaTagSimples = Trim(NovaTag)
        ' The trimmed name is stored, then passed through ComandoMaiusculo before it is inserted.
        InsereTagSimples(ComandoMaiusculo(UltimaTagSimples), True, False)
    End Sub
    'CANVAS
    Private Sub CanvasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CanvasToolStripMenuItem.Click
        ProcessaComando("canvas", True, False, True)
        SetStatus("Área de desenho", False)
    End Sub
    ' DETAILS
    Private Sub DetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailsToolStripMenuItem.Click
        ProcessaComando("details", True, True, True)
        ' A summary tag is inserted right after the details command, so both appear together.
        InsereTagSimples("summary", True, False)
        SetStatus("Detalhes", False)
    End Sub
    ' link
    Private Sub LinkToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkToolStripMenuItem1.Click
        ProcessaComando("link", True, False, True)
        SetStatus("Link", False)
    End Sub
    ' MAIN
    Private Sub MainToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainToolStripMenuItem.Click
        ProcessaComando("main", True, True, True)
        SetStatus("Main", False)
    End Sub
    ' MAP
    Private Sub MapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapToolStripMenuItem.Click
        ProcessaComando("map", True, False, True)
        SetStatus("Imagem mapeada", False)
    End Sub
    ' AREA
    Private Sub AreaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AreaToolStripMenuItem.Click
        ProcessaComando("area", True, False, True)
        SetStatus("Área de imagem mapeada", False)
    End Sub
    ' MARK
    Private Sub MarkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarkToolStripMenuItem.Click
        ProcessaComando("mark", True, False, True)
        SetStatus("Marcar (highlight)", False)
    End Sub

    ' METER
    Private Sub MeterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeterToolStripMenuItem.Click
        ProcessaComando("meter", True, False, True)
        SetStatus("Barra de medição", False)
    End Sub
    'PICTURE
    Private Sub PictureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureToolStripMenuItem.Click
        ProcessaComando("picture", True, True, True)
        SetStatus("Picture", False)
    End Sub
    'PROGRESS
    Private Sub ProgressToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressToolStripMenuItem.Click
        ProcessaComando("progress", True, False, True)
        SetStatus("Barra de progresso", False)
    End Sub
    'SOURCE
    Private Sub SourceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SourceToolStripMenuItem.Click
        ProcessaComando("source", True, False, True)
        SetStatus("Fonte (áudio/vídeo/picture)", False)
    End Sub
    'SVG
    Private Sub SvgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SvgToolStripMenuItem.Click
        ProcessaComando("svg", True, False, True)
        SetStatus("SVG", False)
    End Sub
    'TRACK
    Private Sub TrackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackToolStripMenuItem.Click
        ProcessaComando("track", True, False, True)
        SetStatus("Trilha (áudio/vídeo)", False)
    End Sub
    'VIDEO
    Private Sub VideoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoToolStripMenuItem.Click
        ProcessaComando("video", True, False, True)
        SetStatus("Vídeo", False)
    End Sub
    'WBR
    Private Sub WbrToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WbrToolStripMenuItem.Click
        ProcessaComando("wbr", False, False, True)
        SetStatus("Quebra de linha provável", False)
    End Sub
#End Region

#Region "Comandos"
    Private Sub RemoverduplosEspaçosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RemoverduplosEspaçosToolStripMenuItem.Click
        Dim tx, ob As String
        Dim bAction As Boolean = False

        If Tabs.SelectedTab Is Nothing OrElse TabWeb() Then Exit Sub
        ' With nothing selected, the whole document is affected, so the user must confirm.
        ' Answering No exits with no change.
        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "Todo o documento") = MsgBoxResult.No Then Exit Sub
        End If

        If TextoCorrente.SelectionLength = 0 Then
            tx = TextoCorrente.Text
        Else
            tx = TextoCorrente.SelectedText
        End If
        ' The full text and caret are captured before any change so they can be stored as the undo
        ' state.
        ob = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart

        ' Replace works on non-overlapping pairs, so a longer run needs several passes. For
        ' example, five spaces become three, then two, then one. Only space characters are
        ' collapsed, not tabs.
        While tx.IndexOf("  ") > -1
            bAction = True
            tx = Replace(tx, "  ", " ")
        End While

        ' Undo state and the modified flag are touched only when at least one pair was found, so a
        ' run with nothing to change leaves the last undo entry intact.
        If bAction Then
            ' The selection has not changed since it was tested, so this repeats the earlier
            ' choice between the whole text and the selection.
            If TextoCorrente.SelectionLength = 0 Then
                TextoCorrente.Text = tx
            Else
                TextoCorrente.SelectedText = tx
            End If
            ' Manual undo and redo hold the whole text before and after the change, with the caret
            ' position for each.
            ManualUndo = ob
            ManualRedo = TextoCorrente.Text
            ManualUndoPos = pos
            ManualRedoPos = TextoCorrente.SelectionStart
            ' The text is marked as modified explicitly alongside the manual undo state.
            TextoCorrente.Modified = True
        End If
        SetStatus("Remover duplos espaços", False)
    End Sub
#End Region
End Class
