Imports System.Threading

''' <summary>
''' Runs test code on one thread, the way the program runs on its own: the forms' default
''' instances (My.Forms) belong to the thread that made them, so every test shares the one
''' Principal that this thread starts.
''' </summary>
Module Programa
    Private ReadOnly Fila As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private ReadOnly Linha As Thread = IniciaLinha()

    Private Function IniciaLinha() As Thread
        Dim t As New Thread(Sub()
                                For Each a In Fila.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs the code on the program's thread and hands back what it threw.</summary>
    Public Sub NoPrograma(Codigo As Action)
        Dim Erro As Exception = Nothing
        Using Pronto As New ManualResetEventSlim
            Fila.Add(Sub()
                         Try
                             Codigo()
                         Catch ex As Exception
                             Erro = ex
                         Finally
                             Pronto.Set()
                         End Try
                     End Sub)
            Pronto.Wait()
        End Using
        If Erro IsNot Nothing Then Throw New Exception(Erro.Message, Erro)
    End Sub

    ''' <summary>Types the character into a toolbar combo, as the keyboard does.</summary>
    Public Sub Tecla(Combo As ToolStripComboBox, Caractere As Char)
        GetType(ToolStripControlHost).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Combo, {New KeyPressEventArgs(Caractere)})
    End Sub

    ''' <summary>Clicks the button with this text in the modal dialog that the code opens next.</summary>
    Public Function Responde(Botao As String) As IDisposable
        Dim relogio As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler relogio.Tick, Sub()
                                     For Each janela In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList
                                         Dim alvo = Controles(janela).OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = Botao)
                                         If alvo IsNot Nothing Then
                                             relogio.Stop()
                                             alvo.PerformClick()
                                         End If
                                     Next
                                 End Sub
        relogio.Start()
        Return relogio
    End Function

    Private Function Controles(Pai As Control) As IEnumerable(Of Control)
        Return Pai.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Controles(c)))
    End Function

    ''' <summary>The program's main form, loaded once as the program loads it.</summary>
    Public Function Principal() As Principal
        Dim p = Global.PrivoBex.My.MyProject.Forms.Principal
        If Not p.Visible Then p.Show()
        Application.DoEvents()
        Return p
    End Function
End Module

''' <summary>
''' Every test class joins this collection, so the main form is disposed on its own thread when
''' the run ends (Mono's finalizers cannot dispose it from theirs).
''' </summary>
<CollectionDefinition("Programa")>
Public Class ColecaoPrograma
    Implements ICollectionFixture(Of FimDoPrograma)
End Class

Public Class FimDoPrograma
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        NoPrograma(Sub() Global.PrivoBex.My.MyProject.Forms.Principal.Dispose())
    End Sub
End Class
