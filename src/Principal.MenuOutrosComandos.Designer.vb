Partial Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents CdataToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BaseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BlockquoteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TagSimplesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As ToolStripSeparator
    Friend WithEvents CanvasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DetailsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MainToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MapToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AreaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MarkToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MeterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ProgressToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SourceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SvgToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TrackToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VideoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WbrToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConverterURLToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReverterURLToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OrdemAlfabéticaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NumerarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ProjetosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ProgressTexto As ToolStripProgressBar
    Friend WithEvents ProjetoNome As ToolStripStatusLabel
    Friend WithEvents tmrBackup As Timer
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents BackupsAutomáticosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FazerBackupManualToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents isLatin1 As ToolStripStatusLabel
    Friend WithEvents RefazerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Icons8ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UsarDarkModeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CréditosToolStripMenuItem As ToolStripMenuItem
End Class
