Partial Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColunaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FormulárioToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DefiniçãoToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents CampoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CaixaDeDigitaçãoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CaixaDeSeleçãoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ItemDeSeleçãoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FramesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DefiniçãoToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ItemDeFrameToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FrameFlutuanteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As ToolStripSeparator
    Friend WithEvents MetaTagToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ScriptToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DivToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SpanToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LinkToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As ToolStripSeparator
    Friend WithEvents OutrosComandosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HipertextoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CorpoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As ToolStripSeparator
    Friend WithEvents QuebraDeLinhaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ParágrafoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BarraHorizontalToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As ToolStripSeparator
    Friend WithEvents NegritoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ItálicoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SublinhadoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CentralizadoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HeaderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SobrescritoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SubscritoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PréformatadoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Header1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Header2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Header3ToolStripMenuItem As ToolStripMenuItem
End Class
