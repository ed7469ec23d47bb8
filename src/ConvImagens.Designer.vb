<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConvImagens
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConvImagens))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ChkRelatorio = New System.Windows.Forms.CheckBox()
        Me.ImagemCaminho = New System.Windows.Forms.ListBox()
        Me.Conclui = New System.Windows.Forms.Button()
        Me.ChkExcluir = New System.Windows.Forms.CheckBox()
        Me.Qualidade = New System.Windows.Forms.HScrollBar()
        Me.lblQualidade = New System.Windows.Forms.Label()
        Me.RadioJpg = New System.Windows.Forms.RadioButton()
        Me.RadioPng = New System.Windows.Forms.RadioButton()
        Me.RadioWebp = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BuscaArq = New System.Windows.Forms.Button()
        Me.Progresso = New System.Windows.Forms.ProgressBar()
        Me.TextRelatorio = New System.Windows.Forms.RichTextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChkRelatorio)
        Me.GroupBox1.Controls.Add(Me.ImagemCaminho)
        Me.GroupBox1.Controls.Add(Me.Conclui)
        Me.GroupBox1.Controls.Add(Me.ChkExcluir)
        Me.GroupBox1.Controls.Add(Me.Qualidade)
        Me.GroupBox1.Controls.Add(Me.lblQualidade)
        Me.GroupBox1.Controls.Add(Me.RadioJpg)
        Me.GroupBox1.Controls.Add(Me.RadioPng)
        Me.GroupBox1.Controls.Add(Me.RadioWebp)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.BuscaArq)
        Me.GroupBox1.Controls.Add(Me.Progresso)
        Me.GroupBox1.Controls.Add(Me.TextRelatorio)
        Me.GroupBox1.Location = New System.Drawing.Point(1, -7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(549, 256)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'ChkRelatorio
        '
        Me.ChkRelatorio.AutoSize = True
        Me.ChkRelatorio.Location = New System.Drawing.Point(281, 175)
        Me.ChkRelatorio.Name = "ChkRelatorio"
        Me.ChkRelatorio.Size = New System.Drawing.Size(164, 19)
        Me.ChkRelatorio.TabIndex = 1
        Me.ChkRelatorio.Text = "Exibir relatório ao concluir"
        Me.ChkRelatorio.UseVisualStyleBackColor = True
        '
        'ImagemCaminho
        '
        Me.ImagemCaminho.FormattingEnabled = True
        Me.ImagemCaminho.Location = New System.Drawing.Point(12, 21)
        Me.ImagemCaminho.Name = "ImagemCaminho"
        Me.ImagemCaminho.Size = New System.Drawing.Size(431, 49)
        Me.ImagemCaminho.TabIndex = 13
        '
        'Conclui
        '
        Me.Conclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Conclui.Location = New System.Drawing.Point(232, 212)
        Me.Conclui.Name = "Conclui"
        Me.Conclui.Size = New System.Drawing.Size(87, 32)
        Me.Conclui.TabIndex = 12
        Me.Conclui.TabStop = False
        Me.Conclui.Text = "Concluir"
        Me.Conclui.UseVisualStyleBackColor = True
        '
        'ChkExcluir
        '
        Me.ChkExcluir.AutoSize = True
        Me.ChkExcluir.Location = New System.Drawing.Point(14, 175)
        Me.ChkExcluir.Name = "ChkExcluir"
        Me.ChkExcluir.Size = New System.Drawing.Size(241, 19)
        Me.ChkExcluir.TabIndex = 11
        Me.ChkExcluir.Text = "Excluir a imagem original após converter"
        Me.ChkExcluir.UseVisualStyleBackColor = True
        '
        'Qualidade
        '
        Me.Qualidade.LargeChange = 1
        Me.Qualidade.Location = New System.Drawing.Point(14, 143)
        Me.Qualidade.Name = "Qualidade"
        Me.Qualidade.Size = New System.Drawing.Size(524, 20)
        Me.Qualidade.TabIndex = 10
        '
        'lblQualidade
        '
        Me.lblQualidade.AutoSize = True
        Me.lblQualidade.Location = New System.Drawing.Point(10, 123)
        Me.lblQualidade.Name = "lblQualidade"
        Me.lblQualidade.Size = New System.Drawing.Size(67, 15)
        Me.lblQualidade.TabIndex = 9
        Me.lblQualidade.Text = "Qualidade: "
        '
        'RadioJpg
        '
        Me.RadioJpg.AutoSize = True
        Me.RadioJpg.Location = New System.Drawing.Point(129, 96)
        Me.RadioJpg.Name = "RadioJpg"
        Me.RadioJpg.Size = New System.Drawing.Size(44, 19)
        Me.RadioJpg.TabIndex = 7
        Me.RadioJpg.TabStop = True
        Me.RadioJpg.Text = "JPG"
        Me.RadioJpg.UseVisualStyleBackColor = True
        '
        'RadioPng
        '
        Me.RadioPng.AutoSize = True
        Me.RadioPng.Location = New System.Drawing.Point(74, 96)
        Me.RadioPng.Name = "RadioPng"
        Me.RadioPng.Size = New System.Drawing.Size(49, 19)
        Me.RadioPng.TabIndex = 6
        Me.RadioPng.TabStop = True
        Me.RadioPng.Text = "PNG"
        Me.RadioPng.UseVisualStyleBackColor = True
        '
        'RadioWebp
        '
        Me.RadioWebp.AutoSize = True
        Me.RadioWebp.Location = New System.Drawing.Point(12, 96)
        Me.RadioWebp.Name = "RadioWebp"
        Me.RadioWebp.Size = New System.Drawing.Size(56, 19)
        Me.RadioWebp.TabIndex = 5
        Me.RadioWebp.TabStop = True
        Me.RadioWebp.Text = "WEBP"
        Me.RadioWebp.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Converter para"
        '
        'BuscaArq
        '
        Me.BuscaArq.Location = New System.Drawing.Point(450, 32)
        Me.BuscaArq.Name = "BuscaArq"
        Me.BuscaArq.Size = New System.Drawing.Size(88, 26)
        Me.BuscaArq.TabIndex = 0
        Me.BuscaArq.Text = "Selecionar"
        Me.BuscaArq.UseVisualStyleBackColor = True
        '
        'Progresso
        '
        Me.Progresso.Location = New System.Drawing.Point(12, 216)
        Me.Progresso.Maximum = 1
        Me.Progresso.Name = "Progresso"
        Me.Progresso.Size = New System.Drawing.Size(526, 23)
        Me.Progresso.TabIndex = 14
        Me.Progresso.Visible = False
        '
        'TextRelatorio
        '
        Me.TextRelatorio.Location = New System.Drawing.Point(325, 200)
        Me.TextRelatorio.Name = "TextRelatorio"
        Me.TextRelatorio.ReadOnly = True
        Me.TextRelatorio.ShortcutsEnabled = False
        Me.TextRelatorio.Size = New System.Drawing.Size(213, 45)
        Me.TextRelatorio.TabIndex = 1
        Me.TextRelatorio.Text = ""
        Me.TextRelatorio.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ConvImagens
        '
        Me.AcceptButton = Me.Conclui
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(552, 250)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConvImagens"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Conversor de imagens"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents BuscaArq As Button
    Friend WithEvents RadioPng As RadioButton
    Friend WithEvents RadioWebp As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents RadioJpg As RadioButton
    Friend WithEvents Qualidade As HScrollBar
    Friend WithEvents lblQualidade As Label
    Friend WithEvents ChkExcluir As CheckBox
    Friend WithEvents Conclui As Button
    Friend WithEvents ImagemCaminho As ListBox
    Friend WithEvents ChkRelatorio As CheckBox
    Friend WithEvents TextRelatorio As RichTextBox
    Friend WithEvents Progresso As ProgressBar
End Class
