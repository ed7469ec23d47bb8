' Runs the main form's one-time startup and holds its small helpers. Load checks a cross-process
' mutex, then reads the installed Fontes, Comandos, Templates and Extras folders and prepares the
' data folders under CaminhoDados (templates, projects, temp, backups, WebView). It then reopens
' kept files, the last project or command-line files, builds the context menus and maximizes the
' form. Any failure in a required folder sets iniClose and closes the form. TempoAutoBak and
' TempoDelOldBaks turn backup setting indexes into a timer interval and a retention age, and the
' NotifyIcon handlers change the window state.
Imports System.IO
Imports System.Threading
Imports Microsoft.Web.WebView2.Core

Partial Public Class Principal
  Inherits System.Windows.Forms.Form

  Private Sub Principal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' Under Mono a change of ShowInTaskbar recreates the window and raises Load again; the
    ' program loads once.
    Static Carregado As Boolean
    If Carregado Then Exit Sub
    Carregado = True
    Try
      ' The form is not hidden here: under Mono, hiding it inside Load stops its controls from
      ' being created. It stays minimized, as the designer leaves it, while it loads.
      ' The named mutex is shared across processes, and the zero timeout makes the check return at
      ' once. A second copy shows the message and closes before anything is loaded or deleted.
      ' Static keeps the mutex alive, and held, for as long as this copy runs.
      Static Instancia As New Mutex(initiallyOwned:=True, name:="PrivoBex6")
      ' The constructor asks for ownership only when it creates the mutex. The first copy
      ' therefore already owns it and WaitOne succeeds, while a later copy finds the mutex held by
      ' the other process and gets False at once.
      If Not Instancia.WaitOne(0, exitContext:=False) Then
        MessageBox.Show("Outra instância do PrivoBex 6 já está sendo executada.", "PrivoBex 6", MessageBoxButtons.OK, MessageBoxIcon.Error)
        iniClose = True
        Close()
        Exit Sub
      End If

      ProcuraSubstitui.Visible = False
      Text = "PrivoBex " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & Revisao
      Versao = Text
      NotifyIcon1.Text = Text

      Dim frmWelcome As New Welcome
      If My.Settings.WelcomeTela Then
        frmWelcome.Owner = Me
        frmWelcome.Width = 638
        frmWelcome.Height = 369
        With frmWelcome
          .WelcomeInfo.BackColor = Color.Black
          .WelcomeInfo.Text = Text
          .Show()
          .Refresh()
        End With
      End If

      Try
        ' Each TTF goes into the private collection and gets a menu item named after the file
        ' without its extension. A missing folder makes GetFiles throw and aborts startup, but an
        ' empty folder throws nothing and leaves the menu empty.
        For Each fnt As String In IO.Directory.GetFiles(CaminhoPrograma & "Fontes\", "*.ttf")
          myFontes.AddFontFile(fnt)
          fnt = Path.GetFileNameWithoutExtension(fnt)
          UsarFonteCoderToolStripMenuItem.DropDownItems.Add(fnt, Nothing, AddressOf SelecionaFonte)
          CheckInstallFont(fnt)
        Next
      Catch ex As Exception
        MsgBox("Ocorreu um erro ao tentar carregar as fontes em " & CaminhoPrograma & "Fontes\. Reinstale o programa ou verifique a pasta, que deve conter pelo menos um arquivo TTF.", vbCritical, "Fontes")
        iniClose = True
        Close()
        Exit Sub
      End Try

      ' The system font at 11 points is the default. The saved font replaces it only when its
      ' family name matches a loaded bundled family, and then the matching item and the parent
      ' menu are checked. That checked state later decides how the saved font is applied.
      myFontesAtual = New Font(Font.SystemFontName, 11, FontStyle.Regular)
      For Each myFont As FontFamily In myFontes.Families
        If myFont.Name = My.Settings.Fonte.Name Then
          myFontesAtual = My.Settings.Fonte
          For Each ItemMenu As ToolStripMenuItem In UsarFonteCoderToolStripMenuItem.DropDownItems
            If ItemMenu.Text = myFont.Name Then ItemMenu.Checked = True
          Next
          UsarFonteCoderToolStripMenuItem.Checked = True
        End If
      Next

      Try
        For Each Comando As String In IO.Directory.GetFiles(CaminhoPrograma & "Comandos\", "*.fcm")
          Comando = Path.GetFileNameWithoutExtension(Comando)
          Comandos.Items.Add(Comando)
        Next
      Catch ex As Exception
        MsgBox("Ocorreu um erro ao tentar carregar os comandos em " & CaminhoPrograma & "Comandos\. Reinstale o programa ou verifique a pasta, que deve conter pelo menos um arquivo FCM.", vbCritical, "Comandos")
        iniClose = True
        Close()
        Exit Sub
      End Try

      Try
        ' Bundled templates are copied only when the user folder does not exist yet, so later
        ' edits or deletions there survive restarts. TemplatesReload runs either way.
        If Not My.Computer.FileSystem.DirectoryExists(CaminhoDados & "Templates\") Then
          My.Computer.FileSystem.CreateDirectory(CaminhoDados & "Templates\")
          If My.Computer.FileSystem.DirectoryExists(CaminhoPrograma & "Templates\") Then
            For Each Template As String In IO.Directory.GetFiles(CaminhoPrograma & "Templates\")
              My.Computer.FileSystem.CopyFile(Template, CaminhoDados & "Templates\" & Path.GetFileName(Template))
            Next
          End If
        End If
        TemplatesReload()
      Catch ex As Exception
        MsgBox("Ocorreu um erro ao tentar carregar os templates em " & CaminhoDados & "Templates\. Verifique a pasta. O programa continuará normalmente.", MsgBoxStyle.Exclamation, "Templates")
      End Try

      Dim Reader As IO.StreamReader
      Dim Read As String
      If My.Computer.FileSystem.FileExists(CaminhoPrograma & "Extras\Eventos.fex") Then
        Reader = My.Computer.FileSystem.OpenTextFileReader(CaminhoPrograma & "Extras\Eventos.fex", System.Text.Encoding.UTF8)
        ' In VB, Nothing compares equal to "", so at end of file Continue Do jumps to the Until
        ' test, which ends the loop. Blank lines are skipped without being stored.
        Do
          Read = Reader.ReadLine()
          If Read = "" Then Continue Do
          ' The array grows by one on each line and relies on Eventos already being an array,
          ' possibly empty. For example, with Length 2, ReDim to upper bound 2 gives three slots,
          ' and the new line goes in index 2.
          ReDim Preserve Eventos(Eventos.Length)
          Eventos(Eventos.Length - 1) = Read
        Loop Until Read Is Nothing
        Reader.Close()
      End If

      If My.Computer.FileSystem.FileExists(CaminhoPrograma & "Extras\Estilos.fex") Then
        Reader = My.Computer.FileSystem.OpenTextFileReader(CaminhoPrograma & "Extras\Estilos.fex", System.Text.Encoding.UTF8)
        Do
          Read = Reader.ReadLine()
          If Read = "" Then Continue Do
          ReDim Preserve Estilos(Estilos.Length)
          Estilos(Estilos.Length - 1) = Read
        Loop Until Read Is Nothing
        Reader.Close()
      End If

      ' The history is never left Nothing, so HistoricoReload and the loop below can enumerate it.
      ' The startup option keeps only paths that still exist, and a path that throws on the check
      ' is dropped.
      If My.Settings.Historico Is Nothing Then My.Settings.Historico = New System.Collections.Specialized.StringCollection
      If My.Settings.CheckHistIniciar Then
        Dim Historico As New Collections.Specialized.StringCollection
        Dim Arquivos As String
        For Each Arquivos In My.Settings.Historico
          Try
            If My.Computer.FileSystem.FileExists(Arquivos) Then Historico.Add(Arquivos)
          Catch ex As Exception
          End Try
        Next
        My.Settings.Historico = Historico
      End If
      HistoricoReload()

      Try
        If Not My.Computer.FileSystem.DirectoryExists(CaminhoDados & "Projetos\") Then
          My.Computer.FileSystem.CreateDirectory(CaminhoDados & "Projetos\")
        End If
      Catch ex As Exception
        MsgBox("Ocorreu um erro ao tentar criar a pasta " & CaminhoDados & "Projetos\. Verifique a pasta e suas permissões, ou reinstale o programa. Erro: " & ex.Message, MsgBoxStyle.Critical, "Projetos")
        iniClose = True
        Close()
        Exit Sub
      End Try
      ProjetosReload()

      Try
        If Not My.Computer.FileSystem.DirectoryExists(CaminhoDados & "Temp\") Then
          My.Computer.FileSystem.CreateDirectory(CaminhoDados & "Temp\")
        End If
      Catch ex As Exception
        MsgBox("Ocorreu um erro ao tentar criar a pasta " & CaminhoDados & "Temp\. Verifique a pasta onde está instalado o programa, se há permissão de gravação. Erro: " & ex.Message, MsgBoxStyle.Critical, "Pasta Temporária")
        iniClose = True
        Close()
        Exit Sub
      End Try
      Try
        ' Only top-level files in Temp are deleted on each start, and any error stops the cleanup
        ' silently.
        For Each Garbage As String In IO.Directory.GetFiles(CaminhoDados & "Temp\", "*.*")
          File.Delete(Garbage)
        Next
      Catch ex As Exception
      End Try

      Try
        ' When the saved font is not a bundled family, it is used as saved. Otherwise
        ' AjustaFonteLoad gets the requested name whenever it differs from the family actually
        ' obtained.
        If UsarFonteCoderToolStripMenuItem.Checked = False Then
          myFontesAtual = My.Settings.Fonte
        Else
          If Not My.Settings.Fonte.OriginalFontName = My.Settings.Fonte.Name Then
            AjustaFonteLoad(My.Settings.Fonte.OriginalFontName)
          End If
        End If
      Catch ex As Exception
      End Try
      myFontesAtualColor = My.Settings.FonteColor

      Try
        If My.Settings.DarkMode = True Then
          UsarDarkModeToolStripMenuItem.Checked = True
        Else
          UsarDarkModeToolStripMenuItem.Checked = False
        End If
      Catch ex As Exception
      End Try

      Try
        If Not My.Computer.FileSystem.DirectoryExists(CaminhoDados & "Backups\") Then
          My.Computer.FileSystem.CreateDirectory(CaminhoDados & "Backups\")
        End If
        ' Backup files are removed only when retention is negative. For example, setting 3 gives
        ' -10, so files created more than ten days before now are deleted, while an unknown
        ' setting returns 0 and deletes nothing.
        If TempoDelOldBaks() < 0 Then
          For Each FI As String In My.Computer.FileSystem.GetFiles(CaminhoDados & "Backups\", FileIO.SearchOption.SearchTopLevelOnly)
            If My.Computer.FileSystem.GetFileInfo(FI).CreationTime < DateTime.Now.AddDays(TempoDelOldBaks()) Then My.Computer.FileSystem.DeleteFile(FI)
          Next
        End If
      Catch ex As Exception
        MsgBox("Ocorreu um erro ao tentar criar a pasta de backups em " & CaminhoDados & "Backups\. Verifique se você tem permissão de gravação na pasta principal. Erro: " & ex.Message, MsgBoxStyle.Critical, "Backups")
        iniClose = True
        Close()
        Exit Sub
      End Try
      ' The interval is in milliseconds, and setting 0 leaves the timer off.
      If My.Settings.AutoBackup > 0 Then
        tmrBackup.Interval = TempoAutoBak()
        tmrBackup.Enabled = True
      End If

      Try
        If Not My.Computer.FileSystem.DirectoryExists(CaminhoDados & "WebView\") Then My.Computer.FileSystem.CreateDirectory(CaminhoDados & "WebView\")
        ' The variable makes WebView2 controls created later in this process use the folder under
        ' CaminhoDados. The async calls are not awaited, so loading goes on while the runtime
        ' starts, and their errors are ignored.
        Environment.SetEnvironmentVariable("WEBVIEW2_USER_DATA_FOLDER", CaminhoDados & "WebView\")
        CoreWebView2Environment.CreateAsync(Nothing, CaminhoDados & "WebView\", Nothing)
        Dim WebView2 As New Microsoft.Web.WebView2.WinForms.WebView2
        WebView2.EnsureCoreWebView2Async()
      Catch ex As Exception
      End Try

      ' Making the form visible and shown in the taskbar here can re-raise Load under Mono, which
      ' the Carregado flag absorbs.
      WindowState = FormWindowState.Minimized
      Me.Visible = True
      Me.ShowInTaskbar = True
      Try
        If My.Settings.ManterAberto And Not My.Settings.ManterAbertoLista Is Nothing Then
          If My.Settings.ManterAbertoLista.Count > 0 Then
            ' The form stays disabled while files reopen and is enabled again near the end of
            ' Load.
            Enabled = False
            For Each Files As String In My.Settings.ManterAbertoLista
              OpenHistorico(Files, System.EventArgs.Empty)
            Next
          End If
        Else
          ' The kept-open list is cleared when the option is off, so it is not reused on a later
          ' start.
          My.Settings.ManterAbertoLista = Nothing
        End If
      Catch ex As Exception
      End Try

      Try
        ' The last project reopens by clicking the project menu item whose text equals the saved
        ' name, skipping separators. Otherwise the saved name is cleared.
        If Not My.Settings.UltimoProjeto = "" And My.Settings.ReabrirProj Then
          For Each Projeto As Object In ProjetosToolStripMenuItem.DropDownItems
            If TypeOf Projeto Is ToolStripSeparator Then Continue For
            If My.Settings.UltimoProjeto = Projeto.ToString Then CType(Projeto, ToolStripMenuItem).PerformClick()
          Next
        Else
          My.Settings.UltimoProjeto = ""
        End If
      Catch ex As Exception
      End Try

      MenuResolucao.Items.Add("Tela Cheia", My.Resources.preview, AddressOf TelaCheiaToolStripMenuItem_Click)
      MenuResolucao.Items.Add("Usar altura máxima", Nothing, AddressOf UsarAlturaMáximaToolStripMenuItem_Click)
      MenuResolucao.Items.Add("Replicar para todas as abas", Nothing, AddressOf ReplicarConfigWebTab)
      MenuResolucao.Items.Add("-")

      AjustaContextMenu()

      HTMLContext.Items.Add("Copiar", Nothing, AddressOf CopiarToolStripMenuItem_Click)
      HTMLContext.Items.Add("Recortar", Nothing, AddressOf RecortarToolStripMenuItem_Click)
      HTMLContext.Items.Add("Colar", Nothing, AddressOf ColarToolStripMenuItem_Click)
      HTMLContext.Items.Add("-")
      HTMLContext.Items.Add("Tudo em maiúsculo", Nothing, AddressOf TodosEmMaiúsculoToolStripMenuItem_Click)
      HTMLContext.Items.Add("Tudo em minúsculo", Nothing, AddressOf TodosEmMinúsculoToolStripMenuItem_Click)
      HTMLContext.Items.Add("-")
      HTMLContext.Items.Add("Converter HTML", Nothing, AddressOf ConverterToolStripMenuItem_Click)
      HTMLContext.Items.Add("Reverter HTML", Nothing, AddressOf ReverterToolStripMenuItem_Click)
      HTMLContext.Items.Add("-")
      HTMLContext.Items.Add("Remover acentos", Nothing, AddressOf RemoveracentuaçãoToolStripMenuItem_Click)

      NofifyIconMenu.Items.Add("Maximizar", Nothing, AddressOf NotifyIconMaximizar)
      NofifyIconMenu.Items.Add("Minimizar", Nothing, AddressOf NotifyIconMinimizar)
      NofifyIconMenu.Items.Add("-")
      NofifyIconMenu.Items.Add("Fechar", Nothing, AddressOf NotifyIconMaximizarFechar)


      Try
        ' Files given on the command line take priority. A blank tab opens only when no tab is
        ' selected and the setting allows it.
        If My.Application.CommandLineArgs.Count > 0 Then
          Enabled = False
          ProcessaArquivos(My.Application.CommandLineArgs.ToArray)
        Else
          If Tabs.SelectedIndex = -1 And Not My.Settings.NaoAbrirDoc Then AddNovaTab()
        End If
      Catch ex As Exception
      End Try

      Comandos.Width = 90
      Templates.Width = 90

      ' Enabled is restored here because both reopening paths above may have disabled the form.
      WindowState = FormWindowState.Maximized
      Visible = True
      Enabled = True

      If Tabs.TabPages.Count > 0 Then Tabs.SelectedIndex = 0
      LocalIconeWindows()
      SetStatus("PrivoBex pronto!", False)
      My.Settings.Save()

      If My.Settings.WelcomeTela Then
        frmWelcome.Close()
      End If
      If My.Settings.TemUpdate Then AtualizarPrivoBex.Visible = True

      ' The online update check runs last, after the settings are saved and the welcome window is
      ' closed.
      ChecaUpdateOnline()
    Catch ex As Exception
      ' Any error not handled by an inner block ends startup the same way as a missing required
      ' folder.
      MsgBox("Ocorreu um erro crítico ao tentar executar o PrivoBex. Tente reinstalar o programa. O erro retornado foi: " & ex.Message, vbCritical, "Erro crítico")
      iniClose = True
      Close()
    End Try
  End Sub

  ''' <summary>
  ''' Maps the AutoBackup index to a tmrBackup interval in milliseconds; for example, index 1 gives
  ''' 180000 ms, three minutes. Index 0 gives 0, and unknown indexes fall back to five minutes.
  ''' </summary>
  Public Function TempoAutoBak() As Integer
    Select Case My.Settings.AutoBackup
      Case 0 : Return 0
      Case 1 : Return 180000 ' 03 minutos
      Case 2 : Return 300000 ' 05 minutos
      Case 3 : Return 600000 ' 10 minutos
      Case 4 : Return 900000 ' 15 minutos
      Case 5 : Return 1800000 ' 30 minutos
      Case Else : Return 300000 ' 05 minutos
    End Select
  End Function

  ''' <summary>
  ''' Maps AutoBackupDel to a negative day count for DateTime.AddDays, so the result is a cutoff in
  ''' the past. Unknown indexes give 0, which the caller treats as no pruning.
  ''' </summary>
  Private Function TempoDelOldBaks() As Double
    Select Case My.Settings.AutoBackupDel
      Case 0 : Return -03
      Case 1 : Return -05
      Case 2 : Return -07
      Case 3 : Return -10
      Case 4 : Return -15
      Case 5 : Return -30
      Case 6 : Return -60
      Case 7 : Return -90
      Case Else : Return 0
    End Select
  End Function

  ''' <summary>
  ''' The window is maximized before the exit menu item is clicked, so leaving from the tray runs
  ''' the same path as the menu's own exit command.
  ''' </summary>
  Private Sub NotifyIconMaximizarFechar(sender As Object, e As EventArgs)
    WindowState = FormWindowState.Maximized
    SairToolStripMenuItem.PerformClick()
  End Sub

  Private Sub NotifyIconMinimizar(sender As Object, e As EventArgs)
    WindowState = FormWindowState.Minimized
  End Sub

  Private Sub NotifyIconMaximizar(sender As Object, e As EventArgs)
    WindowState = FormWindowState.Maximized
  End Sub

End Class
