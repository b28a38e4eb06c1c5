' Loads payment receipts from the table tb100RecibosDePagamento through OleDb. ReciboEmitidoOK
' holds one receipt. BUSCAR_UM_PAGAMENTO fills an instance from the row matching a receipt code
' and works out the discount total, the net value and the annulled flag.
' LISTAR_VENDAS_DE_UM_PERIODO selects the codes of receipts registered in a date range and passes
' each one to VendaUniversalOK.CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL with the type "RECIBO".
' Each method opens its own connection and closes it before a normal return, so the calls share no
' connection state.
Imports VARIAVEIS_DE_CONEXAO

''' <summary>
''' Receipt data holder filled here only by BUSCAR_UM_PAGAMENTO, which sets ValorCliente,
''' ValorImposto and ValorDescontoComercial to zero instead of reading them, and assigns neither
''' Descricao nor ValorMoedaEstrangeira.
''' </summary>
Public Class ReciboEmitidoOK
    Public Property CodigoRecibo As String
    Public Property CodigoCliente As String
    Public Property CodigoTipoDocumento As String
    Public Property ValorRecibo As Double
    ''' <summary>
    ''' Not stored in the table; BUSCAR_UM_PAGAMENTO computes it as ValorRecibo minus
    ''' ValorDescontoTotal.
    ''' </summary>
    Public Property ValorLiquido As Double

    Public Property ValorCaixa As Double
    Public Property ValorCliente As Double
    Public Property ValorBanco As Double

    Public Property ValorDescontoComercial As Double
    Public Property ValorImposto As Double
    Public Property ValorDescontoFinanceiro As Double
    Public Property ValorDescontoTotal As Double

    Public Property DataRegistoDiario As DateTime
    Public Property Username As String
    Public Property AnoFiscal As Integer
    Public Property EstadoDoDocumento As String
    ''' <summary>
    ''' Derived from EstadoDoDocumento: true only when the state, upper-cased, equals "A".
    ''' </summary>
    Public Property FoiAnulada As Boolean
    Public Property DataHoraEstadoDoc As DateTime
    Public Property MotivoDaAlteracao As String
    Public Property LancadaNaTesouraria As Boolean
    Public Property LancadaNaContabilidade As Boolean

    Public Property QuatroDigitosDoHash As String
    Public Property FormasDePagamento As String
    Public Property EmitidoMesmo As Boolean

    Public Property IdentificacaoTransacao As String
    Public Property OrigemDoDocumento As String

    Public Property CodigoDocAGT As String
    Public Property Descricao As String
    Public Property CodigoVendaOuPS As String

    Public Property CodigoMoeda As String
    Public Property TaxaCambio As Double
    Public Property ValorMoedaEstrangeira As Double


    ''' <summary>
    ''' Looks up a receipt by its code, which is sent as a query parameter; a Nothing argument is
    ''' sent as an empty string. Columns are read by position, so the order of the SELECT list must
    ''' match the Item indexes used below.
    ''' </summary>
    Public Shared Function BUSCAR_UM_PAGAMENTO(ByVal Codigo_Recibo50 As String) As ReciboEmitidoOK
        Dim DS_Pagamento As ReciboEmitidoOK
        Dim Conexao_Com_A_Base_de_Dados As New OleDb.OleDbConnection
        Dim Comando_Sql As New OleDb.OleDbCommand
        Conexao_Com_A_Base_de_Dados.ConnectionString = String_de_Conexao
        Conexao_Com_A_Base_de_Dados.Open()

        Dim Campos_Todas_Tabelas As String
        Dim Condicao As String
        Dim Criterio As String
        Dim Campos_Tabela1 As String
        Dim Campos_Tabela2 As String
        Dim Campos_Tabela3 As String
        Dim Campos_Tabela4 As String
        Dim Campos_Tabela5 As String
        Dim Tabela As String
        Dim Tabelas As String
        Dim Sql_Todas_Tabelas As OleDb.OleDbDataReader
        Dim Nome_do_Cliente As String
        Dim Nif_do_Cliente As String
        Dim Telefone_do_Cliente As String

        Campos_Tabela1 = "DS.CodigoCliente, DS.CodigoRecibo, DS.CodigoTipoDocumento,"
        Campos_Tabela2 = "DS.ValorRecibo, DS.ValorCaixa, DS.ValorBanco, DS.DescontoFinanceiro,"
        Campos_Tabela3 = "DS.DataRegistoDiario, DS.Username, DS.AnoFiscal, DS.EstadoDoDocumento,"
        Campos_Tabela4 = "DS.DataHoraEstadoDoc, DS.MotivoDaAlteracao, DS.LancadaNaTesouraria, DS.LancadaNaContabilidade,"
        Campos_Tabela5 = "DS.QuatroDigitosDoHash, DS.FormasDePagamento, DS.EmitidoMesmo, DS.IdentificacaoTransacao,"
        ' The fragments are joined without separators, so each one must end with a comma.
        ' Positions are 0–2 codes, 3–6 amounts, 7–14 date, user, state and flags, 15–21 hash
        ' through sale code, 22–24 client data, and 25–26 currency and rate.
        Campos_Todas_Tabelas = Campos_Tabela1 & Campos_Tabela2 & Campos_Tabela3 & Campos_Tabela4 & Campos_Tabela5 & "DS.OrigemDoDocumento, DS.CodigoDocAGT, DS.CodigoVendaOuPs, DS.NomeDoCliente, DS.NifDoCliente, DS.TelefoneCliente, DS.CodigoMoeda, DS.TaxaDeCambio"

        Criterio = ""
        Tabela = "tb100RecibosDePagamento as DS"

        Condicao = " where DS.CodigoRecibo = ?"
        Tabelas = "SELECT " & Campos_Todas_Tabelas & " FROM " & Tabela & Criterio & Condicao & ""
        Comando_Sql.CommandText = Tabelas
        Comando_Sql.CommandType = CommandType.Text
        Comando_Sql.Connection = Conexao_Com_A_Base_de_Dados
        ' OleDb binds parameters to the ? markers by position, so the name given here does not
        ' take part in the match.
        Comando_Sql.Parameters.AddWithValue("@CodigoRecibo", If(Codigo_Recibo50, ""))
        Sql_Todas_Tabelas = Comando_Sql.ExecuteReader()
        Dim Total_do_Recibo As Double = 0
        ' Only the first matching row is read. If no receipt has this code, Nothing is returned.
        Try
        If Not Sql_Todas_Tabelas.Read() Then Return Nothing
        DS_Pagamento = New ReciboEmitidoOK
        DS_Pagamento.CodigoCliente = Sql_Todas_Tabelas.Item(0)
        DS_Pagamento.CodigoRecibo = Sql_Todas_Tabelas.Item(1)
        DS_Pagamento.CodigoTipoDocumento = Sql_Todas_Tabelas.Item(2)
        DS_Pagamento.ValorRecibo = Sql_Todas_Tabelas.Item(3)
        DS_Pagamento.ValorCaixa = Sql_Todas_Tabelas.Item(4)
        DS_Pagamento.ValorBanco = Sql_Todas_Tabelas.Item(5)
        ' Commercial discount is fixed at zero, so the total discount below equals the financial
        ' discount alone.
        DS_Pagamento.ValorDescontoComercial = 0
        DS_Pagamento.ValorDescontoFinanceiro = Sql_Todas_Tabelas.Item(6)
        DS_Pagamento.ValorDescontoTotal = DS_Pagamento.ValorDescontoComercial + DS_Pagamento.ValorDescontoFinanceiro
        DS_Pagamento.DataRegistoDiario = Sql_Todas_Tabelas.Item(7)
        DS_Pagamento.Username = Sql_Todas_Tabelas.Item(8)
        DS_Pagamento.AnoFiscal = Sql_Todas_Tabelas.Item(9)
        DS_Pagamento.EstadoDoDocumento = Sql_Todas_Tabelas.Item(10)
        ' A state of "a" or "A" gives True, and any other value gives False.
        DS_Pagamento.FoiAnulada = UCase(DS_Pagamento.EstadoDoDocumento) = "A"
        DS_Pagamento.DataHoraEstadoDoc = Sql_Todas_Tabelas.Item(11)
        DS_Pagamento.MotivoDaAlteracao = Sql_Todas_Tabelas.Item(12)
        DS_Pagamento.LancadaNaTesouraria = Sql_Todas_Tabelas.Item(13)
        DS_Pagamento.LancadaNaContabilidade = Sql_Todas_Tabelas.Item(14)
        DS_Pagamento.QuatroDigitosDoHash = Sql_Todas_Tabelas.Item(15)
        DS_Pagamento.FormasDePagamento = Sql_Todas_Tabelas.Item(16)
        DS_Pagamento.EmitidoMesmo = Sql_Todas_Tabelas.Item(17)
        DS_Pagamento.IdentificacaoTransacao = Sql_Todas_Tabelas.Item(18)
        DS_Pagamento.OrigemDoDocumento = Sql_Todas_Tabelas.Item(19)
        DS_Pagamento.CodigoDocAGT = Sql_Todas_Tabelas.Item(20)
        DS_Pagamento.CodigoVendaOuPS = Sql_Todas_Tabelas.Item(21)
        ' Client name, NIF and phone are read into locals and are not kept on the returned object.
        Nome_do_Cliente = Sql_Todas_Tabelas.Item(22)
        Nif_do_Cliente = Sql_Todas_Tabelas.Item(23)
        Telefone_do_Cliente = Sql_Todas_Tabelas.Item(24)
        DS_Pagamento.CodigoMoeda = Sql_Todas_Tabelas.Item(25)
        DS_Pagamento.TaxaCambio = Sql_Todas_Tabelas.Item(26)

        DS_Pagamento.ValorImposto = 0
        DS_Pagamento.ValorCliente = 0
        ' Example: a ValorRecibo of 1000 and a DescontoFinanceiro of 50 give a ValorDescontoTotal
        ' of 50 and a ValorLiquido of 950.
        DS_Pagamento.ValorLiquido = DS_Pagamento.ValorRecibo - DS_Pagamento.ValorDescontoTotal
        Finally
            Sql_Todas_Tabelas.Close()
            Conexao_Com_A_Base_de_Dados.Close()
        End Try
        Return DS_Pagamento
    End Function
    ''' <summary>
    ''' Returns one VendaUniversalOK for each receipt whose DataRegistoDiario lies between the two
    ''' dates, both ends included by BETWEEN, skipping receipt code '0'.
    ''' </summary>
    Public Shared Function LISTAR_VENDAS_DE_UM_PERIODO(ByVal Data_Inicio50 As DateTime, ByVal Data_Fim50 As DateTime) As List(Of VendaUniversalOK)
        Dim Conexao_Com_A_Base_de_Dados As New OleDb.OleDbConnection
        Dim Comando_Sql As New OleDb.OleDbCommand
        Conexao_Com_A_Base_de_Dados.ConnectionString = String_de_Conexao
        Conexao_Com_A_Base_de_Dados.Open()

        Dim Condicao As String
        Dim Campos_Tabela1 As String
        Dim Tabelas As String
        Dim Sql_Todas_Tabelas As OleDb.OleDbDataReader

        Campos_Tabela1 = "CodigoRecibo"

        ' The dates are placed in the SQL text through their default string conversion and parsed
        ' back by CDATE in the database, so both sides must read the same date format.
        Condicao = " WHERE CodigoRecibo <> '0' and (CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "'))"
        Tabelas = "SELECT " & Campos_Tabela1 & " FROM tb100RecibosDePagamento" & Condicao & ""
        Comando_Sql.CommandText = Tabelas
        Comando_Sql.CommandType = CommandType.Text
        Comando_Sql.Connection = Conexao_Com_A_Base_de_Dados
        Sql_Todas_Tabelas = Comando_Sql.ExecuteReader()
        Dim Total_do_Recibo As Double = 0

        Dim Lista As New List(Of VendaUniversalOK)
        Dim i As Integer = 0
        While Sql_Todas_Tabelas.Read = True

            Dim Codigo_do_Documento As String = Sql_Todas_Tabelas.Item(0)
            Dim VU As New VendaUniversalOK
            ' Each code leads to a separate conversion call while this reader is still open, and
            ' the object created by New above is replaced by the returned one.
            VU = VendaUniversalOK.CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL(Codigo_do_Documento, "RECIBO")
            Lista.Add(VU)
        End While

        ' Reached once every row has been read; the list is empty when no receipt falls within the
        ' period.
        Conexao_Com_A_Base_de_Dados.Close()
        Return Lista
    End Function
End Class
