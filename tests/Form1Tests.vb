' Testes do formulário sobre os dados de exemplo de src/BancoDados.sql (preparar.sh os carrega).
' Ficam numa só classe para que o xunit não abra dois formulários ao mesmo tempo.
Public Class Form1Tests

    ''' <summary>
    ''' Returns each item's displayed text through GetItemText, so the items compare as the strings
    ''' the user sees, whatever object backs them.
    ''' </summary>
    Private Shared Function Itens(form As Form, nome As String) As String()
        Dim cbo As ComboBox = form.Controls(nome)
        Return cbo.Items.Cast(Of Object).Select(Function(item) cbo.GetItemText(item)).ToArray()
    End Function

    <Fact>
    Public Sub AoAbrirListaAsCategoriasEOsProdutosDaPrimeira()
        Using form As New SincronizandoCombobox.Form1
            form.Show()

            Assert.Equal({"Bebidas", "Condimentos", "Laticínios", "Congelados"}, Itens(form, "cboCategorias"))
            Assert.Equal({"Café", "Chá", "Suco de laranja"}, Itens(form, "cboProdutos"))
            Assert.Equal("Café", form.Controls("cboProdutos").Text)
        End Using
    End Sub

    <Fact>
    Public Sub EscolherOutraCategoriaListaSoOsSeusProdutos()
        Using form As New SincronizandoCombobox.Form1
            form.Show()
            ' Setting the index raises the selection change at once, so the product list should
            ' already be refilled when the next line runs.
            CType(form.Controls("cboCategorias"), ComboBox).SelectedIndex = 2

            Assert.Equal({"Queijo", "Leite", "Manteiga"}, Itens(form, "cboProdutos"))
        End Using
    End Sub

    <Fact>
    Public Sub CategoriaSemProdutosDeixaAListaVaziaSemMensagem()
        ' The timer closes any other window every half second and records its title, so a blocking
        ' dialog cannot hang the test.
        Using form As New SincronizandoCombobox.Form1, relogio As New Timer With {.Interval = 500}
            Dim outrasJanelas As New List(Of String)
            AddHandler relogio.Tick,
                Sub()
                    ' ToArray copies the open forms first, because closing one while iterating
                    ' Application.OpenForms would change the collection.
                    For Each janela As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot form).ToArray()
                        outrasJanelas.Add(janela.Text)
                        janela.Close()
                    Next
                End Sub
            form.Show()
            relogio.Start()
            ' Index 3 is Congelados, the last category in the first test's list.
            CType(form.Controls("cboCategorias"), ComboBox).SelectedIndex = 3

            Assert.Empty(outrasJanelas)
            Assert.Empty(Itens(form, "cboProdutos"))
            Assert.Equal("", form.Controls("cboProdutos").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SairFechaOFormulario()
        Using form As New SincronizandoCombobox.Form1
            form.Show()
            ' Closing a form shown with Show disposes it, which the assertion below checks.
            CType(form.Controls("btnSair"), Button).PerformClick()

            Assert.True(form.IsDisposed)
        End Using
    End Sub
End Class
