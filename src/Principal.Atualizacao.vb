' Polls an update server once, after a 90-second wait, sending the running major, minor and
' revision numbers, and maps the reply onto the status text, an optional beep, the saved update
' flag and the update control's visibility.
Imports System.Web
Imports System.Drawing.Drawing2D
Imports System.Net.Http
Imports ExCSS
Imports PrivoBex.Module1
Imports Microsoft.Win32
Imports SkiaSharp
Imports Ude

Partial Class Principal
    Inherits System.Windows.Forms.Form


#Region "---[ UPDATE ONLINE ]-------------------------------------------------------------------------------------------------------------"

#Region "Função para checar o update Online"

#End Region

    Private Async Function ChecaUpdateOnline() As Task
        ' NÃO MEXER
        ' Delay do update para todos aparecerem de uma maneira mais natural

        Await Task.Delay(TimeSpan.FromSeconds(90))
        Try
            ' Exceptions from the request or body read are caught and ignored, so a failed check
            ' changes nothing.
            Dim client As New HttpClient()
            Dim response As HttpResponseMessage = Await client.GetAsync("https://www.update-server.example/download/update/?prg&v=" & My.Application.Info.Version.Major & "&s=" & My.Application.Info.Version.Minor & "&r=" & Revisao)
            ' A non-success status code leaves the flag and control unchanged.
            If response.IsSuccessStatusCode Then
                Dim resultadoupd As String = Await response.Content.ReadAsStringAsync()
                ' Substring(3) drops the three prefix letters, so a reply "VER2.5" shows "2.5".
                If resultadoupd.StartsWith("VER", StringComparison.Ordinal) Then
                    SetStatus("Uma nova versão do PrivoBex está disponível: " & resultadoupd.Substring(3), True)
                    If My.Settings.TocarSom Then
                        My.Computer.Audio.Play(My.Resources.beep, AudioPlayMode.Background)
                    End If
                    My.Settings.TemUpdate = True
                    AtualizarPrivoBex.Visible = True
                    Return
                ElseIf resultadoupd = "OK" Then
                    My.Settings.TemUpdate = False
                    AtualizarPrivoBex.Visible = False
                    Return

                Else
                    SetStatus(resultadoupd, True)
                    If My.Settings.TocarSom Then
                        My.Computer.Audio.Play(My.Resources.beep, AudioPlayMode.Background)
                    End If
                    Return
                End If
            End If
        Catch ex As Exception
            ' Nada
        End Try

    End Function

#End Region


End Class
