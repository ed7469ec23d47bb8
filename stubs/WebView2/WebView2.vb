' Stand-in for the WebView2 browser control, a renderer that has no runtime here. It renders
' nothing: it shows on its surface the address it was given and, for a local text file, that
' file's text, or the HTML text handed to NavigateToString.
Namespace WinForms

    Public Class WebView2
        Inherits Control
        Implements ComponentModel.ISupportInitialize

        Private ReadOnly Tela As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both, .WordWrap = False}
        Private vSource As Uri

        Public Event SourceChanged As EventHandler(Of Core.CoreWebView2SourceChangedEventArgs)

        Public Property AllowExternalDrop As Boolean
        Public Property CreationProperties As Object
        Public Property DefaultBackgroundColor As Color
        Public Property ZoomFactor As Double = 1
        Public ReadOnly Property CoreWebView2 As Core.CoreWebView2

        Public Sub New()
            Controls.Add(Tela)
            ' CoreWebView2 exists from construction here, whereas the real control leaves it null
            ' until EnsureCoreWebView2Async has finished.
            CoreWebView2 = New Core.CoreWebView2(Me)
        End Sub

        ''' <summary>
        ''' Setting the address shows it, with the text of a local file that holds text.
        ''' </summary>
        Public Property Source As Uri
            Get
                Return vSource
            End Get
            Set(value As Uri)
                Dim Conteudo As String = ""
                If value.IsFile AndAlso IO.File.Exists(value.LocalPath) Then
                    Conteudo = IO.File.ReadAllText(value.LocalPath)
                    If Conteudo.Contains(ChrW(0)) Then Conteudo = "(" & New IO.FileInfo(value.LocalPath).Length & " bytes)"
                End If
                Mostra(value, value.ToString & vbCrLf & vbCrLf & Conteudo)
            End Set
        End Property

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Function EnsureCoreWebView2Async(Optional environment As Core.CoreWebView2Environment = Nothing) As Task
            ' Completes at once and ignores the environment, while the real method starts the
            ' browser runtime asynchronously.
            Return Task.FromResult(True)
        End Function

        Public Sub NavigateToString(htmlContent As String)
            Mostra(New Uri("about:blank"), htmlContent)
        End Sub

        Private Sub Mostra(Endereco As Uri, Texto As String)
            Tela.Text = Texto
            Dim Mudou As Boolean = vSource Is Nothing OrElse vSource.ToString <> Endereco.ToString
            vSource = Endereco
            If Mudou Then RaiseEvent SourceChanged(Me, New Core.CoreWebView2SourceChangedEventArgs)
        End Sub
    End Class

End Namespace

Namespace Core

    Public Class CoreWebView2
        Private ReadOnly Dono As WinForms.WebView2

        Friend Sub New(Owner As WinForms.WebView2)
            Dono = Owner
        End Sub

        Public Sub Navigate(uri As String)
            Dono.Source = New Uri(uri)
        End Sub
    End Class

    Public Class CoreWebView2Environment
        Public Shared Function CreateAsync(Optional browserExecutableFolder As String = Nothing, Optional userDataFolder As String = Nothing, Optional options As Object = Nothing) As Task(Of CoreWebView2Environment)
            ' Ignores all three arguments and starts no runtime, unlike the real CreateAsync.
            Return Task.FromResult(New CoreWebView2Environment)
        End Function
    End Class

    Public Class CoreWebView2SourceChangedEventArgs
        Inherits EventArgs
    End Class

End Namespace
