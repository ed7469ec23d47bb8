Partial Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents CanIUseToolStripMenuItem As ToolStripMenuItem
    Public WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents MarqueeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LoremIpsumToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents W3SchoolsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BottomToolStripPanel As ToolStripPanel
    Friend WithEvents TopToolStripPanel As ToolStripPanel
    Friend WithEvents RightToolStripPanel As ToolStripPanel
    Friend WithEvents LeftToolStripPanel As ToolStripPanel
    Friend WithEvents ContentPanel As ToolStripContentPanel
    Friend WithEvents BotaoPreview As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents BotaoNovo As ToolStripButton
    Friend WithEvents BotaoAbrir As ToolStripButton
    Friend WithEvents BotaoFechar As ToolStripButton
    Friend WithEvents BotaoGravar As ToolStripButton
    Friend WithEvents BotaoGravarComo As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents BotaoImagem As ToolStripButton
    Friend WithEvents BotaoLink As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents BotaoNegrito As ToolStripButton
    Friend WithEvents BotaoItalico As ToolStripButton
    Friend WithEvents BotaoSublinhado As ToolStripButton
    Friend WithEvents BotaoCentralizado As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents BotaoBR As ToolStripButton
    Friend WithEvents BotaoParagrafo As ToolStripButton
    Friend WithEvents BotaoHR As ToolStripButton
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents BotaoTabela As ToolStripButton
    Friend WithEvents BotaoTR As ToolStripButton
    Friend WithEvents BotaoTD As ToolStripButton
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents BotaoDiv As ToolStripButton
    Friend WithEvents BotaSpan As ToolStripButton
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents BotaoScript As ToolStripButton
    Friend WithEvents BotaoLinkRel As ToolStripButton
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents BotaoHTML As ToolStripButton
    Friend WithEvents BotaoHead As ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
End Class
