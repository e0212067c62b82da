''' <summary>
''' A window with two linked lists: categories are loaded from AcessoBD when the form opens, and
''' each category choice reloads the product list with only that category's products. The products
''' combo always depends on the category combo's current row.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Carrega as categorias no combobox categorias

        carregaCategorias()
    End Sub
    Private Sub carregaCategorias()
        Dim conn As AcessoBD = New AcessoBD

        With cboCategorias
            ' Setting DataSource raises SelectedIndexChanged, so products load for the first
            ' category before any user choice.
            .DataSource = conn.GetDadosDataTableCategorias
            .DisplayMember = "nome"
            .ValueMember = "categoriaid"
        End With
    End Sub
    Private Sub cboCategorias_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCategorias.SelectedIndexChanged
        Try
            Dim bdConn As AcessoBD = New AcessoBD()

            With cboProdutos
                ' The selected item is a row of the category table, so its categoriaid column
                ' value is passed directly, and only the first table of the returned DataSet is
                ' bound.
                .DataSource = bdConn.GetDadosDataSetProdutos(cboCategorias.SelectedItem("categoriaid")).Tables(0)
                .DisplayMember = "nome"
                .ValueMember = "produtoid"
                ' When a category has no products, the leftover text is cleared so no stale
                ' product name stays visible.
                If .Items.Count > 0 Then .SelectedIndex = 0 Else .Text = ""
            End With
        Catch ex As Exception
            ' Any error from loading the products is shown in a message box, and the form keeps
            ' running.
            MessageBox.Show(" Erro " & ex.Message)
        End Try

    End Sub
    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class
