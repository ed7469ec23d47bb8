<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Config
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Config))
        ConfigTab = New TabControl()
        TabPage1 = New TabPage()
        ChkNaoNotifBak = New CheckBox()
        ChkTocarSom = New CheckBox()
        ChkReabrirPrj = New CheckBox()
        CmbDelOldBaks = New ComboBox()
        Label4 = New Label()
        CmbBackup = New ComboBox()
        Label3 = New Label()
        ChkCheckHistIniciar = New CheckBox()
        ChkNaoAbrirDoc = New CheckBox()
        ChkAbrirTagHTML = New CheckBox()
        CmbIconePrg = New ComboBox()
        Label2 = New Label()
        ChkReabrir = New CheckBox()
        ChkWelcome = New CheckBox()
        TabPage2 = New TabPage()
        BtnLimpaProcura = New Button()
        ChkAbreFechaChars = New CheckBox()
        ChkImgAlt = New CheckBox()
        ChkLoadLazy = New CheckBox()
        CmbImgWidthHeight = New ComboBox()
        Label5 = New Label()
        ChkTagsFull = New CheckBox()
        ChkBreakLine = New CheckBox()
        ChkSempreF5 = New CheckBox()
        CmbEspacosTab = New ComboBox()
        Label1 = New Label()
        ChkComandosMaiusculos = New CheckBox()
        ConfigTab.SuspendLayout()
        TabPage1.SuspendLayout()
        TabPage2.SuspendLayout()
        SuspendLayout()
        ' 
        ' ConfigTab
        ' 
        ConfigTab.Controls.Add(TabPage1)
        ConfigTab.Controls.Add(TabPage2)
        ConfigTab.Location = New Point(5, 6)
        ConfigTab.Margin = New Padding(6)
        ConfigTab.Name = "ConfigTab"
        ConfigTab.SelectedIndex = 0
        ConfigTab.Size = New Size(554, 237)
        ConfigTab.SizeMode = TabSizeMode.Fixed
        ConfigTab.TabIndex = 0
        ' 
        ' TabPage1
        ' 
        TabPage1.BackColor = Color.White
        TabPage1.Controls.Add(ChkNaoNotifBak)
        TabPage1.Controls.Add(ChkTocarSom)
        TabPage1.Controls.Add(ChkReabrirPrj)
        TabPage1.Controls.Add(CmbDelOldBaks)
        TabPage1.Controls.Add(Label4)
        TabPage1.Controls.Add(CmbBackup)
        TabPage1.Controls.Add(Label3)
        TabPage1.Controls.Add(ChkCheckHistIniciar)
        TabPage1.Controls.Add(ChkNaoAbrirDoc)
        TabPage1.Controls.Add(ChkAbrirTagHTML)
        TabPage1.Controls.Add(CmbIconePrg)
        TabPage1.Controls.Add(Label2)
        TabPage1.Controls.Add(ChkReabrir)
        TabPage1.Controls.Add(ChkWelcome)
        TabPage1.Location = New Point(4, 24)
        TabPage1.Name = "TabPage1"
        TabPage1.Size = New Size(546, 209)
        TabPage1.TabIndex = 0
        TabPage1.Text = "Geral"
        ' 
        ' ChkNaoNotifBak
        ' 
        ChkNaoNotifBak.AutoSize = True
        ChkNaoNotifBak.Location = New Point(8, 182)
        ChkNaoNotifBak.Name = "ChkNaoNotifBak"
        ChkNaoNotifBak.Size = New Size(298, 19)
        ChkNaoNotifBak.TabIndex = 14
        ChkNaoNotifBak.Text = "Não notificar sobre backups automáticos realizados"
        ChkNaoNotifBak.UseVisualStyleBackColor = True
        ' 
        ' ChkTocarSom
        ' 
        ChkTocarSom.AutoSize = True
        ChkTocarSom.Location = New Point(8, 157)
        ChkTocarSom.Name = "ChkTocarSom"
        ChkTocarSom.Size = New Size(275, 19)
        ChkTocarSom.TabIndex = 13
        ChkTocarSom.Text = "Tocar som de aviso para informações e updates"
        ChkTocarSom.UseVisualStyleBackColor = True
        ' 
        ' ChkReabrirPrj
        ' 
        ChkReabrirPrj.AutoSize = True
        ChkReabrirPrj.Location = New Point(8, 57)
        ChkReabrirPrj.Name = "ChkReabrirPrj"
        ChkReabrirPrj.Size = New Size(210, 19)
        ChkReabrirPrj.TabIndex = 12
        ChkReabrirPrj.Text = "Reabrir projeto previamente aberto"
        ChkReabrirPrj.UseVisualStyleBackColor = True
        ' 
        ' CmbDelOldBaks
        ' 
        CmbDelOldBaks.DropDownStyle = ComboBoxStyle.DropDownList
        CmbDelOldBaks.FormattingEnabled = True
        CmbDelOldBaks.Items.AddRange(New Object() {"Após 3 dias", "Após 5 dias", "Após 7 dias", "Após 10 dias", "Após 15 dias", "Após 30 dias", "Após 60 dias", "Após 90 dias", "Nunca remover"})
        CmbDelOldBaks.Location = New Point(330, 116)
        CmbDelOldBaks.Name = "CmbDelOldBaks"
        CmbDelOldBaks.Size = New Size(202, 23)
        CmbDelOldBaks.TabIndex = 11
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(330, 98)
        Label4.Name = "Label4"
        Label4.Size = New Size(143, 15)
        Label4.TabIndex = 10
        Label4.Text = "Remover backups antigos"
        ' 
        ' CmbBackup
        ' 
        CmbBackup.DropDownStyle = ComboBoxStyle.DropDownList
        CmbBackup.FormattingEnabled = True
        CmbBackup.Items.AddRange(New Object() {"Não fazer backup", "A cada 3 minutos", "A cada 5 minutos", "A cada 10 minutos", "A cada 15 minutos", "A cada 30 minutos"})
        CmbBackup.Location = New Point(330, 72)
        CmbBackup.Name = "CmbBackup"
        CmbBackup.Size = New Size(202, 23)
        CmbBackup.TabIndex = 9
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Location = New Point(330, 54)
        Label3.Name = "Label3"
        Label3.Size = New Size(140, 15)
        Label3.TabIndex = 8
        Label3.Text = "Fazer backup automático"
        ' 
        ' ChkCheckHistIniciar
        ' 
        ChkCheckHistIniciar.AutoSize = True
        ChkCheckHistIniciar.Location = New Point(8, 132)
        ChkCheckHistIniciar.Name = "ChkCheckHistIniciar"
        ChkCheckHistIniciar.Size = New Size(303, 19)
        ChkCheckHistIniciar.TabIndex = 7
        ChkCheckHistIniciar.Text = "Remover arquivos inexistentes do histórico ao iniciar"
        ChkCheckHistIniciar.UseVisualStyleBackColor = True
        ' 
        ' ChkNaoAbrirDoc
        ' 
        ChkNaoAbrirDoc.AutoSize = True
        ChkNaoAbrirDoc.Location = New Point(8, 82)
        ChkNaoAbrirDoc.Name = "ChkNaoAbrirDoc"
        ChkNaoAbrirDoc.Size = New Size(252, 19)
        ChkNaoAbrirDoc.TabIndex = 6
        ChkNaoAbrirDoc.Text = "Não abrir um novo documento por padrão"
        ChkNaoAbrirDoc.UseVisualStyleBackColor = True
        ' 
        ' ChkAbrirTagHTML
        ' 
        ChkAbrirTagHTML.AutoSize = True
        ChkAbrirTagHTML.Location = New Point(8, 107)
        ChkAbrirTagHTML.Name = "ChkAbrirTagHTML"
        ChkAbrirTagHTML.Size = New Size(261, 19)
        ChkAbrirTagHTML.TabIndex = 5
        ChkAbrirTagHTML.Text = "Auto-abrir tag HTML em novos documentos"
        ChkAbrirTagHTML.UseVisualStyleBackColor = True
        ' 
        ' CmbIconePrg
        ' 
        CmbIconePrg.DropDownStyle = ComboBoxStyle.DropDownList
        CmbIconePrg.FormattingEnabled = True
        CmbIconePrg.Items.AddRange(New Object() {"Somente na barra de tarefas", "Somente na área de notificação", "Em ambos (barra e notificações)"})
        CmbIconePrg.Location = New Point(330, 28)
        CmbIconePrg.Name = "CmbIconePrg"
        CmbIconePrg.Size = New Size(202, 23)
        CmbIconePrg.TabIndex = 4
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(330, 10)
        Label2.Name = "Label2"
        Label2.Size = New Size(140, 15)
        Label2.TabIndex = 1
        Label2.Text = "Exibir ícone do programa"
        ' 
        ' ChkReabrir
        ' 
        ChkReabrir.AutoSize = True
        ChkReabrir.Location = New Point(8, 32)
        ChkReabrir.Name = "ChkReabrir"
        ChkReabrir.Size = New Size(222, 19)
        ChkReabrir.TabIndex = 1
        ChkReabrir.Text = "Reabrir arquivos previamente abertos"
        ChkReabrir.UseVisualStyleBackColor = True
        ' 
        ' ChkWelcome
        ' 
        ChkWelcome.AutoSize = True
        ChkWelcome.Location = New Point(8, 7)
        ChkWelcome.Name = "ChkWelcome"
        ChkWelcome.Size = New Size(158, 19)
        ChkWelcome.TabIndex = 0
        ChkWelcome.Text = "Exibir tela de boas vindas"
        ChkWelcome.UseVisualStyleBackColor = True
        ' 
        ' TabPage2
        ' 
        TabPage2.BackColor = Color.White
        TabPage2.Controls.Add(BtnLimpaProcura)
        TabPage2.Controls.Add(ChkAbreFechaChars)
        TabPage2.Controls.Add(ChkImgAlt)
        TabPage2.Controls.Add(ChkLoadLazy)
        TabPage2.Controls.Add(CmbImgWidthHeight)
        TabPage2.Controls.Add(Label5)
        TabPage2.Controls.Add(ChkTagsFull)
        TabPage2.Controls.Add(ChkBreakLine)
        TabPage2.Controls.Add(ChkSempreF5)
        TabPage2.Controls.Add(CmbEspacosTab)
        TabPage2.Controls.Add(Label1)
        TabPage2.Controls.Add(ChkComandosMaiusculos)
        TabPage2.Location = New Point(4, 24)
        TabPage2.Name = "TabPage2"
        TabPage2.Size = New Size(546, 209)
        TabPage2.TabIndex = 1
        TabPage2.Text = "Editor"
        ' 
        ' BtnLimpaProcura
        ' 
        BtnLimpaProcura.Location = New Point(297, 121)
        BtnLimpaProcura.Name = "BtnLimpaProcura"
        BtnLimpaProcura.Size = New Size(181, 23)
        BtnLimpaProcura.TabIndex = 14
        BtnLimpaProcura.Text = "Limpar histórico de buscas"
        BtnLimpaProcura.UseVisualStyleBackColor = True
        ' 
        ' ChkAbreFechaChars
        ' 
        ChkAbreFechaChars.AutoSize = True
        ChkAbreFechaChars.Location = New Point(8, 32)
        ChkAbreFechaChars.Name = "ChkAbreFechaChars"
        ChkAbreFechaChars.Size = New Size(182, 19)
        ChkAbreFechaChars.TabIndex = 13
        ChkAbreFechaChars.Text = "Auto fechar caracteres: ( [ { "" '"
        ChkAbreFechaChars.UseVisualStyleBackColor = True
        ' 
        ' ChkImgAlt
        ' 
        ChkImgAlt.AutoSize = True
        ChkImgAlt.Location = New Point(8, 183)
        ChkImgAlt.Name = "ChkImgAlt"
        ChkImgAlt.Size = New Size(252, 19)
        ChkImgAlt.TabIndex = 12
        ChkImgAlt.Text = "IMG: gerar Alt pelo arquivo se não definido"
        ChkImgAlt.UseVisualStyleBackColor = True
        ' 
        ' ChkLoadLazy
        ' 
        ChkLoadLazy.AutoSize = True
        ChkLoadLazy.Location = New Point(8, 158)
        ChkLoadLazy.Name = "ChkLoadLazy"
        ChkLoadLazy.Size = New Size(243, 19)
        ChkLoadLazy.TabIndex = 11
        ChkLoadLazy.Text = "IMG: forçar Loading=lazy se não definido"
        ChkLoadLazy.UseVisualStyleBackColor = True
        ' 
        ' CmbImgWidthHeight
        ' 
        CmbImgWidthHeight.DropDownStyle = ComboBoxStyle.DropDownList
        CmbImgWidthHeight.FormattingEnabled = True
        CmbImgWidthHeight.Items.AddRange(New Object() {"Somente via style", "Somente via parâmetros", "Preencher style e parâmetros", "Não preencher"})
        CmbImgWidthHeight.Location = New Point(297, 78)
        CmbImgWidthHeight.Name = "CmbImgWidthHeight"
        CmbImgWidthHeight.Size = New Size(181, 23)
        CmbImgWidthHeight.TabIndex = 10
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Location = New Point(297, 60)
        Label5.Name = "Label5"
        Label5.Size = New Size(153, 15)
        Label5.TabIndex = 9
        Label5.Text = "Width e height em imagens"
        ' 
        ' ChkTagsFull
        ' 
        ChkTagsFull.AutoSize = True
        ChkTagsFull.Location = New Point(8, 57)
        ChkTagsFull.Name = "ChkTagsFull"
        ChkTagsFull.Size = New Size(176, 19)
        ChkTagsFull.TabIndex = 8
        ChkTagsFull.Text = "Sempre abrir tags completas"
        ChkTagsFull.UseVisualStyleBackColor = True
        ' 
        ' ChkBreakLine
        ' 
        ChkBreakLine.AutoSize = True
        ChkBreakLine.Location = New Point(8, 107)
        ChkBreakLine.Name = "ChkBreakLine"
        ChkBreakLine.Size = New Size(195, 19)
        ChkBreakLine.TabIndex = 7
        ChkBreakLine.Text = "Quebrar linhas nos documentos"
        ChkBreakLine.UseVisualStyleBackColor = True
        ' 
        ' ChkSempreF5
        ' 
        ChkSempreF5.AutoSize = True
        ChkSempreF5.Location = New Point(8, 82)
        ChkSempreF5.Name = "ChkSempreF5"
        ChkSempreF5.Size = New Size(272, 19)
        ChkSempreF5.TabIndex = 6
        ChkSempreF5.Text = "Exibir para selecionar caminho (evita F5 inicial)"
        ChkSempreF5.UseVisualStyleBackColor = True
        ' 
        ' CmbEspacosTab
        ' 
        CmbEspacosTab.DropDownStyle = ComboBoxStyle.DropDownList
        CmbEspacosTab.FormattingEnabled = True
        CmbEspacosTab.Items.AddRange(New Object() {"1 espaço", "2 espaços", "3 espaços", "4 espaços", "5 espaços", "6 espaços", "7 espaços", "8 espaços", "Usar tab real"})
        CmbEspacosTab.Location = New Point(297, 28)
        CmbEspacosTab.Name = "CmbEspacosTab"
        CmbEspacosTab.Size = New Size(120, 23)
        CmbEspacosTab.TabIndex = 5
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(297, 10)
        Label1.Name = "Label1"
        Label1.Size = New Size(118, 15)
        Label1.TabIndex = 4
        Label1.Text = "Espaços ao teclar Tab"
        ' 
        ' ChkComandosMaiusculos
        ' 
        ChkComandosMaiusculos.AutoSize = True
        ChkComandosMaiusculos.Location = New Point(8, 7)
        ChkComandosMaiusculos.Name = "ChkComandosMaiusculos"
        ChkComandosMaiusculos.Size = New Size(186, 19)
        ChkComandosMaiusculos.TabIndex = 3
        ChkComandosMaiusculos.Text = "Escrever as tags em maiúsculo"
        ChkComandosMaiusculos.UseVisualStyleBackColor = True
        ' 
        ' Config
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        Font = New Font("Segoe UI", 9.0F)
        ClientSize = New Size(562, 247)
        Controls.Add(ConfigTab)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MaximizeBox = False
        MinimizeBox = False
        Name = "Config"
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "Preferências"
        ConfigTab.ResumeLayout(False)
        TabPage1.ResumeLayout(False)
        TabPage1.PerformLayout()
        TabPage2.ResumeLayout(False)
        TabPage2.PerformLayout()
        ResumeLayout(False)
    End Sub

    Friend WithEvents ConfigTab As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents ChkWelcome As CheckBox
    Friend WithEvents ChkReabrir As CheckBox
    Friend WithEvents CmbIconePrg As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents CmbEspacosTab As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ChkComandosMaiusculos As CheckBox
    Friend WithEvents ChkSempreF5 As CheckBox
    Friend WithEvents ChkAbrirTagHTML As CheckBox
    Friend WithEvents ChkNaoAbrirDoc As CheckBox
    Friend WithEvents ChkCheckHistIniciar As CheckBox
    Friend WithEvents CmbBackup As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CmbDelOldBaks As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ChkReabrirPrj As CheckBox
    Friend WithEvents ChkBreakLine As CheckBox
    Friend WithEvents ChkTagsFull As CheckBox
    Friend WithEvents CmbImgWidthHeight As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ChkLoadLazy As CheckBox
    Friend WithEvents ChkImgAlt As CheckBox
    Friend WithEvents ChkTocarSom As CheckBox
    Friend WithEvents ChkNaoNotifBak As CheckBox
    Friend WithEvents ChkAbreFechaChars As CheckBox
    Friend WithEvents BtnLimpaProcura As Button
End Class
