' Records sales documents as rows of the OLE DB table tb100WorkingDocuments, and lets callers
' query, check, cancel or update those rows. ADICIONAR_VENDA is the main path. It reads the
' previous signature and the highest number stored for the document type and series. It builds XML
' lines from the order's detail rows and rounds and formats the totals. It then builds a
' PreAssinatura from these values and inserts one row. Every method opens its own connection from
' the string given to the constructor and closes it before returning, so no connection is shared
' between calls. The next number and the previous signature come from whatever rows exist when
' they are read, so each insert depends on the row written just before it in the same type and
' series.
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Torvalor.Converter


Public Class EncomendaAGT444


    Public Property Num_Ordem As String
    Public Property CodigoDocumento As String
    Public Property CodigoTipoDocumento As String
    Public Property CodigoDaActividade As String
    Public Property DataRegistoDiario As String
    Public Property EstadoDoDocumento As String
    Public Property DataDaUltimaModificacaoAGT As String
    Public Property DataDaAssinaturaDigital As String
    Public Property MotivoDaAlteracaoDoEstado As String
    Public Property UsernameUltimoModificador As String
    Public Property UsernameEmissorDaFactura As String
    Public Property AssinaturaDigital As String
    Public Property Codigo_do_Cliente As String
    Public Property Cidade_do_cliente As String
    Public Property Codigo_do_Pais_do_Cliente As String
    Public Property Endereco_do_cliente As String
    Public Property EnderecoDeDescargaXML As String
    Public Property Lista_de_produtos_em_XML
    Public Property Codigo_da_Serie As String
    Public Property Ano_fiscal As Integer
    Public Property Valor_Debito As Double
    Public Property Valor_Credito As Double
    Public Property Versao_da_Chave_privada As String
    Public Property ValorTotalSemDesconto As Double
    Public Property ValorDoDesconto
    Public Property ValorTotalComDescontoSemImposto As Double
    Public Property ValorDoImposto As Double
    Public Property ValorTotalComDescontoComImposto As Double
    Public Property Data_Envio As Date
    Public Property OrigemDoDocumento As String
    Public Property NumeroSequencia As Integer
    Public Property CodigoMoeda As String
    Public Property TaxaMoeda As Double
    Public Property ValorMoedaExtrangeira As Double
    '================================Data_Implementação para a AGT
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' The connection string passed here is the only shared state. Every query, update and insert
    ''' below builds a new connection from it.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub



    ''' <summary>
    ''' Inserts one sale into tb100WorkingDocuments and returns the PreAssinatura built for it.
    ''' Numbering, previous signature and XML lines are all resolved before the connection for the
    ''' insert is opened. The same AgoraParaHash timestamp is written as both the last modification
    ''' and the signature date. Username50 fills both the issuer and the last modifier, and
    ''' UsuarioMesmo50 fills both UsuarioModificadorMesmo and UsuarioMesmo.
    ''' </summary>
    Public Function ADICIONAR_VENDA(Username50 As String, UsuarioMesmo50 As String, Ano_Fiscal50 As Integer, MesContabilistico50 As String, Id_Tipo_Doc50 As String, NumeroSequencialManual_se_eh_manual50 As Integer, Serie_Automatica50 As String,
                                     Serie_Manual50 As String, CAE50 As String, CodigoFactura50 As String, DataVenda50 As Date, DataHoraVenda50 As Date, Codigo_do_Cliente50 As String, EnderecoDeCargaXML50 As String, EnderecoDeDescargaXML50 As String, TotalSemDesconto50 As Double,
                                     Desconto50 As Double, TotalDoImposto50 As Double, Debito50 As Double, Credito50 As Double, DataEntrega50 As String,
                                    Formas_de_pagamento_AGT50 As String, OrigeDoDocumento_P_ou_M50 As String, Informacao_de_Manualidade50 As String, DataHoraManual50 As Date, Estamos_em_Teste50 As Boolean,
                                    MoedaXML50 As String, AcordosXML50 As String, Usar_Assinatura_digital50 As Boolean, OrderReferencesXML50 As String, ReferencesXML50 As String, EhPrestacaoDeServico50 As Boolean, Dalbenia_NsabiYeto50 As String) As PreAssinatura

        Dim Codigo_de_Assinatura_NOVA, Minha_Assinatura_Anterior54, ComandoSQL As String
        Dim Informacao_de_Manualidade_Final As String

        Dim NumeroSequencialManual_Final50 As Integer
        Dim DataHoraManual_Final50 As Date

        Dim NetTotal, GrossTotal60, ValorTotalDoDesconto60, ImpostoTotal, ValorComscontoComImposto As Double
        Dim NetTotalNoHash, GrossTotalNoHash, ValorTotalDoDesconto, ImpostoTotalNoHash, CreditoManual, DebitoManual As String

        ' Every new row starts with EstadoDoDocumento "N". ANULAR_VENDA_NO_SAFT and
        ' ACTUALIZAR_ESTADOxxxxxxxx are what later replace it.
        Dim Estado_do_documento As String = "N"


        'Salvar a venda no SAFT
        Dim ENCOMENDA_AGT As New EncomendaAGT444(String_de_conexao_local80)

        '2 Buscar o Código da assinatura válida da venda anterior
        Minha_Assinatura_Anterior54 = ENCOMENDA_AGT.BUSCAR_ASSINATURA_ANTERIOR(Id_Tipo_Doc50, Serie_Automatica50)

        ' Written into MotivoDaAlteracaoDoEstado as the reason for the initial state.
        Dim Estado_Inicial As String = "Estado Inicial"

        Dim Coluna_de_Motivo_Da_Isensao57 As New EnderecoAGT

        ' Receives the concatenated <Line> elements, or an empty string when the order has no
        ' detail rows. The text is stored in ListaDeprodutosXML after its quotes are doubled.
        Dim Teste As Object = ""

        'Lista de produtos da venda em XML
        Teste = CRIAR_ITENS_DE_UMA_ENCOMENADA_EM_XML(CodigoFactura50, Estamos_em_Teste50, OrderReferencesXML50, ReferencesXML50)


        'Agora vou definir o próximo Numerosequencial

        Dim AgoraParaHash As String = COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)

        ' MAX(Numeracao)+1 for this type and series. For example, if the highest stored number is
        ' 41 this gives 42, and an empty series gives 1. This number goes into Numeracao and into
        ' the document code.
        Dim NovaNumeracao50 As Integer = ENCOMENDA_AGT.BUSCAR_NOVA_NUMERACAO(Id_Tipo_Doc50, Serie_Automatica50)

        Dim IdDocManualAgt As String
        Dim IdDocTradicionalSOFTWARE As String


        'Primeiro crio o Id do documento automático

        IdDocTradicionalSOFTWARE = Id_Tipo_Doc50 & " " & Serie_Automatica50 & "/" & NovaNumeracao50
        ' For a type "FT", series "A" and number 42, the automatic code is "FT A/42". The manual
        ' code is built the same way from the manual series and number. The automatic branch below
        ' replaces it with the automatic code.
        IdDocManualAgt = Id_Tipo_Doc50 & " " & Serie_Manual50 & "/" & NumeroSequencialManual_se_eh_manual50

        ' Stored in the VersaoDaChave column of the new row.
        Dim Versão_da_chave_privada_AGT As String = programador.Versão_da_chave_privada


        '2. Crio o Total_do_documento


        'Neste método, o Desconto tem que ser reduzido ao Gross_Total que tinha sido calculdo sem a redução do desconto

        GrossTotal60 = DEFINIR_PRECISAO_DECIMAL(TotalSemDesconto50, 4)

        ' Gross minus discount, with no tax added yet. With TotalSemDesconto 100, Desconto 10 and
        ' TotalDoImposto 14, this is 90 and NetTotal below becomes 104.
        ValorComscontoComImposto = DEFINIR_PRECISAO_DECIMAL(GrossTotal60 - Desconto50, 4)

        ValorTotalDoDesconto60 = DEFINIR_PRECISAO_DECIMAL(Desconto50, 4)

        ImpostoTotal = DEFINIR_PRECISAO_DECIMAL(TotalDoImposto50, 4)

        ' Discounted total plus tax. The formatted form of this value is the one passed into the
        ' PreAssinatura.
        NetTotal = DEFINIR_PRECISAO_DECIMAL(ValorComscontoComImposto + ImpostoTotal, 4)
        ' The text forms of the totals go into the string columns at the end of the column list.
        ' The Double values are written separately into the value columns.
        NetTotalNoHash = COLOCAR_NO_FORMATO_AGT(NetTotal)
        GrossTotalNoHash = COLOCAR_NO_FORMATO_AGT(ValorComscontoComImposto)
        ValorTotalDoDesconto = COLOCAR_NO_FORMATO_AGT(ValorTotalDoDesconto60)
        ImpostoTotalNoHash = COLOCAR_NO_FORMATO_AGT(ImpostoTotal)
        DebitoManual = COLOCAR_NO_FORMATO_AGT(Debito50)
        CreditoManual = COLOCAR_NO_FORMATO_AGT(Credito50)
        ' Stays empty unless the manual branch below runs.
        Informacao_de_Manualidade_Final = ""


        'Método para verificar se este é um documento manual. Se a Informação de Manualidade está preenchida é definitivamente manual o documento
        If OrigeDoDocumento_P_ou_M50 = "M" And Informacao_de_Manualidade50.Length > 4 Then

            ' Runs only for origin "M" with manual information of five or more characters. Because
            ' And does not short-circuit, the length is read even for origin "P", so
            ' Informacao_de_Manualidade50 must never be Nothing.
            Informacao_de_Manualidade_Final = Informacao_de_Manualidade50
            NumeroSequencialManual_Final50 = NumeroSequencialManual_se_eh_manual50

            DataHoraManual_Final50 = DataHoraManual50

        Else    'Esta é uma informação de Venda Automática
            ' In automatic sales the manual fields repeat the automatic ones: the same code, the
            ' new number and the sale's date-time. This keeps those columns filled for every row,
            ' so the manual-series queries below can run on them.
            IdDocManualAgt = IdDocTradicionalSOFTWARE

            NumeroSequencialManual_Final50 = NovaNumeracao50

            DataHoraManual_Final50 = DataHoraVenda50

        End If


        '==================================================================================CRIAR ASSINATURA DIGITAL

        Dim MinhaPreAssinatura As New PreAssinatura(IdDocTradicionalSOFTWARE, DataVenda50, AgoraParaHash, NetTotalNoHash, Minha_Assinatura_Anterior54, Dalbenia_NsabiYeto50)

        ' Stored as AssinaturaDigital. The next sale of the same type and series reads it back
        ' through BUSCAR_ASSINATURA_ANTERIOR, so each signature feeds the next one in that series.
        Codigo_de_Assinatura_NOVA = MinhaPreAssinatura.Teto_Assinado

        '2. Escrever na base de dados do SOFTWARE

        Dim DBPsaft As New OleDb.OleDbConnection
        Dim CMDsaft As New OleDb.OleDbCommand

        DBPsaft.ConnectionString = String_de_conexao_local80

        ' The connection opens before Try, so if Open fails there is nothing to close. Once it is
        ' open, the Finally closes it whether the insert succeeds or throws.
        DBPsaft.Open()
        Try


        'Aqui estou a escrever o documento em formato SAFT
        '==========================================================================================================Os_Comandos_que_se_seguem_pretendem_CRIAR_UM_DOCUMENTO_COMPLETO_na_Tabela_tb100WorkingDocuments

        Dim NomesDoCampos100, Campo222, Campo322, Campo422, Campo522, Campo622, Campo722, CampoNN, CampoDeDetalhes As String
        Dim Valores_Comando122, Valores_Comando222, Valores_Comando322, Valores_Comando422, Valores_Comando522 As String
        Dim Valores_Comando622, Valores_Comando722, Valores_Comando822, Valores_Comando922, Valores_AGT, Valores_Completos As String

        ' These names end with commas and are joined without separators. Each value below pairs
        ' with a column purely by position, so a column added here needs its value at the same
        ' place in the value strings.
        NomesDoCampos100 = "Numeracao, CodigoDocumento, CodigoTipoDocumento, CodigoCAE, DataRegistoDiario,"
        Campo222 = "DataHoraDaVenda, EstadoDoDocumento,DataDaUltimaModificacaoAGT, MotivoDaAlteracaoDoEstado,"
        Campo322 = "UsernameUltimoModificador, UsernameEmissorDaFactura, AssinaturaDigital, VersaoDaChave, "
        Campo422 = "DataDaAssinaturaDigital, CodigoCliente, EnderecoDeCaragaXML, EnderecoDeDescargaXML,"
        Campo522 = "ListaDeprodutosXML, ValorTotalSemDesconto, ValorTotalDoDesconto,"
        Campo622 = "ValorTotalDoImposto, ValorDebito, ValorCredito, AnoFiscal, PeriodoTributario, CodigoSerie,"
        Campo722 = "DataEnvioDaMercadoria, FormasDePagamento, OrigemDoDocumento, CodigoDocumentoManualAGT, NumeroSequencialManualAGT, DataHoraManual, CodigoSerieManual, MoedaXML, AcordosXML, OrderReferencesAGT, ReferencesAGT,"
        CampoNN = "GrossTotalNoHash, NetTotalEstatico, ImpostoEstatico, DescontoEstatico, UsuarioModificadorMesmo, UsuarioMesmo"

        CampoDeDetalhes = NomesDoCampos100 & Campo222 & Campo322 & Campo422 & Campo522 & Campo622 & Campo722 & CampoNN

        ' Numbers are written without quotes. Every text goes through PREPARAR_TEXTO_PARA_SQL so
        ' that an apostrophe in it stays inside its literal. The automatic code becomes
        ' CodigoDocumento.
        Valores_Comando122 = "" & NovaNumeracao50 & ", '" & PREPARAR_TEXTO_PARA_SQL(IdDocTradicionalSOFTWARE) & "', '" & PREPARAR_TEXTO_PARA_SQL(Id_Tipo_Doc50) & "', '" & PREPARAR_TEXTO_PARA_SQL(CAE50) & "',"
        ' The dates are turned into text by string concatenation, so the literal follows the
        ' current culture's default date format.
        Valores_Comando222 = "'" & DataVenda50 & "', '" & DataHoraVenda50 & "', '" & Estado_do_documento & "', '" & AgoraParaHash & "', '" & Estado_Inicial & "',"
        Valores_Comando322 = "'" & PREPARAR_TEXTO_PARA_SQL(Username50) & "', '" & PREPARAR_TEXTO_PARA_SQL(Username50) & "', '" & PREPARAR_TEXTO_PARA_SQL(Codigo_de_Assinatura_NOVA) & "', '" & PREPARAR_TEXTO_PARA_SQL(Versão_da_chave_privada_AGT) & "',"
        Valores_Comando422 = "'" & AgoraParaHash & "', '" & PREPARAR_TEXTO_PARA_SQL(Codigo_do_Cliente50) & "', '" & PREPARAR_TEXTO_PARA_SQL(EnderecoDeCargaXML50) & "', '" & PREPARAR_TEXTO_PARA_SQL(EnderecoDeDescargaXML50) & "',"
        ' ValorTotalSemDesconto receives the rounded total before discount (100 in the example
        ' above), not the discounted one.
        Valores_Comando522 = "'" & PREPARAR_TEXTO_PARA_SQL(Teste) & "', '" & GrossTotal60 & "',"
        ' Val turns the month text into a number: "03" gives 3, and text that does not start with
        ' digits gives 0.
        Valores_Comando622 = "'" & ValorTotalDoDesconto60 & "', '" & ImpostoTotal & "', '" & Debito50 & "', '" & Credito50 & "', " & Ano_Fiscal50 & ", " & Val(MesContabilistico50) & ","
        ' Serie_Automatica50 fills CodigoSerie. That column is what BUSCAR_NOVA_NUMERACAO and
        ' BUSCAR_ASSINATURA_ANTERIOR filter on.
        Valores_Comando722 = "'" & PREPARAR_TEXTO_PARA_SQL(Serie_Automatica50) & "', '" & PREPARAR_TEXTO_PARA_SQL(DataEntrega50) & "', '" & PREPARAR_TEXTO_PARA_SQL(Formas_de_pagamento_AGT50) & "',"
        ' These manual fields, resolved in the If above, are what the manual-series checks further
        ' down search.
        Valores_Comando822 = "'" & PREPARAR_TEXTO_PARA_SQL(OrigeDoDocumento_P_ou_M50) & "', '" & PREPARAR_TEXTO_PARA_SQL(IdDocManualAgt) & "', " & NumeroSequencialManual_Final50 & ", '" & DataHoraManual_Final50 & "',"
        Valores_Comando922 = "'" & PREPARAR_TEXTO_PARA_SQL(Serie_Manual50) & "', '" & PREPARAR_TEXTO_PARA_SQL(MoedaXML50) & "', '" & PREPARAR_TEXTO_PARA_SQL(AcordosXML50) & "', '" & PREPARAR_TEXTO_PARA_SQL(OrderReferencesXML50) & "', '" & PREPARAR_TEXTO_PARA_SQL(ReferencesXML50) & "',"

        ' Last group of values, pairing in order with the six names in CampoNN.
        Valores_AGT = "'" & NetTotalNoHash & "','" & GrossTotalNoHash & "', '" & ImpostoTotalNoHash & "', '" & ValorTotalDoDesconto & "', '" & PREPARAR_TEXTO_PARA_SQL(UsuarioMesmo50) & "', '" & PREPARAR_TEXTO_PARA_SQL(UsuarioMesmo50) & "'"

        Valores_Completos = Valores_Comando122 & Valores_Comando222 & Valores_Comando322 & Valores_Comando422 & Valores_Comando522 & Valores_Comando622 & Valores_Comando722 & Valores_Comando822 & Valores_Comando922 & Valores_AGT

        ComandoSQL = "INSERT INTO tb100WorkingDocuments (" & CampoDeDetalhes & ") VALUES (" & Valores_Completos & ")"

        CMDsaft.CommandText = ComandoSQL
        CMDsaft.CommandType = CommandType.Text
        CMDsaft.Connection = DBPsaft

        Dim DRsaft As OleDbDataReader
        ' Executing the command runs the INSERT. The returned reader is never read, and closing
        ' the connection in Finally ends it.
        DRsaft = CMDsaft.ExecuteReader
        Finally
            DBPsaft.Close()
        End Try

        ' Reached only when the insert did not throw. The last document date is then saved through
        ' ClasseGeralAGT and also kept in MODULOSAFT.Data_do_Ultimo_documento.
        Call ClasseGeralAGT.ACTUALIZAR_DATA_DO_ULTIMO_DOCUMENTO(String_de_conexao_local80, DataHoraVenda50)
        MODULOSAFT.Data_do_Ultimo_documento = DataHoraVenda50

        ' The caller receives the same PreAssinatura whose Teto_Assinado was stored in the row.
        Return MinhaPreAssinatura

    End Function


    ''' <summary>
    ''' Computes the next Numeracao for one document type and series without writing anything. With
    ''' no matching rows, MAX returns NULL and GetInt32 throws. The Catch turns that into 0, so the
    ''' first document of a series gets number 1.
    ''' </summary>
    Private Function BUSCAR_NOVA_NUMERACAO(Codigo_Tipo_Doc50 As String, Codigo_da_Serie50 As String) As Integer

        'Este método não actualiza a Base de Dados nem a interface mas calcula e devolve o número de documento sequente para a próxima venda

        Dim DB As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand

        DB.ConnectionString = String_de_conexao_local80

        DB.Open()

        Dim CondicaoDaQuery As String = " WHERE CodigoTipoDocumento = ? and CodigoSerie = ?" ' Documentos internos tem o codigo nas séries, documentos integrados possem o codigo de origem original e o codigo de origem

        Dim Pesquisa As String = "SELECT MAX(Numeracao) FROM tb100WorkingDocuments" & CondicaoDaQuery & ""

        CMD.CommandText = Pesquisa
        CMD.CommandType = CommandType.Text
        CMD.Connection = DB
        ' OLE DB binds "?" markers by position, not by name, so these two values must be added in
        ' the same order as the markers in the WHERE clause.
        CMD.Parameters.AddWithValue("@CodigoTipoDocumento", If(Codigo_Tipo_Doc50, ""))
        CMD.Parameters.AddWithValue("@CodigoSerie", If(Codigo_da_Serie50, ""))

        Dim DR As OleDbDataReader
        DR = CMD.ExecuteReader
        DR.Read()
        Dim BuscarMax_Num_Sequencial33 As Integer
        Try

            BuscarMax_Num_Sequencial33 = DR.GetInt32(0)

        Catch
            'Só deve acontecer quando não existir nenhuma no SAFT
            BuscarMax_Num_Sequencial33 = 0

        End Try


        DB.Close()

        ' For example, a stored maximum of 41 gives 42.
        Return BuscarMax_Num_Sequencial33 + 1


    End Function

    ''' <summary>
    ''' True when no row has this client code. COUNT always returns exactly one row, so Read
    ''' succeeds and Item(0) holds the count, which is 0 when there are no matches.
    ''' </summary>
    Public Function ESTE_CLIENTE_NAO_TEM_VENDA_NO_SAFT(Codigo_Cliente50 As String) As Boolean

        Dim DB As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand

        DB.ConnectionString = String_de_conexao_local80

        DB.Open()

        Dim CondicaoDaQuery As String = " WHERE CodigoCliente = ?"

        Dim Pesquisa As String = "SELECT COUNT(CodigoCliente) FROM tb100WorkingDocuments" & CondicaoDaQuery & ""

        CMD.CommandText = Pesquisa
        CMD.CommandType = CommandType.Text
        CMD.Connection = DB
        CMD.Parameters.AddWithValue("@CodigoCliente", If(Codigo_Cliente50, ""))

        Dim DR As OleDbDataReader
        DR = CMD.ExecuteReader
        DR.Read()

        ' The count arrives as an Object and is converted implicitly to Integer.
        Dim Num_de_ocorrencias78 As Integer = DR.Item(0)
        DB.Close()

        Return Num_de_ocorrencias78 < 1


    End Function


    ''' <summary>
    ''' Same pattern as the client check, filtered by UsuarioMesmo. It counts non-null CodigoCliente
    ''' values among the matching rows.
    ''' </summary>
    Public Function ESTE_USUARIO_NAO_TEM_VENDA_NO_SAFT(Username50 As String) As Boolean

        Dim DB As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand

        DB.ConnectionString = String_de_conexao_local80

        DB.Open()

        Dim CondicaoDaQuery As String = " WHERE UsuarioMesmo = ?"

        Dim Pesquisa As String = "SELECT COUNT(CodigoCliente) FROM tb100WorkingDocuments" & CondicaoDaQuery & ""

        CMD.CommandText = Pesquisa
        CMD.CommandType = CommandType.Text
        CMD.Connection = DB
        CMD.Parameters.AddWithValue("@UsuarioMesmo", If(Username50, ""))

        Dim DR As OleDbDataReader
        DR = CMD.ExecuteReader
        DR.Read()

        Dim Num_de_ocorrencias78 As Integer = DR.Item(0)
        DB.Close()

        Return Num_de_ocorrencias78 < 1


    End Function


    ''' <summary>
    ''' True when no row has this manual document code yet. A Nothing argument is searched as an
    ''' empty string.
    ''' </summary>
    Public Function ESTE_DOCUMENTO_MANUAL_AINDA_NAO_EXISTE(CodigoDocumentoManualAGT50 As String) As Boolean

        Dim DB As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand

        DB.ConnectionString = String_de_conexao_local80

        DB.Open()

        Dim CondicaoDaQuery As String = " WHERE CodigoDocumentoManualAGT = ?"

        Dim Pesquisa As String = "SELECT COUNT(CodigoDocumentoManualAGT) FROM tb100WorkingDocuments" & CondicaoDaQuery & ""

        CMD.CommandText = Pesquisa
        CMD.CommandType = CommandType.Text
        CMD.Connection = DB
        CMD.Parameters.AddWithValue("@CodigoDocumentoManualAGT", If(CodigoDocumentoManualAGT50, ""))

        Dim DR As OleDbDataReader
        DR = CMD.ExecuteReader
        DR.Read()

        Dim Num_de_ocorrencias78 As Integer = DR.Item(0)
        DB.Close()

        Return Num_de_ocorrencias78 < 1


    End Function


    ''' <summary>
    ''' Returns a message naming the first row found in the same manual series that has a lower
    ''' manual number and a manual date on or after Data50. If no row matches, Read returns False
    ''' and Item(0) throws, so call this only after
    ''' EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie has returned True.
    ''' </summary>
    Public Function BUSCAR_DOCUMENTO_MENOR_COM_DATA_MAIOR_QUE_ESTA(Data50 As Date, Serie50 As String, NumSequencial50 As Integer) As String

        'Função para saber se já existe uma data mais recente adicionada na mesma série de documentos

        Dim DB As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand

        DB.ConnectionString = String_de_conexao_local80

        DB.Open()

        Dim CondicaoDaQuery As String
        Dim CondicaoDeSerie, QueryDeBuscarSerie, TipoDaInformação As String

        ' The number is concatenated directly into the text. The date is concatenated as text in
        ' the current culture's format and parsed back by CDATE, with the stored DataHoraManual
        ' parsed the same way.
        CondicaoDaQuery = " WHERE NumeroSequencialManualAGT < " & NumSequencial50 & " and CDATE(DataHoraManual) >= CDATE('" & Data50 & "')"
        CondicaoDeSerie = " and CodigoSerieManual = ?"
        QueryDeBuscarSerie = CondicaoDaQuery & CondicaoDeSerie

        TipoDaInformação = "NumeroSequencialManualAGT, DataHoraManual"

        Dim Pesquisa As String = "SELECT " & TipoDaInformação & " FROM tb100WorkingDocuments" & QueryDeBuscarSerie & ""

        CMD.CommandText = Pesquisa
        CMD.CommandType = CommandType.Text
        CMD.Connection = DB
        CMD.Parameters.AddWithValue("@CodigoSerieManual", If(Serie50, ""))

        Dim DR As OleDbDataReader
        DR = CMD.ExecuteReader
        DR.Read()

        Dim NumDoc As String = DR.Item(0)
        Dim DataInverte As Date = DR.Item(1)
        ' For example, "O Documento nº 12 tem a data " followed by the date in the current
        ' culture's format.
        Dim Resultado As String = "O Documento nº " & NumDoc & " tem a data " & DataInverte.ToString & ""
        DB.Close()

        Return Resultado


    End Function

    ''' <summary>
    ''' Counts the same rows that BUSCAR_DOCUMENTO_MENOR_COM_DATA_MAIOR_QUE_ESTA reads. True means
    ''' some lower-numbered document in this manual series is dated at or after Data50.
    ''' </summary>
    Public Function EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie(Data50 As Date, Serie50 As String, NumSequencial50 As Integer) As Boolean

        'sql para saber se já existe uma data mais recente adicionada na mesma série de documentos

        Dim DB As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand

        DB.ConnectionString = String_de_conexao_local80

        DB.Open()

        ' Same condition as the search method above, so the two always agree on which rows match.
        Dim CondicaoDaQuery As String = " WHERE NumeroSequencialManualAGT < " & NumSequencial50 & " and CDATE(DataHoraManual) >= CDATE('" & Data50 & "')"
        Dim CondicaoDeSerie As String = " and CodigoSerieManual = ?"
        Dim QueryDeBuscarSerie As String = CondicaoDaQuery & CondicaoDeSerie


        Dim Pesquisa As String = "SELECT COUNT(CodigoDocumentoManualAGT) FROM tb100WorkingDocuments" & QueryDeBuscarSerie & ""

        CMD.CommandText = Pesquisa
        CMD.CommandType = CommandType.Text
        CMD.Connection = DB
        CMD.Parameters.AddWithValue("@CodigoSerieManual", If(Serie50, ""))

        Dim DR As OleDbDataReader
        DR = CMD.ExecuteReader
        DR.Read()

        Dim Num_de_ocorrencias78 As Integer = DR.Item(0)
        DB.Close()

        Return Num_de_ocorrencias78 > 0


    End Function

    ''' <summary>
    ''' Sets the new state, the current timestamp, the reason and the modifier user on rows whose
    ''' CodigoDocumento matches. It returns True only when exactly one row changed, so an unknown
    ''' code gives False. More than one match also gives False, although those rows have already
    ''' been updated.
    ''' </summary>
    Public Function ANULAR_VENDA_NO_SAFT(IdDocAGT50 As String, Novo_Estado50 As String, Motivo50 As String, Username50 As String) As Boolean

        Dim Agora As Date = Now
        ' The date and time come from one reading of Now, so the date part and the time part stay
        ' consistent with each other.
        Dim AgoraParaHash As String = COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Agora.Date, Agora.Hour, Agora.Minute, Agora.Second)


        'Esta função visa anular um documento de venda no SAFT
        '============================================================================================
        '30 Transferir os valores para a base de dados do SAFT
        '============================================================================================

        Dim DBsaft As New OleDb.OleDbConnection
        Dim CMDsaft As New OleDb.OleDbCommand

        DBsaft.ConnectionString = String_de_conexao_local80

        DBsaft.Open()



        Dim NovoEstado_suck1, DataDaUltimaModificacaoNova_suck2, MotivoDaAlteracaoDoEstado_suck3, Estado_suck123, Query_actualizar_suck1234 As String


        NovoEstado_suck1 = "EstadoDoDocumento = ?,"
        DataDaUltimaModificacaoNova_suck2 = "DataDaUltimaModificacaoAGT = ?,"
        MotivoDaAlteracaoDoEstado_suck3 = "MotivoDaAlteracaoDoEstado = ?, UsernameUltimoModificador = ?"
        Estado_suck123 = NovoEstado_suck1 & DataDaUltimaModificacaoNova_suck2 & MotivoDaAlteracaoDoEstado_suck3
        ' The five values added below follow the order of the "?" markers: state, date, reason,
        ' user, then the document code in the WHERE clause.
        Query_actualizar_suck1234 = "UPDATE tb100WorkingDocuments SET " & Estado_suck123 & " WHERE CodigoDocumento = ?"


        CMDsaft.CommandText = Query_actualizar_suck1234
        CMDsaft.CommandType = CommandType.Text
        CMDsaft.Connection = DBsaft
        CMDsaft.Parameters.AddWithValue("@EstadoDoDocumento", If(Novo_Estado50, ""))
        CMDsaft.Parameters.AddWithValue("@DataDaUltimaModificacaoAGT", If(AgoraParaHash, ""))
        CMDsaft.Parameters.AddWithValue("@MotivoDaAlteracaoDoEstado", If(Motivo50, ""))
        CMDsaft.Parameters.AddWithValue("@UsernameUltimoModificador", If(Username50, ""))
        CMDsaft.Parameters.AddWithValue("@CodigoDocumento", If(IdDocAGT50, ""))

        Dim DRsaft As OleDbDataReader
        DRsaft = CMDsaft.ExecuteReader

        ' For an UPDATE, RecordsAffected on the reader reports how many rows changed. It is read
        ' before the connection closes.
        Dim NumRecorsAffected38 As Integer = DRsaft.RecordsAffected
        DBsaft.Close()

        If NumRecorsAffected38 = 1 Then Return True Else Return False


    End Function


    ''' <summary>
    ''' Reads AssinaturaDigital from the row with the highest Numeracao in this type and series. If
    ''' there is no row, or the value is NULL, Item(0) or the conversion to String throws. The Catch
    ''' then gives an empty string, which is what the first document of a series is chained to.
    ''' </summary>
    Private Function BUSCAR_ASSINATURA_ANTERIOR(Codigo_Tipo_Doc50 As String, Codigo_da_Serie50 As String) As String

        Dim DB As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand

        DB.ConnectionString = String_de_conexao_local80

        DB.Open()

        Dim CondicaoDaQuery As String = " WHERE CodigoTipoDocumento = ? and CodigoSerie = ?" ' Documentos internos tem o codigo nas séries, documentos integrados possem o codigo de origem original e o codigo de origem
        Dim OrdemDaQuery = " ORDER BY Numeracao DESC"
        Dim Pesquisa As String = "SELECT AssinaturaDigital FROM tb100WorkingDocuments" & CondicaoDaQuery & "" & OrdemDaQuery & ""

        CMD.CommandText = Pesquisa
        CMD.CommandType = CommandType.Text
        CMD.Connection = DB
        CMD.Parameters.AddWithValue("@CodigoTipoDocumento", If(Codigo_Tipo_Doc50, ""))
        CMD.Parameters.AddWithValue("@CodigoSerie", If(Codigo_da_Serie50, ""))

        Dim DR As OleDbDataReader
        DR = CMD.ExecuteReader
        DR.Read()
        Dim Assinatura_antiga As String
        Try
            Assinatura_antiga = DR.Item(0)
        Catch
            Assinatura_antiga = ""
            'Esta assinatura_antiga está vazia pois ainda não existe nenhum documento
        End Try

        DB.Close()

        Return Assinatura_antiga

    End Function


    ''' <summary>
    ''' Returns the latest DataRegistoDiario across all rows, with no filter by type or series. When
    ''' the table is empty, reading Item(0) throws and today's date is returned instead.
    ''' </summary>
    Public Function BUSCAR_DATA_DO_ULTIMO_DOCUMENTO() As Date

        Dim DB As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand

        DB.ConnectionString = String_de_conexao_local80

        DB.Open()

        Dim CondicaoDaOrdem As String = " ORDER BY DataRegistoDiario DESC"
        Dim CondicaoDaQuery As String = " WHERE DataRegistoDiario = (SELECT MAX(DataRegistoDiario)" & " FROM tb100WorkingDocuments)"

        Dim Pesquisa As String = "SELECT DataRegistoDiario FROM tb100WorkingDocuments" & CondicaoDaQuery & "" & CondicaoDaOrdem & ""

        CMD.CommandText = Pesquisa
        CMD.CommandType = CommandType.Text
        CMD.Connection = DB

        Dim DR As OleDbDataReader
        DR = CMD.ExecuteReader
        DR.Read()
        Dim DataAntiga As Date
        Try
            DataAntiga = DR.Item(0)

        Catch
            'Ainda não existe nenhum documento
            DataAntiga = Now.Date
        End Try

        DB.Close()

        Return DataAntiga

    End Function

    ''' <summary>
    ''' Replaces EnderecoDeDescargaXML on the document with this code. It returns True only when
    ''' exactly one row changed.
    ''' </summary>
    Public Function ACTUALIZAR_UM_ENDERECO_DE_DESCARGAXML(IdVendaAGT50 As String, Endereco_do_Cliente0 As String) As Boolean

        'Função para alterar o endereço de descarga de um documento


        Dim DB As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand

        DB.ConnectionString = String_de_conexao_local80

        DB.Open()


        Dim SeleccionarCampos As String
        SeleccionarCampos = "EnderecoDeDescargaXML = ?"

        Dim Pesquisa As String = "UPDATE tb100WorkingDocuments SET " & SeleccionarCampos & " WHERE CodigoDocumento = ?"

        CMD.CommandText = Pesquisa
        CMD.CommandType = CommandType.Text
        CMD.Connection = DB
        CMD.Parameters.AddWithValue("@EnderecoDeDescargaXML", CStr(If(Endereco_do_Cliente0, "")))
        CMD.Parameters.AddWithValue("@CodigoDocumento", If(IdVendaAGT50, ""))

        Dim DR As OleDbDataReader
        DR = CMD.ExecuteReader

        Dim NumRecorsAffected38 As Integer = DR.RecordsAffected
        DB.Close()

        If NumRecorsAffected38 = 1 Then Return True Else Return False


    End Function

    ''' <summary>
    ''' Same update as ANULAR_VENDA_NO_SAFT except that UsernameUltimoModificador is left unchanged.
    ''' Only the code, state and reason parameters reach the query.
    ''' </summary>
    Public Function ACTUALIZAR_ESTADOxxxxxxxx(Codigo_Documento50 As String, Novo_Estado50 As String, Motivo50 As String, Codigo_do_Cliente50 As String, Endereco_do_cliente50 As String, Codigo_do_Pais_do_Cliente50 As String, Cidade_do_Cliente50 As String) As Boolean

        Dim AgoraParaHash As String = COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)

        'Esta função visa alterar o estado de um documento de venda no SAFT
        '============================================================================================
        '30 Transferir os valores para a base de dados do SAFT
        '============================================================================================

        Dim DBsaft As New OleDb.OleDbConnection
        Dim CMDsaft As New OleDb.OleDbCommand

        DBsaft.ConnectionString = String_de_conexao_local80

        DBsaft.Open()



        Dim NovoEstado_suck1, DataDaUltimaModificacaoNova_suck2, MotivoDaAlteracaoDoEstado_suck3, Estado_suck123, Query_actualizar_suck1234 As String


        NovoEstado_suck1 = "EstadoDoDocumento = ?,"
        DataDaUltimaModificacaoNova_suck2 = "DataDaUltimaModificacaoAGT = ?,"
        MotivoDaAlteracaoDoEstado_suck3 = "MotivoDaAlteracaoDoEstado = ?"
        Estado_suck123 = NovoEstado_suck1 & DataDaUltimaModificacaoNova_suck2 & MotivoDaAlteracaoDoEstado_suck3

        Query_actualizar_suck1234 = "UPDATE tb100WorkingDocuments SET " & Estado_suck123 & " WHERE CodigoDocumento = ?"


        CMDsaft.CommandText = Query_actualizar_suck1234
        CMDsaft.CommandType = CommandType.Text
        CMDsaft.Connection = DBsaft
        CMDsaft.Parameters.AddWithValue("@EstadoDoDocumento", If(Novo_Estado50, ""))
        CMDsaft.Parameters.AddWithValue("@DataDaUltimaModificacaoAGT", If(AgoraParaHash, ""))
        CMDsaft.Parameters.AddWithValue("@MotivoDaAlteracaoDoEstado", If(Motivo50, ""))
        CMDsaft.Parameters.AddWithValue("@CodigoDocumento", If(Codigo_Documento50, ""))


        Dim DRsaft As OleDbDataReader
        DRsaft = CMDsaft.ExecuteReader

        Dim NumRecorsAffected38 As Integer = DRsaft.RecordsAffected
        DBsaft.Close()

        If NumRecorsAffected38 = 1 Then Return True Else Return False


    End Function


    ''' <summary>
    ''' Builds one &lt;Line&gt; element per detail row of the order, joined with the product table
    ''' on CodigoProduto, and concatenates them with no wrapping element. The function has no
    ''' declared return type, so it returns an Object holding that string. The result is an empty
    ''' string when the order has no rows.
    ''' </summary>
    Private Function CRIAR_ITENS_DE_UMA_ENCOMENADA_EM_XML(Codigo_da_Venda50 As String, EstamosEmTeste50 As Boolean, ListaDeReferenciasAoDocumentoXML50 As String, ListaDeReferenciasXML50 As String)

        'Esta função deve criar os itens de uma encomenda, uma string em XML para caber em um item da tb100WorkingDocuments

        Dim Nova_Encomenda As New Encomenda444(String_de_conexao_local80)

        Dim DB As OleDb.OleDbConnection
        Dim CMD As OleDb.OleDbCommand

        Dim CondicaoDaQuery As String
        Dim AqueTabelas_Query As String
        Dim VariaveisParaSelect, Query_De_Venda_Detalhe, Query_De_Venda_Detalhe_2, Query_De_Venda_Detalhe_3 As String

        Dim Nova_Encomenda2 As New Encomenda444(String_de_conexao_local80)

        Nova_Encomenda2 = Nova_Encomenda.BUSCAR_UMA_ENCOMENDA(Codigo_da_Venda50)

        DB = New OleDb.OleDbConnection
        CMD = New OleDb.OleDbCommand

        DB.ConnectionString = String_de_conexao_local80

        DB.Open()

        'Nesta secção vou definir os produtos da encomenda para o xml
        VariaveisParaSelect = "DV.CodigoItemVenda, DV.CodigoVenda, DV.CodigoProduto,"
        Query_De_Venda_Detalhe_2 = "DV.PrecoUnitario, DV.Quantidade, DV.CMV, DV.ImpostoDeConsumo,"
        Query_De_Venda_Detalhe_3 = "DV.TaxaDoImpostoDeConsumo, DV.DataRegistoDiario, DV.NomeUnidadeProduto, DV.MotivoDaIsensao, DV.CodigoMotivo, DV.DescontoComercial, DV.CodigoDoImposto, DV.CodigoCategoriaImposto, P.Designacao"

        Dim Condicao_de_igualdade As String
        Condicao_de_igualdade = " AND DV.CodigoProduto = P.CodigoProduto"

        Query_De_Venda_Detalhe = VariaveisParaSelect & Query_De_Venda_Detalhe_2 & Query_De_Venda_Detalhe_3

        AqueTabelas_Query = "tb03DetalheEncomendas as DV, tb03Produtos as P"

        ' CodigoVenda is unqualified. It resolves to DV.CodigoVenda only as long as the products
        ' table has no column with that name.
        CondicaoDaQuery = " WHERE CodigoVenda = ?" & Condicao_de_igualdade & ""

        'Juntar todas as peças e fazer o comando
        Dim Pesquisa As String = "SELECT " & Query_De_Venda_Detalhe & " FROM " & AqueTabelas_Query & "" & CondicaoDaQuery & ""

        CMD.CommandText = Pesquisa
        CMD.CommandType = CommandType.Text
        CMD.Connection = DB
        CMD.Parameters.AddWithValue("@CodigoVenda", If(Codigo_da_Venda50, ""))

        Dim DR As OleDbDataReader
        DR = CMD.ExecuteReader

        Dim CodigoItemVenda, CodigoDaVenda, CodigoDoProduto, UnidadeDeMedicao, Motivo_de_Isencao, CodigoDoMotivo As String
        Dim CodigoDoImposto, CodigoDaCategoriaDeImposto, Designacao_Do_Produto_Na_Fatura As String
        Dim PrecoUnitario, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo, DescontoComercial As Double
        Dim Quantidade As Integer
        Dim DataRegistoDiario61, DataDoImposto As Date
        Dim PrecoComDesconto, ValorDebito, ValorCredito, BaseTributavel As Double
        Dim PaisDoImposto, DescricaoDaLinha, DataDoImpostoFormatada, DataRegistoFormatada As String
        Dim DebitoFormatado, CreditoFormatado, BaseTributavelFormatada, LinhaXML As String
        Dim TextoDeIsencao, TextoDebitoCredito, TextoBaseTributavel As Object
        Dim ReferenciasAoDocumentoXML32, ReferenciasXML32 As Object
        Dim NovaNumeroDelinha2 As String

        Dim LinhaTotal As String  'Isto é xml
        Dim NumeroDeLinhas As Integer

        ' Starting at 0 and incrementing at the top of the loop makes the first line number 1.
        NumeroDeLinhas = 0   'Porque agora estou começar a incrementar no início do loop
        LinhaTotal = ""

        While DR.Read

            NumeroDeLinhas = NumeroDeLinhas + 1
            ' The line counter is formatted with a width argument of 2 and written into
            ' LineNumber.
            NovaNumeroDelinha2 = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroDeLinhas, 2)

            ' The indexes follow the SELECT order, with index 15 being P.Designacao. A NULL in any
            ' column throws when it is assigned to a String, Double or Date variable.
            CodigoItemVenda = DR.Item(0)
            CodigoDaVenda = DR.Item(1)
            CodigoDoProduto = DR.Item(2)
            PrecoUnitario = DR.Item(3)
            Quantidade = DR.Item(4)
            CMV = DR.Item(5)
            ImpostoDeConsumo = DR.Item(6)
            TaxaDoImpostoDeConsumo = DR.Item(7)
            DataRegistoDiario61 = DR.Item(8)
            UnidadeDeMedicao = DR.Item(9)
            Motivo_de_Isencao = DR.Item(10)
            CodigoDoMotivo = DR.Item(11)
            DescontoComercial = DR.Item(12)
            CodigoDoImposto = DR.Item(13)
            CodigoDaCategoriaDeImposto = DR.Item(14)
            Designacao_Do_Produto_Na_Fatura = DR.Item(15)

            ' The unit price is lowered by the commercial discount before the quantity is applied.
            ' For example, price 50, discount 5 and quantity 3 give a unit price of 45 and a
            ' credit of 135.
            PrecoComDesconto = PrecoUnitario - DescontoComercial
            ValorDebito = 0
            ValorCredito = PrecoComDesconto * Quantidade
            ' Every line gets the region "AO", whatever the product or tax code.
            PaisDoImposto = "AO"
            DataDoImposto = DataRegistoDiario61
            DescricaoDaLinha = Designacao_Do_Produto_Na_Fatura
            DataDoImpostoFormatada = FORMATAR_DATA_AAAA_MM_DD(DataDoImposto)
            DataRegistoFormatada = FORMATAR_DATA_AAAA_MM_DD(DataRegistoDiario61)

            'A base tributável só entra quando a linha não tem imposto
            BaseTributavel = 0
            ' For a taxed line this becomes the discounted unit price. The TaxBase element is
            ' written only when the value is 0 or less, so taxed lines with a positive price carry
            ' no TaxBase, and untaxed lines carry a TaxBase of 0.
            If TaxaDoImpostoDeConsumo > 0 Then BaseTributavel = PrecoComDesconto

            'Se a Taxa for zero define-se o motivo e o código da isenção
            TextoDeIsencao = ""
            If TaxaDoImpostoDeConsumo <= 0 Then
                ' The reason text is escaped for XML. The exemption code is inserted as it is.
                TextoDeIsencao = "<TaxExemptionReason>" & System.Security.SecurityElement.Escape(Motivo_de_Isencao) & "</TaxExemptionReason><TaxExemptionCode>" & CodigoDoMotivo & "</TaxExemptionCode>"
            End If

            TextoDebitoCredito = ""
            DebitoFormatado = COLOCAR_NO_FORMATO_AGT(ValorDebito)
            CreditoFormatado = COLOCAR_NO_FORMATO_AGT(ValorCredito)
            ' ValorDebito is always 0 here, so CreditAmount is written unless the credit is
            ' negative.
            If ValorDebito > ValorCredito Then TextoDebitoCredito = "<DebitAmount>" & DebitoFormatado & "</DebitAmount>" Else TextoDebitoCredito = "<CreditAmount>" & CreditoFormatado & "</CreditAmount>"

            ' In test mode only, a category other than IS, IVA or NS raises a message box. The
            ' line is still built either way.
            If CodigoDaCategoriaDeImposto <> "IS" And CodigoDaCategoriaDeImposto <> "IVA" And CodigoDaCategoriaDeImposto <> "NS" And EstamosEmTeste50 Then MessageBox.Show(CodigoDaCategoriaDeImposto & "  Não é Id Categoria Imposto válida.")

            'Se existir a referência ao Documento então vou incluí-la no item de produtos em XML
            ReferenciasAoDocumentoXML32 = ""
            ' The reference text is added only when it is not "VAZIO" in any letter case and is
            ' longer than 10 characters. It is inserted unescaped, identical on every line.
            ' Because And evaluates both sides, ToString runs even for "VAZIO", so the argument
            ' must not be Nothing.
            If UCase(ListaDeReferenciasAoDocumentoXML50) <> "VAZIO" And ListaDeReferenciasAoDocumentoXML50.ToString.Length > 10 Then ReferenciasAoDocumentoXML32 = ListaDeReferenciasAoDocumentoXML50

            ReferenciasXML32 = ""
            If UCase(ListaDeReferenciasXML50) <> "VAZIO" And ListaDeReferenciasXML50.ToString.Length > 10 Then ReferenciasXML32 = ListaDeReferenciasXML50

            TextoBaseTributavel = ""
            BaseTributavelFormatada = COLOCAR_NO_FORMATO_AGT(BaseTributavel)
            ' With the rule above, this writes <TaxBase>0</TaxBase> (formatted by
            ' COLOCAR_NO_FORMATO_AGT) on untaxed lines.
            If BaseTributavel <= 0 Then TextoBaseTributavel = "<TaxBase>" & BaseTributavelFormatada & "</TaxBase>"

            ' Element order within Line is fixed here. Descriptions and unit are escaped with
            ' SecurityElement.Escape, while product code, tax type and tax code are inserted as
            ' they are. SettlementAmount carries the per-unit commercial discount, not that
            ' discount multiplied by quantity.
            LinhaXML = "<Line><LineNumber>" & NovaNumeroDelinha2 & "</LineNumber>" & ReferenciasAoDocumentoXML32 & "<ProductCode>" & CodigoDoProduto & "</ProductCode>" & "<ProductDescription>" & System.Security.SecurityElement.Escape(Designacao_Do_Produto_Na_Fatura) & "</ProductDescription>" & "<Quantity>" & COLOCAR_NO_FORMATO_AGT(Quantidade) & "</Quantity>" & "<UnitOfMeasure>" & System.Security.SecurityElement.Escape(UnidadeDeMedicao) & "</UnitOfMeasure>" & "<UnitPrice>" & COLOCAR_NO_FORMATO_AGT(PrecoComDesconto) & "</UnitPrice>" & TextoBaseTributavel & "<TaxPointDate>" & DataDoImpostoFormatada & "</TaxPointDate>" & ReferenciasXML32 & "<Description>" & System.Security.SecurityElement.Escape(DescricaoDaLinha) & "</Description>" & TextoDebitoCredito & "<Tax>" & "<TaxType>" & CodigoDaCategoriaDeImposto & "</TaxType>" & "<TaxCountryRegion>" & PaisDoImposto & "</TaxCountryRegion>" & "<TaxCode>" & CodigoDoImposto & "</TaxCode>" & "<TaxPercentage>" & COLOCAR_NO_FORMATO_AGT(TaxaDoImpostoDeConsumo) & "</TaxPercentage>" & "</Tax>" & TextoDeIsencao & "<SettlementAmount>" & COLOCAR_NO_FORMATO_AGT(DescontoComercial) & "</SettlementAmount>" & "</Line>"

            ' Lines are appended in the order the reader returns them, and the query has no ORDER
            ' BY.
            LinhaTotal = LinhaTotal & LinhaXML
        End While
        DB.Close()

        Return LinhaTotal

    End Function


    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string and any other value into its text.
    ''' Each single quote is then doubled, so d'água becomes d''água and stays inside its quoted SQL
    ''' literal.
    ''' </summary>
    Private Function PREPARAR_TEXTO_PARA_SQL(Valor50) As String
        'Duplica as aspas simples para o texto não sair do seu campo na instrução SQL
        Dim Texto50 As String = "" & Valor50
        Return Texto50.Replace("'", "''")
    End Function


End Class
