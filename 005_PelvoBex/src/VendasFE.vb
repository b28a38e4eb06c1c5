' Stores and queries electronic sales documents in the OleDb table tb100DocumentosElectronicos,
' using the connection string given to the constructor. ADICIONAR_VENDA24 is the write path: it
' takes the next Numeracao for a document type and series from BUSCAR_NOVA_NUMERACAO, builds a
' code such as "FT A/5", gets a signature from DadosFE.ASSINAR_FACTURA and inserts one 47-column
' row. The other database methods read, count or update rows by document code, client, user or
' manual series, and each opens and closes its own connection, so calls share nothing but the
' connection string. BUSCAR_DOCUMENTO_MENOR_COM_DATA_MAIOR_QUE_ESTA needs a matching row, so it is
' meant to follow a True result from EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie.
Imports System.Data.OleDb

Public Class VendasFE

    Property Num_Ordem As String
    Property CodigoDocumento As String
    Property CodigoTipoDocumento As String
    Property CodigoDaActividade As String
    Property DataRegistoDiario As String
    Property EstadoDoDocumento As String
    Property DataDaUltimaModificacaoAGT As String
    Property DataDaAssinaturaDigital As String
    Property MotivoDaAlteracaoDoEstado As String
    Property UsernameUltimoModificador As String
    Property UsernameEmissorDaFactura As String
    Property AssinaturaDigital As String
    Property Codigo_do_Cliente As String
    Property Cidade_do_cliente As String
    Property Codigo_do_Pais_do_Cliente As String
    Property Endereco_do_cliente As String
    Property EnderecoDeDescargaXML As String
    ''' <summary>
    ''' Declared without an As clause, so this property and ValorDoDesconto are typed Object rather
    ''' than a numeric or string type.
    ''' </summary>
    Property Lista_de_produtos_em_XML
    Property Codigo_da_Serie As String
    Property Ano_fiscal As Integer
    Property Valor_Debito As Double
    Property Valor_Credito As Double
    Property Versao_da_Chave_privada As String
    Property ValorTotalSemDesconto As Double
    Property ValorDoDesconto
    Property ValorTotalComDescontoSemImposto As Double
    Property ValorDoImposto As Double
    Property ValorTotalComDescontoComImposto As Double
    Property Data_Envio As DateTime
    Property OrigemDoDocumento As String
    Property NumeroSequencia As Integer
    Property CodigoMoeda As String
    Property TaxaMoeda As Double
    Property ValorMoedaExtrangeira As Double


    ''' <summary>
    ''' The only instance state the database methods read: each method copies it into a new
    ''' OleDbConnection, opens it and closes it before returning, so no connection stays open
    ''' between calls.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Inserts one new document row and returns IdVendaAGT50 exactly as passed in; the generated
    ''' document code is not returned. If the INSERT throws, the connection is still closed and the
    ''' exception reaches the caller.
    ''' </summary>
    Public Function ADICIONAR_VENDA24(ByVal User50 As String, ByVal IdTipoDoc50 As String, ByVal IdVendaSige50 As String, _
                                 ByVal IdVendaAGT50 As String, ByVal DataVenda50 As Date, _
                                 ByVal IdCli50 As String, ByVal NomeCli50 As String, ByVal IdPaisCli50 As String, ByVal NifCli50 As String, _
                                 ByVal TotalFinal50 As Double, ByVal DocumentoJSON50 As Object, ByVal Serie_Automatica50 As String) As String


        Dim User62 As String = User50

        ' Year and month come from the clock at the time of the call, not from DataVenda50, so
        ' AnoFiscal and PeriodoTributario follow the moment of insertion. Mes22 holds the month as
        ' text, for example "3", and is later placed unquoted into the SQL.
        Dim Ano22 As Integer = Now.Year
        Dim Mes22 As String = Now.Month
        Dim DataPagamento22 As String = "xxxxxx"

        Dim DescOrigemDoc22 As String = "xxxx"
        Dim CodCae22 As String = "xxxx"
        Dim DataRegistoDiario22 As Date = Now.Date
        Dim DataHoraDaVenda22 As DateTime = Now
        ' Converted to text this becomes "0", and that text fills ValorTotalSemDesconto,
        ' ValorTotalDoDesconto, ValorTotalDoImposto, ValorDebito, ValorCredito, NetTotalEstatico,
        ' ImpostoEstatico and DescontoEstatico.
        Dim DataDaUltimaModificacao22 As Double = 0.0

        Dim MyNumeroSequencia22 As Integer = 0

        Dim xxx22 As String = "xxxxxxxxxxx"
        Dim DescOrigemDoc32 As String = "P"
        ' A second instance with the same connection string, used only to reach
        ' BUSCAR_NOVA_NUMERACAO, so the numbering is read from the same database the insert writes
        ' to.
        Dim MyNovaFactura As New VendasFE(Me.String_de_conexao_local80)


        Dim OrigemDoDocumento As String = "N"
        Dim MotivoDaAlteracaoDoEstado As String = "Estado Inicial"

        'inicializacao barata
        Dim MyJsonEndereco As New Lanrobex.EnderecoAGT()

        Dim bNovo_Nome_E_Necessario As Boolean
        Dim DataRegistoDiario As Date
        Dim SELLFANA1 As Integer
        Dim TotalIva As Double

        Dim SqlInsert, SQL_Values As String

        ' Next number for this type and series: with rows numbered 1 to 4 for type "FT" and series
        ' "A" this gives 5, and with no rows it gives 1.
        SELLFANA1 = MyNovaFactura.BUSCAR_NOVA_NUMERACAO(IdTipoDoc50, Serie_Automatica50)

        ' Becomes the CodigoDocumentoElectronico value, for example "FT" & " " & "A" & "/" & 5 =
        ' "FT A/5"; BUSCAR_CONTEUDO_JSON_DE_UMA_FACTURA looks rows up by this code.
        Dim EL_NUMERO_ORDEM = IdTipoDoc50 & " " & Serie_Automatica50 & "/" & SELLFANA1

        ' The AGT-formatted total is used twice: as an input to DadosFE.ASSINAR_FACTURA just below
        ' and as the GrossTotalNoHash value in the insert, so both see the same text.
        Dim TotalFinalAGT As String = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(TotalFinal50)

        'assinatura das facturas
        Dim ASSINATURA_DA_FACTURA_A_INSERIR = DadosFE.ASSINAR_FACTURA _
        (IdVendaAGT50, IdTipoDoc50, DataVenda50, NifCli50, IdPaisCli50, _
        NomeCli50, TotalFinalAGT)


        Dim MyConexao As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim MyCommando As OleDb.OleDbCommand = New OleDb.OleDbCommand

        MyConexao.ConnectionString = Me.String_de_conexao_local80
        ' The connection opens before the SQL is built; the Finally block around ExecuteReader is
        ' what closes it.
        MyConexao.Open()


        Dim Chave_unica_Empresa As Boolean
        Chave_unica_Empresa = False

        Dim MySQL_Query_para_Inserir2 As String

        Dim IdVendaSige60 = IdVendaSige50

        Dim DescOrigemDoc42 As String = "N"

        ' The column list is split over nine strings that are joined in order. The values built
        ' below are matched to these 47 columns only by position, so adding or moving a column
        ' here needs the same change in the value strings.
        Dim CampoTipoDoc2 As String = "Numeracao, CodigoDocumentoElectronico, CodigoTipoDocumento, CodigoCAE, DataRegistoDiario,"
        Dim CampoTipoDoc3 As String = "DataHoraDaVenda, EstadoDoDocumento,DataDaUltimaModificacaoAGT, MotivoDaAlteracaoDoEstado,"
        Dim CampoTipoDoc4 As String = "UsernameUltimoModificador, UsernameEmissorDaFactura, AssinaturaDigital, VersaoDaChave, "
        Dim CampoTipoDoc5 As String = "DataDaAssinaturaDigital, CodigoCliente, EnderecoDeCaragaXML, EnderecoDeDescargaXML,"
        Dim CampoTipoDoc6 As String = "ListaDeprodutosXML, ValorTotalSemDesconto, ValorTotalDoDesconto,"
        Dim CampoTipoDoc7 As String = "ValorTotalDoImposto, ValorDebito, ValorCredito, AnoFiscal, PeriodoTributario, CodigoSerie,"
        Dim CampoTipoDoc8 As String = "DataEnvioDaMercadoria, FormasDePagamento, OrigemDoDocumento, CodigoDocumentoManualAGT, NumeroSequencialManualAGT, DataHoraManual, CodigoSerieManual, MoedaXML, AcordosXML, OrderReferencesAGT, ReferencesAGT,"
        Dim CampoTipoDoc9 As String = "GrossTotalNoHash, NetTotalEstatico, ImpostoEstatico, DescontoEstatico, UsuarioModificadorMesmo, UsuarioMesmo,"
        Dim CampoTipoDoc10 As String = "DocumentoJSON, FoiReportadoNaFE, CodigoDocumentoNaFE, EstadoDoDocumentoNaFE"
        Dim CampoTipoDoc11 As String = ""

        Dim CampoTipoDoc1 As String = CampoTipoDoc2 & CampoTipoDoc3 & CampoTipoDoc4 & CampoTipoDoc5 & CampoTipoDoc6 & CampoTipoDoc7 & CampoTipoDoc8 & CampoTipoDoc9 & CampoTipoDoc10 & CampoTipoDoc11


        Dim ValoresBase As String = ""

        ' Goes unquoted into Numeracao, the first column, whatever the variable name suggests.
        Dim ValorDebito0 As String = SELLFANA1
        Dim ValorCodigo1_1 As String = EL_NUMERO_ORDEM
        Dim ValorCodigo1_2 As String = IdTipoDoc50
        Dim ValorCodigo1_3 As String = CodCae22

        ' Values for Numeracao, CodigoDocumentoElectronico (?), CodigoTipoDocumento (?) and
        ' CodigoCAE.
        Dim Seis_Campos01 As String = ValoresBase & ValorDebito0 & ", ?, ?, '" & ValorCodigo1_3 & "',"
        ' Assigning a Date to a String uses VB's implicit conversion under the current culture, so
        ' the date text placed inside quotes depends on the machine's regional settings.
        Dim ValorDeDataRegistoDiario As String = DataVenda50
        Dim ValorDeDataCompleta As String = DataHoraDaVenda22
        ' Holds "N", which lands in EstadoDoDocumento: the position in the value list decides the
        ' column, not the variable name.
        Dim ValorDeEstadoDoDocumento62 As String = OrigemDoDocumento
        Dim ValorCampo11_3 As String = xxx22
        Dim ValorCampo11_4 As String = MotivoDaAlteracaoDoEstado

        ' Five quoted values for DataRegistoDiario, DataHoraDaVenda, EstadoDoDocumento,
        ' DataDaUltimaModificacaoAGT and MotivoDaAlteracaoDoEstado, which brings the total to 9
        ' values.
        Dim Seis_Campos02 As String = "'" & ValorDeDataRegistoDiario & "', '" & ValorDeDataCompleta & "', '" & ValorDeEstadoDoDocumento62 & "', '" & ValorCampo11_3 & "', '" & ValorCampo11_4 & "',"


        Dim ValorCampo12_1 As String = User50
        Dim ValorCampo12_2 As String = User50
        Dim ValorCampo12_3 As String = ASSINATURA_DA_FACTURA_A_INSERIR
        Dim ValorCampo12_4 As String = xxx22

        ' Three parameters for the two username columns and AssinaturaDigital, then the literal in
        ' xxx22 for VersaoDaChave, for 13 values in all.
        Dim Seis_Campos03 As String = "?, ?, ?, '" & ValorCampo12_4 & "',"

        Dim ValorInform01 As String = xxx22
        Dim ValorInform02 As String = IdCli50
        Dim ValorInform03 As String = xxx22
        Dim ValorInform04 As String = xxx22

        ' DataDaAssinaturaDigital, CodigoCliente (?), EnderecoDeCaragaXML and
        ' EnderecoDeDescargaXML, for 17 values.
        Dim Seis_Campos04 As String = "'" & ValorInform01 & "', ?, '" & ValorInform03 & "', '" & ValorInform04 & "',"
        Dim ValorInform05 As String = xxx22
        Dim ValorInform06 As String = DataDaUltimaModificacao22

        ' Only two values, ListaDeprodutosXML and ValorTotalSemDesconto; the third column of that
        ' group, ValorTotalDoDesconto, is the first value of the next string.
        Dim Seis_Campos05 As String = "'" & ValorInform05 & "', '" & ValorInform06 & "',"

        Dim ValorInfo07 As String = DataDaUltimaModificacao22
        Dim ValorInfo08 As String = DataDaUltimaModificacao22
        Dim ValorInfo09 As String = DataDaUltimaModificacao22
        Dim ValorInfo10 As String = DataDaUltimaModificacao22
        Dim ValorInfo11 As String = Ano22
        Dim ValorInfo12 As String = Mes22

        ' ValorTotalDoDesconto, ValorTotalDoImposto, ValorDebito and ValorCredito as quoted "0",
        ' then AnoFiscal and PeriodoTributario unquoted, for 25 values.
        Dim Seis_Campos06 As String = "'" & ValorInfo07 & "', '" & ValorInfo08 & "', '" & ValorInfo09 & "', '" & ValorInfo10 & "', " & ValorInfo11 & ", " & ValorInfo12 & ","

        Dim ValorInfo13 As String = Serie_Automatica50
        Dim ValorInfo14 As String = DataVenda50
        Dim ValorInfo15 As String = xxx22

        ' CodigoSerie (?), DataEnvioDaMercadoria taken from the sale date, and FormasDePagamento,
        ' for 28 values.
        Dim Tres_Campos01 As String = "?, '" & ValorInfo14 & "', '" & ValorInfo15 & "',"


        Dim Codigo_Moeda As String = DescOrigemDoc32
        Dim Taxa_De_Moeda As String = xxx22
        Dim ValorPaMoedaEstrangeira As String = MyNumeroSequencia22


        ' Positions 29 to 32: "P" goes to OrigemDoDocumento, the literal in xxx22 to
        ' CodigoDocumentoManualAGT, 0 unquoted to NumeroSequencialManualAGT, and the sale date to
        ' DataHoraManual.
        Dim Cinco_Campos01 As String = "'" & Codigo_Moeda & "', '" & Taxa_De_Moeda & "', " & ValorPaMoedaEstrangeira & ", '" & DataVenda50 & "',"

        Dim ValorSai01 As String = DescOrigemDoc22
        Dim ValorSai02 As String = xxx22
        Dim ValorSai03 As String = xxx22
        Dim ValorSai04 As String = xxx22
        Dim ValorSai05 As String = xxx22

        ' CodigoSerieManual, MoedaXML, AcordosXML, OrderReferencesAGT and ReferencesAGT, for 37
        ' values.
        Dim Cinco_Campos02 As String = "'" & ValorSai01 & "', '" & ValorSai02 & "', '" & ValorSai03 & "', '" & ValorSai04 & "', '" & ValorSai05 & "',"

        Dim Val01 As String = TotalFinalAGT
        Dim Val02 As String = DataDaUltimaModificacao22
        Dim Val03 As String = DataDaUltimaModificacao22
        Dim Val04 As String = DataDaUltimaModificacao22

        ' GrossTotalNoHash gets the AGT total, the three static totals get "0", and the two ? are
        ' UsuarioModificadorMesmo and UsuarioMesmo, for 43 values.
        Dim Cinco_Campos03 As String = "'" & Val01 & "','" & Val02 & "', '" & Val03 & "', '" & Val04 & "', ?, ?,"

        ' Concatenating the Boolean writes the bare word False into FoiReportadoNaFE. The two ?
        ' are DocumentoJSON and CodigoDocumentoNaFE, and EstadoDoDocumentoNaFE gets 'N',
        ' completing 47 values.
        Dim Desenho1AQUI As String = "?," & Chave_unica_Empresa & ", ?, '" & DescOrigemDoc42 & "'"
        Dim desenho790 As String = ""


        ' The joined value list holds 11 question marks, one for each AddWithValue call below.
        Dim Dez_Campos01 As String = Seis_Campos01 & Seis_Campos02 & Seis_Campos03 & Seis_Campos04 & Seis_Campos05 _
        & Seis_Campos06 & Tres_Campos01 & Cinco_Campos01 & Cinco_Campos02 & Cinco_Campos03 & Desenho1AQUI & desenho790 & ""


        MySQL_Query_para_Inserir2 = "INSERT INTO tb100DocumentosElectronicos (" & CampoTipoDoc1 & ") VALUES (" & Dez_Campos01 & ")"

        MyCommando.CommandText = MySQL_Query_para_Inserir2
        MyCommando.CommandType = CommandType.Text
        MyCommando.Connection = MyConexao
        ' OleDb binds ? placeholders by position and ignores the @ names, so these eleven calls
        ' must stay in the same left-to-right order as the question marks in the value list. If(x,
        ' "") turns a Nothing argument into an empty string.
        MyCommando.Parameters.AddWithValue("@CodigoDocumentoElectronico", If(ValorCodigo1_1, ""))
        MyCommando.Parameters.AddWithValue("@CodigoTipoDocumento", If(ValorCodigo1_2, ""))
        MyCommando.Parameters.AddWithValue("@UsernameUltimoModificador", If(ValorCampo12_1, ""))
        MyCommando.Parameters.AddWithValue("@UsernameEmissorDaFactura", If(ValorCampo12_2, ""))
        MyCommando.Parameters.AddWithValue("@AssinaturaDigital", If(ValorCampo12_3, ""))
        MyCommando.Parameters.AddWithValue("@CodigoCliente", If(ValorInform02, ""))
        MyCommando.Parameters.AddWithValue("@CodigoSerie", If(ValorInfo13, ""))
        MyCommando.Parameters.AddWithValue("@UsuarioModificadorMesmo", If(User62, ""))
        MyCommando.Parameters.AddWithValue("@UsuarioMesmo", If(User62, ""))
        ' Concatenating with "" turns a Nothing object into "" and any other object into its
        ' string form before it is bound.
        MyCommando.Parameters.AddWithValue("@DocumentoJSON", CStr(DocumentoJSON50 & ""))
        MyCommando.Parameters.AddWithValue("@CodigoDocumentoNaFE", If(IdVendaSige60, ""))
        Try
            ' ExecuteReader runs the INSERT; no rows are read from it, and success is shown only
            ' by the absence of an exception.
            Dim aaa As OleDb.OleDbDataReader = MyCommando.ExecuteReader()
        Finally
            MyConexao.Close()
        End Try


        Return IdVendaAGT50


    End Function




    ''' <summary>
    ''' Returns one more than the highest Numeracao stored for this document type and series.
    ''' </summary>
    Private Function BUSCAR_NOVA_NUMERACAO(ByVal Codigo_Tipo_Doc50 As String, ByVal Codigo_da_Serie50 As String) As Integer

        Dim MyConexao As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim MyCommando As OleDb.OleDbCommand = New OleDb.OleDbCommand

        MyConexao.ConnectionString = Me.String_de_conexao_local80
        MyConexao.Open()

        Dim Chave_unica_Empresa As String = " WHERE CodigoTipoDocumento = ? and CodigoSerie = ?"

        ' MAX over no matching rows returns NULL, so GetInt32 throws and the Catch sets 0, which
        ' makes the first number of a new type and series equal to 1.
        Dim MySQL_Query1 As String = "SELECT MAX(Numeracao) FROM tb100DocumentosElectronicos" & Chave_unica_Empresa & ""
        MyCommando.CommandText = MySQL_Query1
        MyCommando.CommandType = CommandType.Text
        MyCommando.Connection = MyConexao
        MyCommando.Parameters.AddWithValue("@CodigoTipoDocumento", If(Codigo_Tipo_Doc50, ""))
        MyCommando.Parameters.AddWithValue("@CodigoSerie", If(Codigo_da_Serie50, ""))
        Dim MyReader As OleDb.OleDbDataReader = MyCommando.ExecuteReader()
        MyReader.Read()
        Dim NumeracaoDaLinhaEncontrada As Integer
        ' Every exception from reading the value, not just the NULL case, falls back to 0, and the
        ' method then returns 1.
        Try
            NumeracaoDaLinhaEncontrada = MyReader.GetInt32(0)
        Catch ex As Exception

            NumeracaoDaLinhaEncontrada = 0

        End Try

        MyConexao.Close()

        Return NumeracaoDaLinhaEncontrada + 1

    End Function


    ''' <summary>
    ''' True when no row has this CodigoDocumentoManualAGT. A Nothing code is looked up as "".
    ''' </summary>
    Public Function ESTE_DOCUMENTO_MANUAL_AINDA_NAO_EXISTE(ByVal CodigoDocumentoManualAGT50 As String) As Boolean
        Dim LaConnection As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim MyFileCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand

        LaConnection.ConnectionString = Me.String_de_conexao_local80
        LaConnection.Open()

        Dim Restricao As String = " WHERE CodigoDocumentoManualAGT = ?"
        Dim SQL_QUERY = "SELECT COUNT(CodigoDocumentoManualAGT) FROM tb100DocumentosElectronicos" & Restricao & ""

        MyFileCommand.CommandText = SQL_QUERY
        MyFileCommand.CommandType = CommandType.Text
        MyFileCommand.Connection = LaConnection
        MyFileCommand.Parameters.AddWithValue("@CodigoDocumentoManualAGT", If(CodigoDocumentoManualAGT50, ""))
        Dim MyReader As OleDb.OleDbDataReader = MyFileCommand.ExecuteReader()
        MyReader.Read()
        Dim NumeroDeECFsNoStock As Integer
        NumeroDeECFsNoStock = MyReader.Item(0)

        LaConnection.Close()

        ' A count of 0 means the manual code is still free.
        If NumeroDeECFsNoStock < 1 Then
            'ELE AINDA NAO EXISTE
            Return True
        End If

        Return False

    End Function


    ''' <summary>
    ''' Builds a message naming the first row the reader returns in the series whose manual sequence
    ''' number is lower than NumSequencial50 but whose DataHoraManual is on or after Data50. With no
    ''' such row, MyReader.Item(0) raises an exception, so callers check with
    ''' EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie first.
    ''' </summary>
    Public Function BUSCAR_DOCUMENTO_MENOR_COM_DATA_MAIOR_QUE_ESTA(ByVal Data50 As Date, ByVal Serie50 As String, ByVal NumSequencial50 As Integer) As String
        Dim DocumentoComDataPosterior As Date
        Dim LaConnection As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim MyFileCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand

        LaConnection.ConnectionString = Me.String_de_conexao_local80
        LaConnection.Open()

        ' The number and the date are written into the SQL as text, and the date is converted back
        ' by CDATE inside the query, so only the series remains a parameter. Example: 10 and a
        ' date give "WHERE NumeroSequencialManualAGT < 10 and CDATE(DataHoraManual) >=
        ' CDATE('<date text>')".
        Dim Chave_unica_Encontrar_Fornecedor1 As String = " WHERE NumeroSequencialManualAGT < " & NumSequencial50 & " and CDATE(DataHoraManual) >= CDATE('" & Data50 & "')"
        Dim Chave_unica_Encontrar_Fornecedor3 As String = " and CodigoSerieManual = ?"
        Dim Chave_unica_Encontrar_Fornecedor As String = Chave_unica_Encontrar_Fornecedor1 & Chave_unica_Encontrar_Fornecedor3

        Dim Campos_Q_Pretendo As String = "NumeroSequencialManualAGT, DataHoraManual"
        Dim SQL_QUERY = "SELECT " & Campos_Q_Pretendo & " FROM tb100DocumentosElectronicos" & Chave_unica_Encontrar_Fornecedor & ""

        MyFileCommand.CommandText = SQL_QUERY
        MyFileCommand.CommandType = CommandType.Text
        MyFileCommand.Connection = LaConnection
        MyFileCommand.Parameters.AddWithValue("@CodigoSerieManual", If(Serie50, ""))
        Dim MyReader As OleDb.OleDbDataReader = MyFileCommand.ExecuteReader()
        MyReader.Read()

        Dim Maaaa As String = MyReader.Item(0)
        DocumentoComDataPosterior = MyReader.Item(1)

        ' Produces, for example, "O Documento nº 7 tem a data <date>", with the date formatted by
        ' the current culture.
        Dim QControl As String = "O Documento nº " & Maaaa & " tem a data " & DocumentoComDataPosterior & ""

        LaConnection.Close()

        Return QControl

    End Function

    ''' <summary>
    ''' Uses the same filter as BUSCAR_DOCUMENTO_MENOR_COM_DATA_MAIOR_QUE_ESTA but counts the rows:
    ''' True when at least one lower-numbered document in the series is dated on or after Data50.
    ''' </summary>
    Public Function EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie(ByVal Data50 As Date, ByVal Serie50 As String, ByVal NumSequencial50 As Integer) As Boolean
        Dim LaConnection As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim MyFileCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand

        LaConnection.ConnectionString = Me.String_de_conexao_local80
        LaConnection.Open()

        Dim Chave_unica_Encontrar_Fornecedor1 As String = " WHERE NumeroSequencialManualAGT < " & NumSequencial50 & " and CDATE(DataHoraManual) >= CDATE('" & Data50 & "')"
        Dim Chave_unica_Encontrar_Fornecedor3 As String = " and CodigoSerieManual = ?"
        Dim Chave_unica_Encontrar_Fornecedor As String = Chave_unica_Encontrar_Fornecedor1 & Chave_unica_Encontrar_Fornecedor3

        ' COUNT over a column skips rows where that column is NULL, so only rows with a
        ' CodigoDocumentoManualAGT are counted.
        Dim SQL_QUERY = "SELECT COUNT(CodigoDocumentoManualAGT) FROM tb100DocumentosElectronicos" & Chave_unica_Encontrar_Fornecedor & ""

        MyFileCommand.CommandText = SQL_QUERY
        MyFileCommand.CommandType = CommandType.Text
        MyFileCommand.Connection = LaConnection
        MyFileCommand.Parameters.AddWithValue("@CodigoSerieManual", If(Serie50, ""))
        Dim MyReader As OleDb.OleDbDataReader = MyFileCommand.ExecuteReader()
        MyReader.Read()
        Dim NumeroDeECFsNoStock As Integer
        NumeroDeECFsNoStock = MyReader.Item(0)

        LaConnection.Close()

        If NumeroDeECFsNoStock > 0 Then
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' True when no row carries this client code. Rows inserted by ADICIONAR_VENDA24 always have a
    ''' non-null CodigoCliente, because the parameter turns Nothing into "".
    ''' </summary>
    Public Function ESTE_CLIENTE_NAO_TEM_VENDA_NO_SAFT(ByVal Codigo_Cliente50 As String) As Boolean
        Dim MyConexao As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim MyCommando As OleDb.OleDbCommand = New OleDb.OleDbCommand

        MyConexao.ConnectionString = Me.String_de_conexao_local80
        MyConexao.Open()

        Dim Restricao As String = " WHERE CodigoCliente = ?"
        Dim MySQL_Query_para_Carrega As String = "SELECT COUNT(CodigoCliente) FROM tb100DocumentosElectronicos" & Restricao & ""

        MyCommando.CommandText = MySQL_Query_para_Carrega
        MyCommando.CommandType = CommandType.Text
        MyCommando.Connection = MyConexao
        MyCommando.Parameters.AddWithValue("@CodigoCliente", If(Codigo_Cliente50, ""))
        Dim MyReader2 As OleDb.OleDbDataReader = MyCommando.ExecuteReader()
        MyReader2.Read()
        Dim Numero_de_Produtos As Integer
        Numero_de_Produtos = MyReader2.Item(0)

        MyConexao.Close()

        If Numero_de_Produtos < 1 Then
            Return True
        End If

        Return False

    End Function


    ''' <summary>
    ''' True when no row has this username in UsuarioMesmo, the column that ADICIONAR_VENDA24 fills
    ''' with the issuing user.
    ''' </summary>
    Public Function ESTE_USUARIO_NAO_TEM_VENDA_NO_SAFT(ByVal Username50 As String) As Boolean
        Dim MyConexao As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim MyCommando As OleDb.OleDbCommand = New OleDb.OleDbCommand

        MyConexao.ConnectionString = Me.String_de_conexao_local80
        MyConexao.Open()

        Dim Restricao As String = " WHERE UsuarioMesmo = ?"
        ' Counts non-null CodigoCliente values among the user's rows; for rows written by
        ' ADICIONAR_VENDA24 this equals the number of the user's rows.
        Dim MySQL_Query_para_Carrega As String = "SELECT COUNT(CodigoCliente) FROM tb100DocumentosElectronicos" & Restricao & ""

        MyCommando.CommandText = MySQL_Query_para_Carrega
        MyCommando.CommandType = CommandType.Text
        MyCommando.Connection = MyConexao
        MyCommando.Parameters.AddWithValue("@UsuarioMesmo", If(Username50, ""))
        Dim MyReader2 As OleDb.OleDbDataReader = MyCommando.ExecuteReader()
        MyReader2.Read()
        Dim Numero_de_Produtos As Integer
        Numero_de_Produtos = MyReader2.Item(0)

        MyConexao.Close()

        If Numero_de_Produtos < 1 Then
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Sets the new state, motive, modifier and a fresh modification timestamp on the row whose
    ''' CodigoDocumento matches. Returns True only when exactly one row changed; with 0 rows it
    ''' returns False, and with several rows they are all updated but it still returns False.
    ''' </summary>
    Public Function ANULAR_VENDA_NO_SAFT(ByVal IdDocAGT50 As String, ByVal Novo_Estado50 As String, _
                                     ByVal Motivo50 As String, ByVal Username50 As String) As Boolean

        ' The clock is read once, so the date, hour, minute and second passed to the formatter all
        ' come from the same instant.
        Dim Agora As Date = Now
        Dim DataDaUltimaModificacao22 As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Agora.Date, Agora.Hour, Agora.Minute, Agora.Second)

        Dim MyConexao As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim MyCommando As OleDb.OleDbCommand = New OleDb.OleDbCommand

        MyConexao.ConnectionString = Me.String_de_conexao_local80
        MyConexao.Open()

        Dim campo = "EstadoDoDocumento = ?,"
        ' The timestamp is placed into the SQL as quoted text, so the SET clause has three ?
        ' placeholders; the four parameters below are bound in order: state, motive, user, then
        ' the WHERE code.
        Dim val = "DataDaUltimaModificacaoAGT = '" & DataDaUltimaModificacao22 & "',"
        Dim campo2 = "MotivoDaAlteracaoDoEstado = ?, UsernameUltimoModificador = ?"
        Dim campo3 = campo & val & campo2
        Dim Complemento = " WHERE CodigoDocumento = ?"
        Dim SQL_QUERY_para_editar As String = "UPDATE tb100DocumentosElectronicos SET " & campo3 & Complemento


        MyCommando.CommandText = SQL_QUERY_para_editar
        MyCommando.CommandType = CommandType.Text
        MyCommando.Connection = MyConexao
        MyCommando.Parameters.AddWithValue("@EstadoDoDocumento", If(Novo_Estado50, ""))
        MyCommando.Parameters.AddWithValue("@MotivoDaAlteracaoDoEstado", If(Motivo50, ""))
        MyCommando.Parameters.AddWithValue("@UsernameUltimoModificador", If(Username50, ""))
        MyCommando.Parameters.AddWithValue("@CodigoDocumento", If(IdDocAGT50, ""))
        Dim Un_Util_Criado_Queery As OleDb.OleDbDataReader = MyCommando.ExecuteReader()
        ' For an UPDATE, RecordsAffected gives the number of rows changed, which decides the
        ' Boolean result.
        Dim ENAA = Un_Util_Criado_Queery.RecordsAffected

        MyConexao.Close()

        If ENAA = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns True without opening a connection or changing any row.
    ''' </summary>
    Public Function ANULAR_PROFORMA_NO_SAFT(ByVal IdDocAGT50 As String, ByVal Novo_Estado50 As String, _
                                    ByVal Motivo50 As String, ByVal Username50 As String) As Boolean
        Return True
    End Function


    ''' <summary>
    ''' Reads the AssinaturaDigital column, not DocumentoJSON, for the row whose
    ''' CodigoDocumentoElectronico matches, for example "FT A/5". If no row matches or the value is
    ''' NULL, the read throws; the connection is closed first and the exception reaches the caller.
    ''' </summary>
    Public Function BUSCAR_CONTEUDO_JSON_DE_UMA_FACTURA(ByVal IdFacturaElectronica50 As String) As String

        Dim MyConexao As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim MyCommando As OleDb.OleDbCommand = New OleDb.OleDbCommand

        MyConexao.ConnectionString = Me.String_de_conexao_local80
        MyConexao.Open()

        Dim Restricao As String = " WHERE CodigoDocumentoElectronico = ?"
        Dim MySQL_Query_para_Carrega1 As String = "SELECT AssinaturaDigital FROM tb100DocumentosElectronicos" & Restricao & ""

        MyCommando.CommandText = MySQL_Query_para_Carrega1
        MyCommando.CommandType = CommandType.Text
        MyCommando.Connection = MyConexao
        MyCommando.Parameters.AddWithValue("@CodigoDocumentoElectronico", If(IdFacturaElectronica50, ""))
        Dim DataDaUltimaPrestacaoDeServico As String
        Try
            Dim MyReader8 As OleDb.OleDbDataReader = MyCommando.ExecuteReader()
            MyReader8.Read()
            DataDaUltimaPrestacaoDeServico = MyReader8.Item(0)
        Finally
            MyConexao.Close()
        End Try
        Return DataDaUltimaPrestacaoDeServico

    End Function

    ''' <summary>
    ''' Returns DocumentoJSON from the first row the reader yields, with no filter; an empty table
    ''' makes Item(0) throw.
    ''' </summary>
    Public Function BUSCAR_CONTEUDO_JSON_DE_QUALQUER_FACTURA() As String

        Dim MyConexao As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim MyCommando As OleDb.OleDbCommand = New OleDb.OleDbCommand

        MyConexao.ConnectionString = Me.String_de_conexao_local80
        MyConexao.Open()

        Dim Restricao As String = ""
        Dim MySQL_Query_para_Carrega1 As String = "SELECT DocumentoJSON FROM tb100DocumentosElectronicos" & Restricao & ""

        MyCommando.CommandText = MySQL_Query_para_Carrega1
        MyCommando.CommandType = CommandType.Text
        MyCommando.Connection = MyConexao
        Dim MyReader8 As OleDb.OleDbDataReader = MyCommando.ExecuteReader()
        MyReader8.Read()
        Dim DataDaUltimaPrestacaoDeServico As String = MyReader8.Item(0)


        MyConexao.Close()
        Return DataDaUltimaPrestacaoDeServico

    End Function

    ''' <summary>
    ''' Takes the latest DataRegistoDiario from tb100DocumentosSaft and returns that date as found
    ''' in tb100DocumentosElectronicos. When no row matches, or the value cannot be read as a Date,
    ''' the Catch returns today's date.
    ''' </summary>
    Public Function BUSCAR_DATA_DO_ULTIMO_DOCUMENTO() As Date

        Dim MyConexao As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim MyCommando As OleDb.OleDbCommand = New OleDb.OleDbCommand

        MyConexao.ConnectionString = Me.String_de_conexao_local80
        MyConexao.Open()

        Dim Restricao As String = ""
        Dim Ordem As String = " ORDER BY DataRegistoDiario DESC"
        ' The subquery reads a different table than the outer SELECT, so the result exists only
        ' when both tables hold a row with that latest date.
        Dim Restricao2 As String = " WHERE DataRegistoDiario = (SELECT MAX(DataRegistoDiario) FROM tb100DocumentosSaft)"
        Dim MySQL_Query_para_Carrega6 As String = "SELECT DataRegistoDiario FROM tb100DocumentosElectronicos" & Restricao2 & "" & Restricao & "" & Ordem & ""

        MyCommando.CommandText = MySQL_Query_para_Carrega6
        MyCommando.CommandType = CommandType.Text
        MyCommando.Connection = MyConexao
        Dim MyReader8 As OleDb.OleDbDataReader = MyCommando.ExecuteReader()
        MyReader8.Read()
        Dim DataDaUltimaPrestacaoDeServico As Date
        ' Only reading the value is guarded; errors from opening the connection or running the
        ' query still reach the caller.
        Try
            DataDaUltimaPrestacaoDeServico = MyReader8.Item(0)
        Catch ex As Exception
            DataDaUltimaPrestacaoDeServico = Now.Date
        End Try

        MyConexao.Close()
        Return DataDaUltimaPrestacaoDeServico

    End Function


    ''' <summary>
    ''' Writes the download address for the row with this CodigoDocumento. Endereco_do_Cliente0 is
    ''' converted to a string, with Nothing becoming "". Returns True only when exactly one row
    ''' changed.
    ''' </summary>
    Public Function ACTUALIZAR_UM_ENDERECO_DE_DESCARGAXML(ByVal IdVendaAGT50 As String, ByVal Endereco_do_Cliente0 As Object) As Boolean

        Dim MyConexao As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim MyCommando As OleDb.OleDbCommand = New OleDb.OleDbCommand

        MyConexao.ConnectionString = Me.String_de_conexao_local80
        MyConexao.Open()


        Dim campo3 = "EnderecoDeDescargaXML = ?"
        Dim Complemento = " WHERE CodigoDocumento = ?"
        Dim SQL_QUERY_para_edi As String = "UPDATE tb100DocumentosElectronicos SET " & campo3 & Complemento


        MyCommando.CommandText = SQL_QUERY_para_edi
        MyCommando.CommandType = CommandType.Text
        MyCommando.Connection = MyConexao
        MyCommando.Parameters.AddWithValue("@EnderecoDeDescargaXML", CStr(Endereco_do_Cliente0 & ""))
        MyCommando.Parameters.AddWithValue("@CodigoDocumento", If(IdVendaAGT50, ""))
        Dim AAA4 As OleDb.OleDbDataReader = MyCommando.ExecuteReader()
        Dim Numeroo = AAA4.RecordsAffected

        MyConexao.Close()

        If Numeroo = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Same update as ANULAR_VENDA_NO_SAFT but without setting UsernameUltimoModificador, so three
    ''' parameters are bound: state, motive, then the WHERE code. Returns True only when exactly one
    ''' row changed.
    ''' </summary>
    Public Function ACTUALIZAR_ESTADOxxxxxxxx(ByVal Codigo_Documento50 As String, ByVal Novo_Estado50 As String, _
                                              ByVal Motivo50 As String, ByVal Codigo_do_Cliente50 As String, _
                                              ByVal Endereco_do_cliente50 As String, ByVal Codigo_do_Pais_do_Cliente50 As String, _
                                              ByVal Cidade_do_Cliente50 As String) As Boolean

        ' Reads Now separately for the date, hour, minute and second passed to the formatter.
        Dim DataDaUltimaModificacao22 As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date, Now.Hour, Now.Minute, Now.Second)

        Dim MyConexao As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim MyCommando As OleDb.OleDbCommand = New OleDb.OleDbCommand

        MyConexao.ConnectionString = Me.String_de_conexao_local80
        MyConexao.Open()


        Dim campo = "EstadoDoDocumento = ?,"
        Dim val = "DataDaUltimaModificacaoAGT = '" & DataDaUltimaModificacao22 & "',"
        Dim campo2 = "MotivoDaAlteracaoDoEstado = ?"
        Dim campo3 = campo & val & campo2
        Dim Complemento = " WHERE CodigoDocumento = ?"
        Dim SQL_QUERY_para_editar As String = "UPDATE tb100DocumentosElectronicos SET " & campo3 & Complemento


        MyCommando.CommandText = SQL_QUERY_para_editar
        MyCommando.CommandType = CommandType.Text
        MyCommando.Connection = MyConexao
        MyCommando.Parameters.AddWithValue("@EstadoDoDocumento", If(Novo_Estado50, ""))
        MyCommando.Parameters.AddWithValue("@MotivoDaAlteracaoDoEstado", If(Motivo50, ""))
        MyCommando.Parameters.AddWithValue("@CodigoDocumento", If(Codigo_Documento50, ""))
        Dim Un_Util_Criado_Queery As OleDb.OleDbDataReader = MyCommando.ExecuteReader()
        Dim ENAA = Un_Util_Criado_Queery.RecordsAffected

        MyConexao.Close()

        If ENAA = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
