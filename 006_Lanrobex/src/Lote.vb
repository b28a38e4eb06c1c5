' Reads and changes lot rows in the Access-style tables tb03LoteProdutos and tb18LoteMateriaprima
' through OleDb. Each database method opens its own connection from the stored connection string,
' runs one query keyed by a `?` parameter, and closes the connection. The Lote stock methods run
' an UPDATE that adds to or subtracts from Existencia. Only when exactly one row changed do they
' read the lot back and hand the new stock and a signed quantity to LoteHistorico; otherwise they
' show a message box. LoteamentoCALC and LoteamentoEncomendaCALC fold item lists into a cost
' total, a quantity and a "lot-quantity" string. LoteEntrante and LoteEstoqueMatPri10 read
' per-product and per-raw-material lot data.
Option Explicit On
Imports System.Data.OleDb

Imports System.Management
Imports System.Security.Cryptography
Imports System.Text
Imports System.Collections.Generic


Public Class Lote

    ''' <summary>
    ''' BUSCA_DETALHES_DE_UM_LOTE fills every property below except Id_Lote, so Id_Lote stays
    ''' Nothing on the objects it returns.
    ''' </summary>
    Public Property Id_Lote As String
    Public Property Existencia_Inicial As Integer
    Public Property Existencia_Actual As Integer
    ''' <summary>
    ''' When filled by BUSCA_DETALHES_DE_UM_LOTE, this is PrecoCompraUnitario +
    ''' CustoAdicionalUnitario, computed in the query, not the bare purchase price.
    ''' </summary>
    Public Property Preco_Compra As Double
    Public Property Data_Expiracao As Date

    Public Property Codigo_Produto As String

    ''' <summary>
    ''' Every method opens a fresh OleDbConnection with this string. Helper Lote and LoteHistorico
    ''' objects created inside the methods receive the same string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Adds Quantidade_a_Adicionar50 to the lot's Existencia and then logs the change. Unlike the
    ''' other two stock methods, the product code logged is the one the caller passes, not one read
    ''' from the lot row.
    ''' </summary>
    Public Sub ADICIONAR_PRODUTO_NUM_LOTE(Codigo_Lote50 As String, Quantidade_a_Adicionar50 As Double, Username50 As String, _
                                    UsuarioMesmo50 As String, Codigo_do_produto50 As String, Historico50 As String, Eh_baixa50 As Boolean)
        Dim HISTORICO As New LoteHistorico(String_de_conexao_local80)
        Dim BaseDados As New OleDbConnection
        Dim Comando As New OleDbCommand

        Dim Colunas, Comando_sql As String

        'Liga a base de Dados
        BaseDados.ConnectionString = String_de_conexao_local80
        BaseDados.Open()

        ' InvariantCulture keeps a dot as the decimal separator whatever the machine locale, so
        ' 2.5 becomes "Existencia = Existencia + 2.5". Only the lot code below is a parameter; the
        ' quantity is written into the SQL text.
        Colunas = "Existencia = Existencia + " & Quantidade_a_Adicionar50.ToString(System.Globalization.CultureInfo.InvariantCulture) & ""
        Dim O_Que_tu_Mexeste As String = "CodigoLote = ?"
        'Query
        Comando_sql = "UPDATE tb03LoteProdutos SET " & Colunas & " WHERE " & O_Que_tu_Mexeste & ""
        Comando.CommandText = Comando_sql
        Comando.CommandType = CommandType.Text
        ' OleDb binds `?` placeholders by position, so the name given here is not matched against
        ' the SQL; only the order of added parameters matters.
        Comando.Parameters.AddWithValue("@CodigoLote", Codigo_Lote50)

        Comando.Connection = BaseDados

        'Executa a string
        Dim Fem_Cadadastro As OleDbDataReader = Comando.ExecuteReader

        'se tudo correr bem a adição vai ser adicionada ao stock
        Dim Total_De_Linhas_Afectadas As Integer = Fem_Cadadastro.RecordsAffected


        ' A lot code that matches no row gives 0 affected rows and falls to the message box, so no
        ' history is written.
        If (Total_De_Linhas_Afectadas = 1) Then

            Dim Bosta As New Lote(String_de_conexao_local80)
            Dim Total_actual As Integer = Bosta.BUSCA_QUANTIDADE_EXISTENTE_NUM_LOTE_AGORA(Codigo_Lote50)
            ' Stock is reread after the UPDATE, so the logged total is the new one. For example, a
            ' lot at 10 with 5 added is logged with Total_actual 15 and quantity -5.
            HISTORICO.ADICIONAR_HISTORICO_DE_REDUCAO_NO_STOCK1(Codigo_Lote50, Total_actual, -Quantidade_a_Adicionar50, Now.Date, Username50, UsuarioMesmo50, Codigo_do_produto50, Historico50, Eh_baixa50)

        Else

            MessageBox.Show("Falha ao tentar Actualizar!")

        End If

        BaseDados.Close()

    End Sub

    ''' <summary>
    ''' Subtracts Qtd_a_Reduzir50 from Existencia and returns its cost, Preco_Compra × quantity. It
    ''' returns 0 when the UPDATE does not touch exactly one row.
    ''' </summary>
    Public Function REDUIR_PRODUTO_NUM_LOTE1(Codigo_Lote50 As String, Qtd_a_Reduzir50 As Double, Username50 As String, _
                                      UsuarioMesmo50 As String, Historico50 As String, Eh_baixa50 As Boolean) As Double

        Dim HISTORICO As New LoteHistorico(String_de_conexao_local80)
        Dim Valor As Double
        Dim Pequi_Lote As New Lote(String_de_conexao_local80)
        Dim BaseDados As New OleDbConnection
        Dim Comando As New OleDbCommand

        Dim Colunas, Comando_sql As String

        'Liga a base de Dados
        BaseDados.ConnectionString = String_de_conexao_local80
        BaseDados.Open()

        Colunas = "Existencia = Existencia - " & Qtd_a_Reduzir50.ToString(System.Globalization.CultureInfo.InvariantCulture) & ""
        Dim O_Que_tu_Mexeste As String = "CodigoLote = ?"
        'Query
        Comando_sql = "UPDATE tb03LoteProdutos SET " & Colunas & " WHERE " & O_Que_tu_Mexeste & ""
        Comando.CommandText = Comando_sql
        Comando.CommandType = CommandType.Text
        Comando.Parameters.AddWithValue("@CodigoLote", Codigo_Lote50)

        Comando.Connection = BaseDados

        'Executa a string
        Dim Fem_Cadadastro As OleDbDataReader = Comando.ExecuteReader

        'se tudo correr bem a adição vai ser adicionada ao stock
        Dim Total_De_Linhas_Afectadas As Integer = Fem_Cadadastro.RecordsAffected
        ' RecordsAffected is taken before Close, because closing the connection also closes the
        ' reader.
        BaseDados.Close()

        If (Total_De_Linhas_Afectadas = 1) Then

            Dim OutroLote As New Lote(String_de_conexao_local80)
            ' The lot is read after the UPDATE, so Existencia_Actual already reflects the
            ' reduction and the product code comes from the stored row.
            OutroLote = Pequi_Lote.BUSCA_DETALHES_DE_UM_LOTE(Codigo_Lote50)

            Dim Momento_actual_existe As Integer = OutroLote.Existencia_Actual
            ' Preco_Compra here is unit price plus additional unit cost. Reducing 3 units of a lot
            ' at 2.5 + 0.5 gives 3.0 × 3 = 9.0.
            Valor = OutroLote.Preco_Compra * Qtd_a_Reduzir50

            ' Unlike the adding methods, the reduced quantity is logged positive.
            HISTORICO.ADICIONAR_HISTORICO_DE_REDUCAO_NO_STOCK1(Codigo_Lote50, Momento_actual_existe, Qtd_a_Reduzir50, Now.Date, Username50, UsuarioMesmo50, OutroLote.Codigo_Produto, Historico50, Eh_baixa50)
            Return Valor

        Else

            MessageBox.Show("Falha ao tentar Actualizar!")
            Return 0

        End If


    End Function

    ''' <summary>
    ''' Mirrors REDUIR_PRODUTO_NUM_LOTE1 but adds Quantidade_a_Reduzir50 to Existencia despite the
    ''' parameter's name.
    ''' </summary>
    Public Function aumentar_PRODUTO_NUM_LOTE(Codigo_Lote50 As String, Quantidade_a_Reduzir50 As Double, Username50 As String, _
                                    UsuarioMesmo50 As String, Historico50 As String, Eh_baixa50 As Boolean) As Double

        Dim HISTORICO As New LoteHistorico(String_de_conexao_local80)
        Dim Pequi_Lote As New Lote(String_de_conexao_local80)
        Dim BaseDados As New OleDbConnection
        Dim Comando As New OleDbCommand

        Dim Colunas, Comando_sql As String

        'Liga a base de Dados
        BaseDados.ConnectionString = String_de_conexao_local80
        BaseDados.Open()

        Colunas = "Existencia = Existencia + " & Quantidade_a_Reduzir50.ToString(System.Globalization.CultureInfo.InvariantCulture) & ""

        Dim O_Que_tu_Mexeste As String = "CodigoLote = ?"
        'Query
        Comando_sql = "UPDATE tb03LoteProdutos SET " & Colunas & " WHERE " & O_Que_tu_Mexeste & ""
        Comando.CommandText = Comando_sql
        Comando.CommandType = CommandType.Text
        Comando.Parameters.AddWithValue("@CodigoLote", Codigo_Lote50)

        Comando.Connection = BaseDados

        'Executa a string
        Dim Fem_Cadadastro As OleDbDataReader = Comando.ExecuteReader

        'se tudo correr bem a adição vai ser adicionada ao stock
        Dim Total_De_Linhas_Afectadas As Integer = Fem_Cadadastro.RecordsAffected
        BaseDados.Close()

        If (Total_De_Linhas_Afectadas = 1) Then

            Dim OutroLote As New Lote(String_de_conexao_local80)
            OutroLote = Pequi_Lote.BUSCA_DETALHES_DE_UM_LOTE(Codigo_Lote50)

            Dim Momento_actual_existe As Integer = OutroLote.Existencia_Actual
            ' The history gets the quantity negated, as in ADICIONAR_PRODUTO_NUM_LOTE: adding 5
            ' units is logged as -5.
            HISTORICO.ADICIONAR_HISTORICO_DE_REDUCAO_NO_STOCK1(Codigo_Lote50, Momento_actual_existe, -Quantidade_a_Reduzir50, Now.Date, Username50, UsuarioMesmo50, OutroLote.Codigo_Produto, Historico50, Eh_baixa50)

        Else

            MessageBox.Show("Falha ao tentar Actualizar!")
            aumentar_PRODUTO_NUM_LOTE = 0

        End If

    End Function

    ''' <summary>
    ''' Reads the first row matching the lot code into a new Lote, with the same connection string,
    ''' so the result can call the other methods.
    ''' </summary>
    Public Function BUSCA_DETALHES_DE_UM_LOTE(Codigo_do_Lote50 As String) As Lote

        Dim BaseDados As New OleDbConnection
        Dim Comando As New OleDbCommand

        Dim Variaveis, Comando_sql As String

        'Liga a base de Dados
        BaseDados.ConnectionString = String_de_conexao_local80
        BaseDados.Open()

        ' Column order fixes the reader indices below: 0 product, 1 summed cost, 2 expiry, 3
        ' initial quantity, 4 current stock.
        Variaveis = "CodigoProduto, PrecoCompraUnitario + CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial, Existencia"

        'Query
        Comando_sql = "SELECT " & Variaveis & " FROM tb03LoteProdutos where CodigoLote = ?"
        Comando.CommandText = Comando_sql
        Comando.CommandType = CommandType.Text
        Comando.Parameters.AddWithValue("@CodigoLote", Codigo_do_Lote50)

        Comando.Connection = BaseDados

        'Executa a string
        Dim Fem_Cadadastro As OleDbDataReader = Comando.ExecuteReader


        Dim Total_de_Linhas_de_Cadastro As Integer = 0
        'Vou ler o writereader

        Fem_Cadadastro.Read()


        Dim novo_Lote As New Lote(String_de_conexao_local80)
        novo_Lote.Codigo_Produto = Fem_Cadadastro.GetString(0)
        ' Column 1 is an arithmetic expression, so it is read by position, with no column name.
        novo_Lote.Preco_Compra = Fem_Cadadastro.GetDouble(1)
        novo_Lote.Data_Expiracao = Fem_Cadadastro.GetDateTime(2)
        novo_Lote.Existencia_Inicial = Fem_Cadadastro.GetInt32(3)
        novo_Lote.Existencia_Actual = Fem_Cadadastro.GetInt32(4)

        BaseDados.Close()

        Return novo_Lote

    End Function

    ''' <summary>
    ''' Returns QuantidadeInicial of the first matching row; the accumulator starts at 0 and adds
    ''' one value, so the result equals that column.
    ''' </summary>
    Public Function BUSCA_QUANTIDADE_INICIAL_DO_LOTE(Codigo_do_Lote50 As String) As Integer

        Dim BaseDados As New OleDbConnection
        Dim Comando As New OleDbCommand

        Dim Variaveis, Comando_sql As String

        'Liga a base de Dados
        BaseDados.ConnectionString = String_de_conexao_local80
        BaseDados.Open()

        Variaveis = "QuantidadeInicial"

        'Query
        Comando_sql = "SELECT " & Variaveis & " FROM tb03LoteProdutos where CodigoLote = ?"
        Comando.CommandText = Comando_sql
        Comando.CommandType = CommandType.Text
        Comando.Parameters.AddWithValue("@CodigoLote", Codigo_do_Lote50)

        Comando.Connection = BaseDados

        'Executa a string
        Dim Fem_Cadadastro As OleDbDataReader = Comando.ExecuteReader

        Dim Total_existencia As Integer = 0
        'Vou ler o writereader

        Fem_Cadadastro.Read()
        Total_existencia = Total_existencia + Fem_Cadadastro.GetInt32(0)

        BaseDados.Close()

        Return Total_existencia

    End Function


    ''' <summary>
    ''' Same pattern as BUSCA_QUANTIDADE_INICIAL_DO_LOTE but for the current Existencia. The stock
    ''' methods call it right after their UPDATE to get the new total.
    ''' </summary>
    Public Function BUSCA_QUANTIDADE_EXISTENTE_NUM_LOTE_AGORA(Codigo_do_Lote50 As String) As Integer

        Dim BaseDados As New OleDbConnection
        Dim Comando As New OleDbCommand

        Dim Variaveis, Comando_sql As String

        'Liga a base de Dados
        BaseDados.ConnectionString = String_de_conexao_local80
        BaseDados.Open()

        Variaveis = "Existencia"

        'Query
        Comando_sql = "SELECT " & Variaveis & " FROM tb03LoteProdutos where CodigoLote = ?"
        Comando.CommandText = Comando_sql
        Comando.CommandType = CommandType.Text
        Comando.Parameters.AddWithValue("@CodigoLote", Codigo_do_Lote50)

        Comando.Connection = BaseDados

        'Executa a string
        Dim Fem_Cadadastro As OleDbDataReader = Comando.ExecuteReader

        Dim Total_existencia As Integer = 0
        'Vou ler o writereader

        Fem_Cadadastro.Read()
        Total_existencia = Total_existencia + Fem_Cadadastro.GetInt32(0)

        BaseDados.Close()

        Return Total_existencia

    End Function


    ''' <summary>
    ''' Rebuilds a lot's stock as of Data_Alvo50 as initial quantity minus what LoteSainte reports
    ''' as gone out by that date. For example, initial 100 with 40 out gives 60.
    ''' </summary>
    Public Function BUSCAR_QUANTIDADE_QUE_EXISTIA_NO_LOTE_NESTE_DIA(Codigo_Lote50 As String, Data_Alvo50 As Date) As Integer
        'isto bate porque qualquer reducao no stock é enviado ao pool da sainte em outras palavras se Valor_Que_Saiu = 255 entao o lote 
        'tinha inicialmente 255
        Dim Saidas_deste_lote As New LoteSainte(String_de_conexao_local80)
        Dim Pizza_Baba As New Lote(String_de_conexao_local80)

        Dim Valor_Que_Saiu As Integer = Saidas_deste_lote.BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_DESDE_QUE_ENTROU_NO_ARMAZEM(Data_Alvo50, Codigo_Lote50)

        Dim Quantidade_inicial As Integer = Pizza_Baba.BUSCA_QUANTIDADE_INICIAL_DO_LOTE(Codigo_Lote50)

        Dim Quantidade_que_existe_neste_dia As Integer = Quantidade_inicial - Valor_Que_Saiu

        Return Quantidade_que_existe_neste_dia

    End Function

