''' <summary>
''' Checks that entity items insert their entity at the caret and that a fast-key item wraps the
''' selection. With the caret between "a" and "b", two entities land in click order, and the PHP
''' fast key then encloses the whole text in "&lt;?" and "?&gt;".
''' </summary>
<Collection("Programa")>
Public Class MenusTeste

    <Fact>
    Public Sub ItensDeEntidadeEFastKeysInseremSeuTextoNoCursor()
        NoPrograma(Sub()
                       Dim p = Principal()
                       AddNovaTab()
                       TextoCorrente.Text = "ab"
                       TextoCorrente.SelectionStart = 1
                       p.NbspToolStripMenuItem.PerformClick()
                       p.CopyToolStripMenuItem.PerformClick()
                       Assert.Equal("a&nbsp;&copy;b", TextoCorrente.Text)
                       TextoCorrente.SelectAll()
                       p.FastKeysPHP.PerformClick()
                       Assert.Equal("<?a&nbsp;&copy;b?>", TextoCorrente.Text)
                   End Sub)
    End Sub
End Class
