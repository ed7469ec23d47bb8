<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Projetos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Projetos))
        GroupBox1 = New GroupBox()
        btnSelCSS = New Button()
        txtArqEstilos = New TextBox()
        Label4 = New Label()
        btnTestPreview = New Button()
        txtURLPrev = New TextBox()
        Label3 = New Label()
        btnSelPasta = New Button()
        txtPathPrinc = New TextBox()
        Label2 = New Label()
        btnRemover = New Button()
        btnAdicionar = New Button()
        Label1 = New Label()
        cmbProjeto = New ComboBox()
        GroupBox1.SuspendLayout()
        SuspendLayout()
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Controls.Add(btnSelCSS)
        GroupBox1.Controls.Add(txtArqEstilos)
        GroupBox1.Controls.Add(Label4)
        GroupBox1.Controls.Add(btnTestPreview)
        GroupBox1.Controls.Add(txtURLPrev)
        GroupBox1.Controls.Add(Label3)
        GroupBox1.Controls.Add(btnSelPasta)
        GroupBox1.Controls.Add(txtPathPrinc)
        GroupBox1.Controls.Add(Label2)
        GroupBox1.Controls.Add(btnRemover)
        GroupBox1.Controls.Add(btnAdicionar)
        GroupBox1.Controls.Add(Label1)
        GroupBox1.Controls.Add(cmbProjeto)
        GroupBox1.Location = New Point(2, -5)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(614, 241)
        GroupBox1.TabIndex = 0
        GroupBox1.TabStop = False
        ' 
        ' btnSelCSS
        ' 
        btnSelCSS.Location = New Point(511, 201)
        btnSelCSS.Name = "btnSelCSS"
        btnSelCSS.Size = New Size(92, 23)
        btnSelCSS.TabIndex = 8
        btnSelCSS.Text = "Selecionar"
        btnSelCSS.UseVisualStyleBackColor = True
        ' 
        ' txtArqEstilos
        ' 
        txtArqEstilos.BackColor = SystemColors.Window
        txtArqEstilos.Location = New Point(10, 201)
        txtArqEstilos.Name = "txtArqEstilos"
        txtArqEstilos.ReadOnly = True
        txtArqEstilos.Size = New Size(495, 23)
        txtArqEstilos.TabIndex = 7
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(8, 179)
        Label4.Name = "Label4"
        Label4.Size = New Size(181, 15)
        Label4.TabIndex = 11
        Label4.Text = "Arquivo de estilos principal (CSS)"
        ' 
        ' btnTestPreview
        ' 
        btnTestPreview.Location = New Point(511, 140)
        btnTestPreview.Name = "btnTestPreview"
        btnTestPreview.Size = New Size(92, 23)
        btnTestPreview.TabIndex = 6
        btnTestPreview.Text = "Testar"
        btnTestPreview.UseVisualStyleBackColor = True
        ' 
        ' txtURLPrev
        ' 
        txtURLPrev.Location = New Point(10, 140)
        txtURLPrev.Name = "txtURLPrev"
        txtURLPrev.Size = New Size(495, 23)
        txtURLPrev.TabIndex = 5
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Location = New Point(8, 118)
        Label3.Name = "Label3"
        Label3.Size = New Size(148, 15)
        Label3.TabIndex = 8
        Label3.Text = "Endereço de preview (URL)"
        ' 
        ' btnSelPasta
        ' 
        btnSelPasta.Location = New Point(511, 80)
        btnSelPasta.Name = "btnSelPasta"
        btnSelPasta.Size = New Size(92, 23)
        btnSelPasta.TabIndex = 4
        btnSelPasta.Text = "Selecionar"
        btnSelPasta.UseVisualStyleBackColor = True
        ' 
        ' txtPathPrinc
        ' 
        txtPathPrinc.BackColor = SystemColors.Window
        txtPathPrinc.Location = New Point(10, 80)
        txtPathPrinc.Name = "txtPathPrinc"
        txtPathPrinc.ReadOnly = True
        txtPathPrinc.Size = New Size(495, 23)
        txtPathPrinc.TabIndex = 3
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(8, 58)
        Label2.Name = "Label2"
        Label2.Size = New Size(84, 15)
        Label2.TabIndex = 4
        Label2.Text = "Pasta principal"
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
        Label1.Size = New Size(45, 15)
        Label1.TabIndex = 1
        Label1.Text = "Projeto"
        ' 
        ' cmbProjeto
        ' 
        cmbProjeto.FormattingEnabled = True
        cmbProjeto.Location = New Point(57, 19)
        cmbProjeto.Name = "cmbProjeto"
        cmbProjeto.Size = New Size(350, 23)
        cmbProjeto.Sorted = True
        cmbProjeto.TabIndex = 0
        ' 
        ' Projetos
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
        Name = "Projetos"
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "Projetos"
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        ResumeLayout(False)
    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnRemover As Button
    Friend WithEvents btnAdicionar As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbProjeto As ComboBox
    Friend WithEvents btnSelPasta As Button
    Friend WithEvents txtPathPrinc As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents btnTestPreview As Button
    Friend WithEvents txtURLPrev As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents btnSelCSS As Button
    Friend WithEvents txtArqEstilos As TextBox
    Friend WithEvents Label4 As Label
End Class
