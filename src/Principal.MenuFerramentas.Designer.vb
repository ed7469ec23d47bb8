Partial Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents Header4ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Header5ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Header6ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LinhasBytes As ToolStripStatusLabel
    Friend WithEvents FiltrarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RemoverduplosEspaçosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RemoverquebrasDeLinhaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RemoverEspaçosNocomeçoDasLinhasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RemoverEspaçosNofinalDasLinjasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RemoveracentuaçãoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AjustarCaracteresToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TodosEmMaiúsculoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TodosEmMinúsculoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TrocarEspaçosPortabsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TrocarTabsPorespaçosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CaracteresEspeciaisToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConverterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReverterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As ToolStripSeparator
    Friend WithEvents EscreverCorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IrParalinhaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As ToolStripSeparator
    Friend WithEvents PreferênciasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConteúdoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As ToolStripSeparator
    Friend WithEvents SitesÚteisToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As ToolStripSeparator
    Friend WithEvents SobreOPrivoBexToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SiteDoPrivoBexToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TemplatesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AdministrarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AcessorápidoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FonteDoEditorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FontePadrãoETamanhoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UsarFonteCoderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GoogleÍconesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GoogleFontesToolStripMenuItem As ToolStripMenuItem
End Class
