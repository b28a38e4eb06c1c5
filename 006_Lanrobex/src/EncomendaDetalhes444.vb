' Reads and writes the rows of the tb03DetalheEncomendas table through OleDb, and each row is also
' loaded into an instance of the same class. Each method opens its own connection from the string
' given to the constructor, runs one statement with positional "?" parameters, and closes the
' connection before it returns. The two list methods add derived unit and total prices to each
' row, plus a stock figure taken from a Produto per row. Rows move through two flags:
' MarcadoParaNc is toggled by the ASSINALAR methods, the note listing takes rows that are marked
' and not yet used, and ASSINALAR_COMO_JA_EXPORTADO sets UsadoNaNc, after which the toggling
' methods no longer match that row. ADICIONAR1111 returns the CodigoItemVenda that the update,
' delete and flag methods take as their key.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Torvalor

''' <summary>
''' Each instance is a row record and a data-access object at once; the record properties are filled
''' only by the two list methods, while the other methods read and write the database directly and
''' return plain values.
''' </summary>
Public Class EncomendaDetalhes444
    Public Property CodigoItem As String
    Public Property CodigoVenda As String
    Public Property NomeDoProduto As String
    Public Property CodigoProduto As String
    ''' <summary>
    ''' PT_sem_IMPOSTO, PT_com_IMposto, PU_Comm_Imposto and Iva_Total are not columns; the list
    ''' methods compute them from PU_Sem_Imposto, IVA_Unitario and Quantidade after reading the row.
    ''' </summary>
    Public Property PT_sem_IMPOSTO As Double
    Public Property PT_com_IMposto As Double
    Public Property TaxaDesconto As Double
    Public Property PU_Sem_Imposto As Double
    Public Property PU_Comm_Imposto As Double
    ''' <summary>
    ''' Receives the CMV column; ADICIONAR1111 always writes 0 here and INCREMENTAR_QUANTIDADE adds
    ''' 0, so neither changes it.
    ''' </summary>
    Public Property CMV As Double
    Public Property IVA_Unitario As Double
    Public Property DescontoUnitario As Double
    Public Property Iva_Total As Double
    Public Property Quantidade As Double
    Public Property NomeUnidade As String
    Public Property MarcadoParaNc As Boolean
    Public Property Dta_Venda As Date
    ''' <summary>
    ''' Filled per row by Produto.BUSCAR_ESTOQUE_ESTATICO, not from tb03DetalheEncomendas.
    ''' </summary>
    Public Property EstoqueActual As Integer
    Public Property TaxaDoIva As Double
    ''' <summary>
    ''' Receives the ValorDesconto column, while DescontoUnitario receives DescontoComercial;
    ''' ADICIONAR1111 writes the same input value into both columns.
    ''' </summary>
    Public Property DescontoParanada As Double
    Public Property MotivoIse As String
    Public Property CodigoMotivo As String
    Public Property TempoGarantia As Integer
    Public Property CodigoImposto As String
    Public Property NomeImposto As String
    Public Property CodigoCatImposto As String
    ''' <summary>
    ''' Receives DataRegistoDiario, reader index 8.
    ''' </summary>
    Public Property DataRegisto As Date

    ''' <summary>
    ''' Set only by the constructor; every method builds a fresh OleDbConnection from it, and the
    ''' list methods pass it on to each new item and Produto.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    ''' <summary>
    ''' Only stores the string; an invalid connection string surfaces at the first Open inside a
    ''' method.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Returns every row of the given sale, one new instance per row, or an empty list when none
    ''' match; the Finally block closes the connection even when a read or conversion throws.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal CodigoVenda50 As String) As List(Of EncomendaDetalhes444)

        Dim Colunas As String
        Dim Colunas1, Colunas2, Colunas3, Colunas4, Colunas5, Colunas_texto, Colunas_texto2 As String
        ' The trailing commas let the parts join into one column list, and that order fixes the
        ' reader indexes used below: CodigoItemVenda is 0, DesignacaoDoProduto 9 and
        ' TaxaDoDesconto 20, so any column added or moved must be matched in the assignments.
        Colunas1 = "CodigoItemVenda, CodigoVenda, CodigoProduto, PrecoUnitario,"
        Colunas2 = "Quantidade, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo,"
        Colunas3 = "DataRegistoDiario, DesignacaoDoProduto, ValorDesconto,"
        Colunas4 = "NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, DescontoComercial,"
        Colunas5 = "TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto,"
        Colunas_texto = "MarcadoParaNc, TaxaDoDesconto"
        Colunas_texto2 = ""

        Dim Leitor As OleDbDataReader
        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand
        Colunas = (Colunas1 & Colunas2 & Colunas3 & Colunas4 & Colunas5 & Colunas_texto & Colunas_texto2)

        Dim sql As String
        Dim where As String

        Dim Where_coluna, where_texto As String

        Where_coluna = " WHERE"
        where_texto = " CodigoVenda = ?"

        where = (Where_coluna & where_texto)
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()
        Try

        sql = ("SELECT " & Colunas & " FROM tb03DetalheEncomendas" & (where) & (""))
        Comando.CommandText = sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        ' OleDb binds "?" by position, not name; a Nothing code is sent as an empty string, so the
        ' query still runs and matches only rows whose CodigoVenda is empty.
        Comando.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Leitor = Comando.ExecuteReader
        Dim Lista_de_Encomendas As New List(Of EncomendaDetalhes444)


        Dim a As Integer = 0

        While (Leitor.Read())

            Dim NovoItem As New EncomendaDetalhes444(String_de_conexao_local80)
            ' Leitor.Item returns Object and relies on implicit conversion to each property type;
            ' a DBNull in a column makes that conversion throw.
            NovoItem.CodigoItem = Leitor.Item(0)
            NovoItem.CodigoVenda = Leitor.Item(1)
            NovoItem.CodigoProduto = Leitor.Item(2)
            NovoItem.PU_Sem_Imposto = Leitor.Item(3)
            NovoItem.Quantidade = Leitor.Item(4)
            NovoItem.CMV = Leitor.Item(5)
            NovoItem.IVA_Unitario = Leitor.Item(6)
            NovoItem.TaxaDoIva = Leitor.Item(7)
            NovoItem.DataRegisto = Leitor.Item(8)
            NovoItem.NomeDoProduto = Leitor.Item(9)
            NovoItem.DescontoParanada = Leitor.Item(10)
            NovoItem.NomeUnidade = Leitor.Item(11)
            NovoItem.MotivoIse = Leitor.Item(12)
            NovoItem.CodigoMotivo = Leitor.Item(13)
            NovoItem.DescontoUnitario = Leitor.Item(14)
            NovoItem.TempoGarantia = Leitor.Item(15)
            NovoItem.CodigoImposto = Leitor.Item(16)
            NovoItem.NomeImposto = Leitor.Item(17)
            NovoItem.CodigoCatImposto = Leitor.Item(18)
            NovoItem.MarcadoParaNc = Leitor.Item(19)
            NovoItem.TaxaDesconto = Leitor.Item(20)

            ' A new Produto is built and queried for every row, so a sale with n items makes n
            ' extra stock lookups while this connection stays open.
            Dim prod As New Produto(String_de_conexao_local80)
            NovoItem.EstoqueActual = prod.BUSCAR_ESTOQUE_ESTATICO(NovoItem.CodigoProduto)

            ' Worked example: PU_Sem_Imposto 100, IVA_Unitario 14, Quantidade 3 gives
            ' PU_Comm_Imposto 114, Iva_Total 42, PT_sem_IMPOSTO 300 and PT_com_IMposto 342; the
            ' discount columns are not subtracted in any of these.
            NovoItem.PU_Comm_Imposto = (NovoItem.PU_Sem_Imposto + NovoItem.IVA_Unitario)
            NovoItem.Iva_Total = (NovoItem.IVA_Unitario * NovoItem.Quantidade)
            NovoItem.PT_sem_IMPOSTO = (NovoItem.PU_Sem_Imposto * NovoItem.Quantidade)
            NovoItem.PT_com_IMposto = (NovoItem.PU_Comm_Imposto * NovoItem.Quantidade)
            Lista_de_Encomendas.Add(NovoItem)
            a = (a + 1)
        End While
        Return Lista_de_Encomendas
        Finally
        Conex.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same columns, index mapping and derived totals as LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA,
    ''' limited to the rows that are ready for the note.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_PARA_NOTA(ByVal CodigoVenda50 As String) As List(Of EncomendaDetalhes444)

        Dim Colunas As String
        Dim Colunas1, Colunas2, Colunas3, Colunas4, Colunas5, Colunas_texto, Colunas_texto2 As String
        Colunas1 = "CodigoItemVenda, CodigoVenda, CodigoProduto, PrecoUnitario,"
        Colunas2 = "Quantidade, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo,"
        Colunas3 = "DataRegistoDiario, DesignacaoDoProduto, ValorDesconto,"
        Colunas4 = "NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, DescontoComercial,"
        Colunas5 = "TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto,"
        Colunas_texto = "MarcadoParaNc, TaxaDoDesconto"
        Colunas_texto2 = ""

        Dim Leitor As OleDbDataReader
        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand
        Colunas = (Colunas1 & Colunas2 & Colunas3 & Colunas4 & Colunas5 & Colunas_texto & Colunas_texto2)

        Dim sql As String
        Dim where As String

        Dim Where_coluna, where_texto As String

        Where_coluna = " WHERE"
        ' Keeps only rows marked by the ASSINALAR methods and not yet passed to
        ' ASSINALAR_COMO_JA_EXPORTADO; the single "?" is still the sale code.
        where_texto = " CodigoVenda = ? and MarcadoParaNc = True and UsadoNaNc = False"

        where = (Where_coluna & where_texto)
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        sql = ("SELECT " & Colunas & " FROM tb03DetalheEncomendas" & (where) & (""))
        Comando.CommandText = sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        Comando.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Leitor = Comando.ExecuteReader
        Dim Lista_de_Encomendas As New List(Of EncomendaDetalhes444)


        Dim a As Integer = 0

        While (Leitor.Read())

            Dim NovoItem As New EncomendaDetalhes444(String_de_conexao_local80)
            NovoItem.CodigoItem = Leitor.Item(0)
            NovoItem.CodigoVenda = Leitor.Item(1)
            NovoItem.CodigoProduto = Leitor.Item(2)
            NovoItem.PU_Sem_Imposto = Leitor.Item(3)
            NovoItem.Quantidade = Leitor.Item(4)
            NovoItem.CMV = Leitor.Item(5)
            NovoItem.IVA_Unitario = Leitor.Item(6)
            NovoItem.TaxaDoIva = Leitor.Item(7)
            NovoItem.DataRegisto = Leitor.Item(8)
            NovoItem.NomeDoProduto = Leitor.Item(9)
            NovoItem.DescontoParanada = Leitor.Item(10)
            NovoItem.NomeUnidade = Leitor.Item(11)
            NovoItem.MotivoIse = Leitor.Item(12)
            NovoItem.CodigoMotivo = Leitor.Item(13)
            NovoItem.DescontoUnitario = Leitor.Item(14)
            NovoItem.TempoGarantia = Leitor.Item(15)
            NovoItem.CodigoImposto = Leitor.Item(16)
            NovoItem.NomeImposto = Leitor.Item(17)
            NovoItem.CodigoCatImposto = Leitor.Item(18)
            NovoItem.MarcadoParaNc = Leitor.Item(19)
            NovoItem.TaxaDesconto = Leitor.Item(20)

            Dim prod As New Produto(String_de_conexao_local80)
            NovoItem.EstoqueActual = prod.BUSCAR_ESTOQUE_ESTATICO(NovoItem.CodigoProduto)

            NovoItem.PU_Comm_Imposto = (NovoItem.PU_Sem_Imposto + NovoItem.IVA_Unitario)
            NovoItem.Iva_Total = (NovoItem.IVA_Unitario * NovoItem.Quantidade)
            NovoItem.PT_sem_IMPOSTO = (NovoItem.PU_Sem_Imposto * NovoItem.Quantidade)
            NovoItem.PT_com_IMposto = (NovoItem.PU_Comm_Imposto * NovoItem.Quantidade)
            Lista_de_Encomendas.Add(NovoItem)
            a = (a + 1)
        End While
        Conex.Close()
        Return Lista_de_Encomendas
    End Function

    ''' <summary>
    ''' Inserts one row for a product in a sale and returns the item code built for it; the new row
    ''' starts with MarcadoParaNc False and CMV 0, so it is left out of the note listing until
    ''' marked.
    ''' </summary>
    Public Function ADICIONAR1111(ByVal CodigoVenda50 As String, ByVal CodigoProduto50 As String, ByVal Nome_do_produto50 As String, ByVal PU50 As Double, ByVal Quantidade50 As Double, ByVal Iva_Unitario50 As Double, ByVal Taxa_Imposto50 As Double, ByVal Data50 As Date, ByVal Desconto_Unitario50 As String, ByVal Nome_da_Unidade50 As String, ByVal Motivo_da_Isencao50 As String, ByVal Codigo_motivo50 As String, ByVal Tempo_de_garantia50 As String, ByVal CodigoDoImposto50 As String, ByVal NomeDoImposto50 As String, ByVal Codigo_categoria_Imposto50 As String, ByVal TaxaDesconto50 As Double, ByVal Cor50 As String, ByVal ObservacaoEstado50 As String, ByVal ObservacaoPedidoCliente50 As String, ByVal DataHoraParaReceber50 As Date) As String


        Dim Colunas_name As String
        Dim Colunas1, Colunas2, Colunas3, colunas4, colunas5 As String

        ' The value returned for the Numeracao column of this table is written as the row's
        ' Numeracao and embedded in its item code.
        Dim CodigoNovo As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03DetalheEncomendas", "Numeracao")

        ' No padding is applied: 57 gives "It0057" and 123 gives "It00123".
        Dim CodigodoItem As String = "It00" & CodigoNovo



        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        MessageBox.Show("dENTRO DA FUNÇÃO insert" & Quantidade50)

        Dim CMVZERO As Double
        CMVZERO = 0


        ' Twenty-six columns, matched one to one by position with the twenty-six entries built in
        ' Valores1 to Valores6_parte_dois.
        Colunas1 = "Numeracao, CodigoItemVenda, CodigoVenda, CodigoProduto,"
        Colunas2 = "PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo,TaxaDoImpostoDeConsumo, DataRegistoDiario, "
        Colunas3 = "DesignacaoDoProduto,ValorDesconto, NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, "
        colunas4 = "DescontoComercial, TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto, MarcadoParaNc, TaxaDoDesconto,"
        colunas5 = "CorDoArtigo, ObservacaoEstadoDoArtigo, ObservacaoPedidoDoCliente, DataHoraParaRecepcao"

        Colunas_name = (Colunas1 & Colunas2 & Colunas3 & colunas4 & colunas5)

        Dim Valores_name As String
        Dim Valores1, Valores2, Valores3, Valores4, Valores5, Valores6 As String


        Valores1 = ("" & CodigoNovo & ", '" & CodigodoItem & "', ?, ?,")
        ' Numbers and dates are inserted as quoted text, so their form follows the current
        ' culture's conversion (2.5 may become "2.5" or "2,5") and the database converts it back
        ' to the column type.
        Valores2 = ("'" & PU50 & "', '" & Quantidade50 & "', '" & CMVZERO & "', '" & Iva_Unitario50 & "',")
        Valores3 = ("'" & Taxa_Imposto50 & "', '" & Data50 & "', ?,")
        Valores4 = ("?, ?, ?,")
        Valores5 = ("?, ?, ?,")
        Valores6 = ("?, ?, ?,")
        ' MarcadoParaNc is written as the literal False, TaxaDoDesconto and DataHoraParaRecepcao
        ' as quoted text, and the three "?" here take the colour and the two observation strings.
        Dim Valores6_parte_dois As String = ("False, '" & TaxaDesconto50 & "', ?, ?, ?, '" & DataHoraParaReceber50 & "'")


        Valores_name = (Valores1 & Valores2 & Valores3 & Valores4 & Valores5 & Valores6 & Valores6_parte_dois)


        Dim Sql_string As String
        Sql_string = ("INSERT INTO tb03DetalheEncomendas (" & Colunas_name & ") VALUES (" & (Valores_name) & (")"))


        Dim Leitor As OleDbDataReader
        Comando.CommandText = Sql_string
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        ' Fifteen parameters in the order the "?" appear in the values: sale, product, name,
        ' discount, unit, reason, reason code, discount again, guarantee, tax code, tax name, tax
        ' category, colour and the two observations; reordering these lines shifts every value
        ' into another column.
        Comando.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Comando.Parameters.AddWithValue("?", If(Nome_do_produto50, ""))
        Comando.Parameters.AddWithValue("?", If(Desconto_Unitario50, ""))
        Comando.Parameters.AddWithValue("?", If(Nome_da_Unidade50, ""))
        Comando.Parameters.AddWithValue("?", If(Motivo_da_Isencao50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_motivo50, ""))
        Comando.Parameters.AddWithValue("?", If(Desconto_Unitario50, ""))
        Comando.Parameters.AddWithValue("?", If(Tempo_de_garantia50, ""))
        Comando.Parameters.AddWithValue("?", If(CodigoDoImposto50, ""))
        Comando.Parameters.AddWithValue("?", If(NomeDoImposto50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_categoria_Imposto50, ""))
        Comando.Parameters.AddWithValue("?", If(Cor50, ""))
        Comando.Parameters.AddWithValue("?", If(ObservacaoEstado50, ""))
        Comando.Parameters.AddWithValue("?", If(ObservacaoPedidoCliente50, ""))
        Leitor = Comando.ExecuteReader

        Conex.Close()

        ' The code returned is the one built above, not read back from the table.
        Return CodigodoItem
    End Function

    ''' <summary>
    ''' Adds QTD50 to the Quantidade of the row matched by item, sale and product together; with
    ''' Quantidade 2 and QTD50 3 the row ends at 5, and a negative QTD50 lowers it.
    ''' </summary>
    Public Function INCREMENTAR_QUANTIDADE(ByVal Id_Item_Venda80 As String, ByVal Id_Venda50 As String, ByVal Id_Prod50 As String, ByVal QTD50 As Double) As Boolean
        Dim Colunas As String
        Dim Where As String

        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Dim CMVZERO As Double
        CMVZERO = 0

        ' CMV is added 0, so it is rewritten unchanged; QTD50 is inserted as quoted text for the
        ' database to convert.
        Colunas = "Quantidade = Quantidade + '" & QTD50 & "', CMV = CMV + '" & CMVZERO & "'"
        Where = "CodigoItemVenda = ? and CodigoVenda = ? and CodigoProduto = ?"

        Dim Sql_string As String
        Sql_string = ("UPDATE tb03DetalheEncomendas SET " & Colunas & " WHERE " & (Where) & (""))

        Dim Leitor As OleDbDataReader
        Comando.CommandText = Sql_string
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        Comando.Parameters.AddWithValue("?", If(Id_Item_Venda80, ""))
        Comando.Parameters.AddWithValue("?", If(Id_Venda50, ""))
        Comando.Parameters.AddWithValue("?", If(Id_Prod50, ""))
        Leitor = Comando.ExecuteReader
        ' For a statement that returns no rows, RecordsAffected gives the number of rows the
        ' UPDATE changed.
        Dim Ja_incrmntou As Integer = Leitor.RecordsAffected

        Conex.Close()

        ' Only exactly one changed row counts as success; zero rows, as when the three keys do not
        ' match one row, shows a message box and returns False.
        If Ja_incrmntou = 1 Then
            Return True
        Else
            MessageBox.Show("Falha ao tentar Incrementar!")
            Return False
        End If


    End Function
    ''' <summary>
    ''' Sets MarcadoParaNc on one item of a sale to the given value, only while its UsadoNaNc is
    ''' False; returns True when exactly one row changed, so an item already used in a note gives
    ''' False.
    ''' </summary>
    Public Function ASSINALAR_PARA_EXPORTAR_NA_NOTA(ByVal Codigo_Venda50 As String, ByVal Id_Item_Venda80 As String, ByVal Activar_ou_Desactivar50 As Boolean) As Boolean
        Dim Colunas_Name As String
        Dim Where As String

        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        ' Concatenating a Boolean yields "True" or "False", which the SQL reads as a boolean
        ' literal rather than a parameter.
        Colunas_Name = ("MarcadoParaNc = " & Activar_ou_Desactivar50 & "")
        Where = "UsadoNaNc = False and CodigoVenda = ? and CodigoItemVenda = ?"

        Dim Sql_string As String
        Sql_string = ("UPDATE tb03DetalheEncomendas SET " & Colunas_Name & " WHERE " & (Where) & (""))

        Dim Leitor As OleDbDataReader
        Comando.CommandText = Sql_string
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        Comando.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        Comando.Parameters.AddWithValue("?", If(Id_Item_Venda80, ""))
        Leitor = Comando.ExecuteReader
        Dim Foi_Assinalado As Integer = Leitor.RecordsAffected

        Conex.Close()

        If Foi_Assinalado = 1 Then
            Return True
        Else
            Return False
        End If


    End Function


    ''' <summary>
    ''' Sets MarcadoParaNc on every item of the sale not yet used in a note; True when at least one
    ''' row changed, False for a sale with no such rows.
    ''' </summary>
    Public Function ASSINALAR_TUDO_PARA_EXPORTAR_NA_NOTA(ByVal Codigo_Venda50 As String, ByVal Activar_ou_Desactivar50 As Boolean) As Boolean
        Dim Colunas_Name As String
        Dim Where As String

        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Colunas_Name = ("MarcadoParaNc = " & Activar_ou_Desactivar50 & "")
        Where = "UsadoNaNc = False and CodigoVenda = ?"

        Dim Sql_string As String
        Sql_string = ("UPDATE tb03DetalheEncomendas SET " & Colunas_Name & " WHERE " & (Where) & (""))

        Dim Leitor As OleDbDataReader
        Comando.CommandText = Sql_string
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        Comando.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        Leitor = Comando.ExecuteReader
        Dim Foi_Assinalado As Integer = Leitor.RecordsAffected

        Conex.Close()

        If Foi_Assinalado >= 1 Then
            Return True
        Else
            Return False
        End If


    End Function
    ''' <summary>
    ''' Sets UsadoNaNc on one item by its code alone, regardless of MarcadoParaNc; after this the
    ''' note listing and both ASSINALAR methods skip it, and True means exactly one row changed.
    ''' </summary>
    Public Function ASSINALAR_COMO_JA_EXPORTADO(ByVal Id_Item_Venda80 As String) As Boolean
        Dim Colunas_Name As String
        Dim Where As String

        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Colunas_Name = "UsadoNaNc = True"
        Where = ("CodigoItemVenda = ?")

        Dim Sql_string As String
        Sql_string = ("UPDATE tb03DetalheEncomendas SET " & Colunas_Name & " WHERE " & (Where) & (""))

        Dim Leitor As OleDbDataReader
        Comando.CommandText = Sql_string
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        Comando.Parameters.AddWithValue("?", If(Id_Item_Venda80, ""))
        Leitor = Comando.ExecuteReader
        Dim Actualizou As Integer = Leitor.RecordsAffected

        Conex.Close()

        If Actualizou = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Deletes the row chosen by CodigoItemVenda alone and returns True when at least one row was
    ''' removed.
    ''' </summary>
    Public Function EXCLUIR_ITEM1(ByVal CodigoProduto50 As String, ByVal Id_Item_Venda80 As String, ByVal User50 As String, ByVal UsuarioMesmo50 As String, ByVal Controlar_sock50 As Boolean) As Boolean

        Dim ItemDetalhe444 As New ItemDetalhe(String_de_conexao_local80)

        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Dim Sql As String
        Sql = ("DELETE FROM tb03DetalheEncomendas WHERE CodigoItemVenda = ?")

        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        Comando.Parameters.AddWithValue("?", If(Id_Item_Venda80, ""))
        Dim Leitor As OleDbDataReader
        Leitor = Comando.ExecuteReader
        Dim Excluiu As Integer = Leitor.RecordsAffected

        Conex.Close()

        If Excluiu >= 1 Then
            Return True
        Else
            Return False
        End If


    End Function


    ''' <summary>
    ''' Returns CodigoItemVenda of the first row for this sale and product;
    ''' JA_EXISTE_ESTE_PRODUTO_NO_SEXTO answers whether such a row exists, and without one the
    ''' reader has no current row and GetString throws.
    ''' </summary>
    Public Function BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(ByVal CodigoVenda50 As String, ByVal Codigo_Produto50 As String) As String


        Dim Codigo_de_barra As String
        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Dim Sql As String
        Sql = ("SELECT CodigoItemVenda FROM tb03DetalheEncomendas WHERE CodigoVenda = ? and CodigoProduto = ?")

        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        Comando.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim Leitor As OleDbDataReader
        Leitor = Comando.ExecuteReader
        Leitor.Read()
        Codigo_de_barra = Leitor.GetString(0)
        Conex.Close()
        Return Codigo_de_barra
    End Function

    ''' <summary>
    ''' Counts the rows for this sale and product and returns True when there is at least one; Count
    ''' always yields one row, so Read needs no check.
    ''' </summary>
    Public Function JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(ByVal CodigoVenda50 As String, ByVal Codigo_Produto50 As String) As Boolean


        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Dim Sql As String
        Sql = ("SELECT Count(CodigoProduto) FROM tb03DetalheEncomendas WHERE CodigoVenda = ? and CodigoProduto = ?")

        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        Comando.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim Leitor As OleDbDataReader
        Leitor = Comando.ExecuteReader
        Leitor.Read()
        Dim Quantidade As Integer = Leitor.GetInt32(0)
        Conex.Close()

        If Quantidade > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' True when the sale has at least one item that is neither marked nor used in a note, a
    ''' different filter from the rows listed by LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_PARA_NOTA.
    ''' </summary>
    Public Function EXISTEM_ITENS_PARA_A_NOTA(ByVal CodigoVenda50 As String) As Boolean


        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Dim Sql As String
        Sql = ("SELECT Count(CodigoItemVenda) FROM tb03DetalheEncomendas WHERE CodigoVenda = ? and MarcadoParaNc = False AND UsadoNaNc = False")

        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        Comando.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Dim Leitor As OleDbDataReader
        Leitor = Comando.ExecuteReader
        Leitor.Read()
        Dim Quantidade As Double = Leitor.GetInt32(0)
        Conex.Close()

        If Quantidade > 0 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Checks the product across all sales in the table, not one sale; True when any row references
    ''' it.
    ''' </summary>
    Public Function ALGUMA_VEZ_JA_FOI_VENDIDO(ByVal Codigo_Produto50 As String) As Boolean

        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Dim sql, where As String

        where = (" WHERE CodigoProduto = ?")

        sql = ("SELECT Count(CodigoProduto) FROM tb03DetalheEncomendas" & where & "")

        Comando.CommandText = sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        Comando.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim Leitor As OleDbDataReader
        Leitor = Comando.ExecuteReader
        Leitor.Read()
        Dim Quantidade As Integer = Leitor.GetInt32(0)
        Conex.Close()

        If Quantidade > 0 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Returns the number of rows for the sale, 0 when it has none.
    ''' </summary>
    Public Function QUANTOS_ITENS_TEM_ESTA_VENDA(ByVal Codigo_vENDA50 As String) As Integer

        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Dim sql, where As String

        where = (" WHERE CodigoVenda = ?")

        sql = ("SELECT Count(CodigoVenda) FROM tb03DetalheEncomendas" & where & "")

        Comando.CommandText = sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        Comando.Parameters.AddWithValue("?", If(Codigo_vENDA50, ""))
        Dim Leitor As OleDbDataReader
        Leitor = Comando.ExecuteReader
        Leitor.Read()
        Dim Quantidade As Integer = Leitor.GetInt32(0)
        Conex.Close()

        Return Quantidade

    End Function

    ''' <summary>
    ''' Sums (PrecoUnitario - DescontoComercial) * Quantidade over the sale's rows, with no tax
    ''' added; rows (100, 2, 10) and (50, 1, 0) give 180 + 50 = 230, and a sale with no rows gives
    ''' 0.
    ''' </summary>
    Public Function BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(ByVal CodigoVenda50 As String) As Double


        Dim Colunas As String
        Dim Colunas1 As String
        Colunas1 = "PrecoUnitario, Quantidade, DescontoComercial"

        Dim Leitor As OleDbDataReader
        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Colunas = (Colunas1)
        Dim sql As String

        sql = ("SELECT " & Colunas & " FROM tb03DetalheEncomendas WHERE CodigoVenda = ?")
        Comando.CommandText = sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        Comando.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Leitor = Comando.ExecuteReader
        Dim TOTAL As Double = 0

        While (Leitor.Read())

            Dim Preco, desconto As Double
            Dim Quantidade As Integer
            Dim Preco_actual As Double

            ' The typed getters need PrecoUnitario and DescontoComercial stored as Double and
            ' Quantidade as a 32-bit integer; a NULL in any of them throws.
            Preco = (Leitor.GetDouble(0))
            Quantidade = (Leitor.GetInt32(1))
            desconto = (Leitor.GetDouble(2))
            Preco_actual = ((Preco - desconto) * Quantidade)
            TOTAL = TOTAL + Preco_actual
        End While
        Conex.Close()
        Return TOTAL
    End Function


End Class
