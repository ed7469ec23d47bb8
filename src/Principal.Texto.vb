' Text-transformation and file-open menu handlers for the main form, operating on the active
' editor TextoCorrente. Each text handler follows the same path: exit when no tab is selected or
' TabWeb() returns True, ask for confirmation when nothing is selected, take the selection (or the
' whole text) as OText, transform it, write it back, then call SetStatus. Before writing, every
' handler snapshots the full text and caret into texto and pos. After writing, it stores the
' before and after documents in the shared ManualUndo/ManualRedo fields and the two caret
' positions in ManualUndoPos/ManualRedoPos, then sets Modified. The open handler prepares
' OpenFileDialog1 from saved settings and the project folder before showing it.
Imports System.Web
Imports Microsoft.Web.WebView2
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Web.WebView2.WinForms

Partial Public Class Principal
    Inherits System.Windows.Forms.Form

#Region "Texto"


    ''' <summary>
    ''' Turns every carriage return and every line feed into one space each, so a CRLF pair becomes
    ''' two spaces: "a" &amp; vbCrLf &amp; "b" becomes "a  b", while "a" &amp; vbLf &amp; "b"
    ''' becomes "a b".
    ''' </summary>
    Private Sub RemoverquebrasDeLinhaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoverquebrasDeLinhaToolStripMenuItem.Click
        ' Both guards run before the confirmation prompt, so the user is never asked about a tab
        ' the handler will not touch.
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub

        ' An empty selection means the whole document is the target, and the user can still back
        ' out with No; no text has been read or changed at that point.
        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or
                                  vbQuestion Or MsgBoxStyle.YesNo, "Todo o documento") = vbNo Then Exit Sub
        End If

        Dim OText As String
        Dim texto As String

        Dim Modificou As Boolean = False

        ' The selection state decides which text is read here and again decides, further down,
        ' whether Text or SelectedText is written. Nothing between the two checks changes the
        ' selection, so both decisions agree.
        If TextoCorrente.SelectionLength = 0 Then
            OText = TextoCorrente.Text
        Else
            OText = TextoCorrente.SelectedText
        End If

        ' The full text is saved even when only a selection is transformed, because the undo and
        ' redo snapshots below are always whole documents.
        texto = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart

        ' Replace already substitutes every occurrence, so the loop body runs once when at least
        ' one CR exists and not at all otherwise; its real job is setting Modificou.
        Do Until OText.IndexOf(vbCr) = -1
            OText = Replace(OText, vbCr, " ")
            Modificou = True
        Loop

        Do Until OText.IndexOf(vbLf) = -1
            OText = Replace(OText, vbLf, " ")
            Modificou = True
        Loop

        ' Only an actual replacement writes back, so text with no line breaks leaves the undo
        ' snapshots and the Modified flag untouched.
        If Modificou Then
            If TextoCorrente.SelectionLength = 0 Then
                TextoCorrente.Text = OText
            Else
                TextoCorrente.SelectedText = OText
            End If
            ' The redo text and position are read after the write, so they capture the editor as
            ' it now stands, including where the caret ended up after the assignment.
            ManualUndo = texto
            ManualRedo = TextoCorrente.Text
            ManualUndoPos = pos
            ManualRedoPos = TextoCorrente.SelectionStart
            TextoCorrente.Modified = True
        End If

        ' The status line is updated whether or not anything changed.
        SetStatus("Remover quebras de linha", False)

    End Sub

    ''' <summary>
    ''' Strips leading whitespace from every line of the target. Lines come from splitting on LF, so
    ''' for each line after the first the trim starts right after the line feed: "  a" &amp; vbLf
    ''' &amp; vbTab &amp; "b" becomes "a" &amp; vbLf &amp; "b".
    ''' </summary>
    Private Sub RemoverEspaçosNocomeçoDasLinhasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoverEspaçosNocomeçoDasLinhasToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub

        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or
                                  vbQuestion Or MsgBoxStyle.YesNo, "Todo o documento") = vbNo Then Exit Sub
        End If

        Dim OText As String
        Dim texto As String

        Dim Modificou As Boolean = False

        If TextoCorrente.SelectionLength = 0 Then
            OText = TextoCorrente.Text
        Else
            OText = TextoCorrente.SelectedText
        End If

        texto = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart
        ' Splitting on LF alone and joining with LF alone keeps the line count unchanged: n line
        ' feeds give n+1 pieces and the join puts n back.
        Dim spl() As String = OText.Split(vbLf)

        For i As Integer = 0 To spl.Length - 1
            ' Each line is compared with its trimmed form, so Modificou becomes True only when at
            ' least one line really lost characters.
            If Not spl(i) = spl(i).TrimStart Then
                Modificou = True
                spl(i) = spl(i).TrimStart
            End If
        Next

        If Modificou Then
            If TextoCorrente.SelectionLength = 0 Then
                TextoCorrente.Text = String.Join(vbLf, spl)
            Else
                TextoCorrente.SelectedText = String.Join(vbLf, spl)
            End If
            ManualUndo = texto
            ManualRedo = TextoCorrente.Text
            ManualUndoPos = pos
            ManualRedoPos = TextoCorrente.SelectionStart
            TextoCorrente.Modified = True
        End If

        SetStatus("Remover espaços no começo das linhas", False)

    End Sub

    ''' <summary>
    ''' Mirror of the leading-space handler, using TrimEnd on each LF-separated line: "a  " &amp;
    ''' vbLf &amp; "b " becomes "a" &amp; vbLf &amp; "b".
    ''' </summary>
    Private Sub RemoverEspaçosNofinalDasLinjasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoverEspaçosNofinalDasLinjasToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub

        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or
                                  vbQuestion Or MsgBoxStyle.YesNo, "Todo o documento") = vbNo Then Exit Sub
        End If

        Dim OText As String
        Dim texto As String

        Dim Modificou As Boolean = False

        If TextoCorrente.SelectionLength = 0 Then
            OText = TextoCorrente.Text
        Else
            OText = TextoCorrente.SelectedText
        End If

        texto = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart
        Dim spl() As String = OText.Split(vbLf)

        For i As Integer = 0 To spl.Length - 1
            If Not spl(i) = spl(i).TrimEnd Then
                Modificou = True
                spl(i) = spl(i).TrimEnd
            End If
        Next

        If Modificou Then
            If TextoCorrente.SelectionLength = 0 Then
                TextoCorrente.Text = String.Join(vbLf, spl)
            Else
                TextoCorrente.SelectedText = String.Join(vbLf, spl)
            End If
            ManualUndo = texto
            ManualRedo = TextoCorrente.Text
            ManualUndoPos = pos
            ManualRedoPos = TextoCorrente.SelectionStart
            TextoCorrente.Modified = True
        End If

        SetStatus("Remover espaços no final das linhas", False)

    End Sub

    ''' <summary>
    ''' Maps accented Latin letters to plain ones by position: carac(i) becomes changes(i), so
    ''' "ação" becomes "acao" and "ÉRAMOS" becomes "ERAMOS".
    ''' </summary>
    Private Sub RemoveracentuaçãoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveracentuaçãoToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub

        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or
                                  vbQuestion Or MsgBoxStyle.YesNo, "Todo o documento") = vbNo Then Exit Sub
        End If

        Dim OText As String
        Dim texto As String

        If TextoCorrente.SelectionLength = 0 Then
            OText = TextoCorrente.Text
        Else
            OText = TextoCorrente.SelectedText
        End If

        texto = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart

        ' Both strings hold 51 characters in matching order: 26 lowercase, then 25 uppercase. Any
        ' letter added to one string must be added at the same index in the other, because the
        ' loop runs to carac's upper bound and indexes changes with the same i.
        Dim carac() As Char = "àáâãäçèéêëìíîïñòóôõöùúûüýÿÀÁÂÃÄÇÈÉÊËÌÍÎÏÑÒÓÔÕÖÙÚÛÜÝ".ToCharArray
        Dim changes() As Char = "aaaaaceeeeiiiinooooouuuuyyAAAAACEEEEIIIINOOOOOUUUUY".ToCharArray

        ' Replace(Char, Char) replaces every occurrence of carac(i) in one call, so a single pass
        ' over the table handles each accented letter anywhere in the text.
        For i As Integer = 0 To carac.GetUpperBound(0)
            OText = OText.Replace(carac(i), changes(i))
        Next

        ' Change is detected by comparing with the untouched original target rather than with a
        ' flag. The selection has not been written yet, so SelectedText still returns the original
        ' selection. IIf evaluates both branches, which is harmless here since both are plain
        ' reads.
        If Not OText = IIf(TextoCorrente.SelectionLength = 0, texto, TextoCorrente.SelectedText) Then
            If TextoCorrente.SelectionLength = 0 Then
                TextoCorrente.Text = OText
            Else
                TextoCorrente.SelectedText = OText
            End If
            ManualUndo = texto
            ManualRedo = TextoCorrente.Text
            ManualUndoPos = pos
            ManualRedoPos = TextoCorrente.SelectionStart
            TextoCorrente.Modified = True
        End If

        SetStatus("Remover acentuação", False)

    End Sub

    ''' <summary>
    ''' Encodes HTML special characters in the target. For example, "a &lt; b &amp; c" becomes "a
    ''' &amp;lt; b &amp;amp; c". Text with no such characters compares equal to the original and is
    ''' left alone.
    ''' </summary>
    Private Sub ConverterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConverterToolStripMenuItem.Click

        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub

        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or
                                  vbQuestion Or MsgBoxStyle.YesNo, "Todo o documento") = vbNo Then Exit Sub
        End If

        Dim OText As String
        Dim texto As String

        If TextoCorrente.SelectionLength = 0 Then
            OText = TextoCorrente.Text
        Else
            OText = TextoCorrente.SelectedText
        End If

        texto = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart

        ' HtmlEncode turns markup characters into entities, so "<b>" becomes "&lt;b&gt;" and "&"
        ' becomes "&amp;". Running it twice encodes the ampersands again.
        OText = HttpUtility.HtmlEncode(OText)

        ' The comparison is against the original text, so a second run on already encoded text
        ' still counts as a change, because each "&" grows into "&amp;".
        If Not OText = IIf(TextoCorrente.SelectionLength = 0, texto, TextoCorrente.SelectedText) Then
            If TextoCorrente.SelectionLength = 0 Then
                TextoCorrente.Text = OText
            Else
                TextoCorrente.SelectedText = OText
            End If
            ManualUndo = texto
            ManualRedo = TextoCorrente.Text
            ManualUndoPos = pos
            ManualRedoPos = TextoCorrente.SelectionStart
            TextoCorrente.Modified = True
        End If

        SetStatus("Converter caracteres especiais", False)

    End Sub

    ''' <summary>
    ''' Inverse of the encoding handler. A target that contains no entities decodes to itself, fails
    ''' the comparison below and leaves the undo snapshots untouched.
    ''' </summary>
    Private Sub ReverterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReverterToolStripMenuItem.Click

        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub

        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or
                                  vbQuestion Or MsgBoxStyle.YesNo, "Todo o documento") = vbNo Then Exit Sub
        End If

        Dim OText As String
        Dim texto As String

        If TextoCorrente.SelectionLength = 0 Then
            OText = TextoCorrente.Text
        Else
            OText = TextoCorrente.SelectedText
        End If

        texto = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart

        ' HtmlDecode reverses entity encoding, so "&lt;p&gt;" becomes "<p>". Text with no entities
        ' comes back unchanged.
        OText = HttpUtility.HtmlDecode(OText)

        ' Comparison against the original decides the write, so decoding plain text leaves the
        ' editor and the Modified flag as they were.
        If Not OText = IIf(TextoCorrente.SelectionLength = 0, texto, TextoCorrente.SelectedText) Then
            If TextoCorrente.SelectionLength = 0 Then
                TextoCorrente.Text = OText
            Else
                TextoCorrente.SelectedText = OText
            End If
            ManualUndo = texto
            ManualRedo = TextoCorrente.Text
            ManualUndoPos = pos
            ManualRedoPos = TextoCorrente.SelectionStart
            TextoCorrente.Modified = True
        End If

        SetStatus("Reverter caracteres especiais", False)

    End Sub

    ''' <summary>
    ''' URL-encodes the target: spaces become "+" and reserved characters become %xx escapes, so "a
    ''' b&amp;c" becomes "a+b%26c". Line breaks in the target are escaped too, so a multi-line
    ''' target becomes a single line.
    ''' </summary>
    Private Sub ConverterURLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConverterURLToolStripMenuItem.Click

        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub

        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or
                                  vbQuestion Or MsgBoxStyle.YesNo, "Todo o documento") = vbNo Then Exit Sub
        End If

        Dim OText As String
        Dim texto As String

        If TextoCorrente.SelectionLength = 0 Then
            OText = TextoCorrente.Text
        Else
            OText = TextoCorrente.SelectedText
        End If

        texto = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart

        ' The whole target, line breaks included, is encoded as one string.
        OText = HttpUtility.UrlEncode(OText)

        If Not OText = IIf(TextoCorrente.SelectionLength = 0, texto, TextoCorrente.SelectedText) Then
            If TextoCorrente.SelectionLength = 0 Then
                TextoCorrente.Text = OText
            Else
                TextoCorrente.SelectedText = OText
            End If
            ManualUndo = texto
            ManualRedo = TextoCorrente.Text
            ManualUndoPos = pos
            ManualRedoPos = TextoCorrente.SelectionStart
            TextoCorrente.Modified = True
        End If

        SetStatus("Converter URL", False)

    End Sub

    ''' <summary>
    ''' Inverse of the URL-encoding handler. The "+" replacement comes before unescaping, so a
    ''' literal plus sign that was encoded as %2B survives as "+" and is not turned into a space.
    ''' </summary>
    Private Sub ReverterURLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReverterURLToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub

        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or
                                  vbQuestion Or MsgBoxStyle.YesNo, "Todo o documento") = vbNo Then Exit Sub
        End If

        Dim OText As String
        Dim texto As String

        If TextoCorrente.SelectionLength = 0 Then
            OText = TextoCorrente.Text
        Else
            OText = TextoCorrente.SelectedText
        End If

        texto = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart

        ' "+" turns back into a space and %xx escapes back into characters, so "a+b%26c" becomes
        ' "a b&c". Characters that are not escaped stay as they are.
        OText = Uri.UnescapeDataString(OText.Replace("+", " "))

        ' As in the other handlers, write-back, undo snapshots and Modified happen only when the
        ' decoded text differs from the original target.
        If Not OText = IIf(TextoCorrente.SelectionLength = 0, texto, TextoCorrente.SelectedText) Then
            If TextoCorrente.SelectionLength = 0 Then
                TextoCorrente.Text = OText
            Else
                TextoCorrente.SelectedText = OText
            End If
            ManualUndo = texto
            ManualRedo = TextoCorrente.Text
            ManualUndoPos = pos
            ManualRedoPos = TextoCorrente.SelectionStart
            TextoCorrente.Modified = True
        End If

        SetStatus("Reverter URL", False)

    End Sub

    ''' <summary>
    ''' Each tab becomes My.Settings.TabSize spaces. With TabSize 4, vbTab &amp; "x" becomes "
    ''' x". A TabSize of 0 makes StrDup return an empty string, so tabs are simply removed.
    ''' </summary>
    Private Sub TrocarTabsPorespaçosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TrocarTabsPorespaçosToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub

        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or
                                  vbQuestion Or MsgBoxStyle.YesNo, "Todo o documento") = vbNo Then Exit Sub
        End If

        Dim OText As String
        Dim texto As String

        Dim Modificou As Boolean = False

        If TextoCorrente.SelectionLength = 0 Then
            OText = TextoCorrente.Text
        Else
            OText = TextoCorrente.SelectedText
        End If

        texto = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart

        ' One Replace call converts every tab and inserts only spaces, so the loop condition fails
        ' on the second check and the body runs at most once.
        Do Until OText.IndexOf(vbTab) = -1
            OText = Replace(OText, vbTab, StrDup(My.Settings.TabSize, " "))
            Modificou = True
        Loop

        If Modificou Then
            If TextoCorrente.SelectionLength = 0 Then
                TextoCorrente.Text = OText
            Else
                TextoCorrente.SelectedText = OText
            End If
            ManualUndo = texto
            ManualRedo = TextoCorrente.Text
            ManualUndoPos = pos
            ManualRedoPos = TextoCorrente.SelectionStart
            TextoCorrente.Modified = True
        End If

        SetStatus("Trocar tabs por espaços", False)

    End Sub

    ''' <summary>
    ''' Each run of exactly TabSize spaces becomes one tab, matched left to right without overlap.
    ''' With TabSize 4, six spaces become a tab followed by two spaces, and three spaces stay as
    ''' they are.
    ''' </summary>
    Private Sub TrocarEspaçosPortabsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TrocarEspaçosPortabsToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub

        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or
                                  vbQuestion Or MsgBoxStyle.YesNo, "Todo o documento") = vbNo Then Exit Sub
        End If

        Dim OText As String
        Dim texto As String

        Dim Modificou As Boolean = False

        If TextoCorrente.SelectionLength = 0 Then
            OText = TextoCorrente.Text
        Else
            OText = TextoCorrente.SelectedText
        End If

        texto = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart

        ' After one pass, the only spaces left sit in runs shorter than TabSize, with a tab
        ' between them, so no new match can form and the loop ends after its first iteration.
        Do Until OText.IndexOf(StrDup(My.Settings.TabSize, " ")) = -1
            OText = Replace(OText, StrDup(My.Settings.TabSize, " "), vbTab)
            Modificou = True
        Loop

        If Modificou Then
            If TextoCorrente.SelectionLength = 0 Then
                TextoCorrente.Text = OText
            Else
                TextoCorrente.SelectedText = OText
            End If
            ManualUndo = texto
            ManualRedo = TextoCorrente.Text
            ManualUndoPos = pos
            ManualRedoPos = TextoCorrente.SelectionStart
            TextoCorrente.Modified = True
        End If

        SetStatus("Trocar espaços por tabs", False)

    End Sub

    ''' <summary>
    ''' UCase converts the whole target to upper case, accented letters included: "ação" becomes
    ''' "AÇÃO". The comparison below skips the write when the text was already upper case.
    ''' </summary>
    Private Sub TodosEmMaiúsculoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TodosEmMaiúsculoToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub

        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or
                                  vbQuestion Or MsgBoxStyle.YesNo, "Todo o documento") = vbNo Then Exit Sub
        End If

        Dim OText As String
        Dim texto As String

        If TextoCorrente.SelectionLength = 0 Then
            OText = TextoCorrente.Text
        Else
            OText = TextoCorrente.SelectedText
        End If

        texto = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart
        OText = UCase(OText)

        If Not OText = IIf(TextoCorrente.SelectionLength = 0, texto, TextoCorrente.SelectedText) Then
            If TextoCorrente.SelectionLength = 0 Then
                TextoCorrente.Text = OText
            Else
                TextoCorrente.SelectedText = OText
            End If
            ManualUndo = texto
            ManualRedo = TextoCorrente.Text
            ManualUndoPos = pos
            ManualRedoPos = TextoCorrente.SelectionStart
            TextoCorrente.Modified = True
        End If

        SetStatus("Texto em maiúsculo", False)

    End Sub

    ''' <summary>
    ''' LCase counterpart of the upper-case handler; text already in lower case causes no write, no
    ''' undo snapshot and no Modified change.
    ''' </summary>
    Private Sub TodosEmMinúsculoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TodosEmMinúsculoToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub

        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or
                                  vbQuestion Or MsgBoxStyle.YesNo, "Todo o documento") = vbNo Then Exit Sub
        End If

        Dim OText As String
        Dim texto As String

        If TextoCorrente.SelectionLength = 0 Then
            OText = TextoCorrente.Text
        Else
            OText = TextoCorrente.SelectedText
        End If

        texto = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart

        OText = LCase(OText)

        If Not OText = IIf(TextoCorrente.SelectionLength = 0, texto, TextoCorrente.SelectedText) Then
            If TextoCorrente.SelectionLength = 0 Then
                TextoCorrente.Text = OText
            Else
                TextoCorrente.SelectedText = OText
            End If
            ManualUndo = texto
            ManualRedo = TextoCorrente.Text
            ManualUndoPos = pos
            ManualRedoPos = TextoCorrente.SelectionStart
            TextoCorrente.Modified = True
        End If

        SetStatus("Texto em minúsculo", False)

    End Sub

    ''' <summary>
    ''' Sorts the LF-separated lines case-insensitively by ordinal character code: "b" &amp; vbLf
    ''' &amp; "A" &amp; vbLf &amp; "c" becomes "A" &amp; vbLf &amp; "b" &amp; vbLf &amp; "c".
    ''' Array.Sort is not stable, so lines that differ only in case may come out in any relative
    ''' order.
    ''' </summary>
    Private Sub OrdemAlfabéticaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OrdemAlfabéticaToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub

        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or
                                  vbQuestion Or MsgBoxStyle.YesNo, "Todo o documento") = vbNo Then Exit Sub
        End If

        Dim OText As String
        Dim texto As String
        If TextoCorrente.SelectionLength = 0 Then
            OText = TextoCorrente.Text
        Else
            OText = TextoCorrente.SelectedText
        End If
        texto = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart
        Dim spl() As String = OText.Split(vbLf)
        Array.Sort(spl, StringComparer.OrdinalIgnoreCase)
        ' Unlike most handlers, this one has no change check: it always writes back, overwrites
        ' the undo snapshots and sets Modified, even when the lines were already in order.
        If TextoCorrente.SelectionLength = 0 Then
            TextoCorrente.Text = String.Join(vbLf, spl)
        Else
            TextoCorrente.SelectedText = String.Join(vbLf, spl)
        End If
        ManualUndo = texto
        ManualRedo = TextoCorrente.Text
        ManualUndoPos = pos
        ManualRedoPos = TextoCorrente.SelectionStart
        TextoCorrente.Modified = True

        SetStatus("Ordem alfabética", False)

    End Sub

    ''' <summary>
    ''' Prefixes each LF-separated line with its 1-based number and ". ": "x" &amp; vbLf &amp; "y"
    ''' becomes "1. x" &amp; vbLf &amp; "2. y". A trailing line feed yields an empty last piece,
    ''' which is numbered too, so "x" &amp; vbLf becomes "1. x" &amp; vbLf &amp; "2. ".
    ''' </summary>
    Private Sub NumerarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NumerarToolStripMenuItem.Click
        If Tabs.SelectedTab Is Nothing Then Exit Sub
        If TabWeb() Then Exit Sub

        If TextoCorrente.SelectionLength = 0 Then
            If MsgBox("Você não selecionou nenhum texto. Isto irá aplicar esta ação em todo o documento. Confirma prosseguir?", MsgBoxStyle.Exclamation Or
                                  vbQuestion Or MsgBoxStyle.YesNo, "Todo o documento") = vbNo Then Exit Sub
        End If

        Dim OText As String
        Dim texto As String

        If TextoCorrente.SelectionLength = 0 Then
            OText = TextoCorrente.Text
        Else
            OText = TextoCorrente.SelectedText
        End If

        texto = TextoCorrente.Text
        Dim pos As Integer = TextoCorrente.SelectionStart

        Dim sNova() As String = {}
        Dim spl() As String = OText.Split(vbLf)

        For Each s As String In spl
            ' ReDim Preserve grows sNova by one slot and copies the existing entries. After
            ' growing, the array length equals the line's 1-based number, so the prefix starts at
            ' 1.
            ReDim Preserve sNova(sNova.Length)
            sNova(sNova.Length - 1) = sNova.Length.ToString & ". " & s
        Next
        ' No change check here either: the numbered text is always written, and undo and Modified
        ' are always updated.
        If TextoCorrente.SelectionLength = 0 Then
            TextoCorrente.Text = String.Join(vbLf, sNova)
        Else
            TextoCorrente.SelectedText = String.Join(vbLf, sNova)
        End If
        ManualUndo = texto
        ManualRedo = TextoCorrente.Text
        ManualUndoPos = pos
        ManualRedoPos = TextoCorrente.SelectionStart
        TextoCorrente.Modified = True

        SetStatus("Numerar linhas", False)

    End Sub

