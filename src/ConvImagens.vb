' Lets the user pick image files, choose WebP, PNG or JPEG output and a quality, and re-encode
' each file with SkiaSharp. The new file goes next to the original, under the same name with the
' new extension. The ImagemCaminho list holds the batch: the file dialog fills it, a double-click
' removes an entry, and Conclui_Click runs ConvertToFormat on each entry in turn. My.Settings
' keeps the format, quality, delete-original and report choices, which Load and Resize restore.
' After a run the form either closes or shows a size report, and pressing Escape on that report
' resets the form for another batch.
Imports System.IO
Imports SkiaSharp

Public Class ConvImagens

    Private Sub BuscaArq_Click(sender As Object, e As EventArgs) Handles BuscaArq.Click
        Try
            OpenFileDialog1.FilterIndex = My.Settings.ComandosOpenExtImg
            OpenFileDialog1.InitialDirectory = My.Settings.ComandosOpenPathImg
            ' When ProjetoCaminho is set and the remembered folder does not contain it as a
            ' substring, the dialog opens in ProjetoCaminho instead.
            If ProjetoCaminho <> "" Then
                If Not OpenFileDialog1.InitialDirectory.IndexOf(ProjetoCaminho, StringComparison.CurrentCulture) >= 0 Then
                    OpenFileDialog1.InitialDirectory = ProjetoCaminho
                End If
            End If

        Catch ex As Exception
            ' Fallback used when reading the stored settings throws.
            OpenFileDialog1.FilterIndex = 0
            OpenFileDialog1.InitialDirectory = "C:\"
        End Try

        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.Title = "Selecionar imagens"
        OpenFileDialog1.Filter = "Arquivos PNG (*.png)|*.png|Arquivos JPG (*.jpg,*.jpeg)|*.jpg;*.jpeg|Arquivos WEBP (*.webp)|*.webp|Arquivos GIF (*.gif)|*.gif|Todos os Arquivos|*.*"
        ' The selection is handled in OpenFileDialog1_FileOk, not through the return value here.
        OpenFileDialog1.ShowDialog()

    End Sub

    Private Sub OpenFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' Each confirmed selection replaces the whole list rather than adding to it.
        ImagemCaminho.Items.Clear()
        Dim arquivos As String() = OpenFileDialog1.FileNames

        For Each arquivo As String In arquivos
            ImagemCaminho.Items.Add(arquivo)
        Next

        My.Settings.ComandosOpenExtImg = OpenFileDialog1.FilterIndex
        ' With Multiselect on, FileName is the first selected file, so the folder of that file is
        ' remembered.
        My.Settings.ComandosOpenPathImg = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)

    End Sub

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

    Private Sub ConvImagens_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The matching Click handler is called directly, so the quality controls' enabled state
        ' follows the restored choice. An unrecognised stored value falls back to WebP.
        Select Case My.Settings.ConvImgFormato

            Case "webp"
                RadioWebp.Checked = True
                RadioWebp_Click(sender, e)
            Case "png"
                RadioPng.Checked = True
                RadioPng_Click(sender, e)
            Case "jpg"
                RadioJpg.Checked = True
                RadioJpg_Click(sender, e)
            Case Else
                RadioWebp.Checked = True
                RadioWebp_Click(sender, e)
        End Select

        ChkExcluir.Checked = My.Settings.ConvImgExcluir
        ChkRelatorio.Checked = My.Settings.ConvImgRelat
    End Sub

    Private Sub Qualidade_ValueChanged(sender As Object, e As EventArgs) Handles Qualidade.ValueChanged
        ' Changes made while the form is hidden are skipped, such as the restore in
        ' ConvImagens_Resize during loading, so only changes made while the form is visible are
        ' saved.
        If Me.Visible = True Then
            lblQualidade.Text = "Qualidade: " & Qualidade.Value & "%"
            My.Settings.ConvImgQualidade = Qualidade.Value
        End If
    End Sub

    Private Sub ConvImagens_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' The stored quality is applied here, so it is reapplied on every resize.
        Qualidade.Value = My.Settings.ConvImgQualidade
        lblQualidade.Text = "Qualidade: " & Qualidade.Value & "%"
    End Sub

    Private Sub Conclui_Click(sender As Object, e As EventArgs) Handles Conclui.Click
        If ImagemCaminho.Items.Count = 0 Then Exit Sub
        ' Conversion runs on the UI thread, so the button is hidden and the form repainted
        ' explicitly before the loop blocks it.
        Conclui.Hide()
        Me.Refresh()

        Dim extensao As String = "webp"
        Dim formato As SKEncodedImageFormat = SKEncodedImageFormat.Webp


        ' The radio buttons are mutually exclusive. WebP remains the default if none is checked.
        If RadioWebp.Checked = True Then
            extensao = "webp"
            formato = SKEncodedImageFormat.Webp
        End If

        If RadioPng.Checked = True Then
            extensao = "png"
            formato = SKEncodedImageFormat.Png
        End If

        If RadioJpg.Checked = True Then
            extensao = "jpg"
            formato = SKEncodedImageFormat.Jpeg
        End If

        ' These three lists are filled only when the report is enabled, and they stay aligned by
        ' index, one entry per converted file.
        Dim ArqConvertidos As New List(Of String)
        Dim TamOrig As New List(Of Long)
        Dim TamNovo As New List(Of Long)

        Progresso.Value = 0
        Progresso.Maximum = ImagemCaminho.Items.Count
        Progresso.Visible = True


        For Each ArqVarrer As String In ImagemCaminho.Items

                ' The output keeps the folder and name and swaps the extension, e.g. C:\a\foto.png
                ' with jpg becomes C:\a\foto.jpg. An existing file at that path is overwritten.
                ' Quality is passed even for PNG.
                If ConvertToFormat(ArqVarrer, IO.Path.ChangeExtension(ArqVarrer, extensao), formato, Qualidade.Value) = True Then
                    If ChkRelatorio.Checked = True Then
                        ArqConvertidos.Add(ArqVarrer)
                        Dim Info1 As New FileInfo(ArqVarrer)
                        Dim Info2 As New FileInfo(IO.Path.ChangeExtension(ArqVarrer, extensao))

                        TamOrig.Add(Info1.Length)
                        TamNovo.Add(Info2.Length)
                    End If

                    ' The original is deleted only when the output path differs ignoring case. For
                    ' example, foto.PNG converted to png yields foto.png, which matches, so the
                    ' file just written is kept. Delete failures are ignored.
                    If ChkExcluir.Checked = True AndAlso Not String.Equals(ArqVarrer, IO.Path.ChangeExtension(ArqVarrer, extensao), StringComparison.OrdinalIgnoreCase) Then
                        Try
                            File.Delete(ArqVarrer)
                        Catch ex As Exception

                        End Try
                    End If
                End If
                Progresso.Value = Progresso.Value + 1
                Me.Refresh()

            Next

            If ChkRelatorio.Checked = True Then
                For NArqs As Integer = 0 To ArqConvertidos.Count - 1
                    ' New size as a percentage of the original, e.g. 200,000 → 50,000 bytes gives
                    ' 25.
                    Dim porc As Double = Math.Round(TamNovo(NArqs) * 100 / TamOrig(NArqs), 2)
                    TextRelatorio.AppendText(ArqConvertidos(NArqs) & " → " & extensao & vbCrLf)
                    TextRelatorio.AppendText(TamOrig(NArqs).ToString("N0") & " → " & TamNovo(NArqs).ToString("N0") & " bytes (" & porc & "%)" & vbCrLf)
                Next

                Progresso.Visible = False

                ' The report is laid over the whole form, covering the other controls.
                TextRelatorio.Dock = DockStyle.Fill
                TextRelatorio.BackColor = Color.White
                TextRelatorio.BringToFront()
                TextRelatorio.Visible = True

            Else
                ' Without a report, the form closes as soon as the batch ends.
                Me.Close()
            End If
    End Sub

    ''' <summary>
    ''' Decodes the input, wraps it as an SKImage, encodes it in the requested format and writes all
    ''' the bytes at once. It returns True only after the write. Any exception along the way, such
    ''' as an undecodable input, shows a message box and returns False, so callers get UI feedback
    ''' even from this Shared method.
    ''' </summary>
    Public Shared Function ConvertToFormat(ByVal inputPath As String, outputPath As String, format As SKEncodedImageFormat, quality As Integer) As Boolean
        Try

            Using originalBitmap = SKBitmap.Decode(inputPath)
                Using image = SKImage.FromBitmap(originalBitmap)
                    Using encodedData = image.Encode(format, quality)
                        File.WriteAllBytes(outputPath, encodedData.ToArray())
                        Return True
                    End Using
                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erro ao converter. Talvez o arquivo esteja corrompido ou inacessível: " & inputPath, vbExclamation, "Erro ao converter")
            Return False
        End Try
    End Function


    Private Sub ChkExcluir_Click(sender As Object, e As EventArgs) Handles ChkExcluir.Click
        My.Settings.ConvImgExcluir = ChkExcluir.Checked
    End Sub

    Private Sub ImagemCaminho_DoubleClick(sender As Object, e As EventArgs) Handles ImagemCaminho.DoubleClick
        ' SelectedIndex is -1 when nothing is selected.
        If ImagemCaminho.SelectedIndex >= 0 Then
            ImagemCaminho.Items.RemoveAt(ImagemCaminho.SelectedIndex)
        End If
    End Sub

    Private Sub ChkRelatorio_Click(sender As Object, e As EventArgs) Handles ChkRelatorio.Click
        My.Settings.ConvImgRelat = ChkRelatorio.Checked
    End Sub

    Private Sub ConvImagens_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Escape is ignored while the progress bar is showing. When the report is showing, Escape
        ' clears the report and the list and shows Conclui again for a new batch. Otherwise Escape
        ' cancels and closes the form.
        If Progresso.Visible = False Then
            If e.KeyChar = ChrW(Keys.Escape) Then
                If TextRelatorio.Visible = True Then
                    Progresso.Visible = False
                    Conclui.Visible = True
                    ImagemCaminho.Items.Clear()
                    TextRelatorio.Visible = False
                    TextRelatorio.Clear()
                Else
                    Me.DialogResult = DialogResult.Cancel
                    Me.Close()
                End If
            End If
        End If
    End Sub

End Class
