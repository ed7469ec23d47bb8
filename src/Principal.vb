Imports System.Drawing.Text
Imports System.Runtime.CompilerServices
Imports Microsoft.Web.WebView2.Core

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each Friend WithEvents field is exposed as a property, so any method in the class can handle
    ''' the item's events with a Handles clause, and assigning a new ToolStripMenuItem moves those
    ''' handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents FotorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QRCodeMonkeyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ScreenflyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UnicodeTableToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WhatFontIsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FaviconGeneratorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BoxShadowGeneratorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AdobeColorWheelToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AmpWhatToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GoogleMobileTestToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RenteNexInternetToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AutoCompletarToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' Friend scope lets other types in the same assembly read or replace these items, and such a
    ''' replacement still goes through the WithEvents setter, so handlers follow it.
    ''' </summary>
    Friend WithEvents FastKeysToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' FastKeysPHP, FastKeysASP, FastKeysComment and FastKeysCommentJS drop the ToolStripMenuItem
    ''' suffix, so Handles clauses must use these exact names.
    ''' </summary>
    Friend WithEvents FastKeysPHP As ToolStripMenuItem
    Friend WithEvents FastKeysASP As ToolStripMenuItem
    Friend WithEvents NbspToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LtToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GtToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FastKeysComment As ToolStripMenuItem
    Friend WithEvents AmpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QuotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EuroToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RegToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FastKeysCommentJS As ToolStripMenuItem
    ''' <summary>
    ''' Accented letters such as ç and í are valid in Visual Basic identifiers and must be kept
    ''' wherever these items are referenced.
    ''' </summary>
    Friend WithEvents CabeçalhoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TítuloToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' The trailing 1 is part of the identifier and must be written as it stands.
    ''' </summary>
    Friend WithEvents TableHeaderToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents BotãoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GrupoDeSeleçãoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LabelToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EstilosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AudioToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ListaDeSeleçãoToolStripMenuItem As ToolStripMenuItem

    ':: GLOBALS
    Private iniClose As Boolean ' Iniciar ou não o processo de finalização

End Class