End Class

''' <summary>
''' Sums Preco_Compra × Quantidade over the items into CMV, totals the quantities, and joins
''' "lot-quantity" pairs with ";". Items (L1, 2 at 3.0) and (L2, 5 at 1.5) give CMV 13.5, Quantidade
''' 7 and "L1-2;L2-5". An empty list leaves 0, 0 and "".
''' </summary>
Public Class LoteamentoCALC

    Public Property Loteamento_STRING_Codificado As String
    Public Property CMV As Double
    Public Property Quantidade As Integer

    Public Sub New(Lista_de_loteamentos50 As List(Of ItemDetalhe))
        Dim CMV50 As Double = 0
        Dim Quantidade50 As Double = 0
        Dim Loteamento50 As String = ""
        For Each item_cmv As ItemDetalhe In Lista_de_loteamentos50
            Dim CMV_Parcial As Double = item_cmv.Preco_Compra * item_cmv.Quantidade
            Quantidade50 = Quantidade50 + item_cmv.Quantidade
            CMV50 = CMV50 + CMV_Parcial
            Dim ConcatenadoInicial As String = ""
            ' The separator is added only once the string already holds an entry, so the result
            ' has no leading ";".
            If (Loteamento50.Length > 0) Then
                ConcatenadoInicial = ";"
            End If
            Loteamento50 = Loteamento50 & ConcatenadoInicial & item_cmv.Codigo_Lote & "-" & item_cmv.Quantidade
        Next
        Me.CMV = CMV50
        Me.Quantidade = Quantidade50
        Me.Loteamento_STRING_Codificado = Loteamento50
    End Sub


End Class

''' <summary>
''' Same folding as LoteamentoCALC, except each item's Preco_Compra is added to CMV as it is, not
''' multiplied by Quantidade. An item (E1, 4 units, Preco_Compra 12.0) adds 12.0 to CMV and "E1-4"
''' to the string.
''' </summary>
Public Class LoteamentoEncomendaCALC

    Public Property Loteamento_STRING_Codificado As String
    Public Property CMV As Double
    Public Property Quantidade As Integer

    Public Sub New(Lista_de_loteamentos50 As List(Of ItemENCODetalheCompleto))
        Dim CMV50 As Double = 0
        Dim Quantidade50 As Double = 0
        Dim Loteamento50 As String = ""
        For Each item_cmv As ItemENCODetalheCompleto In Lista_de_loteamentos50
            Dim CMV_Parcial As Double = item_cmv.Preco_Compra
            CMV50 = CMV50 + CMV_Parcial
            Quantidade50 = Quantidade50 + item_cmv.Quantidade
            Dim ConcatenadoInicial As String = ""
            If (Loteamento50.Length > 0) Then
                ConcatenadoInicial = ";"
            End If
            Loteamento50 = Loteamento50 & ConcatenadoInicial & item_cmv.Codigo_Lote & "-" & item_cmv.Quantidade
        Next
        Me.CMV = CMV50
        Me.Quantidade = Quantidade50
        Me.Loteamento_STRING_Codificado = Loteamento50
    End Sub


