' Manages tb03DetalheLoteadoDoItemDeVenda, where each row ties a sale item code to a lot, a
' quantity, a purchase price and a product. Each method opens its own connection from the string
' kept by the constructor, runs one statement and closes it. The (item, lot) pair checked by
' ESTE_ITEM_JA_TEM_LOTE_AQUI is the same key INCREMENTAR_QUANTIDADE1 updates, so a caller can
' choose between incrementing a row and inserting one with ADICIONAR. DEVOLVER_UM_ITEM_NO_ESTOQUE
' reads an item's rows and hands each quantity back to its lot through LoteSuper. It can then ask
' LoteEstoqueSuper to refresh the product's statistics.
Imports System.Data.OleDb
Imports System.Management
Public Class ItemDetalheSuper
    Public Property Codigo_Item As String
    Public Property Codigo_Lote As String
    Public Property CodigoProduto As String
    Public Property Preco_Compra As Double
    Public Property Quantidade As Integer

    ''' <summary>
    ''' Set only by the constructor and passed on to every ItemDetalheSuper and lot object created
    ''' here.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Sums PrecoCompra * Quantidade over all lot rows of the sale item. For example, rows (3 at
    ''' 2.5) and (2 at 4.0) give 7.5 + 8.0 = 15.5. An item with no rows returns 0.
    ''' </summary>
    Public Function BUSCAR_CMV_DE_UM_ITEM_DE_VENDA(ByVal CodigoItem50 As String) As Double
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim ElementosASeleccionar As String = "CodigoItemVenda, CodigoLote, Quantidade, PrecoCompra, CodigoProduto"
        Dim Where As String = " WHERE CodigoItemVenda = ?"

        Dim ComandoDeSeleccao As String = "SELECT " & ElementosASeleccionar & " FROM tb03DetalheLoteadoDoItemDeVenda" & Where & ""
        Comando.CommandText = ComandoDeSeleccao
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoItemVenda", If(CodigoItem50, ""))
        Dim LeitorDeDados As OleDbDataReader
        LeitorDeDados = Comando.ExecuteReader
        Dim numero As Integer = 0
        Dim CMV As Double = 0
        While LeitorDeDados.Read
            numero += 1
            Dim ItemDoCexto As New ItemDetalheSuper(String_de_conexao_local80)

            ' Item(n) returns Object and is converted implicitly to each property type, so a
            ' DBNull in any column throws InvalidCastException.
            ItemDoCexto.Codigo_Item = LeitorDeDados.Item(0)
            ItemDoCexto.Codigo_Lote = LeitorDeDados.Item(1)
            ItemDoCexto.Quantidade = LeitorDeDados.Item(2)
            ItemDoCexto.Preco_Compra = LeitorDeDados.Item(3)
            ItemDoCexto.CodigoProduto = LeitorDeDados.Item(4)

            Dim Subtotal As Double = ItemDoCexto.Preco_Compra * ItemDoCexto.Quantidade
            CMV += Subtotal
        End While

        Conexao.Close()


        Return CMV
    End Function

    ''' <summary>
    ''' Inserts one lot row. The method takes the product code first, but the values are bound in
    ''' the column order of the INSERT: item, lot, quantity, price, product.
    ''' </summary>
    Public Sub ADICIONAR(ByVal CodigoProduto50 As String, ByVal Codigo_Item_Venda50 As String, ByVal Codigo_Lote50 As String, ByVal Quantidade50 As Integer, ByVal Preco50 As Double)

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos_com_Seleccao_Exacta As String = "CodigoItemVenda, CodigoLote, Quantidade, PrecoCompra, CodigoProduto"
        Dim Values As String = "?, ?, ?, ?, ?"
        Dim ComandoDeInsercao As String = "INSERT INTO tb03DetalheLoteadoDoItemDeVenda (" & Campos_com_Seleccao_Exacta & ") VALUES (" & Values & ")"
        Comando.CommandText = ComandoDeInsercao
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' Null codes are stored as empty strings.
        Comando.Parameters.AddWithValue("@CodigoItemVenda", If(Codigo_Item_Venda50, ""))
        Comando.Parameters.AddWithValue("@CodigoLote", If(Codigo_Lote50, ""))
        Comando.Parameters.AddWithValue("@Quantidade", Quantidade50)
        Comando.Parameters.AddWithValue("@PrecoCompra", Preco50)
        Comando.Parameters.AddWithValue("@CodigoProduto", If(CodigoProduto50, ""))

        Dim leitor As OleDbDataReader
        ' ExecuteReader only runs the INSERT here, and its result is not examined.
        leitor = Comando.ExecuteReader()

        Conexao.Close()

    End Sub

    ''' <summary>
    ''' Adds QTD50 to the quantity of the row matching both item and lot. For example, 5 plus QTD50
    ''' = 3 gives 8, and a negative QTD50 such as -2 yields "Quantidade + -2", which lowers it. It
    ''' returns True only when exactly one row changed.
    ''' </summary>
    Public Function INCREMENTAR_QUANTIDADE1(ByVal Id_Item_Venda80 As String, ByVal Codigo_Lote50 As String, ByVal QTD50 As Integer) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        ' QTD50 is written into the SQL text, not bound. Only the two codes below are parameters,
        ' and they match the two ? marks in order.
        Dim CampoActualizacao As String = "Quantidade = Quantidade + " & QTD50 & ""
        Dim Where As String = "CodigoItemVenda = ? and CodigoLote = ?"


        Dim ComandoDeActualizar As String = "UPDATE tb03DetalheLoteadoDoItemDeVenda SET " & CampoActualizacao & " WHERE " & Where & ""
        Comando.CommandText = ComandoDeActualizar
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoItemVenda", If(Id_Item_Venda80, ""))
        Comando.Parameters.AddWithValue("@CodigoLote", If(Codigo_Lote50, ""))

        Dim leitor As OleDbDataReader
        leitor = Comando.ExecuteReader()
        Dim LinhasAfectadas As Integer = leitor.RecordsAffected


        Conexao.Close()

        If LinhasAfectadas = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Sets the product code on every row of the item. Because rows are keyed by item and lot, one
    ''' item may span several rows, so one or more changed rows counts as success here.
    ''' </summary>
    Private Function ACTUALIZAR_UM_ITEM_DE_VENDA_LOTEADO(ByVal IdItemVenda50 As String, ByVal CodigoProduto50 As String) As Boolean

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim CampoActualizacao As String = "CodigoProduto = ?"
        Dim Where As String = "CodigoItemVenda = ?"

        Dim ComandoDeActualizar As String = "UPDATE tb03DetalheLoteadoDoItemDeVenda SET " & CampoActualizacao & " WHERE " & Where & ""
        Comando.CommandText = ComandoDeActualizar
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' Product is bound before item because the SET mark comes before the WHERE mark.
        Comando.Parameters.AddWithValue("@CodigoProduto", If(CodigoProduto50, ""))
        Comando.Parameters.AddWithValue("@CodigoItemVenda", If(IdItemVenda50, ""))

        Dim leitor As OleDbDataReader
        leitor = Comando.ExecuteReader()
        Dim LinhasAfectadas As Integer = leitor.RecordsAffected

        Conexao.Close()

        If LinhasAfectadas >= 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Function ACTUALIZAR_IDPRODUTO_DE_ITENS_LOTEADOS() As Boolean

    End Function

    ''' <summary>
    ''' Removes all lot rows of the item at once, and the message reports how many were deleted.
    ''' </summary>
    Public Sub EXCLUIR_ITEM(ByVal Id_Item_Venda80 As String)
        Dim conexao As New OleDbConnection
        Dim comando As New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Dim ExcluirComando As String = "DELETE FROM tb03DetalheLoteadoDoItemDeVenda WHERE CodigoItemVenda = ?"
        comando.CommandText = ExcluirComando
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("@CodigoItemVenda", If(Id_Item_Venda80, ""))
        Dim leitor As OleDbDataReader = comando.ExecuteReader()
        Dim LinhasAfectadas As Integer = leitor.RecordsAffected
        If LinhasAfectadas >= 1 Then
            MessageBox.Show("" & LinhasAfectadas & " item foi excluído do cexto!")
        Else
            MessageBox.Show("Não foi possível excluir o item do cexto!")
        End If
        conexao.Close()

    End Sub

    ''' <summary>
    ''' Counts the rows for this exact item and lot pair and returns True when there is at least
    ''' one.
    ''' </summary>
    Public Function ESTE_ITEM_JA_TEM_LOTE_AQUI(ByVal Codigo_Item50 As String, ByVal Codigo_Lote50 As String) As Boolean

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim WHERE_SELECAO_EXACTA As String = " WHERE CodigoItemVenda = ? and CodigoLote = ?"
        Dim ComandoDeSeleccao As String = "SELECT Count(CodigoItemVenda) FROM tb03DetalheLoteadoDoItemDeVenda" & WHERE_SELECAO_EXACTA & ""
        Comando.CommandText = ComandoDeSeleccao
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoItemVenda", If(Codigo_Item50, ""))
        Comando.Parameters.AddWithValue("@CodigoLote", If(Codigo_Lote50, ""))

        Dim LeitorDeDados As OleDbDataReader = Comando.ExecuteReader()
        LeitorDeDados.Read()
        ' The Int32 count is widened to Double before the > 0 test.
        Dim NumeroDeRegistros As Double = LeitorDeDados.GetInt32(0)
        Conexao.Close()

        If NumeroDeRegistros > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns the item's lot rows as new ItemDetalheSuper objects, or an empty list when none
    ''' match.
    ''' </summary>
    Public Function LISTAR_LOTEAMENTOS_DE_IM_ITEM_DE_VENDA(ByVal Codigo_Item_de_Venda50 As String) As List(Of ItemDetalheSuper)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ElementosASeleccionar As String = "CodigoItemVenda, CodigoLote, Quantidade, PrecoCompra, CodigoProduto"
        ' The order clause is empty, so rows come back in whatever order the provider returns
        ' them.
        Dim Order_by As String = ""
        Dim Seleccao_com_Order_By As String = ElementosASeleccionar & Order_by
        Dim Where As String = " WHERE CodigoItemVenda = ?"
        Dim ComandoDeSeleccao As String = "SELECT " & Seleccao_com_Order_By & " FROM tb03DetalheLoteadoDoItemDeVenda" & Where & ""
        Comando.CommandText = ComandoDeSeleccao
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoItemVenda", If(Codigo_Item_de_Venda50, ""))
        Dim LeitorDeDados As OleDbDataReader
        LeitorDeDados = Comando.ExecuteReader
        Dim ListaDeItensDeDetalhe As New List(Of ItemDetalheSuper)
        Dim numero As Integer = 0
        ' The Finally block closes the connection even if a typed getter throws partway through
        ' the rows.
        Try
        While LeitorDeDados.Read
            numero += 1
            Dim ItemDoCexto As New ItemDetalheSuper(String_de_conexao_local80)
            ' The typed getters need matching column types: GetInt32 needs an Int32 column and
            ' GetDouble a Double column, or they throw InvalidCastException.
            ItemDoCexto.Codigo_Item = LeitorDeDados.GetString(0)
            ItemDoCexto.Codigo_Lote = LeitorDeDados.GetString(1)
            ItemDoCexto.Quantidade = LeitorDeDados.GetInt32(2)
            ItemDoCexto.Preco_Compra = LeitorDeDados.GetDouble(3)
            ItemDoCexto.CodigoProduto = LeitorDeDados.GetString(4)
            ListaDeItensDeDetalhe.Add(ItemDoCexto)
        End While
        Finally
        Conexao.Close()
        End Try
        Return ListaDeItensDeDetalhe
    End Function

    ''' <summary>
    ''' Puts the quantities of a cancelled sale item back into their lots. Each row of the item
    ''' passes its lot code and quantity to LoteSuper.aumentar_PRODUTO_NUM_LOTE, together with
    ''' OBJECTIVO as the reason. The detail rows themselves are not deleted here; EXCLUIR_ITEM is
    ''' the method that removes them.
    ''' </summary>
    Public Function DEVOLVER_UM_ITEM_NO_ESTOQUE(ByVal CodigoProduto50 As String, ByVal Codigo_Item_de_Venda50 As String, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Controlar_data_de_expiracao50 As Boolean) As Boolean

        Dim OBJECTIVO As String = "Cancelamento de uma venda"

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim ElementosASeleccionar As String = "CodigoItemVenda, CodigoLote, Quantidade, PrecoCompra, CodigoProduto"
        Dim Order_by As String = ""
        Dim Seleccao_com_Order_By As String = ElementosASeleccionar & Order_by
        Dim Where As String = " WHERE CodigoItemVenda = ?"

        Dim ComandoDeSeleccao As String = "SELECT " & Seleccao_com_Order_By & " FROM tb03DetalheLoteadoDoItemDeVenda" & Where & ""

        Comando.CommandText = ComandoDeSeleccao
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoItemVenda", If(Codigo_Item_de_Venda50, ""))
        Dim LeitorDeDados As OleDbDataReader
        LeitorDeDados = Comando.ExecuteReader
        Dim ListaDeItensDeDetalhe As New List(Of ItemDetalheSuper)
        Dim numero As Integer = 0

        ' One LoteSuper instance serves every row of the loop.
        Dim CLASSE_LOTE As New LoteSuper(String_de_conexao_local80)

        While LeitorDeDados.Read

            numero += 1
            Dim ItemDoCexto As New ItemDetalheSuper(String_de_conexao_local80)

            ItemDoCexto.Codigo_Item = LeitorDeDados.Item(0)
            ItemDoCexto.Codigo_Lote = LeitorDeDados.Item(1)
            ItemDoCexto.Quantidade = LeitorDeDados.Item(2)
            ItemDoCexto.Preco_Compra = LeitorDeDados.Item(3)
            ItemDoCexto.CodigoProduto = LeitorDeDados.Item(4)
            ' Lot and quantity come from the row just read, so an item split over two lots makes
            ' two separate calls.
            CLASSE_LOTE.aumentar_PRODUTO_NUM_LOTE(ItemDoCexto.Codigo_Lote, ItemDoCexto.Quantidade, Username50, UsuarioMesmo50, OBJECTIVO, False)

        End While

        Conexao.Close()

        ' The statistics refresh runs only when expiry control is requested. A failure there only
        ' shows a message and does not change the result.
        If Controlar_data_de_expiracao50 = True Then

            Dim LoteEstoque_Actualizador As New LoteEstoqueSuper(String_de_conexao_local80)

            Dim foi_actualizado As Boolean = LoteEstoque_Actualizador.ACTUALIZAR_ESTATISTICA23(CodigoProduto50)
            If foi_actualizado = False Then
                MessageBox.Show("A data de expiração não foi actualizada")
            End If

        End If

        ' This is the only return, so the method gives True whenever it finishes without an
        ' exception.
        Return True

    End Function

End Class
