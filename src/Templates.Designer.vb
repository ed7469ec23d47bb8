<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Templates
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Templates))
        GroupBox1 = New GroupBox()
        BtnRecuo = New Button()
        PosiCursor = New Button()
        txtTexto = New TextBox()
        btnRemover = New Button()
        btnAdicionar = New Button()
        Label1 = New Label()
        cmbTemplate = New ComboBox()
        GroupBox1.SuspendLayout()
        SuspendLayout()
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Controls.Add(BtnRecuo)
        GroupBox1.Controls.Add(PosiCursor)
        GroupBox1.Controls.Add(txtTexto)
        GroupBox1.Controls.Add(btnRemover)
        GroupBox1.Controls.Add(btnAdicionar)
        GroupBox1.Controls.Add(Label1)
        GroupBox1.Controls.Add(cmbTemplate)
        GroupBox1.Location = New Point(2, -5)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(614, 241)
        GroupBox1.TabIndex = 1
        GroupBox1.TabStop = False
        ' 
        ' BtnRecuo
        ' 
        BtnRecuo.Location = New Point(511, 83)
        BtnRecuo.Name = "BtnRecuo"
        BtnRecuo.Size = New Size(92, 23)
        BtnRecuo.TabIndex = 5
        BtnRecuo.Text = "Recuo"
        BtnRecuo.UseVisualStyleBackColor = True
        ' 
        ' PosiCursor
        ' 
        PosiCursor.Location = New Point(511, 54)
        PosiCursor.Name = "PosiCursor"
        PosiCursor.Size = New Size(92, 23)
        PosiCursor.TabIndex = 4
        PosiCursor.Text = "Cursor"
        PosiCursor.UseVisualStyleBackColor = True
        ' 
        ' txtTexto
        ' 
        txtTexto.AcceptsReturn = True
        txtTexto.BorderStyle = BorderStyle.FixedSingle
        txtTexto.Location = New Point(10, 54)
        txtTexto.MaxLength = 2048
        txtTexto.Multiline = True
        txtTexto.Name = "txtTexto"
        txtTexto.ScrollBars = ScrollBars.Both
        txtTexto.Size = New Size(495, 176)
        txtTexto.TabIndex = 3
        txtTexto.WordWrap = False
        ' 
        ' btnRemover
        ' 
        btnRemover.Location = New Point(511, 19)
        btnRemover.Name = "btnRemover"
        btnRemover.Size = New Size(92, 23)
        btnRemover.TabIndex = 2
        btnRemover.Text = "Remover"
        btnRemover.UseVisualStyleBackColor = True
        ' 
        ' btnAdicionar
        ' 
        btnAdicionar.Location = New Point(413, 19)
        btnAdicionar.Name = "btnAdicionar"
        btnAdicionar.Size = New Size(92, 23)
        btnAdicionar.TabIndex = 1
        btnAdicionar.Text = "Salvar"
        btnAdicionar.UseVisualStyleBackColor = True
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(6, 22)
        Label1.Name = "Label1"
        Label1.Size = New Size(55, 15)
        Label1.TabIndex = 1
        Label1.Text = "Template"
        ' 
        ' cmbTemplate
        ' 
        cmbTemplate.FormattingEnabled = True
        cmbTemplate.Location = New Point(67, 19)
        cmbTemplate.Name = "cmbTemplate"
        cmbTemplate.Size = New Size(340, 23)
        cmbTemplate.Sorted = True
        cmbTemplate.TabIndex = 0
        ' 
        ' Templates
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        Font = New Font("Segoe UI", 9.0F)
        ClientSize = New Size(617, 237)
        Controls.Add(GroupBox1)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MaximizeBox = False
        MinimizeBox = False
        Name = "Templates"
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "Templates"
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        ResumeLayout(False)
    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnRemover As Button
    Friend WithEvents btnAdicionar As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbTemplate As ComboBox
    Friend WithEvents txtTexto As TextBox
    Friend WithEvents PosiCursor As Button
    Friend WithEvents BtnRecuo As Button
End Class
