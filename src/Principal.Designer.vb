Partial Class Principal
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New ComponentModel.Container
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Principal))
        Me.MenuStrip1 = New MenuStrip()
        Me.ArquivoToolStripMenuItem = New ToolStripMenuItem()
        Me.NovoToolStripMenuItem = New ToolStripMenuItem()
        Me.AbrirToolStripMenuItem = New ToolStripMenuItem()
        Me.FecharToolStripMenuItem = New ToolStripMenuItem()
        Me.SalvarToolStripMenuItem = New ToolStripMenuItem()
        Me.SalvarComoToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator12 = New ToolStripSeparator()
        Me.ProjetosToolStripMenuItem = New ToolStripMenuItem()
        Me.HistóricoToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator13 = New ToolStripSeparator()
        Me.PreviewToolStripMenuItem = New ToolStripMenuItem()
        Me.PreviewexternoToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator14 = New ToolStripSeparator()
        Me.SairToolStripMenuItem = New ToolStripMenuItem()
        Me.EditarToolStripMenuItem = New ToolStripMenuItem()
        Me.DesfazerToolStripMenuItem = New ToolStripMenuItem()
        Me.RefazerToolStripMenuItem = New ToolStripMenuItem()
        Me.RecortarToolStripMenuItem = New ToolStripMenuItem()
        Me.CopiarToolStripMenuItem = New ToolStripMenuItem()
        Me.ColarToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator15 = New ToolStripSeparator()
        Me.SelecionarTudoToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator16 = New ToolStripSeparator()
        Me.ProcurarESubstituirToolStripMenuItem = New ToolStripMenuItem()
        Me.ProcurarPróximaToolStripMenuItem = New ToolStripMenuItem()
        Me.InserirToolStripMenuItem = New ToolStripMenuItem()
        Me.ImagemToolStripMenuItem = New ToolStripMenuItem()
        Me.LinkToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator17 = New ToolStripSeparator()
        Me.ListaToolStripMenuItem = New ToolStripMenuItem()
        Me.PontuadaToolStripMenuItem = New ToolStripMenuItem()
        Me.NumeradaToolStripMenuItem = New ToolStripMenuItem()
        Me.ItemDeListaToolStripMenuItem = New ToolStripMenuItem()
        Me.TabelaToolStripMenuItem = New ToolStripMenuItem()
        Me.DefiniçãoToolStripMenuItem = New ToolStripMenuItem()
        Me.LinhaToolStripMenuItem = New ToolStripMenuItem()
        Me.ColunaToolStripMenuItem = New ToolStripMenuItem()
        Me.TableHeaderToolStripMenuItem1 = New ToolStripMenuItem()
        Me.FormulárioToolStripMenuItem = New ToolStripMenuItem()
        Me.DefiniçãoToolStripMenuItem1 = New ToolStripMenuItem()
        Me.CampoToolStripMenuItem = New ToolStripMenuItem()
        Me.CaixaDeSeleçãoToolStripMenuItem = New ToolStripMenuItem()
        Me.GrupoDeSeleçãoToolStripMenuItem = New ToolStripMenuItem()
        Me.ListaDeSeleçãoToolStripMenuItem = New ToolStripMenuItem()
        Me.ItemDeSeleçãoToolStripMenuItem = New ToolStripMenuItem()
        Me.CaixaDeDigitaçãoToolStripMenuItem = New ToolStripMenuItem()
        Me.BotãoToolStripMenuItem = New ToolStripMenuItem()
        Me.LabelToolStripMenuItem = New ToolStripMenuItem()
        Me.FramesToolStripMenuItem = New ToolStripMenuItem()
        Me.FrameFlutuanteToolStripMenuItem = New ToolStripMenuItem()
        Me.DefiniçãoToolStripMenuItem2 = New ToolStripMenuItem()
        Me.ItemDeFrameToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator18 = New ToolStripSeparator()
        Me.DivToolStripMenuItem = New ToolStripMenuItem()
        Me.SpanToolStripMenuItem = New ToolStripMenuItem()
        Me.ScriptToolStripMenuItem = New ToolStripMenuItem()
        Me.LinkToolStripMenuItem1 = New ToolStripMenuItem()
        Me.MetaTagToolStripMenuItem = New ToolStripMenuItem()
        Me.EstilosToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator19 = New ToolStripSeparator()
        Me.OutrosComandosToolStripMenuItem = New ToolStripMenuItem()
        Me.TagSimplesToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator26 = New ToolStripSeparator()
        Me.AreaToolStripMenuItem = New ToolStripMenuItem()
        Me.AudioToolStripMenuItem = New ToolStripMenuItem()
        Me.BaseToolStripMenuItem = New ToolStripMenuItem()
        Me.BlockquoteToolStripMenuItem = New ToolStripMenuItem()
        Me.CanvasToolStripMenuItem = New ToolStripMenuItem()
        Me.DetailsToolStripMenuItem = New ToolStripMenuItem()
        Me.MainToolStripMenuItem = New ToolStripMenuItem()
        Me.MapToolStripMenuItem = New ToolStripMenuItem()
        Me.MarkToolStripMenuItem = New ToolStripMenuItem()
        Me.MarqueeToolStripMenuItem = New ToolStripMenuItem()
        Me.MeterToolStripMenuItem = New ToolStripMenuItem()
        Me.PictureToolStripMenuItem = New ToolStripMenuItem()
        Me.ProgressToolStripMenuItem = New ToolStripMenuItem()
        Me.SourceToolStripMenuItem = New ToolStripMenuItem()
        Me.SvgToolStripMenuItem = New ToolStripMenuItem()
        Me.TrackToolStripMenuItem = New ToolStripMenuItem()
        Me.VideoToolStripMenuItem = New ToolStripMenuItem()
        Me.WbrToolStripMenuItem = New ToolStripMenuItem()
        Me.FastKeysToolStripMenuItem = New ToolStripMenuItem()
        Me.FastKeysPHP = New ToolStripMenuItem()
        Me.FastKeysASP = New ToolStripMenuItem()
        Me.FastKeysComment = New ToolStripMenuItem()
        Me.FastKeysCommentJS = New ToolStripMenuItem()
        Me.NbspToolStripMenuItem = New ToolStripMenuItem()
        Me.LtToolStripMenuItem = New ToolStripMenuItem()
        Me.GtToolStripMenuItem = New ToolStripMenuItem()
        Me.AmpToolStripMenuItem = New ToolStripMenuItem()
        Me.QuotToolStripMenuItem = New ToolStripMenuItem()
        Me.EuroToolStripMenuItem = New ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New ToolStripMenuItem()
        Me.RegToolStripMenuItem = New ToolStripMenuItem()
        Me.CdataToolStripMenuItem = New ToolStripMenuItem()
        Me.StyleToolStripMenuItem = New ToolStripMenuItem()
        Me.ClassToolStripMenuItem = New ToolStripMenuItem()
        Me.IdToolStripMenuItem = New ToolStripMenuItem()
        Me.FormatarToolStripMenuItem = New ToolStripMenuItem()
        Me.HipertextoToolStripMenuItem = New ToolStripMenuItem()
        Me.CabeçalhoToolStripMenuItem = New ToolStripMenuItem()
        Me.TítuloToolStripMenuItem = New ToolStripMenuItem()
        Me.CorpoToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator20 = New ToolStripSeparator()
        Me.QuebraDeLinhaToolStripMenuItem = New ToolStripMenuItem()
        Me.ParágrafoToolStripMenuItem = New ToolStripMenuItem()
        Me.BarraHorizontalToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator21 = New ToolStripSeparator()
        Me.HeaderToolStripMenuItem = New ToolStripMenuItem()
        Me.Header1ToolStripMenuItem = New ToolStripMenuItem()
        Me.Header2ToolStripMenuItem = New ToolStripMenuItem()
        Me.Header3ToolStripMenuItem = New ToolStripMenuItem()
        Me.Header4ToolStripMenuItem = New ToolStripMenuItem()
        Me.Header5ToolStripMenuItem = New ToolStripMenuItem()
        Me.Header6ToolStripMenuItem = New ToolStripMenuItem()
        Me.NegritoToolStripMenuItem = New ToolStripMenuItem()
        Me.ItálicoToolStripMenuItem = New ToolStripMenuItem()
        Me.SublinhadoToolStripMenuItem = New ToolStripMenuItem()
        Me.CentralizadoToolStripMenuItem = New ToolStripMenuItem()
        Me.PréformatadoToolStripMenuItem = New ToolStripMenuItem()
        Me.SobrescritoToolStripMenuItem = New ToolStripMenuItem()
        Me.SubscritoToolStripMenuItem = New ToolStripMenuItem()
        Me.FerramentasToolStripMenuItem = New ToolStripMenuItem()
        Me.FiltrarToolStripMenuItem = New ToolStripMenuItem()
        Me.RemoverduplosEspaçosToolStripMenuItem = New ToolStripMenuItem()
        Me.RemoverquebrasDeLinhaToolStripMenuItem = New ToolStripMenuItem()
        Me.RemoverEspaçosNocomeçoDasLinhasToolStripMenuItem = New ToolStripMenuItem()
        Me.RemoverEspaçosNofinalDasLinjasToolStripMenuItem = New ToolStripMenuItem()
        Me.RemoveracentuaçãoToolStripMenuItem = New ToolStripMenuItem()
        Me.CaracteresEspeciaisToolStripMenuItem = New ToolStripMenuItem()
        Me.ConverterToolStripMenuItem = New ToolStripMenuItem()
        Me.ReverterToolStripMenuItem = New ToolStripMenuItem()
        Me.ConverterURLToolStripMenuItem = New ToolStripMenuItem()
        Me.ReverterURLToolStripMenuItem = New ToolStripMenuItem()
        Me.AjustarCaracteresToolStripMenuItem = New ToolStripMenuItem()
        Me.TodosEmMaiúsculoToolStripMenuItem = New ToolStripMenuItem()
        Me.TodosEmMinúsculoToolStripMenuItem = New ToolStripMenuItem()
        Me.TrocarEspaçosPortabsToolStripMenuItem = New ToolStripMenuItem()
        Me.TrocarTabsPorespaçosToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator22 = New ToolStripSeparator()
        Me.EscreverCorToolStripMenuItem = New ToolStripMenuItem()
        Me.OrdemAlfabéticaToolStripMenuItem = New ToolStripMenuItem()
        Me.NumerarToolStripMenuItem = New ToolStripMenuItem()
        Me.IrParalinhaToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator23 = New ToolStripSeparator()
        Me.ConversorDeImagensToolStripMenuItem = New ToolStripMenuItem()
        Me.ConversorToolStripMenuItem = New ToolStripMenuItem()
        Me.ComparadorToolStripMenuItem = New ToolStripMenuItem()
        Me.TemplatesToolStripMenuItem = New ToolStripMenuItem()
        Me.AdministrarToolStripMenuItem = New ToolStripMenuItem()
        Me.AcessorápidoToolStripMenuItem = New ToolStripMenuItem()
        Me.AutoCompletarToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New ToolStripSeparator()
        Me.BackupsAutomáticosToolStripMenuItem = New ToolStripMenuItem()
        Me.FazerBackupManualToolStripMenuItem = New ToolStripMenuItem()
        Me.OpçõesToolStripMenuItem = New ToolStripMenuItem()
        Me.PreferênciasToolStripMenuItem = New ToolStripMenuItem()
        Me.FonteDoEditorToolStripMenuItem = New ToolStripMenuItem()
        Me.FontePadrãoETamanhoToolStripMenuItem = New ToolStripMenuItem()
        Me.UsarFonteCoderToolStripMenuItem = New ToolStripMenuItem()
        Me.UsarDarkModeToolStripMenuItem = New ToolStripMenuItem()
        Me.AjudaToolStripMenuItem = New ToolStripMenuItem()
        Me.ConteúdoToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator24 = New ToolStripSeparator()
        Me.SitesÚteisToolStripMenuItem = New ToolStripMenuItem()
        Me.W3SchoolsToolStripMenuItem = New ToolStripMenuItem()
        Me.GoogleÍconesToolStripMenuItem = New ToolStripMenuItem()
        Me.GoogleFontesToolStripMenuItem = New ToolStripMenuItem()
        Me.Icons8ToolStripMenuItem = New ToolStripMenuItem()
        Me.FotorToolStripMenuItem = New ToolStripMenuItem()
        Me.LoremIpsumToolStripMenuItem = New ToolStripMenuItem()
        Me.QRCodeMonkeyToolStripMenuItem = New ToolStripMenuItem()
        Me.ScreenflyToolStripMenuItem = New ToolStripMenuItem()
        Me.UnicodeTableToolStripMenuItem = New ToolStripMenuItem()
        Me.WhatFontIsToolStripMenuItem = New ToolStripMenuItem()
        Me.FaviconGeneratorToolStripMenuItem = New ToolStripMenuItem()
        Me.BoxShadowGeneratorToolStripMenuItem = New ToolStripMenuItem()
        Me.AdobeColorWheelToolStripMenuItem = New ToolStripMenuItem()
        Me.CanIUseToolStripMenuItem = New ToolStripMenuItem()
        Me.AmpWhatToolStripMenuItem = New ToolStripMenuItem()
        Me.GoogleMobileTestToolStripMenuItem = New ToolStripMenuItem()
        Me.RenteNexInternetToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator25 = New ToolStripSeparator()
        Me.ConfiguraçõesToolStripMenuItem = New ToolStripMenuItem()
        Me.PastaDeConfiguraçõesToolStripMenuItem = New ToolStripMenuItem()
        Me.PastaDeArquivosToolStripMenuItem = New ToolStripMenuItem()
        Me.AtualizarPrivoBex = New ToolStripMenuItem()
        Me.SiteDoPrivoBexToolStripMenuItem = New ToolStripMenuItem()
        Me.SobreOPrivoBexToolStripMenuItem = New ToolStripMenuItem()
        Me.CréditosToolStripMenuItem = New ToolStripMenuItem()
        Me.Tabs = New System.Windows.Forms.TabControl()
        Me.StatusStrip1 = New StatusStrip()
        Me.ProgressTexto = New ToolStripProgressBar()
        Me.LinhaColuna = New ToolStripStatusLabel()
        Me.LinhasBytes = New ToolStripStatusLabel()
        Me.Status = New ToolStripStatusLabel()
        Me.ProjetoNome = New ToolStripStatusLabel()
        Me.StatusNomeArquivo = New ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New ToolStripStatusLabel()
        Me.isLatin1 = New ToolStripStatusLabel()
        Me.OpenFileDialog1 = New OpenFileDialog()
        Me.tmrBackup = New Timer(components)
        Me.MenuResolucao = New ContextMenuStrip(components)
        Me.NotifyIcon1 = New NotifyIcon(components)
        Me.NofifyIconMenu = New ContextMenuStrip(components)
        Me.HTMLContext = New ContextMenuStrip(components)
        Me.BottomToolStripPanel = New ToolStripPanel()
        Me.TopToolStripPanel = New ToolStripPanel()
        Me.RightToolStripPanel = New ToolStripPanel()
        Me.LeftToolStripPanel = New ToolStripPanel()
        Me.ContentPanel = New ToolStripContentPanel()
        Me.BotaoPreview = New ToolStripButton()
        Me.ToolStripSeparator1 = New ToolStripSeparator()
        Me.BotaoNovo = New ToolStripButton()
        Me.BotaoAbrir = New ToolStripButton()
        Me.BotaoFechar = New ToolStripButton()
        Me.BotaoGravar = New ToolStripButton()
        Me.BotaoGravarComo = New ToolStripButton()
        Me.ToolStripSeparator2 = New ToolStripSeparator()
        Me.BotaoImagem = New ToolStripButton()
        Me.BotaoLink = New ToolStripButton()
        Me.ToolStripSeparator3 = New ToolStripSeparator()
        Me.BotaoNegrito = New ToolStripButton()
        Me.BotaoItalico = New ToolStripButton()
        Me.BotaoSublinhado = New ToolStripButton()
        Me.BotaoCentralizado = New ToolStripButton()
        Me.ToolStripSeparator4 = New ToolStripSeparator()
        Me.BotaoBR = New ToolStripButton()
        Me.BotaoParagrafo = New ToolStripButton()
        Me.BotaoHR = New ToolStripButton()
        Me.ToolStripSeparator5 = New ToolStripSeparator()
        Me.BotaoTabela = New ToolStripButton()
        Me.BotaoTR = New ToolStripButton()
        Me.BotaoTD = New ToolStripButton()
        Me.ToolStripSeparator7 = New ToolStripSeparator()
        Me.BotaoDiv = New ToolStripButton()
        Me.BotaSpan = New ToolStripButton()
        Me.ToolStripSeparator6 = New ToolStripSeparator()
        Me.BotaoScript = New ToolStripButton()
        Me.BotaoLinkRel = New ToolStripButton()
        Me.ToolStripSeparator8 = New ToolStripSeparator()
        Me.BotaoHTML = New ToolStripButton()
        Me.BotaoHead = New ToolStripButton()
        Me.ToolStripButton1 = New ToolStripButton()
        Me.BotaoBody = New ToolStripButton()
        Me.ToolStripSeparator11 = New ToolStripSeparator()
        Me.BotaoCor = New ToolStripButton()
        Me.ToolStripSeparator9 = New ToolStripSeparator()
        Me.Templates = New ToolStripComboBox()
        Me.ToolStripSeparator10 = New ToolStripSeparator()
        Me.Comandos = New ToolStripComboBox()
        Me.BotaoAjuda = New ToolStripButton()
        Me.ToolStrip1 = New ToolStrip()
        Me.ToolStripSeparator28 = New ToolStripSeparator()
        Me.ProcuraSubstitui = New ToolStrip()
        Me.ToolStripLabel1 = New ToolStripLabel()
        Me.ComboProcurar = New ToolStripComboBox()
        Me.ToolStripLabel2 = New ToolStripLabel()
        Me.ComboSubstituir = New ToolStripComboBox()
        Me.ProcuraRemove = New ToolStripButton()
        Me.ToolStripSeparator29 = New ToolStripSeparator()
        Me.ProcurarCaso = New ToolStripButton()
        Me.ToolStripSeparator27 = New ToolStripSeparator()
        Me.ButProcurar = New ToolStripButton()
        Me.ButSubstituir = New ToolStripButton()
        Me.ButSubstTodos = New ToolStripButton()
        Me.ProcurarFechar = New ToolStripButton()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ProcuraSubstitui.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New ToolStripItem() {Me.ArquivoToolStripMenuItem, Me.EditarToolStripMenuItem, Me.InserirToolStripMenuItem, Me.FormatarToolStripMenuItem, Me.FerramentasToolStripMenuItem, Me.OpçõesToolStripMenuItem, Me.AjudaToolStripMenuItem})
        Me.MenuStrip1.Location = New Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New Padding(7, 2, 0, 2)
        Me.MenuStrip1.RenderMode = ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New Size(1129, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArquivoToolStripMenuItem
        '
        Me.ArquivoToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.NovoToolStripMenuItem, Me.AbrirToolStripMenuItem, Me.FecharToolStripMenuItem, Me.SalvarToolStripMenuItem, Me.SalvarComoToolStripMenuItem, Me.ToolStripSeparator12, Me.ProjetosToolStripMenuItem, Me.HistóricoToolStripMenuItem, Me.ToolStripSeparator13, Me.PreviewToolStripMenuItem, Me.PreviewexternoToolStripMenuItem, Me.ToolStripSeparator14, Me.SairToolStripMenuItem})
        Me.ArquivoToolStripMenuItem.Name = "ArquivoToolStripMenuItem"
        Me.ArquivoToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.A), Keys)
        Me.ArquivoToolStripMenuItem.Size = New Size(61, 20)
        Me.ArquivoToolStripMenuItem.Text = "&Arquivo"
        '
        'NovoToolStripMenuItem
        '
        Me.NovoToolStripMenuItem.Image = My.Resources.Resources.novo2
        Me.NovoToolStripMenuItem.Name = "NovoToolStripMenuItem"
        Me.NovoToolStripMenuItem.ShortcutKeys = CType(Keys.F2, Keys)
        Me.NovoToolStripMenuItem.Size = New Size(215, 22)
        Me.NovoToolStripMenuItem.Text = "&Novo"
        '
        'AbrirToolStripMenuItem
        '
        Me.AbrirToolStripMenuItem.Image = My.Resources.Resources.open2
        Me.AbrirToolStripMenuItem.Name = "AbrirToolStripMenuItem"
        Me.AbrirToolStripMenuItem.ShortcutKeys = CType(Keys.F4, Keys)
        Me.AbrirToolStripMenuItem.Size = New Size(215, 22)
        Me.AbrirToolStripMenuItem.Text = "&Abrir"
        '
        'FecharToolStripMenuItem
        '
        Me.FecharToolStripMenuItem.Image = My.Resources.Resources.close2
        Me.FecharToolStripMenuItem.Name = "FecharToolStripMenuItem"
        Me.FecharToolStripMenuItem.Size = New Size(215, 22)
        Me.FecharToolStripMenuItem.Text = "&Fechar"
        '
        'SalvarToolStripMenuItem
        '
        Me.SalvarToolStripMenuItem.Image = CType(resources.GetObject("SalvarToolStripMenuItem.Image"), Image)
        Me.SalvarToolStripMenuItem.Name = "SalvarToolStripMenuItem"
        Me.SalvarToolStripMenuItem.ShortcutKeys = CType(Keys.F5, Keys)
        Me.SalvarToolStripMenuItem.Size = New Size(215, 22)
        Me.SalvarToolStripMenuItem.Text = "&Salvar"
        '
        'SalvarComoToolStripMenuItem
        '
        Me.SalvarComoToolStripMenuItem.Image = CType(resources.GetObject("SalvarComoToolStripMenuItem.Image"), Image)
        Me.SalvarComoToolStripMenuItem.Name = "SalvarComoToolStripMenuItem"
        Me.SalvarComoToolStripMenuItem.ShortcutKeys = CType(Keys.F6, Keys)
        Me.SalvarComoToolStripMenuItem.Size = New Size(215, 22)
        Me.SalvarComoToolStripMenuItem.Text = "Salvar &como"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New Size(212, 6)
        '
        'ProjetosToolStripMenuItem
        '
        Me.ProjetosToolStripMenuItem.Name = "ProjetosToolStripMenuItem"
        Me.ProjetosToolStripMenuItem.Size = New Size(215, 22)
        Me.ProjetosToolStripMenuItem.Text = "Pro&jetos"
        '
        'HistóricoToolStripMenuItem
        '
        Me.HistóricoToolStripMenuItem.Name = "HistóricoToolStripMenuItem"
        Me.HistóricoToolStripMenuItem.Size = New Size(215, 22)
        Me.HistóricoToolStripMenuItem.Text = "&Histórico"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New Size(212, 6)
        '
        'PreviewToolStripMenuItem
        '
        Me.PreviewToolStripMenuItem.Image = CType(resources.GetObject("PreviewToolStripMenuItem.Image"), Image)
        Me.PreviewToolStripMenuItem.Name = "PreviewToolStripMenuItem"
        Me.PreviewToolStripMenuItem.ShortcutKeys = CType(Keys.F12, Keys)
        Me.PreviewToolStripMenuItem.Size = New Size(215, 22)
        Me.PreviewToolStripMenuItem.Text = "&Preview interno"
        '
        'PreviewexternoToolStripMenuItem
        '
        Me.PreviewexternoToolStripMenuItem.Name = "PreviewexternoToolStripMenuItem"
        Me.PreviewexternoToolStripMenuItem.ShortcutKeys = CType((Keys.Shift Or Keys.F12), Keys)
        Me.PreviewexternoToolStripMenuItem.Size = New Size(215, 22)
        Me.PreviewexternoToolStripMenuItem.Text = "Preview &externo"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New Size(212, 6)
        '
        'SairToolStripMenuItem
        '
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        Me.SairToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.F4), Keys)
        Me.SairToolStripMenuItem.Size = New Size(215, 22)
        Me.SairToolStripMenuItem.Text = "Sai&r"
        '
        'EditarToolStripMenuItem
        '
        Me.EditarToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.DesfazerToolStripMenuItem, Me.RefazerToolStripMenuItem, Me.RecortarToolStripMenuItem, Me.CopiarToolStripMenuItem, Me.ColarToolStripMenuItem, Me.ToolStripSeparator15, Me.SelecionarTudoToolStripMenuItem, Me.ToolStripSeparator16, Me.ProcurarESubstituirToolStripMenuItem, Me.ProcurarPróximaToolStripMenuItem})
        Me.EditarToolStripMenuItem.Name = "EditarToolStripMenuItem"
        Me.EditarToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.E), Keys)
        Me.EditarToolStripMenuItem.Size = New Size(49, 20)
        Me.EditarToolStripMenuItem.Text = "&Editar"
        '
        'DesfazerToolStripMenuItem
        '
        Me.DesfazerToolStripMenuItem.Name = "DesfazerToolStripMenuItem"
        Me.DesfazerToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Z), Keys)
        Me.DesfazerToolStripMenuItem.Size = New Size(220, 22)
        Me.DesfazerToolStripMenuItem.Text = "&Desfazer"
        '
        'RefazerToolStripMenuItem
        '
        Me.RefazerToolStripMenuItem.Name = "RefazerToolStripMenuItem"
        Me.RefazerToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Y), Keys)
        Me.RefazerToolStripMenuItem.Size = New Size(220, 22)
        Me.RefazerToolStripMenuItem.Text = "R&efazer"
        '
        'RecortarToolStripMenuItem
        '
        Me.RecortarToolStripMenuItem.Name = "RecortarToolStripMenuItem"
        Me.RecortarToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.X), Keys)
        Me.RecortarToolStripMenuItem.Size = New Size(220, 22)
        Me.RecortarToolStripMenuItem.Text = "&Recortar"
        '
        'CopiarToolStripMenuItem
        '
        Me.CopiarToolStripMenuItem.Name = "CopiarToolStripMenuItem"
        Me.CopiarToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.C), Keys)
        Me.CopiarToolStripMenuItem.Size = New Size(220, 22)
        Me.CopiarToolStripMenuItem.Text = "&Copiar"
        '
        'ColarToolStripMenuItem
        '
        Me.ColarToolStripMenuItem.Name = "ColarToolStripMenuItem"
        Me.ColarToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.V), Keys)
        Me.ColarToolStripMenuItem.Size = New Size(220, 22)
        Me.ColarToolStripMenuItem.Text = "Co&lar"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New Size(217, 6)
        '
        'SelecionarTudoToolStripMenuItem
        '
        Me.SelecionarTudoToolStripMenuItem.Name = "SelecionarTudoToolStripMenuItem"
        Me.SelecionarTudoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.A), Keys)
        Me.SelecionarTudoToolStripMenuItem.Size = New Size(220, 22)
        Me.SelecionarTudoToolStripMenuItem.Text = "&Selecionar tudo"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New Size(217, 6)
        '
        'ProcurarESubstituirToolStripMenuItem
        '
        Me.ProcurarESubstituirToolStripMenuItem.Name = "ProcurarESubstituirToolStripMenuItem"
        Me.ProcurarESubstituirToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F), Keys)
        Me.ProcurarESubstituirToolStripMenuItem.Size = New Size(220, 22)
        Me.ProcurarESubstituirToolStripMenuItem.Text = "&Procurar e substituir"
        '
        'ProcurarPróximaToolStripMenuItem
        '
        Me.ProcurarPróximaToolStripMenuItem.Name = "ProcurarPróximaToolStripMenuItem"
        Me.ProcurarPróximaToolStripMenuItem.ShortcutKeys = Keys.F3
        Me.ProcurarPróximaToolStripMenuItem.Size = New Size(220, 22)
        Me.ProcurarPróximaToolStripMenuItem.Text = "Procurar pró&xima"
        '
        'InserirToolStripMenuItem
        '
        Me.InserirToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.ImagemToolStripMenuItem, Me.LinkToolStripMenuItem, Me.ToolStripSeparator17, Me.ListaToolStripMenuItem, Me.TabelaToolStripMenuItem, Me.FormulárioToolStripMenuItem, Me.FramesToolStripMenuItem, Me.ToolStripSeparator18, Me.DivToolStripMenuItem, Me.SpanToolStripMenuItem, Me.ScriptToolStripMenuItem, Me.LinkToolStripMenuItem1, Me.MetaTagToolStripMenuItem, Me.EstilosToolStripMenuItem, Me.ToolStripSeparator19, Me.OutrosComandosToolStripMenuItem, Me.FastKeysToolStripMenuItem})
        Me.InserirToolStripMenuItem.Name = "InserirToolStripMenuItem"
        Me.InserirToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.I), Keys)
        Me.InserirToolStripMenuItem.Size = New Size(51, 20)
        Me.InserirToolStripMenuItem.Text = "&Inserir"
        '
        'ImagemToolStripMenuItem
        '
        Me.ImagemToolStripMenuItem.Image = CType(resources.GetObject("ImagemToolStripMenuItem.Image"), Image)
        Me.ImagemToolStripMenuItem.Name = "ImagemToolStripMenuItem"
        Me.ImagemToolStripMenuItem.ShortcutKeys = CType(Keys.F7, Keys)
        Me.ImagemToolStripMenuItem.Size = New Size(178, 22)
        Me.ImagemToolStripMenuItem.Text = "&Imagem"
        '
        'LinkToolStripMenuItem
        '
        Me.LinkToolStripMenuItem.Image = CType(resources.GetObject("LinkToolStripMenuItem.Image"), Image)
        Me.LinkToolStripMenuItem.Name = "LinkToolStripMenuItem"
        Me.LinkToolStripMenuItem.ShortcutKeys = CType(Keys.F8, Keys)
        Me.LinkToolStripMenuItem.Size = New Size(178, 22)
        Me.LinkToolStripMenuItem.Text = "Âncor&a"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New Size(175, 6)
        '
        'ListaToolStripMenuItem
        '
        Me.ListaToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.PontuadaToolStripMenuItem, Me.NumeradaToolStripMenuItem, Me.ItemDeListaToolStripMenuItem})
        Me.ListaToolStripMenuItem.Name = "ListaToolStripMenuItem"
        Me.ListaToolStripMenuItem.Size = New Size(178, 22)
        Me.ListaToolStripMenuItem.Text = "&Lista"
        '
        'PontuadaToolStripMenuItem
        '
        Me.PontuadaToolStripMenuItem.Name = "PontuadaToolStripMenuItem"
        Me.PontuadaToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.L), Keys)
        Me.PontuadaToolStripMenuItem.Size = New Size(196, 22)
        Me.PontuadaToolStripMenuItem.Text = "&Pontuada"
        '
        'NumeradaToolStripMenuItem
        '
        Me.NumeradaToolStripMenuItem.Name = "NumeradaToolStripMenuItem"
        Me.NumeradaToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.N), Keys)
        Me.NumeradaToolStripMenuItem.Size = New Size(196, 22)
        Me.NumeradaToolStripMenuItem.Text = "&Numerada"
        '
        'ItemDeListaToolStripMenuItem
        '
        Me.ItemDeListaToolStripMenuItem.Name = "ItemDeListaToolStripMenuItem"
        Me.ItemDeListaToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.L), Keys)
        Me.ItemDeListaToolStripMenuItem.Size = New Size(196, 22)
        Me.ItemDeListaToolStripMenuItem.Text = "&Item de lista"
        '
        'TabelaToolStripMenuItem
        '
        Me.TabelaToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.DefiniçãoToolStripMenuItem, Me.LinhaToolStripMenuItem, Me.ColunaToolStripMenuItem, Me.TableHeaderToolStripMenuItem1})
        Me.TabelaToolStripMenuItem.Name = "TabelaToolStripMenuItem"
        Me.TabelaToolStripMenuItem.Size = New Size(178, 22)
        Me.TabelaToolStripMenuItem.Text = "&Tabela"
        '
        'DefiniçãoToolStripMenuItem
        '
        Me.DefiniçãoToolStripMenuItem.Image = CType(resources.GetObject("DefiniçãoToolStripMenuItem.Image"), Image)
        Me.DefiniçãoToolStripMenuItem.Name = "DefiniçãoToolStripMenuItem"
        Me.DefiniçãoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.T), Keys)
        Me.DefiniçãoToolStripMenuItem.Size = New Size(178, 22)
        Me.DefiniçãoToolStripMenuItem.Text = "&Definição"
        '
        'LinhaToolStripMenuItem
        '
        Me.LinhaToolStripMenuItem.Image = CType(resources.GetObject("LinhaToolStripMenuItem.Image"), Image)
        Me.LinhaToolStripMenuItem.Name = "LinhaToolStripMenuItem"
        Me.LinhaToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.R), Keys)
        Me.LinhaToolStripMenuItem.Size = New Size(178, 22)
        Me.LinhaToolStripMenuItem.Text = "&Linha"
        '
        'ColunaToolStripMenuItem
        '
        Me.ColunaToolStripMenuItem.Image = CType(resources.GetObject("ColunaToolStripMenuItem.Image"), Image)
        Me.ColunaToolStripMenuItem.Name = "ColunaToolStripMenuItem"
        Me.ColunaToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.D), Keys)
        Me.ColunaToolStripMenuItem.Size = New Size(178, 22)
        Me.ColunaToolStripMenuItem.Text = "&Coluna"
        '
        'TableHeaderToolStripMenuItem1
        '
        Me.TableHeaderToolStripMenuItem1.Name = "TableHeaderToolStripMenuItem1"
        Me.TableHeaderToolStripMenuItem1.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.H), Keys)
        Me.TableHeaderToolStripMenuItem1.Size = New Size(178, 22)
        Me.TableHeaderToolStripMenuItem1.Text = "&Header"
        '
        'FormulárioToolStripMenuItem
        '
        Me.FormulárioToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.DefiniçãoToolStripMenuItem1, Me.CampoToolStripMenuItem, Me.CaixaDeSeleçãoToolStripMenuItem, Me.GrupoDeSeleçãoToolStripMenuItem, Me.ListaDeSeleçãoToolStripMenuItem, Me.ItemDeSeleçãoToolStripMenuItem, Me.CaixaDeDigitaçãoToolStripMenuItem, Me.BotãoToolStripMenuItem, Me.LabelToolStripMenuItem})
        Me.FormulárioToolStripMenuItem.Name = "FormulárioToolStripMenuItem"
        Me.FormulárioToolStripMenuItem.Size = New Size(178, 22)
        Me.FormulárioToolStripMenuItem.Text = "&Formulário"
        '
        'DefiniçãoToolStripMenuItem1
        '
        Me.DefiniçãoToolStripMenuItem1.Name = "DefiniçãoToolStripMenuItem1"
        Me.DefiniçãoToolStripMenuItem1.ShortcutKeys = CType((Keys.Control Or Keys.K), Keys)
        Me.DefiniçãoToolStripMenuItem1.Size = New Size(235, 22)
        Me.DefiniçãoToolStripMenuItem1.Text = "&Definição"
        '
        'CampoToolStripMenuItem
        '
        Me.CampoToolStripMenuItem.Name = "CampoToolStripMenuItem"
        Me.CampoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.Z), Keys)
        Me.CampoToolStripMenuItem.Size = New Size(235, 22)
        Me.CampoToolStripMenuItem.Text = "&Campo"
        '
        'CaixaDeSeleçãoToolStripMenuItem
        '
        Me.CaixaDeSeleçãoToolStripMenuItem.Name = "CaixaDeSeleçãoToolStripMenuItem"
        Me.CaixaDeSeleçãoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.S), Keys)
        Me.CaixaDeSeleçãoToolStripMenuItem.Size = New Size(235, 22)
        Me.CaixaDeSeleçãoToolStripMenuItem.Text = "Caixa de &seleção"
        '
        'GrupoDeSeleçãoToolStripMenuItem
        '
        Me.GrupoDeSeleçãoToolStripMenuItem.Name = "GrupoDeSeleçãoToolStripMenuItem"
        Me.GrupoDeSeleçãoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.G), Keys)
        Me.GrupoDeSeleçãoToolStripMenuItem.Size = New Size(235, 22)
        Me.GrupoDeSeleçãoToolStripMenuItem.Text = "&Grupo de seleção"
        '
        'ListaDeSeleçãoToolStripMenuItem
        '
        Me.ListaDeSeleçãoToolStripMenuItem.Name = "ListaDeSeleçãoToolStripMenuItem"
        Me.ListaDeSeleçãoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.D), Keys)
        Me.ListaDeSeleçãoToolStripMenuItem.Size = New Size(235, 22)
        Me.ListaDeSeleçãoToolStripMenuItem.Text = "&Lista de seleção"
        '
        'ItemDeSeleçãoToolStripMenuItem
        '
        Me.ItemDeSeleçãoToolStripMenuItem.Name = "ItemDeSeleçãoToolStripMenuItem"
        Me.ItemDeSeleçãoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.O), Keys)
        Me.ItemDeSeleçãoToolStripMenuItem.Size = New Size(235, 22)
        Me.ItemDeSeleçãoToolStripMenuItem.Text = "&Item de seleção"
        '
        'CaixaDeDigitaçãoToolStripMenuItem
        '
        Me.CaixaDeDigitaçãoToolStripMenuItem.Name = "CaixaDeDigitaçãoToolStripMenuItem"
        Me.CaixaDeDigitaçãoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.Y), Keys)
        Me.CaixaDeDigitaçãoToolStripMenuItem.Size = New Size(235, 22)
        Me.CaixaDeDigitaçãoToolStripMenuItem.Text = "Cai&xa de digitação"
        '
        'BotãoToolStripMenuItem
        '
        Me.BotãoToolStripMenuItem.Name = "BotãoToolStripMenuItem"
        Me.BotãoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.B), Keys)
        Me.BotãoToolStripMenuItem.Size = New Size(235, 22)
        Me.BotãoToolStripMenuItem.Text = "&Botão"
        '
        'LabelToolStripMenuItem
        '
        Me.LabelToolStripMenuItem.Name = "LabelToolStripMenuItem"
        Me.LabelToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.A), Keys)
        Me.LabelToolStripMenuItem.Size = New Size(235, 22)
        Me.LabelToolStripMenuItem.Text = "L&abel"
        '
        'FramesToolStripMenuItem
        '
        Me.FramesToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.FrameFlutuanteToolStripMenuItem, Me.DefiniçãoToolStripMenuItem2, Me.ItemDeFrameToolStripMenuItem})
        Me.FramesToolStripMenuItem.Name = "FramesToolStripMenuItem"
        Me.FramesToolStripMenuItem.Size = New Size(178, 22)
        Me.FramesToolStripMenuItem.Text = "F&rames"
        '
        'FrameFlutuanteToolStripMenuItem
        '
        Me.FrameFlutuanteToolStripMenuItem.Name = "FrameFlutuanteToolStripMenuItem"
        Me.FrameFlutuanteToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.G), Keys)
        Me.FrameFlutuanteToolStripMenuItem.Size = New Size(211, 22)
        Me.FrameFlutuanteToolStripMenuItem.Text = "&Frame embutido"
        '
        'DefiniçãoToolStripMenuItem2
        '
        Me.DefiniçãoToolStripMenuItem2.Name = "DefiniçãoToolStripMenuItem2"
        Me.DefiniçãoToolStripMenuItem2.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.D8), Keys)
        Me.DefiniçãoToolStripMenuItem2.Size = New Size(211, 22)
        Me.DefiniçãoToolStripMenuItem2.Text = "&Definição"
        '
        'ItemDeFrameToolStripMenuItem
        '
        Me.ItemDeFrameToolStripMenuItem.Name = "ItemDeFrameToolStripMenuItem"
        Me.ItemDeFrameToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.D9), Keys)
        Me.ItemDeFrameToolStripMenuItem.Size = New Size(211, 22)
        Me.ItemDeFrameToolStripMenuItem.Text = "&Item de frame"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New Size(175, 6)
        '
        'DivToolStripMenuItem
        '
        Me.DivToolStripMenuItem.Image = CType(resources.GetObject("DivToolStripMenuItem.Image"), Image)
        Me.DivToolStripMenuItem.Name = "DivToolStripMenuItem"
        Me.DivToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F1), Keys)
        Me.DivToolStripMenuItem.Size = New Size(178, 22)
        Me.DivToolStripMenuItem.Text = "&Div"
        '
        'SpanToolStripMenuItem
        '
        Me.SpanToolStripMenuItem.Image = CType(resources.GetObject("SpanToolStripMenuItem.Image"), Image)
        Me.SpanToolStripMenuItem.Name = "SpanToolStripMenuItem"
        Me.SpanToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F2), Keys)
        Me.SpanToolStripMenuItem.Size = New Size(178, 22)
        Me.SpanToolStripMenuItem.Text = "S&pan"
        '
        'ScriptToolStripMenuItem
        '
        Me.ScriptToolStripMenuItem.Image = CType(resources.GetObject("ScriptToolStripMenuItem.Image"), Image)
        Me.ScriptToolStripMenuItem.Name = "ScriptToolStripMenuItem"
        Me.ScriptToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F3), Keys)
        Me.ScriptToolStripMenuItem.Size = New Size(178, 22)
        Me.ScriptToolStripMenuItem.Text = "&Script"
        '
        'LinkToolStripMenuItem1
        '
        Me.LinkToolStripMenuItem1.Image = CType(resources.GetObject("LinkToolStripMenuItem1.Image"), Image)
        Me.LinkToolStripMenuItem1.Name = "LinkToolStripMenuItem1"
        Me.LinkToolStripMenuItem1.ShortcutKeys = CType((Keys.Control Or Keys.U), Keys)
        Me.LinkToolStripMenuItem1.Size = New Size(178, 22)
        Me.LinkToolStripMenuItem1.Text = "Li&nk"
        '
        'MetaTagToolStripMenuItem
        '
        Me.MetaTagToolStripMenuItem.Name = "MetaTagToolStripMenuItem"
        Me.MetaTagToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.M), Keys)
        Me.MetaTagToolStripMenuItem.Size = New Size(178, 22)
        Me.MetaTagToolStripMenuItem.Text = "&Metadados"
        '
        'EstilosToolStripMenuItem
        '
        Me.EstilosToolStripMenuItem.Name = "EstilosToolStripMenuItem"
        Me.EstilosToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.E), Keys)
        Me.EstilosToolStripMenuItem.Size = New Size(178, 22)
        Me.EstilosToolStripMenuItem.Text = "&Estilos"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New Size(175, 6)
        '
        'OutrosComandosToolStripMenuItem
        '
        Me.OutrosComandosToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.TagSimplesToolStripMenuItem, Me.ToolStripSeparator26, Me.AreaToolStripMenuItem, Me.AudioToolStripMenuItem, Me.BaseToolStripMenuItem, Me.BlockquoteToolStripMenuItem, Me.CanvasToolStripMenuItem, Me.DetailsToolStripMenuItem, Me.MainToolStripMenuItem, Me.MapToolStripMenuItem, Me.MarkToolStripMenuItem, Me.MarqueeToolStripMenuItem, Me.MeterToolStripMenuItem, Me.PictureToolStripMenuItem, Me.ProgressToolStripMenuItem, Me.SourceToolStripMenuItem, Me.SvgToolStripMenuItem, Me.TrackToolStripMenuItem, Me.VideoToolStripMenuItem, Me.WbrToolStripMenuItem})
        Me.OutrosComandosToolStripMenuItem.Name = "OutrosComandosToolStripMenuItem"
        Me.OutrosComandosToolStripMenuItem.Size = New Size(178, 22)
        Me.OutrosComandosToolStripMenuItem.Text = "&Outros comandos"
        '
        'TagSimplesToolStripMenuItem
        '
        Me.TagSimplesToolStripMenuItem.Name = "TagSimplesToolStripMenuItem"
        Me.TagSimplesToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.Space), Keys)
        Me.TagSimplesToolStripMenuItem.Size = New Size(200, 22)
        Me.TagSimplesToolStripMenuItem.Text = "&Tag simples"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New Size(197, 6)
        '
        'AreaToolStripMenuItem
        '
        Me.AreaToolStripMenuItem.Name = "AreaToolStripMenuItem"
        Me.AreaToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.I), Keys)
        Me.AreaToolStripMenuItem.Size = New Size(200, 22)
        Me.AreaToolStripMenuItem.Text = "&Area"
        '
        'AudioToolStripMenuItem
        '
        Me.AudioToolStripMenuItem.Name = "AudioToolStripMenuItem"
        Me.AudioToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.C), Keys)
        Me.AudioToolStripMenuItem.Size = New Size(200, 22)
        Me.AudioToolStripMenuItem.Text = "A&udio"
        '
        'BaseToolStripMenuItem
        '
        Me.BaseToolStripMenuItem.Name = "BaseToolStripMenuItem"
        Me.BaseToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.E), Keys)
        Me.BaseToolStripMenuItem.Size = New Size(200, 22)
        Me.BaseToolStripMenuItem.Text = "&Base"
        '
        'BlockquoteToolStripMenuItem
        '
        Me.BlockquoteToolStripMenuItem.Name = "BlockquoteToolStripMenuItem"
        Me.BlockquoteToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.Q), Keys)
        Me.BlockquoteToolStripMenuItem.Size = New Size(200, 22)
        Me.BlockquoteToolStripMenuItem.Text = "B&lockquote"
        '
        'CanvasToolStripMenuItem
        '
        Me.CanvasToolStripMenuItem.Name = "CanvasToolStripMenuItem"
        Me.CanvasToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.V), Keys)
        Me.CanvasToolStripMenuItem.Size = New Size(200, 22)
        Me.CanvasToolStripMenuItem.Text = "&Canvas"
        '
        'DetailsToolStripMenuItem
        '
        Me.DetailsToolStripMenuItem.Name = "DetailsToolStripMenuItem"
        Me.DetailsToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.F), Keys)
        Me.DetailsToolStripMenuItem.Size = New Size(200, 22)
        Me.DetailsToolStripMenuItem.Text = "&Details"
        '
        'MainToolStripMenuItem
        '
        Me.MainToolStripMenuItem.Name = "MainToolStripMenuItem"
        Me.MainToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.M), Keys)
        Me.MainToolStripMenuItem.Size = New Size(200, 22)
        Me.MainToolStripMenuItem.Text = "&Main"
        '
        'MapToolStripMenuItem
        '
        Me.MapToolStripMenuItem.Name = "MapToolStripMenuItem"
        Me.MapToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.P), Keys)
        Me.MapToolStripMenuItem.Size = New Size(200, 22)
        Me.MapToolStripMenuItem.Text = "Ma&p"
        '
        'MarkToolStripMenuItem
        '
        Me.MarkToolStripMenuItem.Name = "MarkToolStripMenuItem"
        Me.MarkToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.K), Keys)
        Me.MarkToolStripMenuItem.Size = New Size(200, 22)
        Me.MarkToolStripMenuItem.Text = "Ma&rk"
        '
        'MarqueeToolStripMenuItem
        '
        Me.MarqueeToolStripMenuItem.Name = "MarqueeToolStripMenuItem"
        Me.MarqueeToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.D7), Keys)
        Me.MarqueeToolStripMenuItem.Size = New Size(200, 22)
        Me.MarqueeToolStripMenuItem.Text = "Mar&quee"
        '
        'MeterToolStripMenuItem
        '
        Me.MeterToolStripMenuItem.Name = "MeterToolStripMenuItem"
        Me.MeterToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.T), Keys)
        Me.MeterToolStripMenuItem.Size = New Size(200, 22)
        Me.MeterToolStripMenuItem.Text = "M&eter"
        '
        'PictureToolStripMenuItem
        '
        Me.PictureToolStripMenuItem.Name = "PictureToolStripMenuItem"
        Me.PictureToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.U), Keys)
        Me.PictureToolStripMenuItem.Size = New Size(200, 22)
        Me.PictureToolStripMenuItem.Text = "Pict&ure"
        '
        'ProgressToolStripMenuItem
        '
        Me.ProgressToolStripMenuItem.Name = "ProgressToolStripMenuItem"
        Me.ProgressToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.O), Keys)
        Me.ProgressToolStripMenuItem.Size = New Size(200, 22)
        Me.ProgressToolStripMenuItem.Text = "Pr&ogress"
        '
        'SourceToolStripMenuItem
        '
        Me.SourceToolStripMenuItem.Name = "SourceToolStripMenuItem"
        Me.SourceToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.J), Keys)
        Me.SourceToolStripMenuItem.Size = New Size(200, 22)
        Me.SourceToolStripMenuItem.Text = "&Source"
        '
        'SvgToolStripMenuItem
        '
        Me.SvgToolStripMenuItem.Name = "SvgToolStripMenuItem"
        Me.SvgToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.SvgToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.D0), Keys)
        Me.SvgToolStripMenuItem.Size = New Size(200, 22)
        Me.SvgToolStripMenuItem.Text = "S&vg"
        '
        'TrackToolStripMenuItem
        '
        Me.TrackToolStripMenuItem.Name = "TrackToolStripMenuItem"
        Me.TrackToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.X), Keys)
        Me.TrackToolStripMenuItem.Size = New Size(200, 22)
        Me.TrackToolStripMenuItem.Text = "Trac&k"
        '
        'VideoToolStripMenuItem
        '
        Me.VideoToolStripMenuItem.Name = "VideoToolStripMenuItem"
        Me.VideoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.W), Keys)
        Me.VideoToolStripMenuItem.Size = New Size(200, 22)
        Me.VideoToolStripMenuItem.Text = "V&ideo"
        '
        'WbrToolStripMenuItem
        '
        Me.WbrToolStripMenuItem.Name = "WbrToolStripMenuItem"
        Me.WbrToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Alt Or Keys.R), Keys)
        Me.WbrToolStripMenuItem.Size = New Size(200, 22)
        Me.WbrToolStripMenuItem.Text = "&Wbr"
        '
        'FastKeysToolStripMenuItem
        '
        Me.FastKeysToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.FastKeysPHP, Me.FastKeysASP, Me.FastKeysComment, Me.FastKeysCommentJS, Me.NbspToolStripMenuItem, Me.LtToolStripMenuItem, Me.GtToolStripMenuItem, Me.AmpToolStripMenuItem, Me.QuotToolStripMenuItem, Me.EuroToolStripMenuItem, Me.CopyToolStripMenuItem, Me.RegToolStripMenuItem, Me.CdataToolStripMenuItem, Me.StyleToolStripMenuItem, Me.ClassToolStripMenuItem, Me.IdToolStripMenuItem})
        Me.FastKeysToolStripMenuItem.Name = "FastKeysToolStripMenuItem"
        Me.FastKeysToolStripMenuItem.Size = New Size(178, 22)
        Me.FastKeysToolStripMenuItem.Text = "Fast &keys"
        '
        'FastKeysPHP
        '
        Me.FastKeysPHP.Name = "FastKeysPHP"
        Me.FastKeysPHP.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.D7), Keys)
        Me.FastKeysPHP.Size = New Size(193, 22)
        Me.FastKeysPHP.Text = "<? ?>"
        '
        'FastKeysASP
        '
        Me.FastKeysASP.Name = "FastKeysASP"
        Me.FastKeysASP.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.D4), Keys)
        Me.FastKeysASP.Size = New Size(193, 22)
        Me.FastKeysASP.Text = "<% %>"
        '
        'FastKeysComment
        '
        Me.FastKeysComment.Name = "FastKeysComment"
        Me.FastKeysComment.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.D1), Keys)
        Me.FastKeysComment.Size = New Size(193, 22)
        Me.FastKeysComment.Text = "<!-- -->"
        '
        'FastKeysCommentJS
        '
        Me.FastKeysCommentJS.Name = "FastKeysCommentJS"
        Me.FastKeysCommentJS.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.D2), Keys)
        Me.FastKeysCommentJS.Size = New Size(193, 22)
        Me.FastKeysCommentJS.Text = "/* */"
        '
        'NbspToolStripMenuItem
        '
        Me.NbspToolStripMenuItem.Name = "NbspToolStripMenuItem"
        Me.NbspToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.N), Keys)
        Me.NbspToolStripMenuItem.Size = New Size(193, 22)
        Me.NbspToolStripMenuItem.Text = "&&nbsp;"
        '
        'LtToolStripMenuItem
        '
        Me.LtToolStripMenuItem.Name = "LtToolStripMenuItem"
        Me.LtToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.L), Keys)
        Me.LtToolStripMenuItem.Size = New Size(193, 22)
        Me.LtToolStripMenuItem.Text = "&&lt;"
        '
        'GtToolStripMenuItem
        '
        Me.GtToolStripMenuItem.Name = "GtToolStripMenuItem"
        Me.GtToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.G), Keys)
        Me.GtToolStripMenuItem.Size = New Size(193, 22)
        Me.GtToolStripMenuItem.Text = "&&gt;"
        '
        'AmpToolStripMenuItem
        '
        Me.AmpToolStripMenuItem.Name = "AmpToolStripMenuItem"
        Me.AmpToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.A), Keys)
        Me.AmpToolStripMenuItem.Size = New Size(193, 22)
        Me.AmpToolStripMenuItem.Text = "&&amp;"
        '
        'QuotToolStripMenuItem
        '
        Me.QuotToolStripMenuItem.Name = "QuotToolStripMenuItem"
        Me.QuotToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.Q), Keys)
        Me.QuotToolStripMenuItem.Size = New Size(193, 22)
        Me.QuotToolStripMenuItem.Text = "&&quot;"
        '
        'EuroToolStripMenuItem
        '
        Me.EuroToolStripMenuItem.Name = "EuroToolStripMenuItem"
        Me.EuroToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.E), Keys)
        Me.EuroToolStripMenuItem.Size = New Size(193, 22)
        Me.EuroToolStripMenuItem.Text = "&&euro;"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.Y), Keys)
        Me.CopyToolStripMenuItem.Size = New Size(193, 22)
        Me.CopyToolStripMenuItem.Text = "&&copy;"
        '
        'RegToolStripMenuItem
        '
        Me.RegToolStripMenuItem.Name = "RegToolStripMenuItem"
        Me.RegToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.R), Keys)
        Me.RegToolStripMenuItem.Size = New Size(193, 22)
        Me.RegToolStripMenuItem.Text = "&&reg;"
        '
        'CdataToolStripMenuItem
        '
        Me.CdataToolStripMenuItem.Name = "CdataToolStripMenuItem"
        Me.CdataToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.Z), Keys)
        Me.CdataToolStripMenuItem.Size = New Size(193, 22)
        Me.CdataToolStripMenuItem.Text = "Cdata"
        '
        'StyleToolStripMenuItem
        '
        Me.StyleToolStripMenuItem.Name = "StyleToolStripMenuItem"
        Me.StyleToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.S), Keys)
        Me.StyleToolStripMenuItem.Size = New Size(193, 22)
        Me.StyleToolStripMenuItem.Text = "Style="""""
        '
        'ClassToolStripMenuItem
        '
        Me.ClassToolStripMenuItem.Name = "ClassToolStripMenuItem"
        Me.ClassToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.C), Keys)
        Me.ClassToolStripMenuItem.Size = New Size(193, 22)
        Me.ClassToolStripMenuItem.Text = "Class="""""
        '
        'IdToolStripMenuItem
        '
        Me.IdToolStripMenuItem.Name = "IdToolStripMenuItem"
        Me.IdToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Shift Or Keys.I), Keys)
        Me.IdToolStripMenuItem.Size = New Size(193, 22)
        Me.IdToolStripMenuItem.Text = "Id="""""
        '
        'FormatarToolStripMenuItem
        '
        Me.FormatarToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.HipertextoToolStripMenuItem, Me.CabeçalhoToolStripMenuItem, Me.TítuloToolStripMenuItem, Me.CorpoToolStripMenuItem, Me.ToolStripSeparator20, Me.QuebraDeLinhaToolStripMenuItem, Me.ParágrafoToolStripMenuItem, Me.BarraHorizontalToolStripMenuItem, Me.ToolStripSeparator21, Me.HeaderToolStripMenuItem, Me.NegritoToolStripMenuItem, Me.ItálicoToolStripMenuItem, Me.SublinhadoToolStripMenuItem, Me.CentralizadoToolStripMenuItem, Me.PréformatadoToolStripMenuItem, Me.SobrescritoToolStripMenuItem, Me.SubscritoToolStripMenuItem})
        Me.FormatarToolStripMenuItem.Name = "FormatarToolStripMenuItem"
        Me.FormatarToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.F), Keys)
        Me.FormatarToolStripMenuItem.Size = New Size(67, 20)
        Me.FormatarToolStripMenuItem.Text = "&Formatar"
        '
        'HipertextoToolStripMenuItem
        '
        Me.HipertextoToolStripMenuItem.Image = CType(resources.GetObject("HipertextoToolStripMenuItem.Image"), Image)
        Me.HipertextoToolStripMenuItem.Name = "HipertextoToolStripMenuItem"
        Me.HipertextoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F5), Keys)
        Me.HipertextoToolStripMenuItem.Size = New Size(200, 22)
        Me.HipertextoToolStripMenuItem.Text = "&Hipertexto"
        '
        'CabeçalhoToolStripMenuItem
        '
        Me.CabeçalhoToolStripMenuItem.Image = CType(resources.GetObject("CabeçalhoToolStripMenuItem.Image"), Image)
        Me.CabeçalhoToolStripMenuItem.Name = "CabeçalhoToolStripMenuItem"
        Me.CabeçalhoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F6), Keys)
        Me.CabeçalhoToolStripMenuItem.Size = New Size(200, 22)
        Me.CabeçalhoToolStripMenuItem.Text = "Cabeça&lho"
        '
        'TítuloToolStripMenuItem
        '
        Me.TítuloToolStripMenuItem.Image = CType(resources.GetObject("TítuloToolStripMenuItem.Image"), Image)
        Me.TítuloToolStripMenuItem.Name = "TítuloToolStripMenuItem"
        Me.TítuloToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F7), Keys)
        Me.TítuloToolStripMenuItem.Size = New Size(200, 22)
        Me.TítuloToolStripMenuItem.Text = "&Título"
        '
        'CorpoToolStripMenuItem
        '
        Me.CorpoToolStripMenuItem.Image = CType(resources.GetObject("CorpoToolStripMenuItem.Image"), Image)
        Me.CorpoToolStripMenuItem.Name = "CorpoToolStripMenuItem"
        Me.CorpoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F8), Keys)
        Me.CorpoToolStripMenuItem.Size = New Size(200, 22)
        Me.CorpoToolStripMenuItem.Text = "&Corpo"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New Size(197, 6)
        '
        'QuebraDeLinhaToolStripMenuItem
        '
        Me.QuebraDeLinhaToolStripMenuItem.Image = CType(resources.GetObject("QuebraDeLinhaToolStripMenuItem.Image"), Image)
        Me.QuebraDeLinhaToolStripMenuItem.Name = "QuebraDeLinhaToolStripMenuItem"
        Me.QuebraDeLinhaToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.B), Keys)
        Me.QuebraDeLinhaToolStripMenuItem.Size = New Size(200, 22)
        Me.QuebraDeLinhaToolStripMenuItem.Text = "&Quebra de linha"
        '
        'ParágrafoToolStripMenuItem
        '
        Me.ParágrafoToolStripMenuItem.Image = CType(resources.GetObject("ParágrafoToolStripMenuItem.Image"), Image)
        Me.ParágrafoToolStripMenuItem.Name = "ParágrafoToolStripMenuItem"
        Me.ParágrafoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.P), Keys)
        Me.ParágrafoToolStripMenuItem.Size = New Size(200, 22)
        Me.ParágrafoToolStripMenuItem.Text = "&Parágrafo"
        '
        'BarraHorizontalToolStripMenuItem
        '
        Me.BarraHorizontalToolStripMenuItem.Image = CType(resources.GetObject("BarraHorizontalToolStripMenuItem.Image"), Image)
        Me.BarraHorizontalToolStripMenuItem.Name = "BarraHorizontalToolStripMenuItem"
        Me.BarraHorizontalToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.H), Keys)
        Me.BarraHorizontalToolStripMenuItem.Size = New Size(200, 22)
        Me.BarraHorizontalToolStripMenuItem.Text = "&Barra horizontal"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New Size(197, 6)
        '
        'HeaderToolStripMenuItem
        '
        Me.HeaderToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.Header1ToolStripMenuItem, Me.Header2ToolStripMenuItem, Me.Header3ToolStripMenuItem, Me.Header4ToolStripMenuItem, Me.Header5ToolStripMenuItem, Me.Header6ToolStripMenuItem})
        Me.HeaderToolStripMenuItem.Name = "HeaderToolStripMenuItem"
        Me.HeaderToolStripMenuItem.Size = New Size(200, 22)
        Me.HeaderToolStripMenuItem.Text = "He&ader"
        '
        'Header1ToolStripMenuItem
        '
        Me.Header1ToolStripMenuItem.Name = "Header1ToolStripMenuItem"
        Me.Header1ToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.D1), Keys)
        Me.Header1ToolStripMenuItem.Size = New Size(161, 22)
        Me.Header1ToolStripMenuItem.Text = "Header &1"
        '
        'Header2ToolStripMenuItem
        '
        Me.Header2ToolStripMenuItem.Name = "Header2ToolStripMenuItem"
        Me.Header2ToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.D2), Keys)
        Me.Header2ToolStripMenuItem.Size = New Size(161, 22)
        Me.Header2ToolStripMenuItem.Text = "Header &2"
        '
        'Header3ToolStripMenuItem
        '
        Me.Header3ToolStripMenuItem.Name = "Header3ToolStripMenuItem"
        Me.Header3ToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.D3), Keys)
        Me.Header3ToolStripMenuItem.Size = New Size(161, 22)
        Me.Header3ToolStripMenuItem.Text = "Header &3"
        '
        'Header4ToolStripMenuItem
        '
        Me.Header4ToolStripMenuItem.Name = "Header4ToolStripMenuItem"
        Me.Header4ToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.D4), Keys)
        Me.Header4ToolStripMenuItem.Size = New Size(161, 22)
        Me.Header4ToolStripMenuItem.Text = "Header &4"
        '
        'Header5ToolStripMenuItem
        '
        Me.Header5ToolStripMenuItem.Name = "Header5ToolStripMenuItem"
        Me.Header5ToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.D5), Keys)
        Me.Header5ToolStripMenuItem.Size = New Size(161, 22)
        Me.Header5ToolStripMenuItem.Text = "Header &5"
        '
        'Header6ToolStripMenuItem
        '
        Me.Header6ToolStripMenuItem.Name = "Header6ToolStripMenuItem"
        Me.Header6ToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.D6), Keys)
        Me.Header6ToolStripMenuItem.Size = New Size(161, 22)
        Me.Header6ToolStripMenuItem.Text = "Header &6"
        '
        'NegritoToolStripMenuItem
        '
        Me.NegritoToolStripMenuItem.Image = CType(resources.GetObject("NegritoToolStripMenuItem.Image"), Image)
        Me.NegritoToolStripMenuItem.Name = "NegritoToolStripMenuItem"
        Me.NegritoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.N), Keys)
        Me.NegritoToolStripMenuItem.Size = New Size(200, 22)
        Me.NegritoToolStripMenuItem.Text = "&Negrito"
        '
        'ItálicoToolStripMenuItem
        '
        Me.ItálicoToolStripMenuItem.Image = CType(resources.GetObject("ItálicoToolStripMenuItem.Image"), Image)
        Me.ItálicoToolStripMenuItem.Name = "ItálicoToolStripMenuItem"
        Me.ItálicoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.I), Keys)
        Me.ItálicoToolStripMenuItem.Size = New Size(200, 22)
        Me.ItálicoToolStripMenuItem.Text = "&Itálico"
        '
        'SublinhadoToolStripMenuItem
        '
        Me.SublinhadoToolStripMenuItem.Image = CType(resources.GetObject("SublinhadoToolStripMenuItem.Image"), Image)
        Me.SublinhadoToolStripMenuItem.Name = "SublinhadoToolStripMenuItem"
        Me.SublinhadoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.S), Keys)
        Me.SublinhadoToolStripMenuItem.Size = New Size(200, 22)
        Me.SublinhadoToolStripMenuItem.Text = "&Sublinhado"
        '
        'CentralizadoToolStripMenuItem
        '
        Me.CentralizadoToolStripMenuItem.Image = CType(resources.GetObject("CentralizadoToolStripMenuItem.Image"), Image)
        Me.CentralizadoToolStripMenuItem.Name = "CentralizadoToolStripMenuItem"
        Me.CentralizadoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.W), Keys)
        Me.CentralizadoToolStripMenuItem.Size = New Size(200, 22)
        Me.CentralizadoToolStripMenuItem.Text = "C&entralizado"
        '
        'PréformatadoToolStripMenuItem
        '
        Me.PréformatadoToolStripMenuItem.Name = "PréformatadoToolStripMenuItem"
        Me.PréformatadoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.D7), Keys)
        Me.PréformatadoToolStripMenuItem.Size = New Size(200, 22)
        Me.PréformatadoToolStripMenuItem.Text = "P&ré-formatado"
        '
        'SobrescritoToolStripMenuItem
        '
        Me.SobrescritoToolStripMenuItem.Name = "SobrescritoToolStripMenuItem"
        Me.SobrescritoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.D8), Keys)
        Me.SobrescritoToolStripMenuItem.Size = New Size(200, 22)
        Me.SobrescritoToolStripMenuItem.Text = "S&obrescrito"
        '
        'SubscritoToolStripMenuItem
        '
        Me.SubscritoToolStripMenuItem.Name = "SubscritoToolStripMenuItem"
        Me.SubscritoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.D9), Keys)
        Me.SubscritoToolStripMenuItem.Size = New Size(200, 22)
        Me.SubscritoToolStripMenuItem.Text = "S&ubscrito"
        '
        'FerramentasToolStripMenuItem
        '
        Me.FerramentasToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.FiltrarToolStripMenuItem, Me.CaracteresEspeciaisToolStripMenuItem, Me.AjustarCaracteresToolStripMenuItem, Me.ToolStripSeparator22, Me.EscreverCorToolStripMenuItem, Me.OrdemAlfabéticaToolStripMenuItem, Me.NumerarToolStripMenuItem, Me.IrParalinhaToolStripMenuItem, Me.ToolStripSeparator23, Me.ConversorDeImagensToolStripMenuItem, Me.TemplatesToolStripMenuItem, Me.AutoCompletarToolStripMenuItem, Me.ToolStripMenuItem1, Me.BackupsAutomáticosToolStripMenuItem, Me.FazerBackupManualToolStripMenuItem})
        Me.FerramentasToolStripMenuItem.Name = "FerramentasToolStripMenuItem"
        Me.FerramentasToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.R), Keys)
        Me.FerramentasToolStripMenuItem.Size = New Size(84, 20)
        Me.FerramentasToolStripMenuItem.Text = "Fe&rramentas"
        '
        'FiltrarToolStripMenuItem
        '
        Me.FiltrarToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.RemoverduplosEspaçosToolStripMenuItem, Me.RemoverquebrasDeLinhaToolStripMenuItem, Me.RemoverEspaçosNocomeçoDasLinhasToolStripMenuItem, Me.RemoverEspaçosNofinalDasLinjasToolStripMenuItem, Me.RemoveracentuaçãoToolStripMenuItem})
        Me.FiltrarToolStripMenuItem.Name = "FiltrarToolStripMenuItem"
        Me.FiltrarToolStripMenuItem.Size = New Size(238, 22)
        Me.FiltrarToolStripMenuItem.Text = "&Filtrar"
        '
        'RemoverduplosEspaçosToolStripMenuItem
        '
        Me.RemoverduplosEspaçosToolStripMenuItem.Name = "RemoverduplosEspaçosToolStripMenuItem"
        Me.RemoverduplosEspaçosToolStripMenuItem.ShortcutKeys = CType((Keys.Shift Or Keys.F3), Keys)
        Me.RemoverduplosEspaçosToolStripMenuItem.Size = New Size(335, 22)
        Me.RemoverduplosEspaçosToolStripMenuItem.Text = "Remover &duplos espaços"
        '
        'RemoverquebrasDeLinhaToolStripMenuItem
        '
        Me.RemoverquebrasDeLinhaToolStripMenuItem.Name = "RemoverquebrasDeLinhaToolStripMenuItem"
        Me.RemoverquebrasDeLinhaToolStripMenuItem.ShortcutKeys = CType((Keys.Shift Or Keys.F4), Keys)
        Me.RemoverquebrasDeLinhaToolStripMenuItem.Size = New Size(335, 22)
        Me.RemoverquebrasDeLinhaToolStripMenuItem.Text = "Remover &quebras de linha"
        '
        'RemoverEspaçosNocomeçoDasLinhasToolStripMenuItem
        '
        Me.RemoverEspaçosNocomeçoDasLinhasToolStripMenuItem.Name = "RemoverEspaçosNocomeçoDasLinhasToolStripMenuItem"
        Me.RemoverEspaçosNocomeçoDasLinhasToolStripMenuItem.ShortcutKeys = CType((Keys.Shift Or Keys.F5), Keys)
        Me.RemoverEspaçosNocomeçoDasLinhasToolStripMenuItem.Size = New Size(335, 22)
        Me.RemoverEspaçosNocomeçoDasLinhasToolStripMenuItem.Text = "Remover espaços no &começo das linhas"
        '
        'RemoverEspaçosNofinalDasLinjasToolStripMenuItem
        '
        Me.RemoverEspaçosNofinalDasLinjasToolStripMenuItem.Name = "RemoverEspaçosNofinalDasLinjasToolStripMenuItem"
        Me.RemoverEspaçosNofinalDasLinjasToolStripMenuItem.ShortcutKeys = CType((Keys.Shift Or Keys.F6), Keys)
        Me.RemoverEspaçosNofinalDasLinjasToolStripMenuItem.Size = New Size(335, 22)
        Me.RemoverEspaçosNofinalDasLinjasToolStripMenuItem.Text = "Remover espaços no &final das linhas"
        '
        'RemoveracentuaçãoToolStripMenuItem
        '
        Me.RemoveracentuaçãoToolStripMenuItem.Name = "RemoveracentuaçãoToolStripMenuItem"
        Me.RemoveracentuaçãoToolStripMenuItem.ShortcutKeys = CType((Keys.Shift Or Keys.F7), Keys)
        Me.RemoveracentuaçãoToolStripMenuItem.Size = New Size(335, 22)
        Me.RemoveracentuaçãoToolStripMenuItem.Text = "Remover &acentuação"
        '
        'CaracteresEspeciaisToolStripMenuItem
        '
        Me.CaracteresEspeciaisToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.ConverterToolStripMenuItem, Me.ReverterToolStripMenuItem, Me.ConverterURLToolStripMenuItem, Me.ReverterURLToolStripMenuItem})
        Me.CaracteresEspeciaisToolStripMenuItem.Name = "CaracteresEspeciaisToolStripMenuItem"
        Me.CaracteresEspeciaisToolStripMenuItem.Size = New Size(238, 22)
        Me.CaracteresEspeciaisToolStripMenuItem.Text = "&Caracteres especiais"
        '
        'ConverterToolStripMenuItem
        '
        Me.ConverterToolStripMenuItem.Name = "ConverterToolStripMenuItem"
        Me.ConverterToolStripMenuItem.ShortcutKeys = CType((Keys.Shift Or Keys.F1), Keys)
        Me.ConverterToolStripMenuItem.Size = New Size(212, 22)
        Me.ConverterToolStripMenuItem.Text = "&Converter HTML"
        '
        'ReverterToolStripMenuItem
        '
        Me.ReverterToolStripMenuItem.Name = "ReverterToolStripMenuItem"
        Me.ReverterToolStripMenuItem.ShortcutKeys = CType((Keys.Shift Or Keys.F2), Keys)
        Me.ReverterToolStripMenuItem.Size = New Size(212, 22)
        Me.ReverterToolStripMenuItem.Text = "&Reverter HTML"
        '
        'ConverterURLToolStripMenuItem
        '
        Me.ConverterURLToolStripMenuItem.Name = "ConverterURLToolStripMenuItem"
        Me.ConverterURLToolStripMenuItem.ShortcutKeys = CType((Keys.Shift Or Keys.F8), Keys)
        Me.ConverterURLToolStripMenuItem.Size = New Size(212, 22)
        Me.ConverterURLToolStripMenuItem.Text = "C&onverter URL"
        '
        'ReverterURLToolStripMenuItem
        '
        Me.ReverterURLToolStripMenuItem.Name = "ReverterURLToolStripMenuItem"
        Me.ReverterURLToolStripMenuItem.ShortcutKeys = CType((Keys.Shift Or Keys.F9), Keys)
        Me.ReverterURLToolStripMenuItem.Size = New Size(212, 22)
        Me.ReverterURLToolStripMenuItem.Text = "Re&verter URL"
        '
        'AjustarCaracteresToolStripMenuItem
        '
        Me.AjustarCaracteresToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.TodosEmMaiúsculoToolStripMenuItem, Me.TodosEmMinúsculoToolStripMenuItem, Me.TrocarEspaçosPortabsToolStripMenuItem, Me.TrocarTabsPorespaçosToolStripMenuItem})
        Me.AjustarCaracteresToolStripMenuItem.Name = "AjustarCaracteresToolStripMenuItem"
        Me.AjustarCaracteresToolStripMenuItem.Size = New Size(238, 22)
        Me.AjustarCaracteresToolStripMenuItem.Text = "&Ajustar caracteres"
        '
        'TodosEmMaiúsculoToolStripMenuItem
        '
        Me.TodosEmMaiúsculoToolStripMenuItem.Name = "TodosEmMaiúsculoToolStripMenuItem"
        Me.TodosEmMaiúsculoToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.F7), Keys)
        Me.TodosEmMaiúsculoToolStripMenuItem.Size = New Size(245, 22)
        Me.TodosEmMaiúsculoToolStripMenuItem.Text = "Todos em m&aiúsculo"
        '
        'TodosEmMinúsculoToolStripMenuItem
        '
        Me.TodosEmMinúsculoToolStripMenuItem.Name = "TodosEmMinúsculoToolStripMenuItem"
        Me.TodosEmMinúsculoToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.F8), Keys)
        Me.TodosEmMinúsculoToolStripMenuItem.Size = New Size(245, 22)
        Me.TodosEmMinúsculoToolStripMenuItem.Text = "Todos em m&inúsculo"
        '
        'TrocarEspaçosPortabsToolStripMenuItem
        '
        Me.TrocarEspaçosPortabsToolStripMenuItem.Name = "TrocarEspaçosPortabsToolStripMenuItem"
        Me.TrocarEspaçosPortabsToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.F9), Keys)
        Me.TrocarEspaçosPortabsToolStripMenuItem.Size = New Size(245, 22)
        Me.TrocarEspaçosPortabsToolStripMenuItem.Text = "Trocar espaços por &tabs"
        '
        'TrocarTabsPorespaçosToolStripMenuItem
        '
        Me.TrocarTabsPorespaçosToolStripMenuItem.Name = "TrocarTabsPorespaçosToolStripMenuItem"
        Me.TrocarTabsPorespaçosToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.F10), Keys)
        Me.TrocarTabsPorespaçosToolStripMenuItem.Size = New Size(245, 22)
        Me.TrocarTabsPorespaçosToolStripMenuItem.Text = "Trocar tabs por &espaços"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New Size(235, 6)
        '
        'EscreverCorToolStripMenuItem
        '
        Me.EscreverCorToolStripMenuItem.Image = CType(resources.GetObject("EscreverCorToolStripMenuItem.Image"), Image)
        Me.EscreverCorToolStripMenuItem.Name = "EscreverCorToolStripMenuItem"
        Me.EscreverCorToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.Q), Keys)
        Me.EscreverCorToolStripMenuItem.Size = New Size(238, 22)
        Me.EscreverCorToolStripMenuItem.Text = "&Escrever cor"
        '
        'OrdemAlfabéticaToolStripMenuItem
        '
        Me.OrdemAlfabéticaToolStripMenuItem.Name = "OrdemAlfabéticaToolStripMenuItem"
        Me.OrdemAlfabéticaToolStripMenuItem.ShortcutKeys = CType((Keys.Shift Or Keys.F10), Keys)
        Me.OrdemAlfabéticaToolStripMenuItem.Size = New Size(238, 22)
        Me.OrdemAlfabéticaToolStripMenuItem.Text = "&Ordem alfabética"
        '
        'NumerarToolStripMenuItem
        '
        Me.NumerarToolStripMenuItem.Name = "NumerarToolStripMenuItem"
        Me.NumerarToolStripMenuItem.ShortcutKeys = CType((Keys.Shift Or Keys.F11), Keys)
        Me.NumerarToolStripMenuItem.Size = New Size(238, 22)
        Me.NumerarToolStripMenuItem.Text = "&Numerar linhas"
        '
        'IrParalinhaToolStripMenuItem
        '
        Me.IrParalinhaToolStripMenuItem.Name = "IrParalinhaToolStripMenuItem"
        Me.IrParalinhaToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.J), Keys)
        Me.IrParalinhaToolStripMenuItem.Size = New Size(238, 22)
        Me.IrParalinhaToolStripMenuItem.Text = "Ir para &linha"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New Size(235, 6)
        '
        'ConversorDeImagensToolStripMenuItem
        '
        Me.ConversorDeImagensToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.ConversorToolStripMenuItem, Me.ComparadorToolStripMenuItem})
        Me.ConversorDeImagensToolStripMenuItem.Name = "ConversorDeImagensToolStripMenuItem"
        Me.ConversorDeImagensToolStripMenuItem.Size = New Size(238, 22)
        Me.ConversorDeImagensToolStripMenuItem.Text = "&Processador de imagens"
        '
        'ConversorToolStripMenuItem
        '
        Me.ConversorToolStripMenuItem.Name = "ConversorToolStripMenuItem"
        Me.ConversorToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.D0), Keys)
        Me.ConversorToolStripMenuItem.Size = New Size(193, 22)
        Me.ConversorToolStripMenuItem.Text = "Con&versor"
        '
        'ComparadorToolStripMenuItem
        '
        Me.ComparadorToolStripMenuItem.Name = "ComparadorToolStripMenuItem"
        Me.ComparadorToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F11), Keys)
        Me.ComparadorToolStripMenuItem.Size = New Size(193, 22)
        Me.ComparadorToolStripMenuItem.Text = "Com&parador"
        '
        'TemplatesToolStripMenuItem
        '
        Me.TemplatesToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.AdministrarToolStripMenuItem, Me.AcessorápidoToolStripMenuItem})
        Me.TemplatesToolStripMenuItem.Name = "TemplatesToolStripMenuItem"
        Me.TemplatesToolStripMenuItem.Size = New Size(238, 22)
        Me.TemplatesToolStripMenuItem.Text = "&Templates"
        '
        'AdministrarToolStripMenuItem
        '
        Me.AdministrarToolStripMenuItem.Name = "AdministrarToolStripMenuItem"
        Me.AdministrarToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F9), Keys)
        Me.AdministrarToolStripMenuItem.Size = New Size(182, 22)
        Me.AdministrarToolStripMenuItem.Text = "&Administrar"
        '
        'AcessorápidoToolStripMenuItem
        '
        Me.AcessorápidoToolStripMenuItem.Name = "AcessorápidoToolStripMenuItem"
        Me.AcessorápidoToolStripMenuItem.ShortcutKeys = Keys.F9
        Me.AcessorápidoToolStripMenuItem.Size = New Size(182, 22)
        Me.AcessorápidoToolStripMenuItem.Text = "Acesso &rápido"
        '
        'AutoCompletarToolStripMenuItem
        '
        Me.AutoCompletarToolStripMenuItem.Name = "AutoCompletarToolStripMenuItem"
        Me.AutoCompletarToolStripMenuItem.ShortcutKeys = Keys.F10
        Me.AutoCompletarToolStripMenuItem.Size = New Size(238, 22)
        Me.AutoCompletarToolStripMenuItem.Text = "A&uto completar"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New Size(235, 6)
        '
        'BackupsAutomáticosToolStripMenuItem
        '
        Me.BackupsAutomáticosToolStripMenuItem.Name = "BackupsAutomáticosToolStripMenuItem"
        Me.BackupsAutomáticosToolStripMenuItem.Size = New Size(238, 22)
        Me.BackupsAutomáticosToolStripMenuItem.Text = "&Backups automáticos"
        '
        'FazerBackupManualToolStripMenuItem
        '
        Me.FazerBackupManualToolStripMenuItem.Name = "FazerBackupManualToolStripMenuItem"
        Me.FazerBackupManualToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F12), Keys)
        Me.FazerBackupManualToolStripMenuItem.Size = New Size(238, 22)
        Me.FazerBackupManualToolStripMenuItem.Text = "Fazer bac&kup manual"
        '
        'OpçõesToolStripMenuItem
        '
        Me.OpçõesToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.PreferênciasToolStripMenuItem, Me.FonteDoEditorToolStripMenuItem, Me.UsarDarkModeToolStripMenuItem})
        Me.OpçõesToolStripMenuItem.Name = "OpçõesToolStripMenuItem"
        Me.OpçõesToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.O), Keys)
        Me.OpçõesToolStripMenuItem.Size = New Size(59, 20)
        Me.OpçõesToolStripMenuItem.Text = "&Opções"
        '
        'PreferênciasToolStripMenuItem
        '
        Me.PreferênciasToolStripMenuItem.Name = "PreferênciasToolStripMenuItem"
        Me.PreferênciasToolStripMenuItem.ShortcutKeys = Keys.F11
        Me.PreferênciasToolStripMenuItem.Size = New Size(163, 22)
        Me.PreferênciasToolStripMenuItem.Text = "&Preferências"
        '
        'FonteDoEditorToolStripMenuItem
        '
        Me.FonteDoEditorToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.FontePadrãoETamanhoToolStripMenuItem, Me.UsarFonteCoderToolStripMenuItem})
        Me.FonteDoEditorToolStripMenuItem.Name = "FonteDoEditorToolStripMenuItem"
        Me.FonteDoEditorToolStripMenuItem.Size = New Size(163, 22)
        Me.FonteDoEditorToolStripMenuItem.Text = "&Fonte do editor"
        '
        'FontePadrãoETamanhoToolStripMenuItem
        '
        Me.FontePadrãoETamanhoToolStripMenuItem.Name = "FontePadrãoETamanhoToolStripMenuItem"
        Me.FontePadrãoETamanhoToolStripMenuItem.Size = New Size(187, 22)
        Me.FontePadrãoETamanhoToolStripMenuItem.Text = "&Fonte, cor e tamanho"
        '
        'UsarFonteCoderToolStripMenuItem
        '
        Me.UsarFonteCoderToolStripMenuItem.Name = "UsarFonteCoderToolStripMenuItem"
        Me.UsarFonteCoderToolStripMenuItem.Size = New Size(187, 22)
        Me.UsarFonteCoderToolStripMenuItem.Text = "Usar fonte &Coding"
        '
        'UsarDarkModeToolStripMenuItem
        '
        Me.UsarDarkModeToolStripMenuItem.Name = "UsarDarkModeToolStripMenuItem"
        Me.UsarDarkModeToolStripMenuItem.Size = New Size(163, 22)
        Me.UsarDarkModeToolStripMenuItem.Text = "Usar &dark mode"
        '
        'AjudaToolStripMenuItem
        '
        Me.AjudaToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.ConteúdoToolStripMenuItem, Me.ToolStripSeparator24, Me.SitesÚteisToolStripMenuItem, Me.ToolStripSeparator25, Me.ConfiguraçõesToolStripMenuItem, Me.AtualizarPrivoBex, Me.SiteDoPrivoBexToolStripMenuItem, Me.SobreOPrivoBexToolStripMenuItem, Me.CréditosToolStripMenuItem})
        Me.AjudaToolStripMenuItem.Name = "AjudaToolStripMenuItem"
        Me.AjudaToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.J), Keys)
        Me.AjudaToolStripMenuItem.Size = New Size(50, 20)
        Me.AjudaToolStripMenuItem.Text = "A&juda"
        '
        'ConteúdoToolStripMenuItem
        '
        Me.ConteúdoToolStripMenuItem.Image = CType(resources.GetObject("ConteúdoToolStripMenuItem.Image"), Image)
        Me.ConteúdoToolStripMenuItem.Name = "ConteúdoToolStripMenuItem"
        Me.ConteúdoToolStripMenuItem.ShortcutKeys = Keys.F1
        Me.ConteúdoToolStripMenuItem.Size = New Size(218, 22)
        Me.ConteúdoToolStripMenuItem.Text = "&Conteúdo"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New Size(215, 6)
        '
        'SitesÚteisToolStripMenuItem
        '
        Me.SitesÚteisToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.W3SchoolsToolStripMenuItem, Me.GoogleÍconesToolStripMenuItem, Me.GoogleFontesToolStripMenuItem, Me.Icons8ToolStripMenuItem, Me.FotorToolStripMenuItem, Me.LoremIpsumToolStripMenuItem, Me.QRCodeMonkeyToolStripMenuItem, Me.ScreenflyToolStripMenuItem, Me.UnicodeTableToolStripMenuItem, Me.WhatFontIsToolStripMenuItem, Me.FaviconGeneratorToolStripMenuItem, Me.BoxShadowGeneratorToolStripMenuItem, Me.AdobeColorWheelToolStripMenuItem, Me.CanIUseToolStripMenuItem, Me.AmpWhatToolStripMenuItem, Me.GoogleMobileTestToolStripMenuItem, Me.RenteNexInternetToolStripMenuItem})
        Me.SitesÚteisToolStripMenuItem.Name = "SitesÚteisToolStripMenuItem"
        Me.SitesÚteisToolStripMenuItem.Size = New Size(218, 22)
        Me.SitesÚteisToolStripMenuItem.Text = "&Sites úteis"
        '
        'W3SchoolsToolStripMenuItem
        '
        Me.W3SchoolsToolStripMenuItem.Name = "W3SchoolsToolStripMenuItem"
        Me.W3SchoolsToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.F1), Keys)
        Me.W3SchoolsToolStripMenuItem.Size = New Size(177, 22)
        Me.W3SchoolsToolStripMenuItem.Text = "W3 Schools"
        '
        'GoogleÍconesToolStripMenuItem
        '
        Me.GoogleÍconesToolStripMenuItem.Name = "GoogleÍconesToolStripMenuItem"
        Me.GoogleÍconesToolStripMenuItem.Size = New Size(177, 22)
        Me.GoogleÍconesToolStripMenuItem.Text = "Google Ícones"
        '
        'GoogleFontesToolStripMenuItem
        '
        Me.GoogleFontesToolStripMenuItem.Name = "GoogleFontesToolStripMenuItem"
        Me.GoogleFontesToolStripMenuItem.Size = New Size(177, 22)
        Me.GoogleFontesToolStripMenuItem.Text = "Google Fontes"
        '
        'Icons8ToolStripMenuItem
        '
        Me.Icons8ToolStripMenuItem.Name = "Icons8ToolStripMenuItem"
        Me.Icons8ToolStripMenuItem.Size = New Size(177, 22)
        Me.Icons8ToolStripMenuItem.Text = "Icons8"
        '
        'FotorToolStripMenuItem
        '
        Me.FotorToolStripMenuItem.Name = "FotorToolStripMenuItem"
        Me.FotorToolStripMenuItem.Size = New Size(177, 22)
        Me.FotorToolStripMenuItem.Text = "Fotor"
        '
        'LoremIpsumToolStripMenuItem
        '
        Me.LoremIpsumToolStripMenuItem.Name = "LoremIpsumToolStripMenuItem"
        Me.LoremIpsumToolStripMenuItem.Size = New Size(177, 22)
        Me.LoremIpsumToolStripMenuItem.Text = "Lorem Ipsum"
        '
        'QRCodeMonkeyToolStripMenuItem
        '
        Me.QRCodeMonkeyToolStripMenuItem.Name = "QRCodeMonkeyToolStripMenuItem"
        Me.QRCodeMonkeyToolStripMenuItem.Size = New Size(177, 22)
        Me.QRCodeMonkeyToolStripMenuItem.Text = "QR Code Monkey"
        '
        'ScreenflyToolStripMenuItem
        '
        Me.ScreenflyToolStripMenuItem.Name = "ScreenflyToolStripMenuItem"
        Me.ScreenflyToolStripMenuItem.Size = New Size(177, 22)
        Me.ScreenflyToolStripMenuItem.Text = "Screenfly"
        '
        'UnicodeTableToolStripMenuItem
        '
        Me.UnicodeTableToolStripMenuItem.Name = "UnicodeTableToolStripMenuItem"
        Me.UnicodeTableToolStripMenuItem.Size = New Size(177, 22)
        Me.UnicodeTableToolStripMenuItem.Text = "Unicode Table"
        '
        'WhatFontIsToolStripMenuItem
        '
        Me.WhatFontIsToolStripMenuItem.Name = "WhatFontIsToolStripMenuItem"
        Me.WhatFontIsToolStripMenuItem.Size = New Size(177, 22)
        Me.WhatFontIsToolStripMenuItem.Text = "What Font Is"
        '
        'FaviconGeneratorToolStripMenuItem
        '
        Me.FaviconGeneratorToolStripMenuItem.Name = "FaviconGeneratorToolStripMenuItem"
        Me.FaviconGeneratorToolStripMenuItem.Size = New Size(177, 22)
        Me.FaviconGeneratorToolStripMenuItem.Text = "Favicon Generator"
        '
        'BoxShadowGeneratorToolStripMenuItem
        '
        Me.BoxShadowGeneratorToolStripMenuItem.Name = "BoxShadowGeneratorToolStripMenuItem"
        Me.BoxShadowGeneratorToolStripMenuItem.Size = New Size(177, 22)
        Me.BoxShadowGeneratorToolStripMenuItem.Text = "Box Shadows"
        '
        'AdobeColorWheelToolStripMenuItem
        '
        Me.AdobeColorWheelToolStripMenuItem.Name = "AdobeColorWheelToolStripMenuItem"
        Me.AdobeColorWheelToolStripMenuItem.Size = New Size(177, 22)
        Me.AdobeColorWheelToolStripMenuItem.Text = "Adobe Color Wheel"
        '
        'CanIUseToolStripMenuItem
        '
        Me.CanIUseToolStripMenuItem.Name = "CanIUseToolStripMenuItem"
        Me.CanIUseToolStripMenuItem.Size = New Size(177, 22)
        Me.CanIUseToolStripMenuItem.Text = "Can I Use?"
        '
        'AmpWhatToolStripMenuItem
        '
        Me.AmpWhatToolStripMenuItem.Name = "AmpWhatToolStripMenuItem"
        Me.AmpWhatToolStripMenuItem.Size = New Size(177, 22)
        Me.AmpWhatToolStripMenuItem.Text = "Amp What"
        '
        'GoogleMobileTestToolStripMenuItem
        '
        Me.GoogleMobileTestToolStripMenuItem.Name = "GoogleMobileTestToolStripMenuItem"
        Me.GoogleMobileTestToolStripMenuItem.Size = New Size(177, 22)
        Me.GoogleMobileTestToolStripMenuItem.Text = "Google Test My Site"
        '
        'RenteNexInternetToolStripMenuItem
        '
        Me.RenteNexInternetToolStripMenuItem.Name = "RenteNexInternetToolStripMenuItem"
        Me.RenteNexInternetToolStripMenuItem.Size = New Size(177, 22)
        Me.RenteNexInternetToolStripMenuItem.Text = "RenteNex Internet"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New Size(215, 6)
        '
        'ConfiguraçõesToolStripMenuItem
        '
        Me.ConfiguraçõesToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.PastaDeConfiguraçõesToolStripMenuItem, Me.PastaDeArquivosToolStripMenuItem})
        Me.ConfiguraçõesToolStripMenuItem.Name = "ConfiguraçõesToolStripMenuItem"
        Me.ConfiguraçõesToolStripMenuItem.Size = New Size(218, 22)
        Me.ConfiguraçõesToolStripMenuItem.Text = "Ca&minhos"
        '
        'PastaDeConfiguraçõesToolStripMenuItem
        '
        Me.PastaDeConfiguraçõesToolStripMenuItem.Name = "PastaDeConfiguraçõesToolStripMenuItem"
        Me.PastaDeConfiguraçõesToolStripMenuItem.Size = New Size(198, 22)
        Me.PastaDeConfiguraçõesToolStripMenuItem.Text = "Pasta de &Configurações"
        '
        'PastaDeArquivosToolStripMenuItem
        '
        Me.PastaDeArquivosToolStripMenuItem.Name = "PastaDeArquivosToolStripMenuItem"
        Me.PastaDeArquivosToolStripMenuItem.Size = New Size(198, 22)
        Me.PastaDeArquivosToolStripMenuItem.Text = "Pasta de &Arquivos"
        '
        'AtualizarPrivoBex
        '
        Me.AtualizarPrivoBex.Name = "AtualizarPrivoBex"
        Me.AtualizarPrivoBex.Size = New Size(218, 22)
        Me.AtualizarPrivoBex.Text = "&Atualizar o PrivoBex"
        Me.AtualizarPrivoBex.Visible = False
        '
        'SiteDoPrivoBexToolStripMenuItem
        '
        Me.SiteDoPrivoBexToolStripMenuItem.Name = "SiteDoPrivoBexToolStripMenuItem"
        Me.SiteDoPrivoBexToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.F11), Keys)
        Me.SiteDoPrivoBexToolStripMenuItem.Size = New Size(218, 22)
        Me.SiteDoPrivoBexToolStripMenuItem.Text = "S&ite do PrivoBex"
        '
        'SobreOPrivoBexToolStripMenuItem
        '
        Me.SobreOPrivoBexToolStripMenuItem.Name = "SobreOPrivoBexToolStripMenuItem"
        Me.SobreOPrivoBexToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.F12), Keys)
        Me.SobreOPrivoBexToolStripMenuItem.Size = New Size(218, 22)
        Me.SobreOPrivoBexToolStripMenuItem.Text = "S&obre o PrivoBex"
        '
        'CréditosToolStripMenuItem
        '
        Me.CréditosToolStripMenuItem.Name = "CréditosToolStripMenuItem"
        Me.CréditosToolStripMenuItem.Size = New Size(218, 22)
        Me.CréditosToolStripMenuItem.Text = "C&réditos"
        '
        'Tabs
        '
        Me.Tabs.Dock = DockStyle.Fill
        Me.Tabs.HotTrack = True
        Me.Tabs.ItemSize = New Size(0, 22)
        Me.Tabs.Location = New Point(0, 79)
        Me.Tabs.Margin = New Padding(0)
        Me.Tabs.Multiline = True
        Me.Tabs.Name = "Tabs"
        Me.Tabs.Padding = New Point(0, 0)
        Me.Tabs.SelectedIndex = 0
        Me.Tabs.ShowToolTips = True
        Me.Tabs.Size = New Size(1129, 309)
        Me.Tabs.TabIndex = 2
        '
        'StatusStrip1
        '
        Me.StatusStrip1.GripMargin = New Padding(0)
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.ProgressTexto, Me.LinhaColuna, Me.LinhasBytes, Me.Status, Me.ProjetoNome, Me.StatusNomeArquivo, Me.ToolStripStatusLabel1, Me.isLatin1})
        Me.StatusStrip1.Location = New Point(0, 388)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New Padding(1, 0, 16, 0)
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New Size(1129, 29)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ProgressTexto
        '
        Me.ProgressTexto.AutoSize = False
        Me.ProgressTexto.ForeColor = SystemColors.ControlText
        Me.ProgressTexto.Name = "ProgressTexto"
        Me.ProgressTexto.Overflow = ToolStripItemOverflow.Always
        Me.ProgressTexto.Size = New Size(103, 23)
        Me.ProgressTexto.Step = 1
        Me.ProgressTexto.Style = ProgressBarStyle.Continuous
        '
        'LinhaColuna
        '
        Me.LinhaColuna.BackColor = SystemColors.ControlLight
        Me.LinhaColuna.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.LinhaColuna.Margin = New Padding(2)
        Me.LinhaColuna.Name = "LinhaColuna"
        Me.LinhaColuna.Padding = New Padding(5)
        Me.LinhaColuna.Size = New Size(38, 25)
        Me.LinhaColuna.Text = "0 : 0"
        '
        'LinhasBytes
        '
        Me.LinhasBytes.BackColor = SystemColors.ControlLight
        Me.LinhasBytes.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.LinhasBytes.Margin = New Padding(2)
        Me.LinhasBytes.Name = "LinhasBytes"
        Me.LinhasBytes.Padding = New Padding(5)
        Me.LinhasBytes.Size = New Size(40, 25)
        Me.LinhasBytes.Text = "0 / 0"
        '
        'Status
        '
        Me.Status.ActiveLinkColor = Color.Black
        Me.Status.BackColor = SystemColors.Info
        Me.Status.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.Status.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        Me.Status.ForeColor = Color.FromArgb(CByte(128), CByte(64), CByte(64))
        Me.Status.LinkColor = Color.Black
        Me.Status.Margin = New Padding(2)
        Me.Status.Name = "Status"
        Me.Status.Padding = New Padding(5, 0, 5, 0)
        Me.Status.Size = New Size(52, 25)
        Me.Status.Text = "Status"
        '
        'ProjetoNome
        '
        Me.ProjetoNome.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.ProjetoNome.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        Me.ProjetoNome.ForeColor = Color.SteelBlue
        Me.ProjetoNome.Name = "ProjetoNome"
        Me.ProjetoNome.Padding = New Padding(3)
        Me.ProjetoNome.Size = New Size(6, 24)
        Me.ProjetoNome.Visible = False
        '
        'StatusNomeArquivo
        '
        Me.StatusNomeArquivo.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.StatusNomeArquivo.ForeColor = SystemColors.GrayText
        Me.StatusNomeArquivo.Margin = New Padding(2)
        Me.StatusNomeArquivo.Name = "StatusNomeArquivo"
        Me.StatusNomeArquivo.Padding = New Padding(5)
        Me.StatusNomeArquivo.Size = New Size(861, 25)
        Me.StatusNomeArquivo.Spring = True
        Me.StatusNomeArquivo.Text = "Nome do Arquivo"
        Me.StatusNomeArquivo.TextAlign = ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.ToolStripStatusLabel1.ImageScaling = ToolStripItemImageScaling.None
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New Size(0, 24)
        '
        'isLatin1
        '
        Me.isLatin1.AutoToolTip = True
        Me.isLatin1.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.isLatin1.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        Me.isLatin1.ForeColor = Color.SteelBlue
        Me.isLatin1.Name = "isLatin1"
        Me.isLatin1.Padding = New Padding(5, 0, 5, 0)
        Me.isLatin1.Size = New Size(51, 24)
        Me.isLatin1.Text = "Latin1"
        Me.isLatin1.ToolTipText = "Este documento está codificado em Latin1 (ISO-8859-1)"
        Me.isLatin1.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Title = "Selecionar arquivo"
        '
        'tmrBackup
        '
        Me.tmrBackup.Interval = 300000
        '
        'MenuResolucao
        '
        Me.MenuResolucao.AllowMerge = False
        Me.MenuResolucao.Name = "MenuResolucao"
        Me.MenuResolucao.ShowItemToolTips = False
        Me.MenuResolucao.Size = New Size(61, 4)
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipTitle = "PrivoBex"
        Me.NotifyIcon1.ContextMenuStrip = Me.NofifyIconMenu
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), Icon)
        '
        'NofifyIconMenu
        '
        Me.NofifyIconMenu.AllowMerge = False
        Me.NofifyIconMenu.Name = "NofifyIconMenu"
        Me.NofifyIconMenu.RenderMode = ToolStripRenderMode.System
        Me.NofifyIconMenu.ShowImageMargin = False
        Me.NofifyIconMenu.ShowItemToolTips = False
        Me.NofifyIconMenu.Size = New Size(36, 4)
        '
        'HTMLContext
        '
        Me.HTMLContext.AllowMerge = False
        Me.HTMLContext.Name = "HTMLContext"
        Me.HTMLContext.ShowItemToolTips = False
        Me.HTMLContext.Size = New Size(61, 4)
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New Size(0, 0)
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.Size = New Size(125, 150)
        '
        'BotaoPreview
        '
        Me.BotaoPreview.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoPreview.Image = CType(resources.GetObject("BotaoPreview.Image"), Image)
        Me.BotaoPreview.ImageTransparentColor = Color.Magenta
        Me.BotaoPreview.Margin = New Padding(1)
        Me.BotaoPreview.Name = "BotaoPreview"
        Me.BotaoPreview.Padding = New Padding(2)
        Me.BotaoPreview.Size = New Size(28, 28)
        Me.BotaoPreview.Text = "Preview"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Margin = New Padding(1)
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Padding = New Padding(2)
        Me.ToolStripSeparator1.Size = New Size(6, 28)
        '
        'BotaoNovo
        '
        Me.BotaoNovo.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoNovo.Image = My.Resources.Resources.novo2
        Me.BotaoNovo.ImageTransparentColor = Color.Magenta
        Me.BotaoNovo.Margin = New Padding(1)
        Me.BotaoNovo.Name = "BotaoNovo"
        Me.BotaoNovo.Padding = New Padding(2)
        Me.BotaoNovo.Size = New Size(28, 28)
        Me.BotaoNovo.Text = "Novo"
        '
        'BotaoAbrir
        '
        Me.BotaoAbrir.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoAbrir.Image = My.Resources.Resources.open2
        Me.BotaoAbrir.ImageTransparentColor = Color.Magenta
        Me.BotaoAbrir.Margin = New Padding(1)
        Me.BotaoAbrir.Name = "BotaoAbrir"
        Me.BotaoAbrir.Padding = New Padding(2)
        Me.BotaoAbrir.Size = New Size(28, 28)
        Me.BotaoAbrir.Text = "Abrir"
        '
        'BotaoFechar
        '
        Me.BotaoFechar.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoFechar.Image = My.Resources.Resources.close2
        Me.BotaoFechar.ImageTransparentColor = Color.Magenta
        Me.BotaoFechar.Margin = New Padding(1)
        Me.BotaoFechar.Name = "BotaoFechar"
        Me.BotaoFechar.Padding = New Padding(2)
        Me.BotaoFechar.Size = New Size(28, 28)
        Me.BotaoFechar.Text = "Fechar"
        '
        'BotaoGravar
        '
        Me.BotaoGravar.BackColor = SystemColors.Control
        Me.BotaoGravar.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoGravar.Image = CType(resources.GetObject("BotaoGravar.Image"), Image)
        Me.BotaoGravar.ImageTransparentColor = Color.Magenta
        Me.BotaoGravar.Margin = New Padding(1)
        Me.BotaoGravar.Name = "BotaoGravar"
        Me.BotaoGravar.Padding = New Padding(2)
        Me.BotaoGravar.Size = New Size(28, 28)
        Me.BotaoGravar.Text = "Gravar"
        '
        'BotaoGravarComo
        '
        Me.BotaoGravarComo.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoGravarComo.Image = CType(resources.GetObject("BotaoGravarComo.Image"), Image)
        Me.BotaoGravarComo.ImageTransparentColor = Color.Magenta
        Me.BotaoGravarComo.Name = "BotaoGravarComo"
        Me.BotaoGravarComo.Size = New Size(24, 27)
        Me.BotaoGravarComo.Text = "Salvar Como"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Margin = New Padding(1)
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Padding = New Padding(2)
        Me.ToolStripSeparator2.Size = New Size(6, 28)
        '
        'BotaoImagem
        '
        Me.BotaoImagem.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoImagem.Image = CType(resources.GetObject("BotaoImagem.Image"), Image)
        Me.BotaoImagem.ImageTransparentColor = Color.Magenta
        Me.BotaoImagem.Margin = New Padding(1)
        Me.BotaoImagem.Name = "BotaoImagem"
        Me.BotaoImagem.Padding = New Padding(2)
        Me.BotaoImagem.Size = New Size(28, 28)
        Me.BotaoImagem.Text = "Imagem (IMG)"
        '
        'BotaoLink
        '
        Me.BotaoLink.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoLink.Image = CType(resources.GetObject("BotaoLink.Image"), Image)
        Me.BotaoLink.ImageTransparentColor = Color.Magenta
        Me.BotaoLink.Margin = New Padding(1)
        Me.BotaoLink.Name = "BotaoLink"
        Me.BotaoLink.Padding = New Padding(2)
        Me.BotaoLink.Size = New Size(28, 28)
        Me.BotaoLink.Text = "Link (A)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Margin = New Padding(1)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Padding = New Padding(2)
        Me.ToolStripSeparator3.Size = New Size(6, 28)
        '
        'BotaoNegrito
        '
        Me.BotaoNegrito.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoNegrito.Image = CType(resources.GetObject("BotaoNegrito.Image"), Image)
        Me.BotaoNegrito.ImageTransparentColor = Color.Magenta
        Me.BotaoNegrito.Margin = New Padding(1)
        Me.BotaoNegrito.Name = "BotaoNegrito"
        Me.BotaoNegrito.Padding = New Padding(2)
        Me.BotaoNegrito.Size = New Size(28, 28)
        Me.BotaoNegrito.Text = "Negrito (B)"
        '
        'BotaoItalico
        '
        Me.BotaoItalico.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoItalico.Image = CType(resources.GetObject("BotaoItalico.Image"), Image)
        Me.BotaoItalico.ImageTransparentColor = Color.Magenta
        Me.BotaoItalico.Margin = New Padding(1)
        Me.BotaoItalico.Name = "BotaoItalico"
        Me.BotaoItalico.Padding = New Padding(2)
        Me.BotaoItalico.Size = New Size(28, 28)
        Me.BotaoItalico.Text = "Itálico (I)"
        '
        'BotaoSublinhado
        '
        Me.BotaoSublinhado.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoSublinhado.Image = CType(resources.GetObject("BotaoSublinhado.Image"), Image)
        Me.BotaoSublinhado.ImageTransparentColor = Color.Magenta
        Me.BotaoSublinhado.Margin = New Padding(1)
        Me.BotaoSublinhado.Name = "BotaoSublinhado"
        Me.BotaoSublinhado.Padding = New Padding(2)
        Me.BotaoSublinhado.Size = New Size(28, 28)
        Me.BotaoSublinhado.Text = "Sublinhado (U)"
        '
        'BotaoCentralizado
        '
        Me.BotaoCentralizado.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoCentralizado.Image = CType(resources.GetObject("BotaoCentralizado.Image"), Image)
        Me.BotaoCentralizado.ImageTransparentColor = Color.Magenta
        Me.BotaoCentralizado.Margin = New Padding(1)
        Me.BotaoCentralizado.Name = "BotaoCentralizado"
        Me.BotaoCentralizado.Padding = New Padding(2)
        Me.BotaoCentralizado.Size = New Size(28, 28)
        Me.BotaoCentralizado.Text = "Centralizado (CENTER)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Margin = New Padding(1)
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Padding = New Padding(2)
        Me.ToolStripSeparator4.Size = New Size(6, 28)
        '
        'BotaoBR
        '
        Me.BotaoBR.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoBR.Image = CType(resources.GetObject("BotaoBR.Image"), Image)
        Me.BotaoBR.ImageTransparentColor = Color.Magenta
        Me.BotaoBR.Margin = New Padding(1)
        Me.BotaoBR.Name = "BotaoBR"
        Me.BotaoBR.Padding = New Padding(2)
        Me.BotaoBR.Size = New Size(28, 28)
        Me.BotaoBR.Text = "Quebra de linha (BR)"
        '
        'BotaoParagrafo
        '
        Me.BotaoParagrafo.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoParagrafo.Image = CType(resources.GetObject("BotaoParagrafo.Image"), Image)
        Me.BotaoParagrafo.ImageTransparentColor = Color.Magenta
        Me.BotaoParagrafo.Margin = New Padding(1)
        Me.BotaoParagrafo.Name = "BotaoParagrafo"
        Me.BotaoParagrafo.Padding = New Padding(2)
        Me.BotaoParagrafo.Size = New Size(28, 28)
        Me.BotaoParagrafo.Text = "Parágrafo (P)"
        '
        'BotaoHR
        '
        Me.BotaoHR.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoHR.Image = CType(resources.GetObject("BotaoHR.Image"), Image)
        Me.BotaoHR.ImageTransparentColor = Color.Magenta
        Me.BotaoHR.Margin = New Padding(1)
        Me.BotaoHR.Name = "BotaoHR"
        Me.BotaoHR.Padding = New Padding(2)
        Me.BotaoHR.Size = New Size(28, 28)
        Me.BotaoHR.Text = "Barra horizontal (HR)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Margin = New Padding(1)
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Padding = New Padding(2)
        Me.ToolStripSeparator5.Size = New Size(6, 28)
        '
        'BotaoTabela
        '
        Me.BotaoTabela.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoTabela.Image = CType(resources.GetObject("BotaoTabela.Image"), Image)
        Me.BotaoTabela.ImageTransparentColor = Color.Magenta
        Me.BotaoTabela.Margin = New Padding(1)
        Me.BotaoTabela.Name = "BotaoTabela"
        Me.BotaoTabela.Padding = New Padding(2)
        Me.BotaoTabela.Size = New Size(28, 28)
        Me.BotaoTabela.Text = "Tabela (TABLE)"
        '
        'BotaoTR
        '
        Me.BotaoTR.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoTR.Image = CType(resources.GetObject("BotaoTR.Image"), Image)
        Me.BotaoTR.ImageTransparentColor = Color.Magenta
        Me.BotaoTR.Margin = New Padding(1)
        Me.BotaoTR.Name = "BotaoTR"
        Me.BotaoTR.Padding = New Padding(2)
        Me.BotaoTR.Size = New Size(28, 28)
        Me.BotaoTR.Text = "Linha de tabela (TR)"
        '
        'BotaoTD
        '
        Me.BotaoTD.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoTD.Image = CType(resources.GetObject("BotaoTD.Image"), Image)
        Me.BotaoTD.ImageTransparentColor = Color.Magenta
        Me.BotaoTD.Margin = New Padding(1)
        Me.BotaoTD.Name = "BotaoTD"
        Me.BotaoTD.Padding = New Padding(2)
        Me.BotaoTD.Size = New Size(28, 28)
        Me.BotaoTD.Text = "Coluna de tabela (TD)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Margin = New Padding(1)
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Padding = New Padding(2)
        Me.ToolStripSeparator7.Size = New Size(6, 28)
        '
        'BotaoDiv
        '
        Me.BotaoDiv.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoDiv.Image = CType(resources.GetObject("BotaoDiv.Image"), Image)
        Me.BotaoDiv.ImageTransparentColor = Color.Magenta
        Me.BotaoDiv.Margin = New Padding(1)
        Me.BotaoDiv.Name = "BotaoDiv"
        Me.BotaoDiv.Padding = New Padding(2)
        Me.BotaoDiv.Size = New Size(28, 28)
        Me.BotaoDiv.Text = "Divisão (DIV)"
        '
        'BotaSpan
        '
        Me.BotaSpan.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaSpan.Image = CType(resources.GetObject("BotaSpan.Image"), Image)
        Me.BotaSpan.ImageTransparentColor = Color.Magenta
        Me.BotaSpan.Margin = New Padding(1)
        Me.BotaSpan.Name = "BotaSpan"
        Me.BotaSpan.Padding = New Padding(2)
        Me.BotaSpan.Size = New Size(28, 28)
        Me.BotaSpan.Text = "Extensão (SPAN)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Margin = New Padding(1)
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Padding = New Padding(2)
        Me.ToolStripSeparator6.Size = New Size(6, 28)
        '
        'BotaoScript
        '
        Me.BotaoScript.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoScript.Image = CType(resources.GetObject("BotaoScript.Image"), Image)
        Me.BotaoScript.ImageTransparentColor = Color.Magenta
        Me.BotaoScript.Margin = New Padding(1)
        Me.BotaoScript.Name = "BotaoScript"
        Me.BotaoScript.Padding = New Padding(2)
        Me.BotaoScript.Size = New Size(28, 28)
        Me.BotaoScript.Text = "Script (SCRIPT)"
        '
        'BotaoLinkRel
        '
        Me.BotaoLinkRel.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoLinkRel.Image = CType(resources.GetObject("BotaoLinkRel.Image"), Image)
        Me.BotaoLinkRel.ImageTransparentColor = Color.Magenta
        Me.BotaoLinkRel.Margin = New Padding(1)
        Me.BotaoLinkRel.Name = "BotaoLinkRel"
        Me.BotaoLinkRel.Padding = New Padding(2)
        Me.BotaoLinkRel.Size = New Size(28, 28)
        Me.BotaoLinkRel.Text = "Link (LINK)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Margin = New Padding(1)
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Padding = New Padding(2)
        Me.ToolStripSeparator8.Size = New Size(6, 28)
        '
        'BotaoHTML
        '
        Me.BotaoHTML.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoHTML.Image = CType(resources.GetObject("BotaoHTML.Image"), Image)
        Me.BotaoHTML.ImageTransparentColor = Color.Magenta
        Me.BotaoHTML.Margin = New Padding(1)
        Me.BotaoHTML.Name = "BotaoHTML"
        Me.BotaoHTML.Overflow = ToolStripItemOverflow.Never
        Me.BotaoHTML.Padding = New Padding(2)
        Me.BotaoHTML.Size = New Size(28, 28)
        Me.BotaoHTML.Text = "Hipertexto (HTML)"
        Me.BotaoHTML.ToolTipText = "Hipertexto (HTML)"
        '
        'BotaoHead
        '
        Me.BotaoHead.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoHead.Image = CType(resources.GetObject("BotaoHead.Image"), Image)
        Me.BotaoHead.ImageTransparentColor = Color.Magenta
        Me.BotaoHead.Margin = New Padding(1)
        Me.BotaoHead.Name = "BotaoHead"
        Me.BotaoHead.Padding = New Padding(2)
        Me.BotaoHead.Size = New Size(28, 28)
        Me.BotaoHead.Text = "Cabeçalho (HEAD)"
        Me.BotaoHead.ToolTipText = "Cabeçalho (HEAD)"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), Image)
        Me.ToolStripButton1.ImageTransparentColor = Color.Magenta
        Me.ToolStripButton1.Margin = New Padding(1)
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Padding = New Padding(2)
        Me.ToolStripButton1.Size = New Size(28, 28)
        Me.ToolStripButton1.Text = "Título"
        '
        'BotaoBody
        '
        Me.BotaoBody.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoBody.Image = CType(resources.GetObject("BotaoBody.Image"), Image)
        Me.BotaoBody.ImageTransparentColor = Color.Magenta
        Me.BotaoBody.Margin = New Padding(1)
        Me.BotaoBody.Name = "BotaoBody"
        Me.BotaoBody.Padding = New Padding(2)
        Me.BotaoBody.Size = New Size(28, 28)
        Me.BotaoBody.Text = "Corpo (BODY)"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Margin = New Padding(1)
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Padding = New Padding(2)
        Me.ToolStripSeparator11.Size = New Size(6, 28)
        '
        'BotaoCor
        '
        Me.BotaoCor.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoCor.Image = CType(resources.GetObject("BotaoCor.Image"), Image)
        Me.BotaoCor.ImageTransparentColor = Color.Magenta
        Me.BotaoCor.Margin = New Padding(1)
        Me.BotaoCor.Name = "BotaoCor"
        Me.BotaoCor.Padding = New Padding(2)
        Me.BotaoCor.Size = New Size(28, 28)
        Me.BotaoCor.Text = "Seleção de cor"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Margin = New Padding(1)
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Padding = New Padding(2)
        Me.ToolStripSeparator9.Size = New Size(6, 28)
        '
        'Templates
        '
        Me.Templates.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.Templates.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.Templates.AutoSize = False
        Me.Templates.AutoToolTip = True
        Me.Templates.DropDownWidth = 75
        Me.Templates.FlatStyle = FlatStyle.Flat
        Me.Templates.IntegralHeight = False
        Me.Templates.Margin = New Padding(1)
        Me.Templates.MaxDropDownItems = 20
        Me.Templates.MaxLength = 10
        Me.Templates.Name = "Templates"
        Me.Templates.Padding = New Padding(2)
        Me.Templates.Size = New Size(0, 24)
        Me.Templates.Sorted = True
        Me.Templates.ToolTipText = "Templates"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Margin = New Padding(1)
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Padding = New Padding(2)
        Me.ToolStripSeparator10.Size = New Size(6, 28)
        '
        'Comandos
        '
        Me.Comandos.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.Comandos.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.Comandos.AutoSize = False
        Me.Comandos.AutoToolTip = True
        Me.Comandos.DropDownWidth = 75
        Me.Comandos.FlatStyle = FlatStyle.Flat
        Me.Comandos.IntegralHeight = False
        Me.Comandos.Margin = New Padding(1)
        Me.Comandos.MaxDropDownItems = 20
        Me.Comandos.MaxLength = 10
        Me.Comandos.Name = "Comandos"
        Me.Comandos.Padding = New Padding(2)
        Me.Comandos.Size = New Size(0, 24)
        Me.Comandos.Sorted = True
        Me.Comandos.ToolTipText = "Comandos"
        '
        'BotaoAjuda
        '
        Me.BotaoAjuda.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BotaoAjuda.Image = CType(resources.GetObject("BotaoAjuda.Image"), Image)
        Me.BotaoAjuda.ImageTransparentColor = Color.Magenta
        Me.BotaoAjuda.Margin = New Padding(1)
        Me.BotaoAjuda.Name = "BotaoAjuda"
        Me.BotaoAjuda.Padding = New Padding(2)
        Me.BotaoAjuda.Size = New Size(28, 28)
        Me.BotaoAjuda.Text = "Ajuda"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripMargin = New Padding(3)
        Me.ToolStrip1.ImageScalingSize = New Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.BotaoPreview, Me.ToolStripSeparator1, Me.BotaoNovo, Me.BotaoAbrir, Me.BotaoFechar, Me.ToolStripSeparator28, Me.BotaoGravar, Me.BotaoGravarComo, Me.ToolStripSeparator2, Me.BotaoImagem, Me.BotaoLink, Me.ToolStripSeparator3, Me.BotaoNegrito, Me.BotaoItalico, Me.BotaoSublinhado, Me.BotaoCentralizado, Me.ToolStripSeparator4, Me.BotaoBR, Me.BotaoParagrafo, Me.BotaoHR, Me.ToolStripSeparator5, Me.BotaoTabela, Me.BotaoTR, Me.BotaoTD, Me.ToolStripSeparator7, Me.BotaoDiv, Me.BotaSpan, Me.ToolStripSeparator6, Me.BotaoScript, Me.BotaoLinkRel, Me.ToolStripSeparator8, Me.BotaoHTML, Me.BotaoHead, Me.ToolStripButton1, Me.BotaoBody, Me.ToolStripSeparator11, Me.BotaoCor, Me.ToolStripSeparator9, Me.Templates, Me.ToolStripSeparator10, Me.Comandos, Me.BotaoAjuda})
        Me.ToolStrip1.Location = New Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New Size(1129, 30)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New Size(6, 30)
        '
        'ProcuraSubstitui
        '
        Me.ProcuraSubstitui.Items.AddRange(New ToolStripItem() {Me.ToolStripLabel1, Me.ComboProcurar, Me.ToolStripLabel2, Me.ComboSubstituir, Me.ProcuraRemove, Me.ToolStripSeparator29, Me.ProcurarCaso, Me.ToolStripSeparator27, Me.ButProcurar, Me.ButSubstituir, Me.ButSubstTodos, Me.ProcurarFechar})
        Me.ProcuraSubstitui.Location = New Point(0, 54)
        Me.ProcuraSubstitui.Name = "ProcuraSubstitui"
        Me.ProcuraSubstitui.Size = New Size(1129, 25)
        Me.ProcuraSubstitui.TabIndex = 4
        Me.ProcuraSubstitui.Text = "ToolStrip2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Margin = New Padding(0, 1, 5, 2)
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New Size(52, 22)
        Me.ToolStripLabel1.Text = "Procurar"
        '
        'ComboProcurar
        '
        Me.ComboProcurar.AutoCompleteMode = AutoCompleteMode.Append
        Me.ComboProcurar.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.ComboProcurar.MergeAction = MergeAction.MatchOnly
        Me.ComboProcurar.Name = "ComboProcurar"
        Me.ComboProcurar.Size = New Size(200, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Margin = New Padding(4, 1, 5, 2)
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New Size(57, 22)
        Me.ToolStripLabel2.Text = "Substituir"
        '
        'ComboSubstituir
        '
        Me.ComboSubstituir.AutoCompleteMode = AutoCompleteMode.Suggest
        Me.ComboSubstituir.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.ComboSubstituir.MergeAction = MergeAction.MatchOnly
        Me.ComboSubstituir.Name = "ComboSubstituir"
        Me.ComboSubstituir.Size = New Size(200, 25)
        '
        'ProcuraRemove
        '
        Me.ProcuraRemove.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.ProcuraRemove.ForeColor = Color.RosyBrown
        Me.ProcuraRemove.ImageTransparentColor = Color.Magenta
        Me.ProcuraRemove.Margin = New Padding(3, 1, 0, 2)
        Me.ProcuraRemove.Name = "ProcuraRemove"
        Me.ProcuraRemove.Size = New Size(23, 22)
        Me.ProcuraRemove.Text = "❌"
        Me.ProcuraRemove.ToolTipText = "Remover item da lista"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New Size(6, 25)
        '
        'ProcurarCaso
        '
        Me.ProcurarCaso.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.ProcurarCaso.Font = New Font("Segoe UI", 9.0!, FontStyle.Italic)
        Me.ProcurarCaso.ForeColor = Color.Black
        Me.ProcurarCaso.ImageTransparentColor = Color.Magenta
        Me.ProcurarCaso.Name = "ProcurarCaso"
        Me.ProcurarCaso.Size = New Size(95, 22)
        Me.ProcurarCaso.Text = "Caso insensitivo"
        Me.ProcurarCaso.ToolTipText = "Se diferencia ou não letras maiúsculas e minúsculas"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New Size(6, 25)
        '
        'ButProcurar
        '
        Me.ButProcurar.AutoToolTip = False
        Me.ButProcurar.BackColor = SystemColors.ControlLight
        Me.ButProcurar.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.ButProcurar.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        Me.ButProcurar.ImageTransparentColor = Color.Magenta
        Me.ButProcurar.Margin = New Padding(5, 3, 5, 2)
        Me.ButProcurar.Name = "ButProcurar"
        Me.ButProcurar.Padding = New Padding(5, 0, 5, 0)
        Me.ButProcurar.Size = New Size(69, 20)
        Me.ButProcurar.Text = "Procurar"
        '
        'ButSubstituir
        '
        Me.ButSubstituir.AutoToolTip = False
        Me.ButSubstituir.BackColor = SystemColors.ControlLight
        Me.ButSubstituir.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.ButSubstituir.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        Me.ButSubstituir.ImageTransparentColor = Color.Magenta
        Me.ButSubstituir.Margin = New Padding(0, 3, 5, 2)
        Me.ButSubstituir.Name = "ButSubstituir"
        Me.ButSubstituir.Padding = New Padding(5, 0, 5, 0)
        Me.ButSubstituir.Size = New Size(75, 20)
        Me.ButSubstituir.Text = "Substituir"
        '
        'ButSubstTodos
        '
        Me.ButSubstTodos.AutoToolTip = False
        Me.ButSubstTodos.BackColor = SystemColors.ControlLight
        Me.ButSubstTodos.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.ButSubstTodos.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        Me.ButSubstTodos.ImageTransparentColor = Color.Magenta
        Me.ButSubstTodos.Margin = New Padding(0, 3, 5, 2)
        Me.ButSubstTodos.Name = "ButSubstTodos"
        Me.ButSubstTodos.Padding = New Padding(5, 0, 5, 0)
        Me.ButSubstTodos.Size = New Size(110, 20)
        Me.ButSubstTodos.Text = "Substituir Todos"
        '
        'ProcurarFechar
        '
        Me.ProcurarFechar.AutoToolTip = False
        Me.ProcurarFechar.BackColor = SystemColors.ControlLight
        Me.ProcurarFechar.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.ProcurarFechar.ImageTransparentColor = Color.Magenta
        Me.ProcurarFechar.Margin = New Padding(0, 3, 5, 2)
        Me.ProcurarFechar.Name = "ProcurarFechar"
        Me.ProcurarFechar.Padding = New Padding(5, 0, 5, 0)
        Me.ProcurarFechar.Size = New Size(56, 20)
        Me.ProcurarFechar.Text = "Fechar"
        '
        'Principal
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(1129, 417)
        Me.Controls.Add(Me.Tabs)
        Me.Controls.Add(Me.ProcuraSubstitui)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Me.KeyPreview = True
        Me.Location = New Point(50, 60)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New Padding(4, 3, 4, 3)
        Me.MinimumSize = New Size(1145, 456)
        Me.Name = "Principal"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "PrivoBex"
        Me.WindowState = FormWindowState.Minimized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ProcuraSubstitui.ResumeLayout(False)
        Me.ProcuraSubstitui.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
