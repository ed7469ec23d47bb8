' Lets the user pick an image, re-encode it with SkiaSharp as WebP, PNG or JPEG at a chosen
' quality, and compare the original and the result side by side in two WebView2 panes, with the
' change in size. Each conversion writes to a temporary base path for this form plus the format
' extension, and saving copies that file to the chosen destination. When the form closes, any
' saved path is passed back to the calling Comandos form by filling its fields and running its
' FileOk handler, and then the temporary files are deleted. The chosen format and quality are kept
' in My.Settings between uses.
Imports System.IO
Imports SkiaSharp

Public Class CompImagens
    ''' <summary>
    ''' A random base name is created once per form. Each format adds its own extension, so
    ''' converting to several formats leaves several files, and the Closing handler removes them
    ''' all.
    ''' </summary>
    Dim tempFile As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' This stays Nothing until a save succeeds. VB compares Nothing as equal to "", so the Closing
    ''' handler's check treats an unsaved form as having nothing to return.
    ''' </summary>
    Dim gravFile As String
    ''' <summary>
    ''' This holds the extension used by the last conversion. Salvar relies on it both for the
    ''' dialog filter and to find the temporary file, so it must match what Converte wrote.
    ''' </summary>
    Dim vFormato As String = "webp"
    Private callerForm As Comandos
    Public Sub New(caller As Comandos)
        ' Este método é exigido pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer código de inicialização após a chamada InitializeComponent().
        callerForm = caller
    End Sub

    Private Sub BuscaArq_Click(sender As Object, e As EventArgs) Handles BuscaArq.Click
        ' If the saved settings cannot be applied, the dialog falls back to the first filter and
        ' the C:\ drive.
        Try
            OpenFileDialog1.FilterIndex = My.Settings.ComandosOpenExtImg
            OpenFileDialog1.InitialDirectory = My.Settings.ComandosOpenPathImg
            If ProjetoCaminho <> "" Then
                ' When the remembered folder does not contain the ProjetoCaminho text, the dialog
                ' opens at ProjetoCaminho instead.
                If Not OpenFileDialog1.InitialDirectory.IndexOf(ProjetoCaminho, StringComparison.CurrentCulture) >= 0 Then
                    OpenFileDialog1.InitialDirectory = ProjetoCaminho
                End If
            End If
        Catch ex As Exception
            OpenFileDialog1.FilterIndex = 0
            OpenFileDialog1.InitialDirectory = "C:\"
        End Try
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Selecionar imagens"
        OpenFileDialog1.Filter = "Arquivos PNG (*.png)|*.png|Arquivos JPG (*.jpg,*.jpeg)|*.jpg;*.jpeg|Arquivos WEBP (*.webp)|*.webp|Arquivos GIF (*.gif)|*.gif|Todos os Arquivos|*.*"

        ' The result is not checked here, because the work is done in the FileOk handler.
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        My.Settings.ComandosOpenExtImg = OpenFileDialog1.FilterIndex
        My.Settings.ComandosOpenPathImg = Path.GetDirectoryName(OpenFileDialog1.FileName)
        Imagem1.Source = New Uri(OpenFileDialog1.FileName) ' Para exibir o arquivo usamos o WebView. Aqui passamos o caminho da imagem
        OrigPath.Text = OpenFileDialog1.FileName
        OrigSize.Text = FileLen(OrigPath.Text).ToString("N0") & " bytes"
        ' Clears the right pane so that a comparison from an earlier image is not left on screen.
        Imagem2.NavigateToString("<html><body style='font-family:Arial;background:#000;color:#fff;text-align:center'><br>Clique em visualizar para comparar</body></html>")
    End Sub

    Private Sub Converte_Click(sender As Object, e As EventArgs) Handles Converte.Click
        ' NavigateToString leaves Source as about:blank, so this detects that no image file has
        ' been loaded yet.
        If Imagem1.Source.ToString = "about:blank" Or OrigPath.Text = "" Then
            MsgBox("Selecione a imagem fonte antes.", MsgBoxStyle.Information, "Selecionar imagem")
            Exit Sub
        End If
        ' WebP is the default if none of the radio buttons is checked.
        Dim vTipo As SKEncodedImageFormat = SKEncodedImageFormat.Webp

        If RadioWebp.Checked = True Then
            vFormato = "webp"
            vTipo = SKEncodedImageFormat.Webp
        End If

        If RadioPng.Checked = True Then
            vFormato = "png"
            vTipo = SKEncodedImageFormat.Png
        End If

        If RadioJpg.Checked = True Then
            vFormato = "jpg"
            vTipo = SKEncodedImageFormat.Jpeg
        End If

        Try

            ' All three Skia objects are disposed on exit. Any exception while decoding, encoding
            ' or writing is handled by the message in the Catch block.
            Using original As SKBitmap = SKBitmap.Decode(OrigPath.Text),
              imagem As SKImage = SKImage.FromBitmap(original),
              saida As SKData = imagem.Encode(vTipo, Qualidade.Value)
                ' This overwrites any earlier output of the same format.
                File.WriteAllBytes(tempFile & "." & vFormato, saida.ToArray())
                ' A new GUID query makes the URI different on every run, so the WebView reloads
                ' the file instead of showing a cached copy at the same path.
                Dim encodedPath As String = New Uri(tempFile & "." & vFormato).AbsoluteUri & "?nocache=" & Guid.NewGuid.ToString()

                Imagem2.Source = New Uri(encodedPath)
                Dim Bfile As Double = FileLen(OrigPath.Text)
                Dim Nfile As Double = FileLen(tempFile & "." & vFormato)
                ' The new size as a percentage of the original, for example 50,000 / 200,000 bytes
                ' gives 25%.
                Dim porcentagem As Double = Math.Round((Nfile * 100) / Bfile, 2)
                ' The quality is left out of the label for PNG, where the slider is disabled.
                DestSize.Text = FileLen(tempFile & "." & vFormato).ToString("N0") & " bytes (" & porcentagem & "%) @ " & vFormato.ToUpper & CStr(IIf(vFormato <> "png", " " & Qualidade.Value & "%", ""))

                ' Green when the result is no larger than the original, red when it grew.
                If Bfile >= Nfile Then
                    DestSize.ForeColor = Color.Green
                Else
                    DestSize.ForeColor = Color.Red
                End If
            End Using
        Catch ex As Exception
            MsgBox("Erro ao converter. Talvez o arquivo esteja corrompido ou inacessível: " & OrigPath.Text, MsgBoxStyle.Exclamation, "Erro ao converter")
        End Try
    End Sub
    Private Sub CompImagens_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The path is handed back only when the caller is Comandos and a save actually happened.
        If callerForm IsNot Nothing AndAlso (callerForm.Name = "Comandos" And gravFile <> "") Then
            callerForm.ImagemCaminho.Text = gravFile
            callerForm.OpenFileDialog1.Title = "Selecionar imagem"
            callerForm.OpenFileDialog1.FileName = gravFile
            ' Chama o evento de FileOk do formulário que fez a chamada
            callerForm.OpenFileDialog1_FileOk(sender, e)
        End If
        ' Apaga todos os arquivos temporários
        For Each temp As String In {"jpg", "png", "webp"}
            Try
                File.Delete(tempFile + "." + temp)
            Catch ex As Exception

            End Try
        Next
    End Sub

    Private Sub CompImagens_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Resize is used as an initialisation hook: while the form is still hidden it restores the
        ' saved quality and format.
        If Not Me.Visible Then
            Qualidade.Value = My.Settings.ConvImgQualidade
            lblQualidade.Text = "Qualidade: " & Qualidade.Value & "%"
            Select Case My.Settings.ConvImgFormato
                Case "webp"
                    RadioWebp.Checked = True
                Case "png"
                    RadioPng.Checked = True
                    ' Checked does not raise Click, which turns the quality off for PNG.
                    RadioPng_Click(sender, e)
                Case "jpg"
                    RadioJpg.Checked = True
                Case Else
                    RadioWebp.Checked = True
            End Select
        End If
    End Sub

    Private Sub Qualidade_ValueChanged(sender As Object, e As EventArgs) Handles Qualidade.ValueChanged
        ' While the form is hidden, this handler does nothing and Resize sets the label itself.
        If Me.Visible Then
            lblQualidade.Text = "Qualidade: " & Qualidade.Value & "%"
            My.Settings.ConvImgQualidade = Qualidade.Value
        End If
    End Sub

    ''' <summary>
    ''' Each radio button saves its format and enables the quality control only for the lossy
    ''' formats.
    ''' </summary>
    Private Sub RadioWebp_Click(sender As Object, e As EventArgs) Handles RadioWebp.Click
        My.Settings.ConvImgFormato = "webp"
        lblQualidade.Enabled = True
        Qualidade.Enabled = True
    End Sub

    Private Sub RadioPng_Click(sender As Object, e As EventArgs) Handles RadioPng.Click
        My.Settings.ConvImgFormato = "png"
        lblQualidade.Enabled = False
        Qualidade.Enabled = False
    End Sub

    Private Sub RadioJpg_Click(sender As Object, e As EventArgs) Handles RadioJpg.Click
        My.Settings.ConvImgFormato = "jpg"
        lblQualidade.Enabled = True
        Qualidade.Enabled = True
    End Sub

    Private Sub Salvar_Click(sender As Object, e As EventArgs) Handles Salvar.Click
        ' Imagem2 stays about:blank until a conversion is displayed, so this requires a preview
        ' first.
        If Imagem2.Source.ToString = "about:blank" Or OrigPath.Text = "" Then
            MsgBox("Antes de salvar, visualize a comparação.", MsgBoxStyle.Information, "Visualizar imagem")
            Exit Sub
        End If
        Try
            With New SaveFileDialog
                .Title = "Salvar como"
                .Filter = "Imagem " & vFormato.ToUpper & " (*." & vFormato & ")|*." & vFormato & "|Todos os Arquivos|*.*"
                .RestoreDirectory = True
                .OverwritePrompt = True
                .InitialDirectory = Path.GetDirectoryName(OrigPath.Text)
                .FileName = Path.GetFileNameWithoutExtension(OrigPath.Text) & "." & vFormato
                If .ShowDialog() = DialogResult.OK Then
                    ' Overwrite is allowed because OverwritePrompt has already asked the user to
                    ' confirm.
                    File.Copy(tempFile & "." & vFormato, .FileName, True)
                    gravFile = .FileName
                    ' Closing the form runs the Closing handler, which passes gravFile back to the
                    ' caller.
                    Me.Close()
                End If
            End With
        Catch ex As Exception
            MsgBox("Erro ao salvar o arquivo. Verifique se o caminho informado é válido.", MsgBoxStyle.Critical, "Erro ao salvar")
        End Try
    End Sub

    Private Sub CompImagens_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Fecha o formulário com ESC
        If e.KeyChar = ChrW(Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Both WebView2 cores must be initialised before NavigateToString can be called on them, hence
    ''' the awaits.
    ''' </summary>
    Private Async Sub CompImagens_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Pré-carrega o WebView2 para exibir as imagens
        Await Imagem1.EnsureCoreWebView2Async()
        Await Imagem2.EnsureCoreWebView2Async()
        Imagem1.NavigateToString("<html><body style='font-family:Arial;background:#000;color:#fff;text-align:center'><br>Selecione a imagem desejada</body></html>")
        Imagem2.NavigateToString("<html><body style='background:#000'></body></html>")
    End Sub

End Class