#End Region

#Region "Menus"

    ''' <summary>
    ''' Prepares and shows the open dialog with multi-select enabled and four file-type filters. The
    ''' saved filter index and folder are applied first, then a project folder, when set, takes over
    ''' any start folder that does not contain it.
    ''' </summary>
    Private Sub AbrirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AbrirToolStripMenuItem.Click
        OpenFileDialog1.Title = "Abrir documento"

        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.Filter = "Arquivos HTML (*.html,*.htm)|*.html;*.htm|Arquivos PHP (*.php)|*.php|Arquivos ASP (*.asp)|*.asp|Todos os Arquivos|*.*"

        Try
            ' Any exception while reading these settings or assigning them drops to the catch
            ' block below, which resets the filter index and starts the dialog at the root of C:.
            OpenFileDialog1.FilterIndex = My.Settings.OpenExt
            OpenFileDialog1.InitialDirectory = My.Settings.OpenPath

            If Not ProjetoCaminho = "" Then
                ' The test is substring containment, so a start folder inside the project, such as
                ' ProjetoCaminho & "\css", is kept, while an unrelated folder is replaced by
                ' ProjetoCaminho itself.
                If Not OpenFileDialog1.InitialDirectory.IndexOf(ProjetoCaminho, StringComparison.CurrentCulture) >= 0 Then
                    OpenFileDialog1.InitialDirectory = ProjetoCaminho
                End If
            End If
        Catch ex As Exception
            OpenFileDialog1.FilterIndex = 0
            OpenFileDialog1.InitialDirectory = "C:\"
        End Try

        OpenFileDialog1.ShowDialog()

        ' After the dialog closes, focus returns to the active editor when one exists, whatever
        ' the dialog returned.
        If Not TextoCorrente Is Nothing Then TextoCorrente.Focus()

    End Sub

#End Region

End Class
