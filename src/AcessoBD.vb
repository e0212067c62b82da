''' <summary>
''' Loads categories, and the products of one category, from a PostgreSQL database through Npgsql
''' data adapters. Each adapter builds its own connection from the constant string, and Fill opens
''' and closes that connection, so callers hold no connection state. Both queries return rows
''' ordered by id.
''' </summary>
Public Class AcessoBD

    Private Const strConexao As String = "Host=localhost;Database=sincronizando;Username=sincronizando;Password=sincronizando"

    Public Function GetDadosDataTableCategorias() As DataTable
        Dim dtCategorias As New DataTable

        Using da As New NpgsqlDataAdapter("SELECT categoriaid, nome FROM categorias ORDER BY categoriaid", strConexao)
            da.Fill(dtCategorias)
        End Using
        Return dtCategorias
    End Function

    Public Function GetDadosDataSetProdutos(categoriaId As Integer) As DataSet
        Dim dsProdutos As New DataSet

        Using da As New NpgsqlDataAdapter("SELECT produtoid, nome FROM produtos WHERE categoriaid = @categoriaid ORDER BY produtoid", strConexao)
            ' The category id is bound as a parameter, not put into the query text.
            da.SelectCommand.Parameters.AddWithValue("categoriaid", categoriaId)
            da.Fill(dsProdutos)
        End Using
        Return dsProdutos
    End Function
End Class
