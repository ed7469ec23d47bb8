Partial Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents BotaoBody As ToolStripButton
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents BotaoCor As ToolStripButton
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents Templates As ToolStripComboBox
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents Comandos As ToolStripComboBox
    Friend WithEvents BotaoAjuda As ToolStripButton
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ProcuraSubstitui As ToolStrip
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents ComboProcurar As ToolStripComboBox
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents ComboSubstituir As ToolStripComboBox
    Friend WithEvents ToolStripSeparator27 As ToolStripSeparator
    Friend WithEvents ButProcurar As ToolStripButton
    Friend WithEvents ButSubstituir As ToolStripButton
    Friend WithEvents ButSubstTodos As ToolStripButton
    Friend WithEvents ProcurarFechar As ToolStripButton
    Public WithEvents MenuResolucao As ContextMenuStrip
    Friend WithEvents HTMLContext As ContextMenuStrip
    Private WithEvents NofifyIconMenu As ContextMenuStrip
    Friend WithEvents AtualizarPrivoBex As ToolStripMenuItem
    Friend WithEvents ConfiguraçõesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PastaDeConfiguraçõesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PastaDeArquivosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PreviewexternoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StyleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClassToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IdToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator29 As ToolStripSeparator
    Friend WithEvents ProcurarCaso As ToolStripButton
    Friend WithEvents ProcuraRemove As ToolStripButton
    Friend WithEvents ConversorDeImagensToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConversorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ComparadorToolStripMenuItem As ToolStripMenuItem
End Class
