<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CompImagens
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CompImagens))
        TableLayoutPanel1 = New TableLayoutPanel()
        GroupBox1 = New GroupBox()
        DestSize = New Label()
        Converte = New Button()
        Qualidade = New HScrollBar()
        lblQualidade = New Label()
        RadioJpg = New RadioButton()
        RadioPng = New RadioButton()
        RadioWebp = New RadioButton()
        Label1 = New Label()
        GroupBox2 = New GroupBox()
        OrigPath = New Label()
        OrigSize = New Label()
        BuscaArq = New Button()
        Imagem1 = New Microsoft.Web.WebView2.WinForms.WebView2()
        Imagem2 = New Microsoft.Web.WebView2.WinForms.WebView2()
        OpenFileDialog1 = New OpenFileDialog()
        SaveFileDialog1 = New SaveFileDialog()
        Salvar = New Button()
        TableLayoutPanel1.SuspendLayout()
        GroupBox1.SuspendLayout()
        GroupBox2.SuspendLayout()
        CType(Imagem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Imagem2, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.BackColor = SystemColors.Control
        TableLayoutPanel1.ColumnCount = 2
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel1.Controls.Add(GroupBox1, 1, 1)
        TableLayoutPanel1.Controls.Add(GroupBox2, 0, 1)
        TableLayoutPanel1.Controls.Add(Imagem1, 0, 0)
        TableLayoutPanel1.Controls.Add(Imagem2, 1, 0)
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Location = New Point(0, 0)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 2
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 132F))
        TableLayoutPanel1.Size = New Size(1129, 594)
        TableLayoutPanel1.TabIndex = 0
        ' 
        ' GroupBox1
        ' 
        GroupBox1.BackColor = SystemColors.Control
        GroupBox1.Controls.Add(Salvar)
        GroupBox1.Controls.Add(DestSize)
        GroupBox1.Controls.Add(Converte)
        GroupBox1.Controls.Add(Qualidade)
        GroupBox1.Controls.Add(lblQualidade)
        GroupBox1.Controls.Add(RadioJpg)
        GroupBox1.Controls.Add(RadioPng)
        GroupBox1.Controls.Add(RadioWebp)
        GroupBox1.Controls.Add(Label1)
        GroupBox1.Dock = DockStyle.Fill
        GroupBox1.Location = New Point(567, 465)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(559, 126)
        GroupBox1.TabIndex = 2
        GroupBox1.TabStop = False
        ' 
        ' DestSize
        ' 
        DestSize.Font = New Font("Segoe UI", 9F, FontStyle.Bold)
        DestSize.Location = New Point(179, 56)
        DestSize.Name = "DestSize"
        DestSize.Size = New Size(361, 21)
        DestSize.TabIndex = 15
        DestSize.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Converte
        ' 
        Converte.Location = New Point(358, 21)
        Converte.Name = "Converte"
        Converte.Size = New Size(88, 26)
        Converte.TabIndex = 14
        Converte.Text = "Visualizar"
        Converte.UseVisualStyleBackColor = True
        ' 
        ' Qualidade
        ' 
        Qualidade.LargeChange = 1
        Qualidade.Location = New Point(15, 90)
        Qualidade.Name = "Qualidade"
        Qualidade.Size = New Size(524, 20)
        Qualidade.TabIndex = 13
        ' 
        ' lblQualidade
        ' 
        lblQualidade.AutoSize = True
        lblQualidade.Location = New Point(11, 70)
        lblQualidade.Name = "lblQualidade"
        lblQualidade.Size = New Size(67, 15)
        lblQualidade.TabIndex = 12
        lblQualidade.Text = "Qualidade: "
        ' 
        ' RadioJpg
        ' 
        RadioJpg.AutoSize = True
        RadioJpg.Location = New Point(130, 39)
        RadioJpg.Name = "RadioJpg"
        RadioJpg.Size = New Size(44, 19)
        RadioJpg.TabIndex = 11
        RadioJpg.TabStop = True
        RadioJpg.Text = "JPG"
        RadioJpg.UseVisualStyleBackColor = True
        ' 
        ' RadioPng
        ' 
        RadioPng.AutoSize = True
        RadioPng.Location = New Point(75, 39)
        RadioPng.Name = "RadioPng"
        RadioPng.Size = New Size(49, 19)
        RadioPng.TabIndex = 10
        RadioPng.TabStop = True
        RadioPng.Text = "PNG"
        RadioPng.UseVisualStyleBackColor = True
        ' 
        ' RadioWebp
        ' 
        RadioWebp.AutoSize = True
        RadioWebp.Location = New Point(13, 39)
        RadioWebp.Name = "RadioWebp"
        RadioWebp.Size = New Size(56, 19)
        RadioWebp.TabIndex = 9
        RadioWebp.TabStop = True
        RadioWebp.Text = "WEBP"
        RadioWebp.UseVisualStyleBackColor = True
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(10, 21)
        Label1.Name = "Label1"
        Label1.Size = New Size(85, 15)
        Label1.TabIndex = 8
        Label1.Text = "Converter para"
        ' 
        ' GroupBox2
        ' 
        GroupBox2.BackColor = SystemColors.Control
        GroupBox2.Controls.Add(OrigPath)
        GroupBox2.Controls.Add(OrigSize)
        GroupBox2.Controls.Add(BuscaArq)
        GroupBox2.Dock = DockStyle.Fill
        GroupBox2.Location = New Point(3, 465)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New Size(558, 126)
        GroupBox2.TabIndex = 3
        GroupBox2.TabStop = False
        ' 
        ' OrigPath
        ' 
        OrigPath.Font = New Font("Segoe UI", 9F, FontStyle.Bold)
        OrigPath.Location = New Point(10, 65)
        OrigPath.Name = "OrigPath"
        OrigPath.Size = New Size(542, 17)
        OrigPath.TabIndex = 3
        ' 
        ' OrigSize
        ' 
        OrigSize.AutoSize = True
        OrigSize.Location = New Point(10, 87)
        OrigSize.Name = "OrigSize"
        OrigSize.Size = New Size(0, 15)
        OrigSize.TabIndex = 2
        ' 
        ' BuscaArq
        ' 
        BuscaArq.Location = New Point(9, 19)
        BuscaArq.Name = "BuscaArq"
        BuscaArq.Size = New Size(88, 26)
        BuscaArq.TabIndex = 1
        BuscaArq.Text = "Selecionar"
        BuscaArq.UseVisualStyleBackColor = True
        ' 
        ' Imagem1
        ' 
        Imagem1.AllowExternalDrop = True
        Imagem1.BackColor = Color.White
        Imagem1.CreationProperties = Nothing
        Imagem1.DefaultBackgroundColor = Color.White
        Imagem1.Dock = DockStyle.Fill
        Imagem1.Enabled = False
        Imagem1.Location = New Point(3, 3)
        Imagem1.Name = "Imagem1"
        Imagem1.Size = New Size(558, 456)
        Imagem1.TabIndex = 4
        Imagem1.ZoomFactor = 1R
        ' 
        ' Imagem2
        ' 
        Imagem2.AllowExternalDrop = True
        Imagem2.BackColor = Color.White
        Imagem2.CreationProperties = Nothing
        Imagem2.DefaultBackgroundColor = Color.White
        Imagem2.Dock = DockStyle.Fill
        Imagem2.Enabled = False
        Imagem2.Location = New Point(567, 3)
        Imagem2.Name = "Imagem2"
        Imagem2.Size = New Size(559, 456)
        Imagem2.TabIndex = 5
        Imagem2.ZoomFactor = 1R
        ' 
        ' OpenFileDialog1
        ' 
        OpenFileDialog1.FileName = "OpenFileDialog1"
        ' 
        ' Salvar
        ' 
        Salvar.Location = New Point(452, 21)
        Salvar.Name = "Salvar"
        Salvar.Size = New Size(88, 26)
        Salvar.TabIndex = 16
        Salvar.Text = "Salvar"
        Salvar.UseVisualStyleBackColor = True
        ' 
        ' CompImagens
        ' 
        AcceptButton = Converte
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1129, 594)
        Controls.Add(TableLayoutPanel1)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MinimizeBox = False
        MinimumSize = New Size(1145, 500)
        Name = "CompImagens"
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "Comparador de Imagens"
        TableLayoutPanel1.ResumeLayout(False)
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        CType(Imagem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Imagem2, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents RadioJpg As RadioButton
    Friend WithEvents RadioPng As RadioButton
    Friend WithEvents RadioWebp As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents Qualidade As HScrollBar
    Friend WithEvents lblQualidade As Label
    Friend WithEvents Converte As Button
    Friend WithEvents BuscaArq As Button
    Friend WithEvents Imagem1 As Microsoft.Web.WebView2.WinForms.WebView2
    Friend WithEvents Imagem2 As Microsoft.Web.WebView2.WinForms.WebView2
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents DestSize As Label
    Friend WithEvents OrigPath As Label
    Friend WithEvents OrigSize As Label
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Salvar As Button
End Class
