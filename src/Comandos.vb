' Builds one HTML tag from a per-command definition and inserts it into the editor text, as a
' modal dialog. Inicializa must run after Comando is set and before the form is shown: it loads
' key=value definitions from the global attributes file and then the command's own file into
' Parametros. It also fills the attribute list, and Comandos_Shown then selects the first
' attribute. Each selected attribute gets an editor control named "<attribute>-obj" inside
' Painel1, and the style and event grids add CSS rules and event attributes. MontaComando reads
' all of these to rebuild the Saida preview on most edits. Conclui_Click uses it to replace the
' current selection in TextoCorrente and then places the caret.
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.IO
Imports System.Text
Imports System.Web.HttpUtility
Public Class Comandos
    ''' <summary>
    ''' Base name of the ".fcm" definition file and the tag name written into the markup; it must be
    ''' set before Inicializa runs.
    ''' </summary>
    Public Comando As String = ""
    ''' <summary>
    ''' Whether a closing tag is appended; the "bloco" key sets it ("1" on, "0" off), and any other
    ''' value keeps the default.
    ''' </summary>
    Public Fechar As Boolean = True
    ''' <summary>
    ''' Whether Conclui_Click moves the caret back into the inserted tag, set by the "cursor" key.
    ''' </summary>
    Public PosCursor As Boolean = False
    ''' <summary>
    ''' Whether the inner text sits on its own indented line between the tags, set by the
    ''' "entrelinha" key.
    ''' </summary>
    Public EntreLinha As Boolean = False
    Public oToolTip As New ToolTip
    ''' <summary>
    ''' All definition keys, such as "titulo", "parametros", "&lt;attr&gt;.tipo" and
    ''' "&lt;attr&gt;.selecao", merged from both definition files; a later file's key replaces an
    ''' earlier one.
    ''' </summary>
    Public Parametros As New Collections.Specialized.NameValueCollection
    ''' <summary>
    ''' Image width read from a chosen file while no "width-obj" box exists yet; it is used once, by
    ''' the box when it is created or by MontaComando at "src", and is then reset to 0.
    ''' </summary>
    Private vPendWidth As Integer = 0
    Private vPendHeight As Integer = 0
    ''' <summary>
    ''' Trimmed href of an "a" tag, captured in MontaComando and inserted as link text by
    ''' Conclui_Click when nothing was selected.
    ''' </summary>
    Private vAURL As String = ""

    Public Sub Inicializa()
        oToolTip.IsBalloon = True
        Dim vArquivo, vCampo As StreamReader, vStr As String, vVet() As String
        ' Global attributes are read first, so a key repeated in the command file overrides them.
        ' The global file is optional, while the command file below must exist.
        If My.Computer.FileSystem.FileExists(CaminhoPrograma & "Extras\AtributosGlobais.fex") Then
            vCampo = My.Computer.FileSystem.OpenTextFileReader(CaminhoPrograma & "Extras\AtributosGlobais.fex", Encoding.UTF8)
            Do
                vStr = vCampo.ReadLine
                If vStr <> "" And InStr(vStr, "=") > 0 Then
                    ' Only the piece after the first "=" is kept, so a value can't hold a literal
                    ' "="; selection lists encode it as |I|.
                    vVet = vStr.Split("="c)
                    Parametros(vVet(0)) = vVet(1)
                End If
            Loop Until vStr Is Nothing
            vCampo.Close()
        End If
        ' A missing command file throws here, before the guarded block below.
        vArquivo = My.Computer.FileSystem.OpenTextFileReader(CaminhoPrograma & "Comandos\" & Comando & ".fcm", Encoding.UTF8)
        Do
            vStr = vArquivo.ReadLine
            If vStr <> "" And InStr(vStr, "=") > 0 Then
                vVet = vStr.Split("="c)
                Parametros(vVet(0)) = vVet(1)
            End If
        Loop Until vStr Is Nothing
        vArquivo.Close()
        ' The grids are sized in code; any failure is ignored so that loading can still continue.
        Try
            gEventos.Width = 469
            gEventos.Height = 231
            gEventos.Top = 11
            gEventos.Left = 4
            gEstilos.Width = 469
            gEstilos.Height = 231
            gEstilos.Top = 11
            gEstilos.Left = 4
        Catch ex As Exception
        End Try
        Try
            Dim vParams() As String, vParam As String, vColEvento As DataGridViewComboBoxColumn,
                vColEvAcao As DataGridViewTextBoxColumn, vColEstilo As DataGridViewComboBoxColumn,
                vColEstAcao As DataGridViewTextBoxColumn, vEvento, vEstilo As String
            ' Any exception from here on, such as a missing "parametros" key, shows the format
            ' error and closes the dialog with Abort.
            Text = Parametros("titulo")
            If Not Parametros("parametros") Is Nothing Then
                vParams = Parametros("parametros").Split(","c)
                For Each vParam In vParams
                    Atributos.Items.Add(vParam)
                Next
            End If
            If Not Parametros("adicionais") Is Nothing Then
                vParams = Parametros("adicionais").Split(","c)
                For Each vParam In vParams
                    ' The style (F9) and event (F10) buttons stay disabled unless "adicionais"
                    ' names them.
                    Select Case vParam
                        Case "estilos"
                            butEstilos.Enabled = True
                        Case "eventos"
                            butEventos.Enabled = True
                    End Select
                Next
            End If
            'Eventos
            vColEvento = New DataGridViewComboBoxColumn
            With vColEvento
                .HeaderText = "Evento"
                .Name = "EventoEvento"
                .MaxDropDownItems = 12
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
            End With
            ' The items go in before the column joins its grid: under Mono, adding items to a
            ' column already in a grid throws.
            For Each vEvento In Eventos
                vColEvento.Items.Add(vEvento)
            Next
            gEventos.Columns.Add(vColEvento)
            vColEvAcao = New DataGridViewTextBoxColumn
            With vColEvAcao
                .HeaderText = "Ação"
                .Name = "EventoAcao"
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End With
            gEventos.Columns.Add(vColEvAcao)

            'Estilos
            vColEstilo = New DataGridViewComboBoxColumn
            With vColEstilo
                .HeaderText = "Estilo"
                .Name = "EstiloEstilo"
                .MaxDropDownItems = 12
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
            End With
            ' The style column's combo offers the same names in every grid row, and typed values
            ' are also allowed.
            For Each vEstilo In Estilos
                vColEstilo.Items.Add(vEstilo)
            Next
            gEstilos.Columns.Add(vColEstilo)
            vColEstAcao = New DataGridViewTextBoxColumn
            With vColEstAcao
                .HeaderText = "Ação"
                .Name = "EstiloAcao"
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End With
            gEstilos.Columns.Add(vColEstAcao)
            ' Values other than "0" and "1" leave the flag at its field default.
            If Not Parametros("bloco") Is Nothing Then
                If Parametros("bloco") = "0" Then Fechar = False
                If Parametros("bloco") = "1" Then Fechar = True
            End If
            If Not Parametros("cursor") Is Nothing Then
                If Parametros("cursor") = "0" Then PosCursor = False
                If Parametros("cursor") = "1" Then PosCursor = True
            End If
            If Not Parametros("entrelinha") Is Nothing Then
                If Parametros("entrelinha") = "0" Then EntreLinha = False
                If Parametros("entrelinha") = "1" Then EntreLinha = True
            End If
        Catch
            MsgBox("Não foi possível inicializar a tag. Um ou mais parametros não foram encontrados no arquivo " & Comando & ".fcm. Reinstale o aplicativo ou, caso tenha alterado-o, corrija a sintaxe.", MsgBoxStyle.Critical, "Erro de formato")
            Me.DialogResult = DialogResult.Abort
            Close()
        End Try
    End Sub

    ''' <summary>
    ''' Esc anywhere on the form cancels the dialog.
    ''' </summary>
    Private Sub Comandos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then
            Me.DialogResult = DialogResult.Cancel
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Switches the editor to the newly selected attribute. It hides every other editor, the tabs
    ''' and both grids, shows or creates this attribute's "-obj" control, and refreshes the preview.
    ''' </summary>
    Private Sub Atributos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Atributos.SelectedIndexChanged
        Dim vTxtEdit As TextBox, vCmbEdit As ComboBox, vEncontra() As Control, vSelecao() As String, vItem As String, vControl As Control
        For Each vControl In Painel1.Controls
            If TypeOf vControl Is TextBox Then vControl.Visible = False
            If TypeOf vControl Is ComboBox Then vControl.Visible = False
        Next
        Abas.Hide()
        gEventos.Hide()
        gEstilos.Hide()
        ' Keys in Parametros and control names use the lowercased attribute name.
        Dim vParametro As String = Atributos.SelectedItem.ToString.ToLower
        Try
            pTitulo.Text = Parametros(vParametro & ".titulo")
            dCom.Text = Parametros("comando")
            dFun.Text = Parametros("descricao")
            dTag.Text = vParametro
            dTexto.Text = Parametros(vParametro & ".descricao")
            ' A tab page is attached to Abas only when "<attr>.abas.<tab>" is "1", and it is
            ' detached otherwise. The visible tabs therefore change per attribute, and the F1–F4
            ' tab indexes shift with them.
            AbaArquivo.Parent = If(Not Parametros(vParametro & ".abas.arquivo") Is Nothing,
                If(Parametros(vParametro & ".abas.arquivo") = "1", Abas, Nothing), Nothing)
            AbaImagem.Parent = If(Not Parametros(vParametro & ".abas.imagem") Is Nothing,
                If(Parametros(vParametro & ".abas.imagem") = "1", Abas, Nothing), Nothing)
            AbaURL.Parent = If(Not Parametros(vParametro & ".abas.url") Is Nothing,
                If(Parametros(vParametro & ".abas.url") = "1", Abas, Nothing), Nothing)
            AbaEmail.Parent = If(Not Parametros(vParametro & ".abas.email") Is Nothing,
                If(Parametros(vParametro & ".abas.email") = "1", Abas, Nothing), Nothing)

            ' An editor created earlier is reused, so its text survives switching attributes. A
            ' text box has its whole content selected, so typing replaces it.
            vEncontra = Painel1.Controls.Find(vParametro & "-obj", True)
            If vEncontra.Length > 0 Then
                If vEncontra(0).GetType.Name = "TextBox" Then
                    vTxtEdit = vEncontra(0)
                    vTxtEdit.SelectionStart = 0
                    vTxtEdit.SelectionLength = vTxtEdit.TextLength
                End If
                vEncontra(0).Visible = True
                vEncontra(0).Focus()
                Saida.Text = MontaComando()
            Else
                ' Any "tipo" other than "texto" or "selecao" throws into the attribute error
                ' below.
                Select Case Parametros(vParametro & ".tipo")
                    Case "texto"
                        vTxtEdit = New TextBox
                        vTxtEdit.Name = vParametro & "-obj"
                        vTxtEdit.MaxLength = Parametros(vParametro & ".tamanho")
                        vTxtEdit.Top = 42
                        vTxtEdit.Left = 13
                        vTxtEdit.Width = 455
                        vTxtEdit.Height = 22
                        vTxtEdit.TabStop = False
                        vTxtEdit.Font = New Font(FontFamily.GenericSansSerif, 10)
                        ' Consumes a size read from an image chosen before this box existed; reset
                        ' to 0 so it's applied only once.
                        If vParametro = "width" And vPendWidth > 0 Then
                            vTxtEdit.Text = vPendWidth
                            vPendWidth = 0
                        End If
                        If vParametro = "height" And vPendHeight > 0 Then
                            vTxtEdit.Text = vPendHeight
                            vPendHeight = 0
                        End If
                        ' Tab and Esc are caught in PreviewKeyDown to cycle attributes or cancel,
                        ' and the KeyPress handler keeps the Tab character out of the text.
                        AddHandler vTxtEdit.PreviewKeyDown, AddressOf TrocaAtributo
                        AddHandler vTxtEdit.KeyPress, AddressOf TrocaAtributoClear
                        Painel1.Controls.Add(vTxtEdit)
                        vTxtEdit.Focus()
                        ' Attributes with "<attr>.abas" = "1" get the F5 helper tabs. Depending on
                        ' the SempreExpandirPath setting, either a tooltip hint is shown or the
                        ' tabs open at once.
                        If Not Parametros(vParametro & ".abas") Is Nothing AndAlso Parametros(vParametro & ".abas") = "1" Then
                            AddHandler vTxtEdit.Enter, AddressOf ToolTipF5_Enter
                            AddHandler vTxtEdit.Leave, AddressOf ToolTipF5_Leave
                            AddHandler vTxtEdit.KeyUp, AddressOf ToolTipF5_KeyUp
                            If Not My.Settings.SempreExpandirPath Then
                                oToolTip.Show("Tecle F5 para mais opções", vTxtEdit, 100, -50, 2000)
                            Else
                                Abas.Visible = True
                            End If
                        End If
                        Saida.Text = MontaComando()
                    Case "selecao"
                        vCmbEdit = New ComboBox
                        With vCmbEdit
                            .Name = vParametro & "-obj"
                            .MaxLength = Parametros(vParametro & ".tamanho")
                            .Top = 42
                            .Left = 13
                            .Width = 455
                            .Height = 24
                            .TabStop = False
                            .Font = New Font(FontFamily.GenericSansSerif, 10)
                            .MaxDropDownItems = 12
                            .Sorted = True
                            .DropDownStyle = ComboBoxStyle.DropDown
                            .AutoCompleteSource = AutoCompleteSource.ListItems
                            .AutoCompleteMode = AutoCompleteMode.SuggestAppend
                            ' "class" offers the project's CSS classes when there are any;
                            ' otherwise every list comes from "<attr>.selecao".
                            If vParametro = "class" And ProjetoCSS.Length > 0 Then
                                For Each vClasse As Object In ProjetoCSS
                                    .Items.Add(vClasse)
                                Next
                            Else
                                ' The list is comma-separated, with |I| standing for "=" and |V|
                                ' for ","; for example "a|I|b,c|V|d" gives the items "a=b" and
                                ' "c,d".
                                vSelecao = Parametros(vParametro & ".selecao").Split(","c)
                                For Each vItem In vSelecao
                                    .Items.Add(vItem.Replace("|I|", "=").Replace("|V|", ","))
                                Next
                            End If
                        End With
                        AddHandler vCmbEdit.PreviewKeyDown, AddressOf TrocaAtributo
                        Painel1.Controls.Add(vCmbEdit)
                        vCmbEdit.Focus()
                        Saida.Text = MontaComando()
                    Case Else
                        Throw New Exception("Tipo inválido")
                End Select
            End If
        Catch ex As Exception
            MsgBox("Não foi possível ler os atributos da tag. Um ou mais parametros não foram encontrados no arquivo Comandos\" & Comando & ".fcm ou Extras\AtributosGlobais.fex. Reinstale o aplicativo ou, caso tenha alterado-o, corrija a sintaxe.", MsgBoxStyle.Critical, "Erro de atributo")
            Me.DialogResult = DialogResult.Abort
            Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the tag text: attributes in the order of the "parametros" list, then automatic alt
    ''' and loading, then style, then events. Only when called directly from Conclui_Click does it
    ''' include InnerText, the EntreLinha breaks and the alignment column; any other caller gets a
    ''' one-line preview.
    ''' </summary>
    Private Function MontaComando(Optional ByVal InnerText As String = "") As String
        Dim vAtributos() As String = {}, vAtr, vTag() As String, vTxtEdit As TextBox, vTamanhoOK As Boolean
        Dim vEncontra() As Control, vEncontra1() As Control, vEncontra2() As Control
        vTag = Parametros("parametros").Split(","c)
        For Each vAtr In vTag
            ' Width and height are skipped once the "src" step has written them, which only works
            ' when "src" is listed before them.
            If (vAtr = "width" Or vAtr = "height") And vTamanhoOK Then Continue For
            vEncontra = Controls.Find(vAtr & "-obj", True)
            If vEncontra.Length > 0 Then
                If vEncontra(0).Text <> "" Then
                    ReDim Preserve vAtributos(vAtributos.Length)
                    ' A box holding only spaces emits the bare attribute name, for boolean
                    ' attributes; otherwise the value is quoted with inner quotes written as
                    ' &quot;. For example, src "a.png" gives SRC="a.png".
                    If vEncontra(0).Text.Trim = "" Then
                        vAtributos(vAtributos.Length - 1) = ComandoMaiusculo(vAtr)
                    Else
                        vAtributos(vAtributos.Length - 1) = ComandoMaiusculo(vAtr) & "=" & ControlChars.Quote & vEncontra(0).Text.Replace(ControlChars.Quote, "&quot;") & ControlChars.Quote
                    End If
                End If
            End If
            ' After "src", a size from a chosen image is written straight away, taking the pending
            ' value or else the existing box. This lets the size appear even if the width and
            ' height boxes were never opened.
            If vAtr = "src" And (vPendWidth > 0 Or vPendHeight > 0) Then
                Try
                    ReDim Preserve vAtributos(vAtributos.Length)
                    If vPendWidth > 0 Then
                        vAtributos(vAtributos.Length - 1) = ComandoMaiusculo("width") & "=" & ControlChars.Quote & vPendWidth & ControlChars.Quote
                    Else
                        vEncontra2 = Controls.Find("width-obj", True)
                        vTxtEdit = vEncontra2(0)
                        vAtributos(vAtributos.Length - 1) = ComandoMaiusculo("width") & "=" & ControlChars.Quote & vTxtEdit.Text & ControlChars.Quote
                    End If
                    ReDim Preserve vAtributos(vAtributos.Length)
                    If vPendHeight > 0 Then
                        vAtributos(vAtributos.Length - 1) = ComandoMaiusculo("height") & "=" & ControlChars.Quote & vPendHeight & ControlChars.Quote
                    Else
                        vEncontra1 = Controls.Find("height-obj", True)
                        vTxtEdit = vEncontra1(0)
                        vAtributos(vAtributos.Length - 1) = ComandoMaiusculo("height") & "=" & ControlChars.Quote & vTxtEdit.Text & ControlChars.Quote
                    End If
                    ' Set only when both sizes were written; it stops the loop from emitting width
                    ' and height a second time.
                    vTamanhoOK = True
                Catch ex As Exception
                End Try
            End If
        Next
        '### Alterações arbitrárias após montagem do comando
        'Alt
        If Comando = "img" And My.Settings.ImgAlt Then
            Dim vObjAlt() As Control = Controls.Find("alt-obj", True), vObjSrc() As Control = Controls.Find("src-obj", True)
            If vObjSrc.Length > 0 Then
                If vObjAlt.Length = 0 Then
                    ReDim Preserve vAtributos(vAtributos.Length)
                    vAtributos(vAtributos.Length - 1) = ComandoMaiusculo("alt") & "=" & ControlChars.Quote & Path.GetFileNameWithoutExtension(vObjSrc(0).Text) & ControlChars.Quote
                Else
                    If vObjAlt(0).Text = "" Then
                        ReDim Preserve vAtributos(vAtributos.Length)
                        vAtributos(vAtributos.Length - 1) = ComandoMaiusculo("alt") & "=" & ControlChars.Quote & Path.GetFileNameWithoutExtension(vObjSrc(0).Text) & ControlChars.Quote
                    End If
                End If
            End If
        End If
        'Loading lazy
        If Comando = "img" And My.Settings.LoadLazy Then
            Dim vObjLazy() As Control = Controls.Find("loading-obj", True)
            If vObjLazy.Length = 0 Then
                ReDim Preserve vAtributos(vAtributos.Length)
                vAtributos(vAtributos.Length - 1) = ComandoMaiusculo("loading") & "=" & ControlChars.Quote & "lazy" & ControlChars.Quote
            Else
                If vObjLazy(0).Text = "" Then
                    ReDim Preserve vAtributos(vAtributos.Length)
                    vAtributos(vAtributos.Length - 1) = ComandoMaiusculo("loading") & "=" & ControlChars.Quote & "lazy" & ControlChars.Quote
                End If
            End If
        End If
        'AURL
        If Comando = "a" Then
            Dim vLink() As Control = Controls.Find("href-obj", True)
            If vLink.Length > 0 Then vAURL = vLink(0).Text.Trim
        End If
        'Max width
        Dim vEstilo() As String = {}, vEstilosConf As List(Of String), vLinha As DataGridViewRow
        Try
            For Each vLinha In gEstilos.Rows
                If Not vLinha.IsNewRow Then
                    If Not vLinha.Cells(0).Value Is Nothing And Not vLinha.Cells(1).Value Is Nothing Then
                        ReDim Preserve vEstilo(vEstilo.Length)
                        vEstilo(vEstilo.Length - 1) = vLinha.Cells(0).Value.ToString & ":" & vLinha.Cells(1).Value.ToString
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
        ' Shift held while confirming an img drops max-width and height and turns width into a
        ' fluid pair: "width:640px" plus "height:480px" become "max-width:640px;width:100%". This
        ' depends on the caller's method name being exactly Conclui_Click.
        If Comando = "img" And New StackTrace().GetFrame(1).GetMethod.Name = "Conclui_Click" And My.Computer.Keyboard.ShiftKeyDown Then
            Dim vWidth As String = ""
            For vID = 0 To vEstilo.Length - 1
                If vEstilo(vID).Length > 10 Then If vEstilo(vID).Substring(0, 10) = "max-width:" Then vEstilo(vID) = ""
                If vEstilo(vID).Length > 7 Then If vEstilo(vID).Substring(0, 7) = "height:" Then vEstilo(vID) = ""
                If vEstilo(vID).Length > 6 Then
                    If vEstilo(vID).Substring(0, 6) = "width:" Then
                        vWidth = vEstilo(vID).Substring(6)
                        vEstilo(vID) = ""
                    End If
                End If
            Next
            If vWidth <> "" Then
                ReDim Preserve vEstilo(vEstilo.Length)
                vEstilo(vEstilo.Length - 1) = "max-width:" & vWidth
                ReDim Preserve vEstilo(vEstilo.Length)
                vEstilo(vEstilo.Length - 1) = "width:100%"
            End If
            vEstilosConf = New List(Of String)
            ' Rules blanked above are dropped here, so the join leaves no empty ";" entries.
            For Each vRegra In vEstilo
                If Not String.IsNullOrEmpty(vRegra) Then vEstilosConf.Add(vRegra)
            Next
            vEstilo = vEstilosConf.ToArray
        End If
        If vEstilo.Length > 0 Then
            ReDim Preserve vAtributos(vAtributos.Length)
            vAtributos(vAtributos.Length - 1) = ComandoMaiusculo("style") & "=" & ControlChars.Quote & Join(vEstilo, ";") & ControlChars.Quote
        End If
        ' Event rows become name="action" pairs; the names do not go through ComandoMaiusculo and
        ' the actions are written as typed.
        Try
            For Each vLinha In gEventos.Rows
                If Not vLinha.IsNewRow Then
                    If Not vLinha.Cells(0).Value Is Nothing And Not vLinha.Cells(1).Value Is Nothing Then
                        ReDim Preserve vAtributos(vAtributos.Length)
                        vAtributos(vAtributos.Length - 1) = vLinha.Cells(0).Value.ToString & "=" & ControlChars.Quote & vLinha.Cells(1).Value.ToString & ControlChars.Quote
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
        Dim vRetPos() As Integer
        Dim vRetStr As String, vFIND As Integer
        ' The caller is found through the stack trace, so renaming Conclui_Click would silently
        ' switch to the preview form.
        If New StackTrace().GetFrame(1).GetMethod.Name = "Conclui_Click" Then
            vRetPos = GetCaretInfo()
            'Vamos descobrir a coluna para alinhamento!
            vRetStr = ""
            Try
                ' GetCaretInfo's first element is used as a 1-based line number and its second as
                ' a column. Tabs count as one space each.
                vRetStr = TextoCorrente.Lines(vRetPos(0) - 1).Replace(vbTab, " ").Trim
            Catch ex As Exception
            End Try
            Try
                If vRetStr <> "" Then
                    ' vFIND is the 1-based column of the caret line's first non-blank character,
                    ' so "    <div>" gives 5. On a blank line the caret column is used instead.
                    vFIND = InStr(TextoCorrente.Lines(vRetPos(0) - 1).Replace(vbTab, " "), vRetStr)
                Else
                    vFIND = vRetPos(1)
                End If
            Catch ex As Exception
            End Try
            vColunaRetorna = vFIND
            ' With EntreLinha, each break is an LF plus vFIND-1 spaces, so the inner text and
            ' closing tag line up with the current line's indent.
            Return "<" & ComandoMaiusculo(Comando) & If(vAtributos.Length > 0, " ", "") & Join(vAtributos, " ") & ">" & If(EntreLinha, vbLf & StrDup(vFIND - 1, " "), "") & InnerText & If(EntreLinha, vbLf & StrDup(vFIND - 1, " "), "") & If(Fechar, "</" & ComandoMaiusculo(Comando) & ">", "")
        Else
            Return "<" & ComandoMaiusculo(Comando) & If(vAtributos.Length > 0, " ", "") & Join(vAtributos, " ") & ">" & If(Fechar, "</" & ComandoMaiusculo(Comando) & ">", "")
        End If
    End Function

    Private Sub Cancela_Click(sender As Object, e As EventArgs) Handles Cancela.Click
        Me.DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub Ajuda_Click(sender As Object, e As EventArgs) Handles Ajuda.Click
        ' Opens the tag's reference page, built from the lowercased command name.
        URLOpen("https://www.w3schools.com/tags/tag_" & Comando.ToLower & ".asp")
    End Sub

    ''' <summary>
    ''' Replaces the editor selection with the finished tag, wrapping the selected text, and then
    ''' places the caret according to PosCursor, Fechar and EntreLinha.
    ''' </summary>
    Private Sub Conclui_Click(sender As Object, e As EventArgs) Handles Conclui.Click
        Dim vTxt As String = TextoCorrente.SelectedText, vStart As Integer = TextoCorrente.SelectionStart
        Dim vComando As String = MontaComando(vTxt)
        ' The html tag is preceded by a doctype line.
        If Comando.Equals("html", StringComparison.CurrentCultureIgnoreCase) Then
            vComando = "<!DOCTYPE html>" & vbLf & vComando
        End If
        TextoCorrente.SelectedText = vComando
        TextoCorrente.Refresh()
        Try
            If vTxt <> "" Then
                If PosCursor Then
                    If Fechar Then
                        If EntreLinha Then
                            ' The caret ends after the inserted markup, so it steps back over the
                            ' closing tag ("</" + name + ">" = Length + 3), the LF plus indent
                            ' (vColunaRetorna characters) and the wrapped text.
                            TextoCorrente.SelectionStart -= vTxt.Length + Comando.Length + 3 + vColunaRetorna
                        Else
                            ' The caret steps back over the closing tag and the text, landing on
                            ' the text's start; for "b" with "hi", "<b>hi</b>" moves back 2+1+3 =
                            ' 6. The text is then selected.
                            TextoCorrente.SelectionStart -= vTxt.Length + Comando.Length + 3
                        End If
                    Else
                        If EntreLinha Then
                            TextoCorrente.SelectionStart -= vTxt.Length + 2
                        Else
                            TextoCorrente.SelectionStart -= vTxt.Length
                        End If
                    End If
                End If
                ' Without a closing tag, the start is set from the original selection start plus
                ' "<", the name and ">" (name length + 2), replacing the adjustment above.
                If Not Fechar Then TextoCorrente.SelectionStart = vStart + Comando.Length + 2
                TextoCorrente.SelectionLength = vTxt.Length
            Else
                If PosCursor Then
                    If Fechar And EntreLinha Then
                        ' With no selection, this puts the caret at the end of the blank indented
                        ' line. For "p" at indent 4, vColunaRetorna is 5, so it moves back over
                        ' "</p>" and LF plus 4 spaces: 1+3+5 = 9.
                        TextoCorrente.SelectionStart -= Comando.Length + 3 + vColunaRetorna
                    Else
                        If Fechar Then TextoCorrente.SelectionStart -= Comando.Length + 3
                        If EntreLinha Then TextoCorrente.SelectionStart -= vColunaRetorna + 1
                    End If
                    ' Mono's text box selects its last selection length again wherever the caret is set.
                    TextoCorrente.SelectionLength = 0
                End If
            End If
            'Fora do If para não quebrar o posicionamento como padrão
            If Comando = "a" And vTxt = "" And vAURL <> "" Then
                InsereTextoSimples(vAURL)
                TextoCorrente.SelectionStart -= vAURL.Length
                TextoCorrente.SelectionLength = vAURL.Length
            End If
        Catch
        End Try
        ' DialogResult OK tells the caller the insertion happened.
        Me.DialogResult = DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' Enables typed autocomplete in the style grid's combo cells and hooks Esc in every editing
    ''' control.
    ''' </summary>
    Private Sub Estilos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles gEstilos.EditingControlShowing
        'Este código irá garantir que apenas nessa GRID a auto completação fique ativada
        If e.Control.GetType.FullName = "System.Windows.Forms.DataGridViewComboBoxEditingControl" Then
            Dim cmbEdit As ComboBox = CType(e.Control, ComboBox)
            cmbEdit.DropDownStyle = ComboBoxStyle.DropDown
            cmbEdit.AutoCompleteSource = AutoCompleteSource.ListItems
            cmbEdit.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            ' The grid reuses its editing controls, so the handler is removed before being added,
            ' which keeps it attached only once.
            RemoveHandler CType(e.Control, ComboBox).PreviewKeyDown, AddressOf GridCell_KeyDown
            AddHandler CType(e.Control, ComboBox).PreviewKeyDown, AddressOf GridCell_KeyDown
        End If
        If e.Control.GetType.FullName = "System.Windows.Forms.DataGridViewTextBoxEditingControl" Then
            RemoveHandler CType(e.Control, TextBox).PreviewKeyDown, AddressOf GridCell_KeyDown
            AddHandler CType(e.Control, TextBox).PreviewKeyDown, AddressOf GridCell_KeyDown
        End If
    End Sub
    Private Sub Eventos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles gEventos.EditingControlShowing
        'Este código irá garantir que apenas nessa GRID a auto completação fique ativada
        If e.Control.GetType.FullName = "System.Windows.Forms.DataGridViewComboBoxEditingControl" Then
            Dim cmbEdit As ComboBox = CType(e.Control, ComboBox)
            cmbEdit.DropDownStyle = ComboBoxStyle.DropDown
            cmbEdit.AutoCompleteSource = AutoCompleteSource.ListItems
            cmbEdit.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            RemoveHandler CType(e.Control, ComboBox).PreviewKeyDown, AddressOf GridCell_KeyDown
            AddHandler CType(e.Control, ComboBox).PreviewKeyDown, AddressOf GridCell_KeyDown
        End If
        If e.Control.GetType.FullName = "System.Windows.Forms.DataGridViewTextBoxEditingControl" Then
            RemoveHandler CType(e.Control, TextBox).PreviewKeyDown, AddressOf GridCell_KeyDown
            AddHandler CType(e.Control, TextBox).PreviewKeyDown, AddressOf GridCell_KeyDown
        End If
    End Sub
    ''' <summary>
    ''' Esc while editing a grid cell cancels the whole dialog.
    ''' </summary>
    Private Sub GridCell_KeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
        If e.KeyCode = 27 Then
            Me.DialogResult = DialogResult.Cancel
            Close()
        End If
    End Sub

    Private Sub ToolTipF5_Enter(sender As Object, e As EventArgs)
        If Not Abas.Visible Then oToolTip.Show("Tecle F5 para mais opções", sender, 100, -50, 2000)
    End Sub

    Private Sub ToolTipF5_Leave(sender As Object, e As EventArgs)
        oToolTip.Hide(sender)
    End Sub
    ''' <summary>
    ''' In an attribute box with tabs enabled, F5 toggles the tabs, and F1–F4 (key codes 112–115)
    ''' open them at the tab with index code minus 112, so F3 selects tab 2 if it exists.
    ''' </summary>
    Private Sub ToolTipF5_KeyUp(sender As Object, e As KeyEventArgs)
        If Not Parametros(Atributos.Text & ".abas") Is Nothing AndAlso Parametros(Atributos.Text & ".abas") <> "0" Then
            Select Case e.KeyCode
                Case Keys.F5
                    Abas.Visible = Not Abas.Visible
                    If Abas.Visible Then Abas.SelectTab(0)
            End Select
            If e.KeyCode > 111 And e.KeyCode < 116 Then
                Try
                    Abas.Visible = True
                    If Abas.TabCount > e.KeyCode - 112 Then Abas.SelectTab(e.KeyCode - 112)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selecting index 0 raises SelectedIndexChanged, which builds the first editor; an empty
    ''' attribute list throws, and that is ignored.
    ''' </summary>
    Private Sub Comandos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            Atributos.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the shared file dialog for the current attribute; the title set here tells FileOk
    ''' which kind of pick it was.
    ''' </summary>
    Private Sub BuscaArq_Click(sender As Object, e As EventArgs) Handles BuscaArq.Click
        Try
            If Parametros(Atributos.Text & ".filtro") Is Nothing Then
                OpenFileDialog1.FilterIndex = My.Settings.ComandosOpenExt
            Else
                OpenFileDialog1.FilterIndex = 0
            End If
            OpenFileDialog1.InitialDirectory = My.Settings.ComandosOpenPath
            ' The saved folder is replaced by the project folder when it doesn't contain the
            ' project path.
            If ProjetoCaminho <> "" AndAlso Not OpenFileDialog1.InitialDirectory.IndexOf(ProjetoCaminho, StringComparison.CurrentCulture) >= 0 Then
                OpenFileDialog1.InitialDirectory = ProjetoCaminho
            End If
        Catch ex As Exception
            OpenFileDialog1.FilterIndex = 0
            OpenFileDialog1.InitialDirectory = "C:\"
        End Try
        OpenFileDialog1.Title = "Selecionar arquivo"
        If Not Parametros(Atributos.Text & ".filtro") Is Nothing Then
            OpenFileDialog1.Filter = Parametros(Atributos.Text & ".filtro")
            OpenFileDialog1.FilterIndex = OpenFileDialog1.Filter.Split("|").Length \ 2
        Else
            OpenFileDialog1.Filter = "Arquivos HTML (*.html,*.htm)|*.html;*.htm|Arquivos PHP (*.php)|*.php|Arquivos ASP (*.asp)|*.asp|Todos os Arquivos|*.*"
        End If
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the chosen file into the attribute box. For images it also fills in width and height,
    ''' either as attributes, as style rows or both, per the ImgWidthHeight setting.
    ''' </summary>
    Public Sub OpenFileDialog1_FileOk(sender As Object, e As CancelEventArgs) Handles OpenFileDialog1.FileOk
        CType(Painel1.Controls(Atributos.Text & "-obj"), TextBox).Text = Path.GetFileName(OpenFileDialog1.FileName)
        ' A file inside the project becomes a project-relative path with forward slashes: project
        ' "C:\site" and "C:\site\img\a.png" give "/img/a.png".
        If ProjetoCaminho <> "" AndAlso OpenFileDialog1.FileName.IndexOf(ProjetoCaminho, StringComparison.CurrentCulture) >= 0 Then
            CType(Painel1.Controls(Atributos.Text & "-obj"), TextBox).Text = OpenFileDialog1.FileName.Replace(ProjetoCaminho, "").Replace("\", "/")
        End If
        If OpenFileDialog1.Title = "Selecionar arquivo" Then
            ArqCaminho.Text = OpenFileDialog1.FileName
            My.Settings.ComandosOpenExt = OpenFileDialog1.FilterIndex
            My.Settings.ComandosOpenPath = Path.GetDirectoryName(OpenFileDialog1.FileName)
        End If
        If OpenFileDialog1.Title = "Selecionar imagem" Then
            ImagemCaminho.Text = OpenFileDialog1.FileName
            My.Settings.ComandosOpenExtImg = OpenFileDialog1.FilterIndex
            My.Settings.ComandosOpenPathImg = Path.GetDirectoryName(OpenFileDialog1.FileName)
            'Tamanho automático
            Dim vWidth, vHeight As Integer
            If Comando = "img" Then
                Try
                    ' Files ending in "webp" are decoded with SkiaSharp, while other files are
                    ' opened as a System.Drawing bitmap.
                    If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - 4).ToLower = "webp" Then
                        Dim vWebp = SkiaSharp.SKBitmap.Decode(File.ReadAllBytes(OpenFileDialog1.FileName))
                        vWidth = vWebp.Width
                        vHeight = vWebp.Height
                    Else
                        Using vObjImg As New Bitmap(OpenFileDialog1.FileName)
                            vWidth = vObjImg.Width
                            vHeight = vObjImg.Height
                        End Using
                    End If
                    ' Settings 1 and 2 write attribute values. A missing box holds the size as
                    ' pending, to be used when the box is created or by MontaComando at "src".
                    If My.Settings.ImgWidthHeight = 1 Or My.Settings.ImgWidthHeight = 2 Then
                        Try
                            Dim vEncontra() As Control = Painel1.Controls.Find("width-obj", True)
                            If vEncontra.Length > 0 Then
                                CType(vEncontra(0), TextBox).Text = vWidth
                            Else
                                vPendWidth = vWidth
                            End If
                            vEncontra = Painel1.Controls.Find("height-obj", True)
                            If vEncontra.Length > 0 Then
                                CType(vEncontra(0), TextBox).Text = vHeight
                            Else
                                vPendHeight = vHeight
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    ' Settings 0 and 2 update existing "width" and "height" style rows or add new
                    ' ones; an 800×600 image gives "800px" and "600px".
                    If My.Settings.ImgWidthHeight = 0 Or My.Settings.ImgWidthHeight = 2 Then
                        Try
                            Dim vWidthCerto As Boolean = False, vHeightCerto As Boolean = False, vNovoID As Integer
                            For Each vLinha As DataGridViewRow In gEstilos.Rows
                                If Not vLinha.Cells(0).Value Is Nothing Then
                                    If vLinha.Cells(0).Value.ToString = "width" Then
                                        vLinha.Cells(1).Value = vWidth & "px"
                                        vWidthCerto = True
                                    End If
                                    If vLinha.Cells(0).Value.ToString = "height" Then
                                        vLinha.Cells(1).Value = vHeight & "px"
                                        vHeightCerto = True
                                    End If
                                End If
                            Next
                            If Not vWidthCerto Then
                                vNovoID = gEstilos.Rows.Add()
                                gEstilos.Rows(vNovoID).Cells(0).Value = "width"
                                gEstilos.Rows(vNovoID).Cells(1).Value = vWidth & "px"
                            End If
                            If Not vHeightCerto Then
                                vNovoID = gEstilos.Rows.Add()
                                gEstilos.Rows(vNovoID).Cells(0).Value = "height"
                                gEstilos.Rows(vNovoID).Cells(1).Value = vHeight & "px"
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                Catch
                    MsgBox("Este arquivo não parece ser uma imagem válida.", MsgBoxStyle.Critical, "Formato inválido")
                End Try
                Saida.Text = MontaComando()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as BuscaArq_Click, but with image filters, the image's saved folder and a title that
    ''' tells FileOk to read the image size.
    ''' </summary>
    Private Sub BuscaImg_Click(sender As Object, e As EventArgs) Handles BuscaImg.Click
        Try
            If Parametros(Atributos.Text & ".filtro") Is Nothing Then
                OpenFileDialog1.FilterIndex = My.Settings.ComandosOpenExtImg
            Else
                OpenFileDialog1.FilterIndex = 0
            End If
            OpenFileDialog1.InitialDirectory = My.Settings.ComandosOpenPathImg
            If ProjetoCaminho <> "" AndAlso Not OpenFileDialog1.InitialDirectory.IndexOf(ProjetoCaminho, StringComparison.CurrentCulture) >= 0 Then
                OpenFileDialog1.InitialDirectory = ProjetoCaminho
            End If
        Catch ex As Exception
            OpenFileDialog1.FilterIndex = 0
            OpenFileDialog1.InitialDirectory = "C:\"
        End Try
        OpenFileDialog1.Title = "Selecionar imagem"
        If Not Parametros(Atributos.Text & ".filtro") Is Nothing Then
            OpenFileDialog1.Filter = Parametros(Atributos.Text & ".filtro")
            OpenFileDialog1.FilterIndex = OpenFileDialog1.Filter.Split("|").Length \ 2
        Else
            OpenFileDialog1.Filter = "Arquivos PNG (*.png)|*.png|Arquivos JPG (*.jpg,*.jpeg)|*.jpg;*.jpeg|Arquivos WEBP (*.webp)|*.webp|Arquivos GIF (*.gif)|*.gif|Todos os Arquivos|*.*"
        End If
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Tab moves to the next attribute and Shift+Tab to the previous one, wrapping at both ends:
    ''' with 3 attributes, Tab at index 2 goes to 0. Esc cancels.
    ''' </summary>
    Private Sub TrocaAtributo(sender As Object, e As PreviewKeyDownEventArgs)
        If e.KeyCode = 9 Then
            If (Control.ModifierKeys And Keys.Shift) <> 0 Then
                If Atributos.SelectedIndex = 0 Then
                    Atributos.SelectedIndex = Atributos.Items.Count - 1
                Else
                    Atributos.SelectedIndex -= 1
                End If
            Else
                If Atributos.SelectedIndex = Atributos.Items.Count - 1 Then
                    Atributos.SelectedIndex = 0
                Else
                    Atributos.SelectedIndex += 1
                End If
            End If
        End If
        If e.KeyCode = 27 Then
            Me.DialogResult = DialogResult.Cancel
            Close()
        End If
    End Sub

    Private Sub TrocaAtributoClear(sender As Object, e As KeyPressEventArgs)
        ' Stops the Tab keystroke from reaching the text box as a character, since PreviewKeyDown
        ' already used it to switch attributes.
        If e.KeyChar = vbTab Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Moves focus to the first field of the tab just chosen, matched by its caption.
    ''' </summary>
    Private Sub Abas_Selected(sender As Object, e As TabControlEventArgs) Handles Abas.Selected
        If Abas.Visible Then
            Select Case Abas.SelectedTab.Text
                Case "Arquivo"
                    BuscaArq.Focus()
                Case "Imagem"
                    BuscaImg.Focus()
                Case "URL"
                    uProtocolo.Focus()
                Case "E-mail"
                    eEmail.Focus()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Form-level keys: Ctrl+Tab closes the tabs or grids and returns to the attribute box, F1–F4
    ''' pick tabs, F9 toggles styles, F10 toggles events and F12 opens help.
    ''' </summary>
    Private Sub Comandos_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If Abas.Visible Then
            If e.KeyCode = 9 And My.Computer.Keyboard.CtrlKeyDown Then
                e.Handled = True
                Abas.Visible = False
                Painel1.Controls(Atributos.Text & "-obj").Focus()
                Saida.Text = MontaComando()
                Return
            Else
                If e.KeyCode > 111 And e.KeyCode < 116 Then
                    Try
                        Abas.SelectTab(e.KeyCode - 112)
                    Catch ex As Exception
                    End Try
                End If
                ' The attribute box toggles F5 itself, so the form skips it there to avoid a
                ' double toggle.
                If e.KeyCode = 116 And ActiveControl.Name <> Atributos.Text & "-obj" Then
                    Abas.Visible = Not Abas.Visible
                    If Abas.Visible Then
                        Abas.SelectTab(0)
                    Else
                        CType(Painel1.Controls(Atributos.Text & "-obj"), TextBox).Focus()
                    End If
                End If
            End If
        End If
        If gEstilos.Enabled Or gEventos.Enabled Then
            If e.KeyCode = 120 And butEstilos.Enabled Then
                e.Handled = True
                If gEstilos.Visible Then
                    gEstilos.Hide()
                    Painel1.Controls(Atributos.Text & "-obj").Focus()
                    Saida.Text = MontaComando()
                Else
                    ButEstilos_Click(sender, e)
                End If
            End If
            If e.KeyCode = 121 And butEventos.Enabled Then
                e.Handled = True
                If gEventos.Visible Then
                    gEventos.Hide()
                    Painel1.Controls(Atributos.Text & "-obj").Focus()
                    Saida.Text = MontaComando()
                Else
                    ButEventos_Click(sender, e)
                End If
            End If
            If e.KeyCode = 9 And My.Computer.Keyboard.CtrlKeyDown Then
                e.Handled = True
                gEstilos.Hide()
                gEventos.Hide()
                Painel1.Controls(Atributos.Text & "-obj").Focus()
                Saida.Text = MontaComando()
            End If
        End If
        ' Key code 123 is F12.
        If e.KeyCode = 123 Then Ajuda_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Rebuilds the current attribute's value from the URL or E-mail tab fields; other tabs leave
    ''' it unchanged.
    ''' </summary>
    Private Sub MontaSaida()
        ' Under Mono the port's Mask, set in InitializeComponent, raises TextChanged before any
        ' attribute is selected.
        If Atributos.SelectedItem Is Nothing Then Exit Sub
        Dim vEnc() As Control = Controls.Find(Atributos.SelectedItem.ToString.ToLower & "-obj", True),
            vTxt As String = ""
        Select Case Abas.SelectedTab.Text
            Case "URL"
                vTxt &= If(uProtocolo.Text <> "", Trim(uProtocolo.Text).ToLower, "")
                vTxt &= If(uUsuario.Text <> "", UrlPathEncode(Trim(uUsuario.Text)), "")
                vTxt &= If(uSenha.Text <> "", ":" & UrlPathEncode(Trim(uSenha.Text)), "")
                vTxt &= If(uUsuario.Text <> "" Or uSenha.Text <> "", "@", "")
                vTxt &= If(uServidor.Text <> "", UrlPathEncode(Trim(uServidor.Text).ToLower), "")
                vTxt &= If(uPorta.Text <> "", ":" & Trim(uPorta.Text), "")
                If uCaminho.Text <> "" Then vTxt &= UrlPathEncode(Trim(If(uCaminho.Text.Substring(0, 1) <> "/", "/" & uCaminho.Text, uCaminho.Text)))
                vEnc(0).Text = vTxt
            Case "E-mail"
                vTxt = "mailto:"
                vTxt &= If(eEmail.Text <> "", UrlPathEncode(Trim(eEmail.Text).ToLower), "")
                vTxt &= If(eAssunto.Text <> "" Or eCorpo.Text <> "", "?", "")
                vTxt &= If(eAssunto.Text <> "", "subject=" & UrlPathEncode(Trim(eAssunto.Text)), "")
                vTxt &= If(eAssunto.Text <> "" And eCorpo.Text <> "", "&", "")
                vTxt &= If(eCorpo.Text <> "", "body=" & UrlPathEncode(Trim(eCorpo.Text)), "")
                vEnc(0).Text = vTxt
        End Select
        ' A value wider than its box is shown in a tooltip for 5 seconds.
        If TextRenderer.MeasureText(vEnc(0).Text, vEnc(0).Font).Width > vEnc(0).Width Then
            oToolTip.Show(vTxt, vEnc(0), 100, 20, 5000)
        End If
    End Sub

    Private Sub Protocolo_TextChanged(sender As Object, e As EventArgs) Handles uProtocolo.TextChanged
        MontaSaida()
    End Sub

    Private Sub Servidor_TextChanged(sender As Object, e As EventArgs) Handles uServidor.TextChanged
        MontaSaida()
    End Sub

    Private Sub Usuario_TextChanged(sender As Object, e As EventArgs) Handles uUsuario.TextChanged
        MontaSaida()
    End Sub

    Private Sub Senha_TextChanged(sender As Object, e As EventArgs) Handles uSenha.TextChanged
        MontaSaida()
    End Sub

    Private Sub Caminho_TextChanged(sender As Object, e As EventArgs) Handles uCaminho.TextChanged
        MontaSaida()
    End Sub

    Private Sub Porta_TextChanged(sender As Object, e As EventArgs) Handles uPorta.TextChanged
        MontaSaida()
    End Sub

    Private Sub Email_TextChanged(sender As Object, e As EventArgs) Handles eEmail.TextChanged
        MontaSaida()
    End Sub

    Private Sub Assunto_TextChanged(sender As Object, e As EventArgs) Handles eAssunto.TextChanged
        MontaSaida()
    End Sub

    Private Sub Corpo_TextChanged(sender As Object, e As EventArgs) Handles eCorpo.TextChanged
        MontaSaida()
    End Sub

    ''' <summary>
    ''' Handling the grids' DataError keeps them from showing their own error dialog, for instance
    ''' for a typed value that isn't a combo item.
    ''' </summary>
    Private Sub Estilos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles gEstilos.DataError
        e.Cancel = True
    End Sub
    Private Sub Eventos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles gEventos.DataError
        e.Cancel = True
    End Sub

    Private Sub Protocolo_KeyUp(sender As Object, e As KeyEventArgs) Handles uProtocolo.KeyUp
        If e.KeyValue = 27 Then
            Me.DialogResult = DialogResult.Cancel
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Shows the style grid in place of the tabs and starts editing the first cell; the event grid
    ''' button below does the same for events.
    ''' </summary>
    Private Sub ButEstilos_Click(sender As Object, e As EventArgs) Handles butEstilos.Click
        Abas.Hide()
        gEstilos.Show()
        gEventos.Hide()
        Saida.Text = MontaComando()
        gEstilos.CurrentCell = gEstilos.Rows(0).Cells(0)
        gEstilos.BeginEdit(True)
    End Sub

    Private Sub ButEventos_Click(sender As Object, e As EventArgs) Handles butEventos.Click
        Abas.Hide()
        gEventos.Show()
        gEstilos.Hide()
        Saida.Text = MontaComando()
        gEventos.CurrentCell = gEventos.Rows(0).Cells(0)
        gEventos.BeginEdit(True)
    End Sub

    ''' <summary>
    ''' The preview is kept on one line; the second pass of the event finds no CRLF, so it settles.
    ''' </summary>
    Private Sub Saida_TextChanged(sender As Object, e As EventArgs) Handles Saida.TextChanged
        Saida.Text = Saida.Text.Replace(vbCrLf, "")
    End Sub

    ''' <summary>
    ''' Entering a cell refreshes the preview, so edits committed in the previous cell show up.
    ''' </summary>
    Private Sub gEstilos_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles gEstilos.CellEnter
        Saida.Text = MontaComando()
    End Sub
    Private Sub gEventos_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles gEventos.CellEnter
        Saida.Text = MontaComando()
    End Sub

    Private Sub ShrtConvImg_Click(sender As Object, e As EventArgs) Handles ShrtConvImg.Click
        Dim oConversor As New ConvImagens
        oConversor.ShowDialog()
    End Sub

    Private Sub ShrtCompImg_Click(sender As Object, e As EventArgs) Handles ShrtCompImg.Click
        ' The comparison dialog receives this form as its owner argument.
        Dim oComparador As New CompImagens(Me)
        oComparador.ShowDialog()
    End Sub
End Class
