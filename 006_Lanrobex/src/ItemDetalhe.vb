''' <summary>
''' Reads and writes rows of tb03DetalheLoteadoDoItemDeVenda, where each row ties a sale item code
''' to a lot code with a quantity, a purchase price and a product code. The public properties hold
''' one such row, and the methods that read rows build a new ItemDetalhe per row, passing on the
''' same connection string. Each method opens its own OleDb connection from the string given at
''' construction and closes it before returning, so calls need no particular order. Some methods
''' also pass that string to VendasDetalhes, Lote and LoteEstoque objects, to look up product codes,
''' put lot quantities back and refresh expiry figures.
''' </summary>
Public Class ItemDetalhe
    Public Property Codigo_Item As String
    Public Property Codigo_Lote As String
    Public Property CodigoProduto As String
    Public Property Preco_Compra As Double
    Public Property Quantidade As Integer
    ''' <summary>
    ''' Set only by the constructor; every connection and every ItemDetalhe this class creates takes
    ''' this same value.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Cost of goods for one sale item: for each of its lot rows, PrecoCompra times Quantidade is
    ''' added to a running total. Example: rows of 3 units at 2.5 and 1 unit at 4.0 give 7.5 + 4.0 =
    ''' 11.5. With no matching rows the loop never runs and the result is 0.
    ''' </summary>
    Public Function BUSCAR_CMV_DE_UM_ITEM_DE_VENDA(ByVal CodigoItem50 As String) As Double

        Dim Conexao_com_Banco_de_Dados As New System.Data.OleDb.OleDbConnection
        Dim Instrucao_SQL As New System.Data.OleDb.OleDbCommand
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Query_SQL50 As String
        Dim Campos_de_retorno80 As String
        Dim Query_final80 As String

        Dim RectangleCabinetsRows65 As Integer
        Dim Cursor_Cabinets80 As ItemDetalhe

        Conexao_com_Banco_de_Dados.ConnectionString = Me.String_de_conexao_local80
        Conexao_com_Banco_de_Dados.Open()

        Campos_de_retorno80 = "CodigoItemVenda, CodigoLote, Quantidade, PrecoCompra, CodigoProduto"

        Query_final80 = " WHERE CodigoItemVenda = ?"

        Query_SQL50 = "SELECT " & Campos_de_retorno80 & " FROM tb03DetalheLoteadoDoItemDeVenda" & Query_final80 & ""

        Instrucao_SQL.CommandText = Query_SQL50
        Instrucao_SQL.CommandType = CommandType.Text
        Instrucao_SQL.Connection = Conexao_com_Banco_de_Dados
        ' OleDb binds "?" markers by position, not by name. A Nothing code is sent as an empty
        ' string so the parameter always has a value.
        Instrucao_SQL.Parameters.AddWithValue("?", If(CodigoItem50, ""))

        Leitor = Instrucao_SQL.ExecuteReader()

        RectangleCabinetsRows65 = 0

        Dim CMV_Parcial12 As Double
        Dim CMV_Total12 As Double


        While Leitor.Read
            RectangleCabinetsRows65 = RectangleCabinetsRows65 + 1
            Cursor_Cabinets80 = New ItemDetalhe(Me.String_de_conexao_local80)
            Cursor_Cabinets80.Codigo_Item = Leitor(0)
            Cursor_Cabinets80.Codigo_Lote = Leitor(1)
            Cursor_Cabinets80.Quantidade = Leitor(2)
            Cursor_Cabinets80.Preco_Compra = Leitor(3)
            Cursor_Cabinets80.CodigoProduto = Leitor(4)

            ' Quantidade is widened to Double here, so the product keeps the fractions of the
            ' price.
            CMV_Parcial12 = Cursor_Cabinets80.Preco_Compra * Cursor_Cabinets80.Quantidade

            CMV_Total12 = CMV_Total12 + CMV_Parcial12

        End While
        Conexao_com_Banco_de_Dados.Close()
        Return CMV_Total12

    End Function


    ''' <summary>
    ''' Inserts one lot row for a sale item. It does not check for an existing row with the same
    ''' item and lot; ESTE_ITEM_JA_TEM_LOTE_AQUI answers that question, and INCREMENTAR_QUANTIDADE1
    ''' adds to such a row instead.
    ''' </summary>
    Public Sub ADICIONAR(ByVal CodigoProduto50 As String, ByVal Codigo_Item_Venda50 As String, ByVal Codigo_Lote50 As String, ByVal Quantidade50 As Integer, ByVal Preco50 As Double)

        Dim Conexao_com_Banco_de_Dados As New System.Data.OleDb.OleDbConnection
        Dim Instrucao_SQL As New System.Data.OleDb.OleDbCommand
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Query_SQL50 As String
        Dim Coluna_Campos_retorno50 As String
        Dim Coluna_Condicao50 As String


        Conexao_com_Banco_de_Dados.ConnectionString = Me.String_de_conexao_local80
        Conexao_com_Banco_de_Dados.Open()

        Coluna_Campos_retorno50 = "CodigoItemVenda, CodigoLote, Quantidade, PrecoCompra, CodigoProduto"


        Coluna_Condicao50 = "?, ?, ?, ?, ?"


        Query_SQL50 = "INSERT INTO tb03DetalheLoteadoDoItemDeVenda (" & Coluna_Campos_retorno50 & ") VALUES (" & Coluna_Condicao50 & ")"

        Instrucao_SQL.CommandText = Query_SQL50
        Instrucao_SQL.CommandType = CommandType.Text
        Instrucao_SQL.Connection = Conexao_com_Banco_de_Dados
        ' The arguments arrive product first, but the values are added in the column order of the
        ' INSERT list: item, lot, quantity, price, product. Positional binding means this order
        ' must follow Coluna_Campos_retorno50.
        Instrucao_SQL.Parameters.AddWithValue("?", If(Codigo_Item_Venda50, ""))
        Instrucao_SQL.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))
        Instrucao_SQL.Parameters.AddWithValue("?", Quantidade50)
        Instrucao_SQL.Parameters.AddWithValue("?", Preco50)
        Instrucao_SQL.Parameters.AddWithValue("?", If(CodigoProduto50, ""))

        ' The INSERT is run through ExecuteReader. No rows are read; the reader only serves to
        ' execute the command.
        Leitor = Instrucao_SQL.ExecuteReader()

        Conexao_com_Banco_de_Dados.Close()


    End Sub


    ''' <summary>
    ''' Adds QTD50 to the quantity of the row that matches both the item and the lot. It returns
    ''' True only when exactly one row changed, so both zero matches and two or more matching rows
    ''' give False.
    ''' </summary>
    Public Function INCREMENTAR_QUANTIDADE1(ByVal Id_Item_Venda80 As String, ByVal Codigo_Lote50 As String, ByVal QTD50 As Integer) As Boolean

        Dim Conexao_com_Banco_de_Dados As New System.Data.OleDb.OleDbConnection
        Dim Instrucao_SQL As New System.Data.OleDb.OleDbCommand
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Query_SQL50 As String
        Dim Campos_update50 As String
        Dim Chave_e_Valor50 As String

        Dim Afected_Rows50 As Integer

        Conexao_com_Banco_de_Dados.ConnectionString = Me.String_de_conexao_local80
        Conexao_com_Banco_de_Dados.Open()

        ' QTD50 is an Integer, so it goes into the SQL as plain digits: 3 gives "Quantidade =
        ' Quantidade + 3", and -2 gives "Quantidade = Quantidade + -2", which lowers the quantity.
        Campos_update50 = "Quantidade = Quantidade + " & QTD50 & ""

        Chave_e_Valor50 = "CodigoItemVenda = ? and CodigoLote = ?"
        Query_SQL50 = "UPDATE tb03DetalheLoteadoDoItemDeVenda SET " & Campos_update50 & " WHERE " & Chave_e_Valor50 & ""

        Instrucao_SQL.CommandText = Query_SQL50
        Instrucao_SQL.CommandType = CommandType.Text
        Instrucao_SQL.Connection = Conexao_com_Banco_de_Dados
        ' Only the two WHERE markers are parameters, bound in the order item, then lot.
        Instrucao_SQL.Parameters.AddWithValue("?", If(Id_Item_Venda80, ""))
        Instrucao_SQL.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))

        Leitor = Instrucao_SQL.ExecuteReader()
        ' RecordsAffected gives the number of rows the UPDATE changed, which decides the return
        ' value below.
        Afected_Rows50 = Leitor.RecordsAffected

        Conexao_com_Banco_de_Dados.Close()

        If Afected_Rows50 = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Sets CodigoProduto on every lot row of one sale item. It returns True when at least one row
    ''' changed and False when none matched.
    ''' </summary>
    Private Function ACTUALIZAR_UM_ITEM_DE_VENDA_LOTEADO(ByVal IdItemVenda50 As String, ByVal CodigoProduto50 As String) As Boolean

        Dim Conexao_com_Banco_de_Dados As New System.Data.OleDb.OleDbConnection
        Dim Instrucao_SQL As New System.Data.OleDb.OleDbCommand
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Query_SQL50 As String
        Dim Campos_update50 As String
        Dim Chave_e_Valor50 As String
        Dim AffectedRows50 As Integer

        Conexao_com_Banco_de_Dados.ConnectionString = Me.String_de_conexao_local80
        Conexao_com_Banco_de_Dados.Open()

        Campos_update50 = "CodigoProduto = ?"

        Chave_e_Valor50 = "CodigoItemVenda = ?"
        Query_SQL50 = "UPDATE tb03DetalheLoteadoDoItemDeVenda SET " & Campos_update50 & " WHERE " & Chave_e_Valor50 & ""

        Instrucao_SQL.CommandText = Query_SQL50
        Instrucao_SQL.CommandType = CommandType.Text
        Instrucao_SQL.Connection = Conexao_com_Banco_de_Dados
        ' The product value is added first because its "?" in SET comes before the "?" in WHERE.
        Instrucao_SQL.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Instrucao_SQL.Parameters.AddWithValue("?", If(IdItemVenda50, ""))

        Leitor = Instrucao_SQL.ExecuteReader()
        AffectedRows50 = Leitor.RecordsAffected
        Conexao_com_Banco_de_Dados.Close()

        If AffectedRows50 < 1 Then
            Return False
        Else
            Return True
        End If


    End Function

    ''' <summary>
    ''' Walks every CodigoItemVenda in the table and asks VendasDetalhes for that item's product
    ''' code. It then rewrites the product code on the item's rows through
    ''' ACTUALIZAR_UM_ITEM_DE_VENDA_LOTEADO. An item with several lots is read once per row, so its
    ''' rows are rewritten that many times. Failed updates are counted; any failure shows their
    ''' number in a message box and returns False, while an empty table returns True.
    ''' </summary>
    Public Function ACTUALIZAR_IDPRODUTO_DE_ITENS_LOTEADOS() As Boolean

        Dim ObjVendasD As New VendasDetalhes(Me.String_de_conexao_local80)
        Dim I_d_Item_Venda As String
        Dim Produto_Do_Item50 As String
        Dim Itens_nao_Actualizados50 As Integer
        Dim Mensagem_Final50 As String
        Dim Conexao_com_Banco_de_Dados As New System.Data.OleDb.OleDbConnection
        Dim Instrucao_SQL As New System.Data.OleDb.OleDbCommand
        Dim Leitor_de_Item55 As System.Data.OleDb.OleDbDataReader
        Dim Query_SQL50 As String
        Dim Campo_de_Retorno50 As String
        Dim Chave_e_Valor50 As String

        Dim bbc As Boolean
        Conexao_com_Banco_de_Dados.ConnectionString = Me.String_de_conexao_local80
        Conexao_com_Banco_de_Dados.Open()

        Campo_de_Retorno50 = "CodigoItemVenda"

        'Seleciona somente os ID's relativos aos itens

        Query_SQL50 = "SELECT " & Campo_de_Retorno50 & " FROM tb03DetalheLoteadoDoItemDeVenda"

        Instrucao_SQL.CommandText = Query_SQL50
        Instrucao_SQL.CommandType = CommandType.Text
        Instrucao_SQL.Connection = Conexao_com_Banco_de_Dados

        ' This reader stays open for the whole loop while each update opens a second connection of
        ' its own.
        Leitor_de_Item55 = Instrucao_SQL.ExecuteReader()


        Itens_nao_Actualizados50 = 0

        Do While Leitor_de_Item55.Read


            I_d_Item_Venda = Leitor_de_Item55.GetString(0)
            ' The product code is taken as returned and written back even when it is an empty
            ' string.
            Produto_Do_Item50 = ObjVendasD.BUSCAR_CODIGO_PRODUTO_DE_UM_ITEM(I_d_Item_Venda)

            bbc = ACTUALIZAR_UM_ITEM_DE_VENDA_LOTEADO(I_d_Item_Venda, Produto_Do_Item50)

            If bbc = False Then
                Itens_nao_Actualizados50 = Itens_nao_Actualizados50 + 1
            End If

        Loop


        Conexao_com_Banco_de_Dados.Close()


        ' Zero failures means every row visited matched at least one row in its UPDATE.
        If Itens_nao_Actualizados50 <= 0 Then
            Return True
        Else
            Mensagem_Final50 = "(" & Itens_nao_Actualizados50 & ") Itens não foram actualizadaos!"
            MessageBox.Show(Mensagem_Final50)
            Return False
        End If

    End Function

    ''' <summary>
    ''' Deletes all lot rows of one sale item and reports the result only through a message box. The
    ''' count shown is the number of rows removed; for example, an item with three lots gives "3
    ''' item foi excluído do cexto!".
    ''' </summary>
    Public Sub EXCLUIR_ITEM(ByVal Id_Item_Venda80 As String)

        Dim Conexao_com_Banco_de_Dados As New System.Data.OleDb.OleDbConnection
        Dim Instrucao_SQL As New System.Data.OleDb.OleDbCommand
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Query_SQL50 As String
        Dim Condicao_de_exclusao50 As String
        Dim AffectedRows66 As Integer


        Conexao_com_Banco_de_Dados.ConnectionString = Me.String_de_conexao_local80
        Conexao_com_Banco_de_Dados.Open()

        Condicao_de_exclusao50 = "CodigoItemVenda = ?"

        Query_SQL50 = "DELETE FROM tb03DetalheLoteadoDoItemDeVenda WHERE " & Condicao_de_exclusao50

        Instrucao_SQL.CommandText = Query_SQL50
        Instrucao_SQL.CommandType = CommandType.Text
        Instrucao_SQL.Connection = Conexao_com_Banco_de_Dados
        Instrucao_SQL.Parameters.AddWithValue("?", If(Id_Item_Venda80, ""))

        Leitor = Instrucao_SQL.ExecuteReader()
        ' For a DELETE, RecordsAffected is the number of rows removed; 0 means no row had this
        ' item code.
        AffectedRows66 = Leitor.RecordsAffected

        If AffectedRows66 < 1 Then
            MessageBox.Show("Não foi possível excluir o item do cexto!")
        Else
            MessageBox.Show(AffectedRows66 & " item foi excluído do cexto!")
        End If

        Conexao_com_Banco_de_Dados.Close()
    End Sub

    ''' <summary>
    ''' Counts the rows that match both the item and the lot, and returns True when there is at
    ''' least one. COUNT always yields exactly one row, so a single Read is enough before reading
    ''' column 0.
    ''' </summary>
    Public Function ESTE_ITEM_JA_TEM_LOTE_AQUI(ByVal Codigo_Item50 As String, ByVal Codigo_Lote50 As String) As Boolean

        Dim Conexao_com_Banco_de_Dados As New System.Data.OleDb.OleDbConnection
        Dim Instrucao_SQL As New System.Data.OleDb.OleDbCommand
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Option31 As String
        Dim Option66 As String
        Dim Query_SQL50 As String
        Dim Chave_e_valor50 As String
        Dim Total_de_Itens_que_Coencidem80 As Double



        Conexao_com_Banco_de_Dados.ConnectionString = Me.String_de_conexao_local80
        Conexao_com_Banco_de_Dados.Open()

        Chave_e_valor50 = " WHERE CodigoItemVenda = ? and CodigoLote = ?"

        Option31 = "SELECT Count(CodigoItemVenda) FROM tb03DetalheLoteadoDoItemDeVenda" & Chave_e_valor50 & ""


        Query_SQL50 = Option31

        Instrucao_SQL.CommandText = Query_SQL50
        Instrucao_SQL.CommandType = CommandType.Text
        Instrucao_SQL.Connection = Conexao_com_Banco_de_Dados
        Instrucao_SQL.Parameters.AddWithValue("?", If(Codigo_Item50, ""))
        Instrucao_SQL.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))

        Leitor = Instrucao_SQL.ExecuteReader()
        Leitor.Read()
        ' The count is read as Int32 and stored in a Double; only whether it is above zero
        ' matters.
        Total_de_Itens_que_Coencidem80 = Leitor.GetInt32(0)

        Conexao_com_Banco_de_Dados.Close()
        If Total_de_Itens_que_Coencidem80 > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns one ItemDetalhe per lot row of the sale item, in whatever order the database gives,
    ''' since the query has no ORDER BY. An unknown item gives an empty list. Unlike the loops
    ''' above, it uses typed getters, so each column's stored type must match GetString, GetInt32 or
    ''' GetDouble.
    ''' </summary>
    Public Function LISTAR_LOTEAMENTOS_DE_IM_ITEM_DE_VENDA(ByVal Codigo_Item_de_Venda50 As String) As List(Of ItemDetalhe)
        Dim Conexao_com_Banco_de_Dados As New System.Data.OleDb.OleDbConnection
        Dim Instrucao_SQL As New System.Data.OleDb.OleDbCommand
        Dim Leitor As System.Data.OleDb.OleDbDataReader

        Dim Ordem50 As String = ""
        Dim Campos_de_Retorno80 As String
        Dim Campos_de_retorno50 As String
        Dim Option15 As String
        Dim General80 As String
        Dim Query_SQL50 As String
        Dim Chave_and_Valor50 As String
        Dim Lista50 As List(Of ItemDetalhe) = New List(Of ItemDetalhe)

        Dim RectangleCabinetsRows65 As Integer
        Dim Cursor_Cabinets80 As ItemDetalhe


        Conexao_com_Banco_de_Dados.ConnectionString = Me.String_de_conexao_local80
        Conexao_com_Banco_de_Dados.Open()

        Campos_de_retorno50 = "CodigoItemVenda, CodigoLote, Quantidade, PrecoCompra, CodigoProduto"

        Option15 = ""

        General80 = Campos_de_retorno50 & Option15

        Chave_and_Valor50 = " WHERE CodigoItemVenda = ?"


        Query_SQL50 = "SELECT " & General80 & " FROM tb03DetalheLoteadoDoItemDeVenda" & Chave_and_Valor50 & ""

        Instrucao_SQL.CommandText = Query_SQL50
        Instrucao_SQL.CommandType = CommandType.Text
        Instrucao_SQL.Connection = Conexao_com_Banco_de_Dados
        Instrucao_SQL.Parameters.AddWithValue("?", If(Codigo_Item_de_Venda50, ""))

        Leitor = Instrucao_SQL.ExecuteReader()


        RectangleCabinetsRows65 = 0

        ' The Finally closes the reader and the connection even when a getter throws partway
        ' through the rows.
        Try
        While Leitor.Read
            RectangleCabinetsRows65 = RectangleCabinetsRows65 + 1
            Cursor_Cabinets80 = New ItemDetalhe(Me.String_de_conexao_local80)
            Cursor_Cabinets80.Codigo_Item = Leitor.GetString(0)
            Cursor_Cabinets80.Codigo_Lote = Leitor.GetString(1)
            Cursor_Cabinets80.Quantidade = Leitor.GetInt32(2)
            Cursor_Cabinets80.Preco_Compra = Leitor.GetDouble(3)
            Cursor_Cabinets80.CodigoProduto = Leitor.GetString(4)

            Lista50.Add(Cursor_Cabinets80)
        End While

        Finally
            Leitor.Close()
            Conexao_com_Banco_de_Dados.Close()
        End Try
        Return Lista50

    End Function


    ''' <summary>
    ''' Returns a sold item's lots to stock. For each lot row it calls
    ''' Lote.aumentar_PRODUTO_NUM_LOTE with that lot's code and quantity, along with the user names
    ''' and history text. The lot rows themselves stay in the table. When expiry control is on,
    ''' LoteEstoque then recalculates for the product. The method returns True whatever those calls
    ''' report.
    ''' </summary>
    Public Function DEVOLVER_UM_ITEM_NO_ESTOQUE(ByVal CodigoProduto50 As String, ByVal Codigo_Item_de_Venda50 As String, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Controlar_data_de_expiracao50 As Boolean, ByVal Historico80 As String) As Boolean

        Dim Deu_Certo25 As Boolean
        Dim Conexao_com_Banco_de_Dados As New System.Data.OleDb.OleDbConnection
        Dim Instrucao_SQL As New System.Data.OleDb.OleDbCommand
        Dim Leitor As System.Data.OleDb.OleDbDataReader


        Dim Campos_de_Retorno80 As String
        Dim Campos_de_retorno50 As String
        Dim Option15 As String
        Dim General80 As String
        Dim Query_SQL50 As String

        Dim Objecto_para_LOTEestoque As LoteEstoque
        Dim ObjLote As Lote

        Dim RectangleCabinetsRows65 As Integer
        Dim Cursor_Cabinets80 As ItemDetalhe
        Dim Dade50 As Date
        Dim Lista50 As List(Of ItemDetalhe) = New List(Of ItemDetalhe)

        Dim Chave_and_valor50 As String

        Conexao_com_Banco_de_Dados.ConnectionString = Me.String_de_conexao_local80
        Conexao_com_Banco_de_Dados.Open()

        Campos_de_retorno50 = "CodigoItemVenda, CodigoLote, Quantidade, PrecoCompra, CodigoProduto"

        Option15 = ""

        General80 = Campos_de_retorno50 & Option15

        Chave_and_valor50 = " WHERE CodigoItemVenda = ?"

        Query_SQL50 = "SELECT " & General80 & " FROM tb03DetalheLoteadoDoItemDeVenda" & Chave_and_valor50 & ""

        Instrucao_SQL.CommandText = Query_SQL50
        Instrucao_SQL.CommandType = CommandType.Text
        Instrucao_SQL.Connection = Conexao_com_Banco_de_Dados
        Instrucao_SQL.Parameters.AddWithValue("?", If(Codigo_Item_de_Venda50, ""))

        Leitor = Instrucao_SQL.ExecuteReader()


        RectangleCabinetsRows65 = 0
        ObjLote = New Lote(Me.String_de_conexao_local80)

        While Leitor.Read
            RectangleCabinetsRows65 = RectangleCabinetsRows65 + 1
            Cursor_Cabinets80 = New ItemDetalhe(Me.String_de_conexao_local80)
            Cursor_Cabinets80.Codigo_Item = (Leitor(0))
            Cursor_Cabinets80.Codigo_Lote = (Leitor(1))
            Cursor_Cabinets80.Quantidade = (Leitor(2))
            Cursor_Cabinets80.Preco_Compra = (Leitor(3))
            Cursor_Cabinets80.CodigoProduto = (Leitor(4))
            ' One call per lot row; two lots of the same item give two separate increases, each
            ' with its own quantity.
            ObjLote.aumentar_PRODUTO_NUM_LOTE(Cursor_Cabinets80.Codigo_Lote, Cursor_Cabinets80.Quantidade, Username50, UsuarioMesmo50, Historico80, False)
        End While
        Conexao_com_Banco_de_Dados.Close()

        ' This runs once per call, after the loop and after the connection closes, even when the
        ' item had no lot rows.
        If Controlar_data_de_expiracao50 = True Then

            Objecto_para_LOTEestoque = New LoteEstoque(Me.String_de_conexao_local80)

            Deu_Certo25 = Objecto_para_LOTEestoque.ACTUALIZAR_ESTATISTICA23(CodigoProduto50)

            If Deu_Certo25 = False Then
            End If

        End If

        ' The outcome of ACTUALIZAR_ESTATISTICA23 does not change the result.
        Return True

    End Function


End Class