End Class


Public Class LoteEntrante

    Public Property Id_Lote As String
    Public Property Quantidade_Entrante As Integer
    Public Property Total As Integer
    Public Property Preco_de_Compra As Double
    Public Property Data_Expiracao As Date

    Public Property Data_Compra As Date

    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Lists a product's lots whose DataRegistoDiario falls on the given date, with cost and
    ''' initial quantity per lot.
    ''' </summary>
    Public Function LISTAR_TODOS_LOTES_ORIGINAIS_ENTRADOS_HOJE(Codigo_Produto50 As String, Data_Entrada_Diario50 As Date) As List(Of LoteEntrante)

        Dim BaseDados As New OleDbConnection
        Dim Comando As New OleDbCommand

        Dim Variaveis1, Variaveis2, Variaveis, Criterio, Comando_sql As String

        'Liga a base de Dados
        BaseDados.ConnectionString = String_de_conexao_local80
        BaseDados.Open()

        ' Variaveis1 ends with a comma so joining it to Variaveis2 yields one column list. The
        ' order matches reader indices 0 to 5.
        Variaveis1 = "CodigoLote, PrecoCompraUnitario + CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial,"
        Variaveis2 = "DataRegistoDiario, LotePadrao"

        Variaveis = Variaveis1 & Variaveis2
        ' The product code is a parameter, but the date is converted to text with the current
        ' culture and placed inside CDATE in the SQL. The database must parse that text back into
        ' the same day.
        Criterio = "CodigoProduto = ? and CDATE(DataRegistoDiario) = CDATE('" & Data_Entrada_Diario50 & "')"

        'Query
        Comando_sql = "SELECT " & Variaveis & " FROM tb03LoteProdutos WHERE " & Criterio & ""
        Comando.CommandText = Comando_sql
        Comando.CommandType = CommandType.Text
        Comando.Parameters.AddWithValue("@CodigoProduto", Codigo_Produto50)

        Comando.Connection = BaseDados

        'Executa a string
        Dim Fem_Cadadastro As OleDbDataReader = Comando.ExecuteReader

        Dim Lista As New List(Of LoteEntrante)

        Dim Total_de_Linhas_de_Cadastro As Integer = 0
        'Vou ler o writereader
        Dim Lote_padrao50 As String
        While Fem_Cadadastro.Read()

            Total_de_Linhas_de_Cadastro = Total_de_Linhas_de_Cadastro + 1

            Dim NL As New LoteEntrante(String_de_conexao_local80)

            NL.Id_Lote = Fem_Cadadastro.GetString(0)
            NL.Preco_de_Compra = Fem_Cadadastro.GetDouble(1)
            NL.Data_Expiracao = Fem_Cadadastro.GetDateTime(2)
            NL.Quantidade_Entrante = Fem_Cadadastro.GetInt32(3)
            NL.Data_Compra = Fem_Cadadastro.GetDateTime(4)
            Lote_padrao50 = Fem_Cadadastro.GetString(5)

            ' Total is an Integer, so the price × quantity product is converted on assignment. 2.5
            ' × 3 = 7.5 is stored as 8 under VB's round-half-to-even conversion.
            NL.Total = NL.Preco_de_Compra * NL.Quantidade_Entrante

            ' UCase makes the "SIM" test case-insensitive. A row is left out only when both hold:
            ' initial quantity zero or less, and the lot is marked as default.
            Dim Filtro As Boolean = ((NL.Quantidade_Entrante <= 0) And (UCase(Lote_padrao50)) = "SIM") 'isto retoma quando o primeiro lote primario tem existencia zero.

            If Not (Filtro) Then 'pequi
                Lista.Add(NL)
            End If


        End While

        'Fecha a liga de base de dados
        BaseDados.Close()

        'Aqui se for menor que zero iraemos criar um novo lote 
        If (Lista.Count <= 0) Then

            Dim LoteCri As New LoteEstoque(String_de_conexao_local80)
            LoteCri.Data_Compra = Data_Entrada_Diario50
            LoteCri.Data_Expiracao = Data_Entrada_Diario50
            LoteCri.Existencia_Actual = 0
            LoteCri.Existencia_Inicial = 0
            LoteCri.Id_Lote = "Vazio"
            LoteCri.PrecoUnitarioDeCompra = 0

        End If

        ' Holds only rows that passed the filter, so it can be empty when every lot that day was
        ' an empty default lot.
        Return Lista


    End Function

