<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Comandos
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Comandos))
        Me.Atributos = New System.Windows.Forms.ListBox()
        Me.Painel1 = New System.Windows.Forms.GroupBox()
        Me.Abas = New System.Windows.Forms.TabControl()
        Me.AbaArquivo = New System.Windows.Forms.TabPage()
        Me.BuscaArq = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ArqCaminho = New System.Windows.Forms.TextBox()
        Me.AbaImagem = New System.Windows.Forms.TabPage()
        Me.ShrtConvImg = New System.Windows.Forms.Button()
        Me.BuscaImg = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ImagemCaminho = New System.Windows.Forms.TextBox()
        Me.AbaURL = New System.Windows.Forms.TabPage()
        Me.uPorta = New System.Windows.Forms.MaskedTextBox()
        Me.uCaminho = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.uSenha = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.uUsuario = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.uServidor = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.uProtocolo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.AbaEmail = New System.Windows.Forms.TabPage()
        Me.eCorpo = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.eAssunto = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.eEmail = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.gEstilos = New System.Windows.Forms.DataGridView()
        Me.gEventos = New System.Windows.Forms.DataGridView()
        Me.pDescricao = New System.Windows.Forms.GroupBox()
        Me.dFun = New System.Windows.Forms.Label()
        Me.dCom = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dTexto = New System.Windows.Forms.Label()
        Me.dTag = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pTitulo = New System.Windows.Forms.Label()
        Me.Conclui = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Saida = New System.Windows.Forms.Label()
        Me.Cancela = New System.Windows.Forms.Button()
        Me.Ajuda = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.butEventos = New System.Windows.Forms.Button()
        Me.butEstilos = New System.Windows.Forms.Button()
        Me.ShrtCompImg = New System.Windows.Forms.Button()
        Me.Painel1.SuspendLayout()
        Me.Abas.SuspendLayout()
        Me.AbaArquivo.SuspendLayout()
        Me.AbaImagem.SuspendLayout()
        Me.AbaURL.SuspendLayout()
        Me.AbaEmail.SuspendLayout()
        CType(Me.gEstilos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pDescricao.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Atributos
        '
        Me.Atributos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Atributos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Atributos.FormattingEnabled = True
        Me.Atributos.Location = New System.Drawing.Point(3, 1)
        Me.Atributos.Margin = New System.Windows.Forms.Padding(10)
        Me.Atributos.Name = "Atributos"
        Me.Atributos.Size = New System.Drawing.Size(164, 242)
        Me.Atributos.TabIndex = 0
        Me.Atributos.TabStop = False
        '
        'Painel1
        '
        Me.Painel1.Controls.Add(Me.Abas)
        Me.Painel1.Controls.Add(Me.gEstilos)
        Me.Painel1.Controls.Add(Me.gEventos)
        Me.Painel1.Controls.Add(Me.pDescricao)
        Me.Painel1.Controls.Add(Me.pTitulo)
        Me.Painel1.Location = New System.Drawing.Point(171, -5)
        Me.Painel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Painel1.Name = "Painel1"
        Me.Painel1.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Painel1.Size = New System.Drawing.Size(479, 248)
        Me.Painel1.TabIndex = 1
        Me.Painel1.TabStop = False
        '
        'Abas
        '
        Me.Abas.Controls.Add(Me.AbaArquivo)
        Me.Abas.Controls.Add(Me.AbaImagem)
        Me.Abas.Controls.Add(Me.AbaURL)
        Me.Abas.Controls.Add(Me.AbaEmail)
        Me.Abas.Location = New System.Drawing.Point(11, 82)
        Me.Abas.Name = "Abas"
        Me.Abas.SelectedIndex = 0
        Me.Abas.Size = New System.Drawing.Size(458, 152)
        Me.Abas.TabIndex = 9
        Me.Abas.TabStop = False
        Me.Abas.Visible = False
        '
        'AbaArquivo
        '
        Me.AbaArquivo.Controls.Add(Me.BuscaArq)
        Me.AbaArquivo.Controls.Add(Me.Label5)
        Me.AbaArquivo.Controls.Add(Me.ArqCaminho)
        Me.AbaArquivo.Location = New System.Drawing.Point(4, 24)
        Me.AbaArquivo.Name = "AbaArquivo"
        Me.AbaArquivo.Padding = New System.Windows.Forms.Padding(3)
        Me.AbaArquivo.Size = New System.Drawing.Size(450, 124)
        Me.AbaArquivo.TabIndex = 0
        Me.AbaArquivo.Text = "Arquivo"
        Me.AbaArquivo.ToolTipText = "F1"
        Me.AbaArquivo.UseVisualStyleBackColor = True
        '
        'BuscaArq
        '
        Me.BuscaArq.Location = New System.Drawing.Point(353, 58)
        Me.BuscaArq.Name = "BuscaArq"
        Me.BuscaArq.Size = New System.Drawing.Size(88, 26)
        Me.BuscaArq.TabIndex = 1
        Me.BuscaArq.Text = "Selecionar"
        Me.BuscaArq.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Caminho do arquivo"
        '
        'ArqCaminho
        '
        Me.ArqCaminho.BackColor = System.Drawing.Color.White
        Me.ArqCaminho.Location = New System.Drawing.Point(8, 31)
        Me.ArqCaminho.Name = "ArqCaminho"
        Me.ArqCaminho.ReadOnly = True
        Me.ArqCaminho.Size = New System.Drawing.Size(433, 21)
        Me.ArqCaminho.TabIndex = 0
        Me.ArqCaminho.TabStop = False
        Me.ArqCaminho.WordWrap = False
        '
        'AbaImagem
        '
        Me.AbaImagem.Controls.Add(Me.ShrtCompImg)
        Me.AbaImagem.Controls.Add(Me.ShrtConvImg)
        Me.AbaImagem.Controls.Add(Me.BuscaImg)
        Me.AbaImagem.Controls.Add(Me.Label6)
        Me.AbaImagem.Controls.Add(Me.ImagemCaminho)
        Me.AbaImagem.Location = New System.Drawing.Point(4, 24)
        Me.AbaImagem.Name = "AbaImagem"
        Me.AbaImagem.Padding = New System.Windows.Forms.Padding(3)
        Me.AbaImagem.Size = New System.Drawing.Size(450, 124)
        Me.AbaImagem.TabIndex = 3
        Me.AbaImagem.Text = "Imagem"
        Me.AbaImagem.UseVisualStyleBackColor = True
        '
        'ShrtConvImg
        '
        Me.ShrtConvImg.Location = New System.Drawing.Point(8, 90)
        Me.ShrtConvImg.Name = "ShrtConvImg"
        Me.ShrtConvImg.Size = New System.Drawing.Size(95, 26)
        Me.ShrtConvImg.TabIndex = 5
        Me.ShrtConvImg.Text = "Conversor"
        Me.ShrtConvImg.UseVisualStyleBackColor = True
        '
        'BuscaImg
        '
        Me.BuscaImg.Location = New System.Drawing.Point(353, 58)
        Me.BuscaImg.Name = "BuscaImg"
        Me.BuscaImg.Size = New System.Drawing.Size(88, 26)
        Me.BuscaImg.TabIndex = 2
        Me.BuscaImg.Text = "Selecionar"
        Me.BuscaImg.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(123, 15)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Caminho da imagem"
        '
        'ImagemCaminho
        '
        Me.ImagemCaminho.BackColor = System.Drawing.Color.White
        Me.ImagemCaminho.Location = New System.Drawing.Point(8, 31)
        Me.ImagemCaminho.Name = "ImagemCaminho"
        Me.ImagemCaminho.ReadOnly = True
        Me.ImagemCaminho.Size = New System.Drawing.Size(433, 21)
        Me.ImagemCaminho.TabIndex = 3
        Me.ImagemCaminho.TabStop = False
        Me.ImagemCaminho.WordWrap = False
        '
        'AbaURL
        '
        Me.AbaURL.Controls.Add(Me.uPorta)
        Me.AbaURL.Controls.Add(Me.uCaminho)
        Me.AbaURL.Controls.Add(Me.Label12)
        Me.AbaURL.Controls.Add(Me.uSenha)
        Me.AbaURL.Controls.Add(Me.Label11)
        Me.AbaURL.Controls.Add(Me.uUsuario)
        Me.AbaURL.Controls.Add(Me.Label10)
        Me.AbaURL.Controls.Add(Me.Label9)
        Me.AbaURL.Controls.Add(Me.uServidor)
        Me.AbaURL.Controls.Add(Me.Label8)
        Me.AbaURL.Controls.Add(Me.uProtocolo)
        Me.AbaURL.Controls.Add(Me.Label7)
        Me.AbaURL.Location = New System.Drawing.Point(4, 24)
        Me.AbaURL.Name = "AbaURL"
        Me.AbaURL.Padding = New System.Windows.Forms.Padding(3)
        Me.AbaURL.Size = New System.Drawing.Size(450, 124)
        Me.AbaURL.TabIndex = 1
        Me.AbaURL.Text = "URL"
        Me.AbaURL.UseVisualStyleBackColor = True
        '
        'uPorta
        '
        Me.uPorta.AsciiOnly = True
        Me.uPorta.Location = New System.Drawing.Point(384, 32)
        Me.uPorta.Mask = "00000"
        Me.uPorta.Name = "uPorta"
        Me.uPorta.Size = New System.Drawing.Size(57, 21)
        Me.uPorta.TabIndex = 5
        Me.uPorta.ValidatingType = GetType(Integer)
        '
        'uCaminho
        '
        Me.uCaminho.Location = New System.Drawing.Point(202, 86)
        Me.uCaminho.MaxLength = 200
        Me.uCaminho.Name = "uCaminho"
        Me.uCaminho.Size = New System.Drawing.Size(239, 21)
        Me.uCaminho.TabIndex = 8
        Me.uCaminho.WordWrap = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(199, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 15)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Caminho"
        '
        'uSenha
        '
        Me.uSenha.Location = New System.Drawing.Point(106, 86)
        Me.uSenha.MaxLength = 50
        Me.uSenha.Name = "uSenha"
        Me.uSenha.Size = New System.Drawing.Size(81, 21)
        Me.uSenha.TabIndex = 7
        Me.uSenha.WordWrap = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(103, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 15)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Senha"
        '
        'uUsuario
        '
        Me.uUsuario.Location = New System.Drawing.Point(9, 86)
        Me.uUsuario.MaxLength = 50
        Me.uUsuario.Name = "uUsuario"
        Me.uUsuario.Size = New System.Drawing.Size(81, 21)
        Me.uUsuario.TabIndex = 6
        Me.uUsuario.WordWrap = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 15)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Usuário"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(381, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 15)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Porta"
        '
        'uServidor
        '
        Me.uServidor.Location = New System.Drawing.Point(91, 32)
        Me.uServidor.MaxLength = 200
        Me.uServidor.Name = "uServidor"
        Me.uServidor.Size = New System.Drawing.Size(282, 21)
        Me.uServidor.TabIndex = 4
        Me.uServidor.WordWrap = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(88, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 15)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Servidor"
        '
        'uProtocolo
        '
        Me.uProtocolo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.uProtocolo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.uProtocolo.Items.AddRange(New Object() {"https://", "http://", "ftp://", "tel:"})
        Me.uProtocolo.Location = New System.Drawing.Point(8, 31)
        Me.uProtocolo.MaxLength = 10
        Me.uProtocolo.Name = "uProtocolo"
        Me.uProtocolo.Size = New System.Drawing.Size(71, 23)
        Me.uProtocolo.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 15)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Protocolo"
        '
        'AbaEmail
        '
        Me.AbaEmail.Controls.Add(Me.eCorpo)
        Me.AbaEmail.Controls.Add(Me.Label14)
        Me.AbaEmail.Controls.Add(Me.eAssunto)
        Me.AbaEmail.Controls.Add(Me.Label13)
        Me.AbaEmail.Controls.Add(Me.eEmail)
        Me.AbaEmail.Controls.Add(Me.Label15)
        Me.AbaEmail.Location = New System.Drawing.Point(4, 24)
        Me.AbaEmail.Name = "AbaEmail"
        Me.AbaEmail.Padding = New System.Windows.Forms.Padding(3)
        Me.AbaEmail.Size = New System.Drawing.Size(450, 124)
        Me.AbaEmail.TabIndex = 2
        Me.AbaEmail.Text = "E-mail"
        Me.AbaEmail.UseVisualStyleBackColor = True
        '
        'eCorpo
        '
        Me.eCorpo.Location = New System.Drawing.Point(62, 95)
        Me.eCorpo.MaxLength = 100
        Me.eCorpo.Name = "eCorpo"
        Me.eCorpo.Size = New System.Drawing.Size(379, 21)
        Me.eCorpo.TabIndex = 11
        Me.eCorpo.WordWrap = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 96)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 15)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Corpo"
        '
        'eAssunto
        '
        Me.eAssunto.Location = New System.Drawing.Point(62, 51)
        Me.eAssunto.MaxLength = 100
        Me.eAssunto.Name = "eAssunto"
        Me.eAssunto.Size = New System.Drawing.Size(379, 21)
        Me.eAssunto.TabIndex = 10
        Me.eAssunto.WordWrap = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 15)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Assunto"
        '
        'eEmail
        '
        Me.eEmail.Location = New System.Drawing.Point(62, 9)
        Me.eEmail.MaxLength = 100
        Me.eEmail.Name = "eEmail"
        Me.eEmail.Size = New System.Drawing.Size(379, 21)
        Me.eEmail.TabIndex = 9
        Me.eEmail.WordWrap = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 15)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "E-mail"
        '
        'gEstilos
        '
        Me.gEstilos.AllowUserToDeleteRows = False
        Me.gEstilos.AllowUserToResizeColumns = False
        Me.gEstilos.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.gEstilos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.gEstilos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gEstilos.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.gEstilos.BackgroundColor = System.Drawing.SystemColors.Control
        Me.gEstilos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gEstilos.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.gEstilos.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.gEstilos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gEstilos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.gEstilos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gEstilos.DefaultCellStyle = DataGridViewCellStyle5
        Me.gEstilos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.gEstilos.Location = New System.Drawing.Point(164, 18)
        Me.gEstilos.Name = "gEstilos"
        Me.gEstilos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.gEstilos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gEstilos.ShowCellErrors = False
        Me.gEstilos.ShowCellToolTips = False
        Me.gEstilos.ShowRowErrors = False
        Me.gEstilos.Size = New System.Drawing.Size(150, 51)
        Me.gEstilos.TabIndex = 8
        '
        'gEventos
        '
        Me.gEventos.AllowUserToDeleteRows = False
        Me.gEventos.AllowUserToResizeColumns = False
        Me.gEventos.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.gEventos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.gEventos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gEventos.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.gEventos.BackgroundColor = System.Drawing.SystemColors.Control
        Me.gEventos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gEventos.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.gEventos.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.gEventos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gEventos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.gEventos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gEventos.DefaultCellStyle = DataGridViewCellStyle2
        Me.gEventos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.gEventos.Location = New System.Drawing.Point(320, 18)
        Me.gEventos.Name = "gEventos"
        Me.gEventos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.gEventos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gEventos.ShowCellErrors = False
        Me.gEventos.ShowCellToolTips = False
        Me.gEventos.ShowRowErrors = False
        Me.gEventos.Size = New System.Drawing.Size(146, 51)
        Me.gEventos.TabIndex = 6
        '
        'pDescricao
        '
        Me.pDescricao.Controls.Add(Me.dFun)
        Me.pDescricao.Controls.Add(Me.dCom)
        Me.pDescricao.Controls.Add(Me.Label3)
        Me.pDescricao.Controls.Add(Me.Label4)
        Me.pDescricao.Controls.Add(Me.dTexto)
        Me.pDescricao.Controls.Add(Me.dTag)
        Me.pDescricao.Controls.Add(Me.Label2)
        Me.pDescricao.Controls.Add(Me.Label1)
        Me.pDescricao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.pDescricao.ForeColor = System.Drawing.Color.Gray
        Me.pDescricao.Location = New System.Drawing.Point(11, 129)
        Me.pDescricao.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pDescricao.Name = "pDescricao"
        Me.pDescricao.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pDescricao.Size = New System.Drawing.Size(455, 105)
        Me.pDescricao.TabIndex = 3
        Me.pDescricao.TabStop = False
        Me.pDescricao.Text = " Descrição "
        '
        'dFun
        '
        Me.dFun.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dFun.ForeColor = System.Drawing.Color.Black
        Me.dFun.Location = New System.Drawing.Point(79, 40)
        Me.dFun.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.dFun.Name = "dFun"
        Me.dFun.Size = New System.Drawing.Size(366, 15)
        Me.dFun.TabIndex = 7
        '
        'dCom
        '
        Me.dCom.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dCom.ForeColor = System.Drawing.Color.Black
        Me.dCom.Location = New System.Drawing.Point(79, 21)
        Me.dCom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.dCom.Name = "dCom"
        Me.dCom.Size = New System.Drawing.Size(366, 15)
        Me.dCom.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(9, 78)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Descrição"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(9, 59)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Parâmetro"
        '
        'dTexto
        '
        Me.dTexto.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dTexto.ForeColor = System.Drawing.Color.Black
        Me.dTexto.Location = New System.Drawing.Point(79, 78)
        Me.dTexto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.dTexto.Name = "dTexto"
        Me.dTexto.Size = New System.Drawing.Size(366, 15)
        Me.dTexto.TabIndex = 3
        '
        'dTag
        '
        Me.dTag.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dTag.ForeColor = System.Drawing.Color.Black
        Me.dTag.Location = New System.Drawing.Point(79, 59)
        Me.dTag.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.dTag.Name = "dTag"
        Me.dTag.Size = New System.Drawing.Size(366, 15)
        Me.dTag.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(9, 40)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Função"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Comando"
        '
        'pTitulo
        '
        Me.pTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.pTitulo.Location = New System.Drawing.Point(10, 18)
        Me.pTitulo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.pTitulo.Name = "pTitulo"
        Me.pTitulo.Size = New System.Drawing.Size(460, 24)
        Me.pTitulo.TabIndex = 0
        Me.pTitulo.Text = "Titulo"
        '
        'Conclui
        '
        Me.Conclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Conclui.Location = New System.Drawing.Point(557, 334)
        Me.Conclui.Name = "Conclui"
        Me.Conclui.Size = New System.Drawing.Size(87, 32)
        Me.Conclui.TabIndex = 4
        Me.Conclui.TabStop = False
        Me.Conclui.Text = "Concluir"
        Me.Conclui.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Saida)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 241)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(647, 86)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Saida
        '
        Me.Saida.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.Saida.Location = New System.Drawing.Point(6, 8)
        Me.Saida.Name = "Saida"
        Me.Saida.Size = New System.Drawing.Size(635, 73)
        Me.Saida.TabIndex = 0
        Me.Saida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Saida.UseMnemonic = False
        '
        'Cancela
        '
        Me.Cancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Cancela.Location = New System.Drawing.Point(464, 334)
        Me.Cancela.Name = "Cancela"
        Me.Cancela.Size = New System.Drawing.Size(87, 32)
        Me.Cancela.TabIndex = 5
        Me.Cancela.TabStop = False
        Me.Cancela.Text = "Cancelar"
        Me.Cancela.UseVisualStyleBackColor = True
        '
        'Ajuda
        '
        Me.Ajuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Ajuda.Location = New System.Drawing.Point(291, 334)
        Me.Ajuda.Name = "Ajuda"
        Me.Ajuda.Size = New System.Drawing.Size(106, 32)
        Me.Ajuda.TabIndex = 6
        Me.Ajuda.TabStop = False
        Me.Ajuda.Text = "Ajuda (F12)"
        Me.Ajuda.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Title = "Selecionar arquivo"
        '
        'butEventos
        '
        Me.butEventos.Enabled = False
        Me.butEventos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.butEventos.Location = New System.Drawing.Point(120, 334)
        Me.butEventos.Name = "butEventos"
        Me.butEventos.Size = New System.Drawing.Size(106, 32)
        Me.butEventos.TabIndex = 16
        Me.butEventos.TabStop = False
        Me.butEventos.Text = "Eventos (F10)"
        Me.butEventos.UseVisualStyleBackColor = True
        '
        'butEstilos
        '
        Me.butEstilos.Enabled = False
        Me.butEstilos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.butEstilos.Location = New System.Drawing.Point(8, 334)
        Me.butEstilos.Name = "butEstilos"
        Me.butEstilos.Size = New System.Drawing.Size(106, 32)
        Me.butEstilos.TabIndex = 15
        Me.butEstilos.TabStop = False
        Me.butEstilos.Text = "Estilos (F9)"
        Me.butEstilos.UseVisualStyleBackColor = True
        '
        'ShrtCompImg
        '
        Me.ShrtCompImg.Location = New System.Drawing.Point(109, 90)
        Me.ShrtCompImg.Name = "ShrtCompImg"
        Me.ShrtCompImg.Size = New System.Drawing.Size(95, 26)
        Me.ShrtCompImg.TabIndex = 6
        Me.ShrtCompImg.Text = "Comparador"
        Me.ShrtCompImg.UseVisualStyleBackColor = True
        '
        'Comandos
        '
        Me.AcceptButton = Me.Conclui
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 374)
        Me.Controls.Add(Me.butEventos)
        Me.Controls.Add(Me.Ajuda)
        Me.Controls.Add(Me.butEstilos)
        Me.Controls.Add(Me.Cancela)
        Me.Controls.Add(Me.Painel1)
        Me.Controls.Add(Me.Atributos)
        Me.Controls.Add(Me.Conclui)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Comandos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comandos"
        Me.Painel1.ResumeLayout(False)
        Me.Abas.ResumeLayout(False)
        Me.AbaArquivo.ResumeLayout(False)
        Me.AbaArquivo.PerformLayout()
        Me.AbaImagem.ResumeLayout(False)
        Me.AbaImagem.PerformLayout()
        Me.AbaURL.ResumeLayout(False)
        Me.AbaURL.PerformLayout()
        Me.AbaEmail.ResumeLayout(False)
        Me.AbaEmail.PerformLayout()
        CType(Me.gEstilos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gEventos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pDescricao.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Atributos As ListBox
    Friend WithEvents Painel1 As GroupBox
    Friend WithEvents pTitulo As Label
    Friend WithEvents pDescricao As GroupBox
    Friend WithEvents dTexto As Label
    Friend WithEvents dTag As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Conclui As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents gEventos As DataGridView
    Friend WithEvents Cancela As Button
    Friend WithEvents Saida As Label
    Friend WithEvents Ajuda As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents dFun As Label
    Friend WithEvents dCom As Label
    Friend WithEvents gEstilos As DataGridView
    Friend WithEvents Abas As TabControl
    Friend WithEvents AbaArquivo As TabPage
    Friend WithEvents AbaURL As TabPage
    Friend WithEvents AbaEmail As TabPage
    Friend WithEvents Label5 As Label
    Friend WithEvents ArqCaminho As TextBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents BuscaArq As Button
    Friend WithEvents AbaImagem As TabPage
    Friend WithEvents BuscaImg As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents ImagemCaminho As TextBox
    Friend WithEvents uProtocolo As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents uServidor As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents uCaminho As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents uSenha As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents uUsuario As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents eCorpo As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents eAssunto As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents eEmail As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents uPorta As MaskedTextBox
    Friend WithEvents butEventos As Button
    Friend WithEvents butEstilos As Button
    Friend WithEvents ShrtConvImg As Button
    Friend WithEvents ShrtCompImg As Button
End Class
