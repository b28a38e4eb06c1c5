''' <summary>
''' Reads and writes receipt rows in the tb100Payments table over OLE DB, using a connection string
''' given to the constructor and kept in a private property. The query methods open their own
''' connection, build SQL from fixed column lists, and map reader columns by position onto the
''' public properties; every instance they return carries the same connection string, so it can run
''' further queries. Adding a receipt first gets a table-wide Numeracao from Torvalor.Buscas and a
''' per-type-and-series number from BUSCAR_NOVA_NUMERACAO. It then inserts the row with
''' EstadoDoRecibo 'N' and records the emission date through ClasseGeralAGT. Later updates, to the
''' document lines or to annul the receipt, find the row by the CodigoPagamentoAGT code that the
''' insert returns.
''' </summary>
Public Class RecibosEmitidosAGT
    ''' <summary>
    ''' Only LISTAR_TODOS_PAGAMENTO and BUSCAR_UM_PAGAMENTO fill this value, and it is not read from
    ''' the table. The list sets it to the 1-based position in Numeracao order, and the single
    ''' lookup always sets it to 1.
    ''' </summary>
    Public  Property Num_Ordem As Integer
    ''' <summary>
    ''' Filled from the CodigoPagamento column, which the insert builds as "00" followed by
    ''' Numeracao. CodigoDocumentoAGT is filled from CodigoPagamentoAGT, which has the form type,
    ''' space, series, slash, series number.
    ''' </summary>
    Public  Property CodigoDocumentoSige As String
    Public  Property CodigoDocumentoAGT As String
    Public  Property CodigoTipoDocumento As String
    ''' <summary>
    ''' Kept as the text read from DataRegistoDiario. The insert writes that column as CStr of a
    ''' Date, and LISTAR_TODOS_PAGAMENTO parses it back with CDate to derive Data_Transacao.
    ''' </summary>
    Public  Property DataRegistoDiario As String
    Public  Property DataHoraGravacaoAGT As String
    Public  Property Username As String
    Public  Property Codigo_do_Cliente As String
    Public  Property Codigo_da_Serie As String
    Public  Property Descricao As String
    Public  Property Ano_fiscal As Integer
    ''' <summary>
    ''' Read from ValorDebitoAd and ValorCreditoAd. The insert stores both as CStr text, so a read
    ''' passes them through CDbl.
    ''' </summary>
    Public  Property Valor_Debito As Double
    Public  Property Valor_Credito As Double
    Public  Property Valor_Total_Sem_IVA As Double
    Public  Property Valor_do_imposto As Double
    Public  Property Valor_Total_Com_IVA As Double
    Public  Property PeriodoContabilistico As String
    Public  Property Identificacao_da_transacao As String
    ''' <summary>
    ''' Only LISTAR_TODOS_PAGAMENTO sets this value. It takes the date part of DataRegistoDiario and
    ''' formats it with Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD.
    ''' </summary>
    Public  Property Data_Transacao As String
    Public  Property Estado_do_Recibo As String
    ''' <summary>
    ''' These four properties have no As clause, so they are Object. The readers assign the raw
    ''' column values to them without conversion, so they can also hold DBNull.
    ''' </summary>
    Public  Property Situacao_DOc
    Public  Property Lista_de_Formas_de_pgmto_em_XML
    Public  Property LinhaXML
    Public  Property TotaisXML
    Public  Property OrigemDoDocumento As String
    Public  Property CodigoMoeda As String
    ''' <summary>
    ''' Read from TaxaDeCambio, which the insert writes as CStr text.
    ''' </summary>
    Public  Property TaxaMoeda As Double
    Public  Property ValorMoedaEstrangeira As Double

    ''' <summary>
    ''' Each method opens a new connection with this string. It is also passed to every instance
    ''' created while reading rows.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' The constructor is the only way to set the connection string, and every database method
    ''' needs it.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns the payments whose DataRegistoDiario falls between the two dates, both ends
    ''' included, ordered by Numeracao ascending. When no row matches, the list is empty.
    ''' </summary>
    Public Function LISTAR_TODOS_PAGAMENTO(Data_Inicio50 As Date, Data_Fim50 As Date) As List(Of RecibosEmitidosAGT)
        Dim PrimeiraParte40, PrimeiraParte41, PrimeiraParte42, PrimeiraParte43, PrimeiraParte44, PrimeiraParte45, PrimeiraParte1, PrimeiraParte2 As String
        Dim Cn_sql As New System.Data.OleDb.OleDbConnection
        Dim Cmd_sql As New System.Data.OleDb.OleDbCommand
        Cn_sql.ConnectionString = Me.String_de_conexao_local80
        Cn_sql.Open()

        ' The column order here fixes the reader indexes 0 to 20 used below. Inserting or moving a
        ' column shifts every Dta_sql(n) that follows it.
        PrimeiraParte40 = "DS.AnoFiscal, DS.CodigoPagamento, DS.CodigoPagamentoAGT, DS.PeridoContabilistico,"
        PrimeiraParte41 = "DS.IdentificacaoDaTransacao, DS.DataRegistoDiario, DS.CodigoTipoRecibo,"
        PrimeiraParte42 = "DS.DescricaoDoRecibo, DS.EstadoDoDocumento,"
        PrimeiraParte43 = "DS.FormasDePagamento, DS.Username, DS.DataHoraGravacao, DS.CodigoCliente,"
        PrimeiraParte44 = "DS.LinhasDoDocumento, DS.Totais, Ds.ValorDebitoAd, DS.ValorCreditoAd, DS.EstadoDoRecibo,"
        PrimeiraParte45 = "DS.OrigemDoDocumento, DS.CodigoMoeda, DS.TaxaDeCambio"
        ' The parts are joined with no separator. Every part but the last ends with a comma, so
        ' the joined list stays valid SQL.
        PrimeiraParte1 = PrimeiraParte40 & PrimeiraParte41 & PrimeiraParte42 & PrimeiraParte43 & PrimeiraParte44 & PrimeiraParte45

        Dim Condicao60, Condicao As String
        ' Condicao60 is appended after the date range, and because it is empty, only the range
        ' filters the rows.
        Condicao60 = ""
        Condicao = " Order BY DS.Numeracao ASC"

        Dim Tabela, Condicao50 As String
        Tabela = "tb100Payments as DS"

        ' The two Date arguments become text through string concatenation in the current culture's
        ' format. The Access CDATE function then converts them back on the server, just as it
        ' converts the stored text column.
        Condicao50 = " where (CDATE(DS.DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "'))" & Condicao60 & ""

        ' The result has the shape SELECT columns FROM tb100Payments as DS where (range) Order BY
        ' DS.Numeracao ASC.
        PrimeiraParte2 = "SELECT " & PrimeiraParte1 & " FROM " & Tabela & "" & Condicao50 & "" & Condicao & ""

        Cmd_sql.CommandText = PrimeiraParte2
        Cmd_sql.CommandType = CommandType.Text
        Cmd_sql.Connection = Cn_sql
        Dim Dta_sql As System.Data.OleDb.OleDbDataReader
        Dta_sql = Cmd_sql.ExecuteReader

        Dim Saldo_Estoque_do_Cliente As Double = 0
        Dim Lista_de_Produtos_do_estoque_do_cliente As New List(Of RecibosEmitidosAGT)
        Dim Num As Integer = 0

        ' Each row becomes a new instance. Num counts the rows, so Num_Ordem runs 1, 2, 3 in
        ' Numeracao order.
        While Dta_sql.Read
            Dim new_Client As New RecibosEmitidosAGT(String_de_conexao_local80)
            Num += 1
            new_Client.Num_Ordem = Num
            ' CInt, CStr and CDbl throw when a column holds DBNull. The Object-typed properties
            ' take the values at indexes 8, 9, 13 and 14 unconverted.
            new_Client.Ano_fiscal = CInt(Dta_sql(0))
            new_Client.CodigoDocumentoSige = CStr(Dta_sql(1))
            new_Client.CodigoDocumentoAGT = CStr(Dta_sql(2))
            new_Client.PeriodoContabilistico = CStr(Dta_sql(3))
            new_Client.Identificacao_da_transacao = CStr(Dta_sql(4))
            new_Client.DataRegistoDiario = CStr(Dta_sql(5))
            new_Client.CodigoTipoDocumento = CStr(Dta_sql(6))
            new_Client.Descricao = CStr(Dta_sql(7))
            ' Index 8 is EstadoDoDocumento, the status text that annulment overwrites.
            new_Client.Situacao_DOc = Dta_sql(8)
            new_Client.Lista_de_Formas_de_pgmto_em_XML = Dta_sql(9)
            new_Client.Username = CStr(Dta_sql(10))
            new_Client.DataHoraGravacaoAGT = CStr(Dta_sql(11))
            new_Client.Codigo_do_Cliente = CStr(Dta_sql(12))
            new_Client.LinhaXML = Dta_sql(13)
            new_Client.TotaisXML = Dta_sql(14)
            ' Indexes 15 and 16 are ValorDebitoAd and ValorCreditoAd, the text values the insert
            ' wrote with CStr.
            new_Client.Valor_Debito = CDbl(Dta_sql(15))

            new_Client.Valor_Credito = CDbl(Dta_sql(16))
            new_Client.Estado_do_Recibo = CStr(Dta_sql(17))
            new_Client.OrigemDoDocumento = CStr(Dta_sql(18))
            new_Client.CodigoMoeda = CStr(Dta_sql(19))
            new_Client.TaxaMoeda = CDbl(Dta_sql(20))

            ' A stored value that includes a time of day keeps only its date part before
            ' formatting.
            Dim Data_transacao As Date = CDate(new_Client.DataRegistoDiario).Date
            new_Client.Data_Transacao = Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(Data_transacao)

            Lista_de_Produtos_do_estoque_do_cliente.Add(new_Client)
        End While
        Cn_sql.Close()
        Return Lista_de_Produtos_do_estoque_do_cliente
    End Function

    ''' <summary>
    ''' Looks up one payment by CodigoPagamento, the "00"-prefixed table-wide code, not by
    ''' CodigoPagamentoAGT. The columns and indexes match LISTAR_TODOS_PAGAMENTO, but Data_Transacao
    ''' is not filled.
    ''' </summary>
    Public Function BUSCAR_UM_PAGAMENTO(Codigo_Recibo50 As String) As RecibosEmitidosAGT
        Dim PrimeiraParte40, PrimeiraParte41, PrimeiraParte42, PrimeiraParte43, PrimeiraParte44, PrimeiraParte45, PrimeiraParte1, PrimeiraParte2 As String
        Dim Cn_sql As New System.Data.OleDb.OleDbConnection
        Dim Cmd_sql As New System.Data.OleDb.OleDbCommand
        Cn_sql.ConnectionString = Me.String_de_conexao_local80
        Cn_sql.Open()

        PrimeiraParte40 = "DS.AnoFiscal, DS.CodigoPagamento, DS.CodigoPagamentoAGT, DS.PeridoContabilistico,"
        PrimeiraParte41 = "DS.IdentificacaoDaTransacao, DS.DataRegistoDiario, DS.CodigoTipoRecibo,"
        PrimeiraParte42 = "DS.DescricaoDoRecibo, DS.EstadoDoDocumento,"
        PrimeiraParte43 = "DS.FormasDePagamento, DS.Username, DS.DataHoraGravacao, DS.CodigoCliente,"
        PrimeiraParte44 = "DS.LinhasDoDocumento, DS.Totais, Ds.ValorDebitoAd, ValorCreditoAd, DS.EstadoDoRecibo, "
        PrimeiraParte45 = "DS.OrigemDoDocumento, DS.CodigoMoeda, DS.TaxaDeCambio"
        PrimeiraParte1 = PrimeiraParte40 & PrimeiraParte41 & PrimeiraParte42 & PrimeiraParte43 & PrimeiraParte44 & PrimeiraParte45

        Dim Condicao60 As String

        Condicao60 = ""
        Dim Tabela, Condicao50 As String
        Tabela = "tb100Payments as DS"

        Condicao50 = " where DS.CodigoPagamento = ?"

        PrimeiraParte2 = "SELECT " & PrimeiraParte1 & " FROM " & Tabela & "" & Condicao50 & ""

        Cmd_sql.CommandText = PrimeiraParte2
        Cmd_sql.CommandType = CommandType.Text
        Cmd_sql.Connection = Cn_sql
        ' OLE DB binds ? placeholders by position, so the parameter name is only a label.
        ' Appending "" turns Nothing into an empty string.
        Cmd_sql.Parameters.AddWithValue("@CodigoPagamento", Codigo_Recibo50 & "")
        Dim Dta_sql As System.Data.OleDb.OleDbDataReader
        Try
        Dta_sql = Cmd_sql.ExecuteReader
        Dim Saldo_Estoque_do_Cliente As Double = 0
        ' When no row matches, Read returns False and the first field access throws. The caller
        ' then gets an exception instead of an object, and the Finally block still closes the
        ' connection.
        Dta_sql.Read()
        Dim new_Client As New RecibosEmitidosAGT(String_de_conexao_local80)
        new_Client.Num_Ordem = 1
        new_Client.Ano_fiscal = CInt(Dta_sql(0))
        new_Client.CodigoDocumentoSige = CStr(Dta_sql(1))
        new_Client.CodigoDocumentoAGT = CStr(Dta_sql(2))
        new_Client.PeriodoContabilistico = CStr(Dta_sql(3))
        new_Client.Identificacao_da_transacao = CStr(Dta_sql(4))
        new_Client.DataRegistoDiario = CStr(Dta_sql(5))
        new_Client.CodigoTipoDocumento = CStr(Dta_sql(6))
        new_Client.Descricao = CStr(Dta_sql(7))
        new_Client.Situacao_DOc = Dta_sql(8)
        new_Client.Lista_de_Formas_de_pgmto_em_XML = Dta_sql(9)
        new_Client.Username = CStr(Dta_sql(10))
        new_Client.DataHoraGravacaoAGT = CStr(Dta_sql(11))
        new_Client.Codigo_do_Cliente = CStr(Dta_sql(12))
        new_Client.LinhaXML = Dta_sql(13)
        new_Client.TotaisXML = Dta_sql(14)
        new_Client.Valor_Debito = CDbl(Dta_sql(15))
        new_Client.Valor_Credito = CDbl(Dta_sql(16))
        new_Client.Estado_do_Recibo = CStr(Dta_sql(17))
        new_Client.OrigemDoDocumento = CStr(Dta_sql(18))
        new_Client.CodigoMoeda = CStr(Dta_sql(19))
        new_Client.TaxaMoeda = CDbl(Dta_sql(20))
        Return new_Client
        Finally
        Cn_sql.Close()
        End Try
    End Function

    ''' <summary>
    ''' Inserts a receipt and returns its CodigoPagamentoAGT. It takes two numbers first: the
    ''' table-wide Numeracao and the series number for Id_Tipo50 and Codigo_da_Serie50. After the
    ''' insert, it records DataHoraEmissao50 as the last-document date.
    ''' </summary>
    Public Function ADICIONAR_DOCUMENTO1(Ano50 As Integer, Codigo_da_Serie50 As String, DataHoraGravacaoAGT50 As String, Periodo50 As Integer, Id_Transacao80 As String, DataRegisto50 As Date, DataHoraEmissao50 As Date, Id_Tipo50 As String, Descricao50 As String, IdCli50 As String, Debito50 As Double, Credito50 As Double, OrigemDoDocumento_P_ou_M_ou_I50 As String, Outros50 As DetalheDetalhado, Username50 As String, UsuarioMesmo50 As String, CodigoMoeda50 As String, TaxaMoeda50 As Double) As String

        ' Outros50 supplies the lines, totals, status and payment forms. Each is written to the
        ' table as text through & "".
        Dim Linhas As Object = Outros50.Linhas
        Dim Totais As Object = Outros50.Totais
        Dim Situacao_do_documento As Object = Outros50.Situacao_do_documento
        Dim Formas_pagamento As Object = Outros50.Formas_pagamento
        Dim Numeracao As Integer
        ' The value goes into the Numeracao column, which LISTAR_TODOS_PAGAMENTO orders by.
        Numeracao = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb100Payments", "Numeracao")
        Dim CodigoPagamento As String
        ' For example, Numeracao 57 gives "0057" and 123 gives "00123". BUSCAR_UM_PAGAMENTO looks
        ' a receipt up by this value.
        CodigoPagamento = "00" & Numeracao

        Dim NUMERACAO_DO_RECIBO_DENTRO_DA_SERIE_ANUAL As Integer
        Dim Actual_Cabecalho_Entradas As New RecibosEmitidosAGT(Me.String_de_conexao_local80)
        ' This is the count of rows of the same type and series, plus 1, so the numbers run in
        ' sequence within the series. For example, if two rows of that type and series exist,
        ' this returns 3, whatever their table-wide Numeracao.
        NUMERACAO_DO_RECIBO_DENTRO_DA_SERIE_ANUAL = Actual_Cabecalho_Entradas.BUSCAR_NOVA_NUMERACAO(Id_Tipo50, Codigo_da_Serie50)
        Dim CodigoPagamentoAGT As String
        ' For example, Id_Tipo50 "T", series "S1" and series number 3 give "T S1/3".
        CodigoPagamentoAGT = Id_Tipo50 & " " & Codigo_da_Serie50 & "/" & NUMERACAO_DO_RECIBO_DENTRO_DA_SERIE_ANUAL

        Dim Cn_sql As New System.Data.OleDb.OleDbConnection
        Dim Cmd_sql As New System.Data.OleDb.OleDbCommand
        Cn_sql.ConnectionString = Me.String_de_conexao_local80
        ' This connection opens only after both numbering lookups have run and closed their own
        ' connections.
        Cn_sql.Open()

        Dim PrimeiraParte30, PrimeiraParte31, PrimeiraParte32, PrimeiraParte33, PrimeiraParte34, PrimeiraParte35 As String
        PrimeiraParte30 = "Numeracao, AnoFiscal, CodigoDaSerie, CodigoPagamento, CodigoPagamentoAGT,"
        PrimeiraParte31 = "PeridoContabilistico, IdentificacaoDaTransacao, DataRegistoDiario, CodigoTipoRecibo,"
        PrimeiraParte32 = "DescricaoDoRecibo, EstadoDoDocumento, FormasDePagamento, Username,"
        PrimeiraParte33 = "DataHoraGravacao, CodigoCliente, LinhasDoDocumento, Totais,"
        PrimeiraParte34 = "ValorDebitoAd, ValorCreditoAd, EstadoDoRecibo, OrigemDoDocumento,"
        PrimeiraParte35 = "CodigoMoeda, TaxaDeCambio, UsuarioMesmo"

        Dim CabePricipal As String
        CabePricipal = PrimeiraParte30 & PrimeiraParte31 & PrimeiraParte32 & PrimeiraParte33 & PrimeiraParte34 & PrimeiraParte35

        Dim Novo_Cabecalho, Cabecalho10, Cabecalho20, Cabecalho30, Cabecalho40, Segunda_parte, Terceira_parte As String

        ' There are 24 columns but only 23 placeholders. The twentieth value is the literal 'N',
        ' so EstadoDoRecibo starts as 'N', and annulment later sets it to 'A'.
        Cabecalho10 = "?, ?, ?, ?, ?,"
        Cabecalho20 = "?, ?, ?, ?,"

        Cabecalho30 = "?, ?, ?, ?,"
        Cabecalho40 = "?,  ?,"
        Segunda_parte = "?, ?,"
        Terceira_parte = "?, ?, 'N', ?, ?, ?, ?"
        Novo_Cabecalho = Cabecalho10 & Cabecalho20 & Cabecalho30 & Cabecalho40 & Segunda_parte & Terceira_parte

        Dim Sql As String
        Sql = "INSERT INTO tb100Payments (" & CabePricipal & ") VALUES (" & Novo_Cabecalho & ")"

        Cmd_sql.CommandText = Sql
        Cmd_sql.CommandType = CommandType.Text
        Cmd_sql.Connection = Cn_sql
        ' The 23 parameters must be added in the order of the ? placeholders, skipping
        ' EstadoDoRecibo. Reordering one line writes values into the wrong columns.
        Cmd_sql.Parameters.AddWithValue("@Numeracao", Numeracao)
        Cmd_sql.Parameters.AddWithValue("@AnoFiscal", Ano50)
        Cmd_sql.Parameters.AddWithValue("@CodigoDaSerie", Codigo_da_Serie50 & "")
        Cmd_sql.Parameters.AddWithValue("@CodigoPagamento", CodigoPagamento & "")
        Cmd_sql.Parameters.AddWithValue("@CodigoPagamentoAGT", CodigoPagamentoAGT & "")
        Cmd_sql.Parameters.AddWithValue("@PeridoContabilistico", Periodo50)
        Cmd_sql.Parameters.AddWithValue("@IdentificacaoDaTransacao", Id_Transacao80 & "")
        ' The date is stored as CStr text, which the date-range query and LISTAR_TODOS_PAGAMENTO
        ' parse back with CDATE and CDate.
        Cmd_sql.Parameters.AddWithValue("@DataRegistoDiario", CStr(DataRegisto50))
        Cmd_sql.Parameters.AddWithValue("@CodigoTipoRecibo", Id_Tipo50 & "")
        Cmd_sql.Parameters.AddWithValue("@DescricaoDoRecibo", Descricao50 & "")
        Cmd_sql.Parameters.AddWithValue("@EstadoDoDocumento", Situacao_do_documento & "")
        Cmd_sql.Parameters.AddWithValue("@FormasDePagamento", Formas_pagamento & "")
        Cmd_sql.Parameters.AddWithValue("@Username", Username50 & "")
        Cmd_sql.Parameters.AddWithValue("@DataHoraGravacao", DataHoraGravacaoAGT50 & "")
        Cmd_sql.Parameters.AddWithValue("@CodigoCliente", IdCli50 & "")
        Cmd_sql.Parameters.AddWithValue("@LinhasDoDocumento", Linhas & "")
        Cmd_sql.Parameters.AddWithValue("@Totais", Totais & "")
        ' The numbers are stored as text in the current culture's format and read back with CDbl.
        Cmd_sql.Parameters.AddWithValue("@ValorDebitoAd", CStr(Debito50))
        Cmd_sql.Parameters.AddWithValue("@ValorCreditoAd", CStr(Credito50))
        Cmd_sql.Parameters.AddWithValue("@OrigemDoDocumento", OrigemDoDocumento_P_ou_M_ou_I50 & "")
        Cmd_sql.Parameters.AddWithValue("@CodigoMoeda", CodigoMoeda50 & "")
        Cmd_sql.Parameters.AddWithValue("@TaxaDeCambio", CStr(TaxaMoeda50))
        Cmd_sql.Parameters.AddWithValue("@UsuarioMesmo", UsuarioMesmo50 & "")
        Dim Dta_sql As System.Data.OleDb.OleDbDataReader
        ' ExecuteReader runs the INSERT here, and no rows are read from it.
        Dta_sql = Cmd_sql.ExecuteReader
        Cn_sql.Close()
        ' ClasseGeralAGT receives the emission date and time. Data_do_Ultimo_documento below is
        ' set to the registration date instead.
        ClasseGeralAGT.ACTUALIZAR_DATA_DO_ULTIMO_DOCUMENTO(Me.String_de_conexao_local80, DataHoraEmissao50)

        Data_do_Ultimo_documento = DataRegisto50
        ' ACTUALIZAR_LINHA_DO_DOCUMENTO and ACTUALIZAR_E_ANULAR_RECIBO_NA_AGT use this returned
        ' code to find the row.
        Return CodigoPagamentoAGT
    End Function

    ''' <summary>
    ''' Returns the next series number for a document type and series: its receipts counted, plus 1.
    ''' </summary>
    Public Function BUSCAR_NOVA_NUMERACAO(Codigo_Tipo_Doc50 As String, Codigo_da_Serie50 As String) As Integer
        Dim Cn_sql As New System.Data.OleDb.OleDbConnection
        Dim Cmd_sql As New System.Data.OleDb.OleDbCommand
        Cn_sql.ConnectionString = Me.String_de_conexao_local80
        Cn_sql.Open()
        Dim PrimeiraParte, PrimeiraParte50, Condicao, Sql As String
        PrimeiraParte50 = " WHERE CodigoTipoRecibo = ? and CodigoDaSerie = ?"
        Condicao = ""
        PrimeiraParte = "SELECT COUNT(*) FROM tb100Payments" & PrimeiraParte50 & ""
        Sql = PrimeiraParte & Condicao
        Cmd_sql.CommandText = Sql
        Cmd_sql.CommandType = CommandType.Text
        Cmd_sql.Connection = Cn_sql
        Cmd_sql.Parameters.AddWithValue("@CodigoTipoRecibo", Codigo_Tipo_Doc50 & "")
        Cmd_sql.Parameters.AddWithValue("@CodigoDaSerie", Codigo_da_Serie50 & "")
        Dim Dta_sql As System.Data.OleDb.OleDbDataReader
        Dta_sql = Cmd_sql.ExecuteReader

        Dim Numeracao101 As Integer
        Dta_sql.Read()
        ' COUNT over no matching rows returns 0, so the first receipt of a type and series gets 1.
        Try
            Numeracao101 = Dta_sql.GetInt32(0)
        Catch ex As Exception
            ' Any failure reading the count leaves 0 here, so the method returns 1.
            Numeracao101 = 0
        End Try
        Cn_sql.Close()
        ' For example, four existing receipts of that type and series give 5.
        Return Numeracao101 + 1
    End Function

    ''' <summary>
    ''' Returns the date of the latest DataRegistoDiario in tb100Payments, or today's date when
    ''' there is none.
    ''' </summary>
    Public Function BUSCAR_DATA_DO_ULTIMO_DOCUMENTO() As Date
        Dim Cn_sql As New System.Data.OleDb.OleDbConnection
        Dim Cmd_sql As New System.Data.OleDb.OleDbCommand
        Cn_sql.ConnectionString = Me.String_de_conexao_local80
        Cn_sql.Open()

        Dim Condicao40 As String = " ORDER BY DataRegistoDiario DESC"
        Dim Linha_de_nulo50, PrimeiraParte As String
        ' The subquery takes its maximum from tb100Payments, and the rows come from
        ' tb100Payments. Only a payment registered at that exact value is returned.
        Linha_de_nulo50 = " WHERE DataRegistoDiario = (SELECT MAX(DataRegistoDiario) FROM tb100Payments)"
        PrimeiraParte = "SELECT DataRegistoDiario FROM tb100Payments" & Linha_de_nulo50 & "" & "" & Condicao40 & ""

        Cmd_sql.CommandText = PrimeiraParte
        Cmd_sql.CommandType = CommandType.Text
        Cmd_sql.Connection = Cn_sql
        Dim Dta_sql As System.Data.OleDb.OleDbDataReader
        Dta_sql = Cmd_sql.ExecuteReader

        Dim Data_do_ultimo As Date
        ' On an empty table, Read returns False and the field access throws. A DBNull value makes
        ' CDate throw. The Catch block turns both cases into today's date with no time.
        Dta_sql.Read()
        Try
            Data_do_ultimo = CDate(Dta_sql(0))
        Catch ex As Exception
            Data_do_ultimo = Now.Date
        End Try
        Cn_sql.Close()
        Return Data_do_ultimo
    End Function

    ''' <summary>
    ''' Rebuilds the document lines with DetalheDetalhado.CRIAR_LINHAS_DO_PAGAMENTO from
    ''' CodigoRecibo50 and the count argument, then stores them in LinhasDoDocumento.
    ''' </summary>
    Public Function ACTUALIZAR_LINHA_DO_DOCUMENTO(CodigoRecibo50 As String, CodigoPagamentoAGT0 As String, TopDeVendasNoMenuProduto50 As Integer) As Boolean

        Dim Item_DETALHADO As New DetalheDetalhado(Me.String_de_conexao_local80)
        Dim LinhasDoDocumento As Object = Item_DETALHADO.CRIAR_LINHAS_DO_PAGAMENTO(CodigoRecibo50, TopDeVendasNoMenuProduto50)

        Dim Cn_sql As New System.Data.OleDb.OleDbConnection
        Dim Cmd_sql As New System.Data.OleDb.OleDbCommand
        Cn_sql.ConnectionString = Me.String_de_conexao_local80
        Cn_sql.Open()

        Dim Cabecalho_Entradas_ITENS As String
        Cabecalho_Entradas_ITENS = "LinhasDoDocumento = ?"

        Dim Sql As String
        ' This row is matched on CodigoPagamentoAGT, the series code, as annulment matches it.
        Sql = "UPDATE tb100Payments SET " & Cabecalho_Entradas_ITENS & " WHERE CodigoPagamentoAGT = ?"
        Cmd_sql.CommandText = Sql
        Cmd_sql.CommandType = CommandType.Text
        Cmd_sql.Connection = Cn_sql
        Cmd_sql.Parameters.AddWithValue("@LinhasDoDocumento", LinhasDoDocumento & "")
        Cmd_sql.Parameters.AddWithValue("@CodigoPagamentoAGT", CodigoPagamentoAGT0 & "")
        Dim Dta_sql As System.Data.OleDb.OleDbDataReader
        Dta_sql = Cmd_sql.ExecuteReader
        Dim ver As Integer
        ' RecordsAffected on the reader returned for an UPDATE gives the number of rows changed.
        ver = Dta_sql.RecordsAffected
        Cn_sql.Close()
        ' The method returns True only when exactly one row changed. No matching code gives False,
        ' and so does more than one match, even though every matching row was already updated.
        If ver = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Annuls a receipt by rewriting its status text and setting EstadoDoRecibo to 'A'. The row is
    ''' found by its CodigoPagamentoAGT.
    ''' </summary>
    Public Function ACTUALIZAR_E_ANULAR_RECIBO_NA_AGT(Codigo_Documento50 As String, Motivo50 As String, Username50 As String) As Boolean

        Dim Agora As Date = Now
        ' Now is read once, so the date, hour, minute and second all come from the same instant.
        Dim Data_da_mudanca As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Agora.Date, Agora.Hour, Agora.Minute, Agora.Second)

        Dim Fornecedor As String = Username50
        ' The status text is built by DetalheDetalhado.Criar_Situacao_do_documento from "A", the
        ' change time, the reason, the username and "P".
        Dim Situacao_do_documento As Object = DetalheDetalhado.Criar_Situacao_do_documento("A", Data_da_mudanca, Motivo50, Fornecedor, "P")

        Dim Cn_sql As New System.Data.OleDb.OleDbConnection
        Dim Cmd_sql As New System.Data.OleDb.OleDbCommand
        Cn_sql.ConnectionString = Me.String_de_conexao_local80
        Cn_sql.Open()

        Dim ENTRADA_DO_DOCUMENTO As String = "EstadoDoDocumento = ?, EstadoDoRecibo = 'A'"

        Dim Sql As String
        ' The row is matched on the series code CodigoPagamentoAGT, which the receipt keeps as its
        ' AGT code. EstadoDoRecibo is set to 'A' in the same statement as the status text.
        Sql = "UPDATE tb100Payments SET " & ENTRADA_DO_DOCUMENTO & " WHERE CodigoPagamentoAGT = ?"
        Cmd_sql.CommandText = Sql
        Cmd_sql.CommandType = CommandType.Text
        Cmd_sql.Connection = Cn_sql
        Cmd_sql.Parameters.AddWithValue("@EstadoDoDocumento", Situacao_do_documento & "")
        Cmd_sql.Parameters.AddWithValue("@CodigoPagamentoAGT", Codigo_Documento50 & "")
        Dim Dta_sql As System.Data.OleDb.OleDbDataReader
        Dta_sql = Cmd_sql.ExecuteReader
        Dim ver As Integer
        ver = Dta_sql.RecordsAffected
        Cn_sql.Close()
        ' As with the line update, the result is True only when exactly one row matched the code.
        If ver = 1 Then
            Return True
        Else
            Return False
        End If

    End Function


End Class