End Class

''' <summary>
''' The constructor itself queries the database and fills Id_MateriaPrima, Existencia and Valor, so
''' the object is complete once built.
''' </summary>
Public Class LoteEstoqueMatPri10

    Public Property Id_MateriaPrima As String
    Public Property Existencia As Integer
    Public Property Valor As Double

    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String, Codigo_da_Materia_Prima50 As String)

        Me.String_de_conexao_local80 = String_de_conexao_local50

        Dim BaseDados As New OleDbConnection
        Dim Comando As New OleDbCommand

        Dim Variaveis, Criterio, Comando_sql As String

        'Liga a base de Dados
        BaseDados.ConnectionString = String_de_conexao_local80
        BaseDados.Open()

        Variaveis = "PrecoCompra, Existencia"

        ' Lots with no remaining stock are excluded, so Valor and Existencia cover only lots that
        ' still hold material.
        Criterio = "CodigoMateriaPrima = ? AND Existencia > 0"

        'Query
        Comando_sql = "SELECT " & Variaveis & " FROM tb18LoteMateriaprima WHERE " & Criterio & ""
        Comando.CommandText = Comando_sql
        Comando.CommandType = CommandType.Text
        Comando.Parameters.AddWithValue("@CodigoMateriaPrima", Codigo_da_Materia_Prima50)

        Comando.Connection = BaseDados

        'Executa a string
        Dim Fem_Cadadastro As OleDbDataReader = Comando.ExecuteReader

        'sets dos valores reais
        Dim Valor_Real_da_MAtPri As Double = 0
        ' Accumulated as Double and converted to the Integer Existencia property at the end.
        Dim Existencia_real As Double = 0

        'Vou ler o writereader
        While Fem_Cadadastro.Read()

            'sets dos valores provisorios 
            Dim Preco_Unitario As Double = Fem_Cadadastro.GetDouble(0)
            Dim Existencia_Unitaria As Integer = Fem_Cadadastro.GetInt32(1)

            'Adiciona á variavel real os valores lidos
            Valor_Real_da_MAtPri = Valor_Real_da_MAtPri + (Preco_Unitario * Existencia_Unitaria)
            Existencia_real = Existencia_real + Existencia_Unitaria

        End While

        'Fecha a liga de base de dados
        BaseDados.Close()

        Me.Id_MateriaPrima = Codigo_da_Materia_Prima50
        Me.Existencia = Existencia_real
        Me.Valor = Valor_Real_da_MAtPri

    End Sub

End Class
