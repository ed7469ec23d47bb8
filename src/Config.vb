''' <summary>
''' A settings dialog that copies stored My.Settings values into its checkboxes and combo boxes on
''' load, then writes each control's new value straight back to My.Settings from that control's
''' change handler, so every edit applies at once and there is no OK or Apply step. Some handlers
''' also act on the open Principal form: the backup combo rearms its timer, the line-break checkbox
''' updates word wrap in every tab's editor, and clearing search history reloads Principal's search
''' list. On closing, the form calls LocalIconeWindows and then My.Settings.Save, which writes all
''' values already stored by the handlers.
''' </summary>
Public Class Config

    Private Sub Config_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        LocalIconeWindows()
        ' Save runs after LocalIconeWindows, so anything that call changes in My.Settings is also
        ' written.
        My.Settings.Save()

    End Sub

    Private Sub Config_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Assigning a value that differs from the control's current state raises its change
        ' handler, which writes the same value back to My.Settings.
        ChkWelcome.Checked = My.Settings.WelcomeTela
        ChkReabrir.Checked = My.Settings.ManterAberto
        ChkReabrirPrj.Checked = My.Settings.ReabrirProj
        ChkComandosMaiusculos.Checked = My.Settings.ComandoMaiusculo
        ChkSempreF5.Checked = My.Settings.SempreExpandirPath
        ChkAbrirTagHTML.Checked = My.Settings.AbrirTagHTML
        ChkNaoAbrirDoc.Checked = My.Settings.NaoAbrirDoc
        ChkCheckHistIniciar.Checked = My.Settings.CheckHistIniciar
        ChkBreakLine.Checked = My.Settings.BreakLine
        ChkTagsFull.Checked = My.Settings.TagsFull
        ChkLoadLazy.Checked = My.Settings.LoadLazy
        ChkImgAlt.Checked = My.Settings.ImgAlt
        ChkTocarSom.Checked = My.Settings.TocarSom
        ChkNaoNotifBak.Checked = My.Settings.NaoNotifBak
        ChkAbreFechaChars.Checked = My.Settings.AbreFechaChars

        ' Each stored value must be a valid index for its combo, or the assignment throws. A
        ' changed index also raises SelectedIndexChanged, so CmbBackup's handler reconfigures
        ' Principal's backup timer as the dialog opens.
        CmbImgWidthHeight.SelectedIndex = My.Settings.ImgWidthHeight
        CmbIconePrg.SelectedIndex = My.Settings.IconeBarra
        CmbBackup.SelectedIndex = My.Settings.AutoBackup
        CmbDelOldBaks.SelectedIndex = My.Settings.AutoBackupDel

        ' Index 8 marks "use a tab character". Otherwise the index is the space count minus one,
        ' so TabSize 4 selects index 3.
        If My.Settings.TabCharTab = True Then
            CmbEspacosTab.SelectedIndex = 8
        Else
            CmbEspacosTab.SelectedIndex = My.Settings.TabSize - 1
        End If

    End Sub

    Private Sub ChkWelcome_CheckedChanged(sender As Object, e As EventArgs) Handles ChkWelcome.CheckedChanged
        My.Settings.WelcomeTela = ChkWelcome.Checked
    End Sub

    Private Sub ChkReabrir_CheckedChanged(sender As Object, e As EventArgs) Handles ChkReabrir.CheckedChanged
        My.Settings.ManterAberto = ChkReabrir.Checked
    End Sub

    Private Sub ChkComandosMaiusculos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkComandosMaiusculos.CheckedChanged
        My.Settings.ComandoMaiusculo = ChkComandosMaiusculos.Checked
    End Sub

    Private Sub CmbEspacosTab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEspacosTab.SelectedIndexChanged

        ' This is the reverse of the mapping in Config_Load. Index 8 stores TabCharTab True and
        ' TabSize 1. Index 3 stores TabSize 4 with TabCharTab False.
        If CmbEspacosTab.SelectedIndex = 8 Then
            My.Settings.TabSize = 1
            My.Settings.TabCharTab = True
            Exit Sub
        End If

        My.Settings.TabSize = CmbEspacosTab.SelectedIndex + 1
        My.Settings.TabCharTab = False

    End Sub

    Private Sub Config_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' KeyPreview lets the form see Esc before the focused control does.
        If e.KeyChar = ChrW(Keys.Escape) Then
            ' Setting DialogResult tells a ShowDialog caller the form was cancelled. The Closing
            ' handler still saves, so Esc keeps every change already made.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    Private Sub CmbIconePrg_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbIconePrg.SelectedIndexChanged
        My.Settings.IconeBarra = CmbIconePrg.SelectedIndex
    End Sub

    Private Sub ChkSempreF5_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSempreF5.CheckedChanged
        My.Settings.SempreExpandirPath = ChkSempreF5.Checked
    End Sub

    Private Sub ChkAbrirTagHTML_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAbrirTagHTML.CheckedChanged
        My.Settings.AbrirTagHTML = ChkAbrirTagHTML.Checked
    End Sub

    Private Sub ChkNaoAbrirDoc_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNaoAbrirDoc.CheckedChanged
        My.Settings.NaoAbrirDoc = ChkNaoAbrirDoc.Checked
    End Sub

    Private Sub ChkCheckHistIniciar_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCheckHistIniciar.CheckedChanged
        My.Settings.CheckHistIniciar = ChkCheckHistIniciar.Checked
    End Sub

    Private Sub CmbBackup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBackup.SelectedIndexChanged
        My.Settings.AutoBackup = CmbBackup.SelectedIndex

        ' Index 0 turns automatic backup off. Any higher index takes its timer interval from
        ' Principal.TempoAutoBak.
        If My.Settings.AutoBackup > 0 Then
            Principal.tmrBackup.Interval = Principal.TempoAutoBak()
            Principal.tmrBackup.Enabled = True
        Else
            Principal.tmrBackup.Enabled = False
        End If
    End Sub

    Private Sub CmbDelOldBaks_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDelOldBaks.SelectedIndexChanged
        My.Settings.AutoBackupDel = CmbDelOldBaks.SelectedIndex
    End Sub

    Private Sub ChkReabrirPrj_CheckedChanged(sender As Object, e As EventArgs) Handles ChkReabrirPrj.CheckedChanged
        My.Settings.ReabrirProj = ChkReabrirPrj.Checked
    End Sub

    Private Sub ChkBreakLine_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBreakLine.CheckedChanged
        My.Settings.BreakLine = ChkBreakLine.Checked

        ' Each tab's editor is taken to be its first control. Tabs whose first control is not a
        ' RichTextBox are skipped. Every tab page must hold at least one control, because
        ' Controls(0) is read before the type test.
        For Each pag As TabPage In Principal.Tabs.TabPages
            If TypeOf pag.Controls(0) Is RichTextBox Then
                CType(pag.Controls(0), RichTextBox).WordWrap = My.Settings.BreakLine
            End If
        Next

    End Sub

    Private Sub ChkTagsFull_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTagsFull.CheckedChanged
        My.Settings.TagsFull = ChkTagsFull.Checked
    End Sub

    Private Sub CmbImgWidthHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbImgWidthHeight.SelectedIndexChanged
        My.Settings.ImgWidthHeight = CmbImgWidthHeight.SelectedIndex
    End Sub

    Private Sub ChkLoadLazy_CheckedChanged(sender As Object, e As EventArgs) Handles ChkLoadLazy.CheckedChanged
        My.Settings.LoadLazy = ChkLoadLazy.Checked
    End Sub

    Private Sub ChkImgAlt_CheckedChanged(sender As Object, e As EventArgs) Handles ChkImgAlt.CheckedChanged
        My.Settings.ImgAlt = ChkImgAlt.Checked
    End Sub

    Private Sub ChkTocarSom_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTocarSom.CheckedChanged
        My.Settings.TocarSom = ChkTocarSom.Checked
    End Sub

    Private Sub ChkNaoNotifBak_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNaoNotifBak.CheckedChanged
        My.Settings.NaoNotifBak = ChkNaoNotifBak.Checked
    End Sub

    Private Sub ChkAbreFechaChars_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAbreFechaChars.CheckedChanged
        My.Settings.AbreFechaChars = ChkAbreFechaChars.Checked
    End Sub

    Private Sub BtnLimpaProcura_Click(sender As Object, e As EventArgs) Handles BtnLimpaProcura.Click

        ' DefaultButton2 makes No the default answer, so pressing Enter does not clear the
        ' history.
        If MsgBox("Confirma excluir o histório de buscas (Procurar/Substituir)?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Limpar histórico") = MsgBoxResult.Yes Then
            My.Settings.Procurar.Clear()
            ' Reloading makes Principal's search list reflect the now-empty Procurar collection.
            Principal.ProcurarReload()
            SetStatus("Histórico de buscas excluído", False)
        End If

    End Sub

End Class
