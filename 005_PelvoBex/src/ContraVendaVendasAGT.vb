' Records sales documents as rows of tb100DocumentosSaft and answers lookups on that table.
' ADICIONAR_VENDA first reads the newest stored signature and the highest Numeracao for the
' document type and series, and builds the line XML from the sale's detail rows. It then signs the
' new document by chaining it to that previous signature and inserts one row. The Shared methods
' count, read or update rows in the same table, and each opens its own OleDb connection and closes
' it in a Finally block. None of the methods reads or writes the public properties.
Imports Torvalor
Imports Lanrobex

''' <summary>
''' ADICIONAR_VENDA is the only instance member, and it is the only one that uses the connection
''' string given to the constructor; every other method is Shared and can be called without an
''' instance.
''' </summary>
Public Class ContraVendaVendasAGT


    'AGT
    Public Property Num_Ordem As String
    Public Property CodigoDocumento As String
    Public Property CodigoTipoDocumento As String
    Public Property CodigoDaActividade As String
    Public Property DataRegistoDiario As String
    Public Property EstadoDoDocumento() As String 'Estado Inicial
    Public Property DataDaUltimaModificacaoAGT As String
    Public Property DataDaAssinaturaDigital As String
    Public Property MotivoDaAlteracaoDoEstado As String
    Public Property UsernameUltimoModificador As String
    Public Property UsernameEmissorDaFactura As String
    Public Property AssinaturaDigital As String
    Public Property Codigo_do_Cliente As String 'Vai Ser  Preenchido Apos a Venda Ser feita
    Public Property Cidade_do_cliente As String 'Vai Ser  Preenchido Apos a Venda Ser feita,999999999 NAO EXISTE CIDADE NESTE SISTEMA
    Public Property Codigo_do_Pais_do_Cliente As String 'Vai Ser  Preenchido Apos a Venda Ser feita,999999999 NAO EXISTE PAIS NESTE SISTEMA
    Public Property Endereco_do_cliente As String 'Vai Ser  Preenchido Apos a Venda Ser feita,999999999 NAO EXISTE MORADA EXACTA NESTE SISTEMA
    Public Property EnderecoDeDescargaXML As String
    ''' <summary>
    ''' Declared without an As clause, so this property is typed Object; the same holds for
    ''' ValorDoDesconto.
    ''' </summary>
    Public Property Lista_de_produtos_em_XML
    Public Property Codigo_da_Serie As String
    Public Property Ano_fiscal As Integer

    Public Property Valor_Debito() As Double 'Preenchido No Fecho
    Public Property Valor_Credito() As Double 'Preenchido No Fecho
    Public Property Versao_da_Chave_privada() As String
    Public Property ValorTotalSemDesconto() As Double
    Public Property ValorDoDesconto
    Public Property ValorTotalComDescontoSemImposto() As Double
    Public Property ValorDoImposto() As Double
    Public Property ValorTotalComDescontoComImposto() As Double

    Public Property Data_Envio As DateTime
    Public Property OrigemDoDocumento() As String 'M - Manual  P - Programado
    Public Property NumeroSequencia() As Integer

    Public Property CodigoMoeda() As String 'USADO S EM CASO DE MOEDA EXTRANGEIRA
    Public Property TaxaMoeda() As Double 'USADO S EM CASO DE MOEDA EXTRANGEIRA
    Public Property ValorMoedaExtrangeira() As Double 'USADO S EM CASO DE MOEDA EXTRANGEIRA


    'Usados no SOFTWARE
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' This connection string is used only for ACTUALIZAR_DATA_DO_ULTIMO_DOCUMENTO. Every query
    ''' in this class opens the VARIAVEIS_DE_CONEXAO.dalbenia connection.
    ''' </summary>
    Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Builds and stores one signed document and returns the PreAssinatura used to sign it. Each
    ''' helper it calls runs on its own connection before the insert connection opens: the previous
    ''' signature, the new number and the line XML. The signed text is stored with the row, and
    ''' after the insert the last-document date is recorded in two places. If the insert throws, the
    ''' connection is still closed, but the exception propagates and the last-document date is not
    ''' updated.
    ''' </summary>
    Public Function ADICIONAR_VENDA(Username_de_quem_Emitiu_a_factura50 As String, UsuarioMesmo50 As String, Ano_Fiscal50 As Integer, MesContabilistico50 As String,
                                    Id_Tipo_Doc50 As String, NumeroSequencialManual_se_eh_manual50 As Integer, Serie_Automatica50 As String, Serie_Manual50 As String, CAE50 As String,
                                    CodigoFactura50 As String, DataVenda50 As Date, DataHoraVenda50 As Date, Codigo_do_Cliente50 As String, EnderecoDeCargaXML50 As Object, EnderecoDeDescargaXML50 As Object,
                                    TotalSemDesconto50 As Double, TotalDesconto50 As Double, TotalDoImposto50 As Double, Debito50 As Double, Credito50 As Double,
                                    DataEntrega50 As String, Formas_de_pagamento50 As String, OrigeDoDocumento_P_ou_M50 As String, Informacao_de_Manualidade50 As String,
                                    DataHoraManual50 As Date, Username50 As String, Estamos_em_Teste50 As Boolean, MoedaXML50 As Object, AcordosXML50 As Object, Usar_Assinatura_digital50 As Boolean,
                                    OrderReferencesXML50 As Object, ReferencesXML50 As Object, Dalbenia_DalraLor50 As String) As PreAssinatura

        Dim AssinaturaDigital As String
        ' Returns "" when the type and series pair has no rows yet, so the first document of a
        ' series is signed against an empty previous signature.
        Dim Assinatura_anterior As String = BUSCAR_ASSINATURA_ANTERIOR(Id_Tipo_Doc50, Serie_Automatica50)
        Dim SQLDefinitivo As String 'Padrao
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim Tipo_valor_credito, Data_da_Conversao_completa As String
        Dim DataHoraEfectiva As Date
        Dim Tipo_Valor_debito, TotalDescontoString As String
        ' "N" is written as EstadoDoDocumento of every new row, and Motivo_de_Anulacao below
        ' becomes its MotivoDaAlteracaoDoEstado.
        Dim Estado_da_Venda_em_Saft As String = "N"
        Dim Total_da_factura0 As String
        Dim ListadeCampos, LinhasDaTabelaOderReferences, LinhasDaTabelaReferences As String 'Padrao
        Dim IdDocAGT, Id_Doc_para_impressao_manual As String
        Dim Assinatura_Digital_gerada As PreAssinatura
        Dim Imposto_deste_doc_em_Euro, InformacaoDaManualidadeAgt As String
        Dim Dataa As OleDb.OleDbDataReader
        Dim Motivo_de_Anulacao As String = "Estado Inicial"
        Dim EnderecoXML As New EnderecoAGT
        ' Reads the detail rows of the sale whose code is CodigoFactura50 and returns their
        ' concatenated <Line> elements; the reference blocks passed here are repeated inside each
        ' line.
        Dim newListaDeProdutosEmXML0 As Object = CRIAR_ITENS_DE_UMA_VENDA_EM_XML(CodigoFactura50, Estamos_em_Teste50, OrderReferencesXML50, ReferencesXML50)
        ' One timestamp is taken here and reused as DataDaUltimaModificacaoAGT, as
        ' DataDaAssinaturaDigital and as an input to the signature, so all three agree.
        Data_da_Conversao_completa = ConversaoPARAELIMINAR.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)

        Dim SemDesconto_E_sem_IVAEmString As String
        Dim NovoNumeroGeradoAGT, NumeroSequencialAGT As Integer
        Dim ListadeValores, ListadeCamposValores As String 'Padrao
        Dim CreditoStringAgt, DebitoStringAgt As String
        Dim Desconto, ValorDoImposto, Valor_total_sem_Desconto As String
        ' Username50 ends up in UsernameUltimoModificador, while
        ' Username_de_quem_Emitiu_a_factura50 goes to UsernameEmissorDaFactura.
        Dim Dalbenia24hLoginAGT As String = Username50
        ' Numeracao always receives this generated value, even for manual documents, whose own
        ' number goes to NumeroSequencialManualAGT instead.
        NovoNumeroGeradoAGT = BUSCAR_NOVA_NUMERACAO(Id_Tipo_Doc50, Serie_Automatica50)
        Dim Versao_da_Chave_privada As String
        Dim Total_da_factura, Desconto2, ValorSemDescontomasComImposto, ImpostoDesseDoc, TotalSemDesconto As Double
        ' For Id_Tipo_Doc50 "FT", series "A" and new number 12, IdDocAGT is "FT A/12"; this
        ' automatic id is what gets signed and stored as CodigoDocumento.
        IdDocAGT = String.Concat(Id_Tipo_Doc50, " ", Serie_Automatica50, "/", NovoNumeroGeradoAGT)
        Id_Doc_para_impressao_manual = String.Concat(Id_Tipo_Doc50, " ", Serie_Manual50, "/", NumeroSequencialManual_se_eh_manual50)
        Versao_da_Chave_privada = programador.Versão_da_chave_privada

        ' Rounds every amount to 4 decimals before deriving the others. For TotalSemDesconto50
        ' 100, TotalDesconto50 10 and TotalDoImposto50 14, Total_da_factura is 90, the net after
        ' discount without tax, and ValorSemDescontomasComImposto is 104, the discounted net plus
        ' tax.
        TotalSemDesconto = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(TotalSemDesconto50, 4)
        Total_da_factura = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(TotalSemDesconto - TotalDesconto50, 4)
        Desconto2 = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(TotalDesconto50, 4)
        ImpostoDesseDoc = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(TotalDoImposto50, 4)
        ValorSemDescontomasComImposto = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(Total_da_factura + ImpostoDesseDoc, 4)

        ' The gross figure (104 in the example) is the total that is signed, and it is stored as
        ' GrossTotalNoHash; the next three formatted strings go to NetTotalEstatico,
        ' ImpostoEstatico and DescontoEstatico.
        Total_da_factura0 = Converter.COLOCAR_NO_FORMATO_AGT(ValorSemDescontomasComImposto)
        SemDesconto_E_sem_IVAEmString = Converter.COLOCAR_NO_FORMATO_AGT(Total_da_factura)
        TotalDescontoString = Converter.COLOCAR_NO_FORMATO_AGT(Desconto2)
        Imposto_deste_doc_em_Euro = Converter.COLOCAR_NO_FORMATO_AGT(ImpostoDesseDoc)
        DebitoStringAgt = Converter.COLOCAR_NO_FORMATO_AGT(Debito50)
        CreditoStringAgt = Converter.COLOCAR_NO_FORMATO_AGT(Credito50)

        ' These plain conversions use the unrounded inputs. They fill ValorTotalSemDesconto,
        ' ValorTotalDoDesconto, ValorTotalDoImposto, ValorDebito and ValorCredito, unlike the
        ' 4-decimal strings above.
        Tipo_Valor_debito = CType(Debito50, String)
        Tipo_valor_credito = CType(Credito50, String)
        ValorDoImposto = CType(TotalDoImposto50, String)
        Desconto = CType(TotalDesconto50, String)
        Valor_total_sem_Desconto = CType(TotalSemDesconto50, String)

        InformacaoDaManualidadeAgt = ""
        ' A document counts as manual only when its origin is "M" and the manual text is longer
        ' than 4 characters; it then keeps the caller's sequence number and date. Otherwise the
        ' manual code becomes IdDocAGT, so NumeroSequencialManualAGT and CodigoDocumentoManualAGT
        ' mirror the automatic numbering. Informacao_de_Manualidade50 must not be Nothing, because
        ' And evaluates Length even when the origin is not "M".
        If OrigeDoDocumento_P_ou_M50 = "M" And Informacao_de_Manualidade50.Length > 4 Then
            InformacaoDaManualidadeAgt = Informacao_de_Manualidade50
            NumeroSequencialAGT = NumeroSequencialManual_se_eh_manual50
            DataHoraEfectiva = DataHoraManual50
        Else
            Id_Doc_para_impressao_manual = IdDocAGT
            NumeroSequencialAGT = NovoNumeroGeradoAGT
            DataHoraEfectiva = DataHoraVenda50
        End If

        'GERAR NOVO CODIGO PARA DEPOIS INSERIR NO SQL
        Assinatura_Digital_gerada = New PreAssinatura(IdDocAGT, CType(DataVenda50, String), Data_da_Conversao_completa, Total_da_factura0,
                                                      Assinatura_anterior, Dalbenia_DalraLor50)
        ' The PreAssinatura is built from the automatic id and never from the manual one, together
        ' with the sale date text, the shared timestamp, the gross total string and the previous
        ' signature. Its Teto_Assinado text is stored in AssinaturaDigital, so the next document
        ' of this type and series chains from it.
        AssinaturaDigital = Assinatura_Digital_gerada.Teto_Assinado

        ' Open runs before the Try, so a failure to connect throws before any SQL is built and
        ' leaves nothing to close.
        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conn.Open()
        Try

        ' This list names 43 columns, and ListadeValores must supply one value for each, position
        ' by position. The two intermediate variable names only hold parts of the column list.
        ListadeCampos = "Numeracao, CodigoDocumento, CodigoTipoDocumento, CodigoCAE, DataRegistoDiario,"
        LinhasDaTabelaOderReferences = "DataHoraDaVenda, EstadoDoDocumento,DataDaUltimaModificacaoAGT, MotivoDaAlteracaoDoEstado,"
        LinhasDaTabelaReferences = "UsernameUltimoModificador, UsernameEmissorDaFactura, AssinaturaDigital, VersaoDaChave, "
        ListadeCampos = ListadeCampos & LinhasDaTabelaOderReferences & LinhasDaTabelaReferences 'Padrao
        ListadeCampos = ListadeCampos & "DataDaAssinaturaDigital,CodigoCliente, EnderecoDeCaragaXML, EnderecoDeDescargaXML," 'Padrao
        ListadeCampos = ListadeCampos & "ListaDeprodutosXML, ValorTotalSemDesconto, ValorTotalDoDesconto," 'Padrao
        ListadeCampos = ListadeCampos & "ValorTotalDoImposto, ValorDebito, ValorCredito, AnoFiscal, PeriodoTributario, CodigoSerie," 'Padrao
        ListadeCampos = ListadeCampos & "DataEnvioDaMercadoria, FormasDePagamento, OrigemDoDocumento, CodigoDocumentoManualAGT, NumeroSequencialManualAGT, DataHoraManual, CodigoSerieManual, MoedaXML, AcordosXML, OrderReferencesAGT, ReferencesAGT," 'Padrao
        ListadeCampos = ListadeCampos & "GrossTotalNoHash, NetTotalEstatico, ImpostoEstatico, DescontoEstatico, UsuarioModificadorMesmo, UsuarioMesmo" 'Padrao

        ' Values are mixed: literals are concatenated directly, and the 24 question marks are
        ' filled in order by the parameters below. Numeracao takes the generated number,
        ' DataRegistoDiario takes DataVenda50, and NumeroSequencialManualAGT and DataHoraManual
        ' take the values chosen in the manual branch.
        ListadeValores = "" & NovoNumeroGeradoAGT & ", ?, ?, ?," 'PADRAO
        ListadeValores = ListadeValores & "'" & DataVenda50 & "', '" & DataHoraVenda50 & "', '" & Estado_da_Venda_em_Saft & "', '" & Data_da_Conversao_completa & "', '" & Motivo_de_Anulacao & "'," 'PADRAO
        ListadeValores = ListadeValores & "?, ?, ?, ?," 'PADRAO
        ListadeValores = ListadeValores & "'" & Data_da_Conversao_completa & "', ?, ?, ?," 'PADRAO
        ListadeValores = ListadeValores & "?, '" & Valor_total_sem_Desconto & "'," 'PADRAO
        ListadeValores = ListadeValores & "'" & Desconto & "', '" & ValorDoImposto & "', '" & Tipo_Valor_debito & "', '" & Tipo_valor_credito & "', " & Ano_Fiscal50 & ", ?," 'PADRAO
        ListadeValores = ListadeValores & "?, ?, ?," 'PADRAO
        ListadeValores = ListadeValores & "?, ?, " & NumeroSequencialAGT & ", '" & DataHoraEfectiva & "'," 'PADRAO
        ListadeValores = ListadeValores & "?, ?, ?, ?, ?," 'PADRAO
        ListadeValores = ListadeValores & "'" & Total_da_factura0 & "','" & SemDesconto_E_sem_IVAEmString & "', '" & Imposto_deste_doc_em_Euro & "', '" & TotalDescontoString & "', ?, ?" 'PADRAO

        ListadeCamposValores = ListadeValores 'Padrao

        SQLDefinitivo = "INSERT INTO tb100DocumentosSaft" & " (" & ListadeCampos & ")" & " VALUES (" & ListadeCamposValores & ")" 'Padrao

        cmd.CommandText = SQLDefinitivo
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn
        ' OleDb binds "?" by position and not by name, so these 24 calls must follow the
        ' placeholder order. For example, MesContabilistico50 fills PeriodoTributario and
        ' DataEntrega50 fills DataEnvioDaMercadoria. Prefixing "" turns each value into a String,
        ' and Nothing becomes "".
        With cmd.Parameters
            .AddWithValue("?", IdDocAGT)
            .AddWithValue("?", "" & Id_Tipo_Doc50)
            .AddWithValue("?", "" & CAE50)
            .AddWithValue("?", "" & Dalbenia24hLoginAGT)
            .AddWithValue("?", "" & Username_de_quem_Emitiu_a_factura50)
            .AddWithValue("?", "" & AssinaturaDigital)
            .AddWithValue("?", "" & Versao_da_Chave_privada)
            .AddWithValue("?", "" & Codigo_do_Cliente50)
            .AddWithValue("?", "" & EnderecoDeCargaXML50)
            .AddWithValue("?", "" & EnderecoDeDescargaXML50)
            .AddWithValue("?", "" & newListaDeProdutosEmXML0)
            .AddWithValue("?", "" & MesContabilistico50)
            .AddWithValue("?", "" & Serie_Automatica50)
            .AddWithValue("?", "" & DataEntrega50)
            .AddWithValue("?", "" & Formas_de_pagamento50)
            .AddWithValue("?", "" & OrigeDoDocumento_P_ou_M50)
            .AddWithValue("?", "" & Id_Doc_para_impressao_manual)
            .AddWithValue("?", "" & Serie_Manual50)
            .AddWithValue("?", "" & MoedaXML50)
            .AddWithValue("?", "" & AcordosXML50)
            .AddWithValue("?", "" & OrderReferencesXML50)
            .AddWithValue("?", "" & ReferencesXML50)
            .AddWithValue("?", "" & UsuarioMesmo50)
            .AddWithValue("?", "" & UsuarioMesmo50)
        End With
        ' ExecuteReader runs the INSERT; nothing is read from the reader, and closing the
        ' connection in Finally ends it.
        Dataa = cmd.ExecuteReader()

        Finally
            conn.Close()
        End Try

        ' Runs only after a successful insert, on the instance connection string, and also updates
        ' the shared MODULOSAFT date so later callers see the new document date without a query.
        ClasseGeralAGT.ACTUALIZAR_DATA_DO_ULTIMO_DOCUMENTO(String_de_conexao_local80, DataHoraVenda50)
        MODULOSAFT.Data_do_Ultimo_documento = DataHoraVenda50
        Return Assinatura_Digital_gerada

    End Function

    ''' <summary>
    ''' Returns one more than the highest Numeracao for the type and series pair, for example 42
    ''' when the maximum is 41. On an empty pair MAX yields NULL, GetInt32 throws, the inner Catch
    ''' sets 0, and the first document gets 1.
    ''' </summary>
    Private Shared Function BUSCAR_NOVA_NUMERACAO(Codigo_Tipo_Doc50 As String, Codigo_da_Serie50 As String) As Integer
        Dim SQLCodigoDeProduto As String
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim NovoCodigo As Integer
        Dim WHERE_DO_ComandoCodigoDeProduto As String

        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conn.Open()
        Try
        WHERE_DO_ComandoCodigoDeProduto = " WHERE CodigoTipoDocumento = ? and CodigoSerie = ?"

        SQLCodigoDeProduto = "SELECT MAX(Numeracao) FROM tb100DocumentosSaft" & WHERE_DO_ComandoCodigoDeProduto & ""
        cmd.CommandText = SQLCodigoDeProduto
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn
        cmd.Parameters.AddWithValue("?", "" & Codigo_Tipo_Doc50)
        cmd.Parameters.AddWithValue("?", "" & Codigo_da_Serie50)
        Dim DR = cmd.ExecuteReader
        DR.Read()
        Try
            NovoCodigo = DR.GetInt32(0)
        Catch
            NovoCodigo = 0
        End Try

        Finally
            conn.Close()
        End Try
        Return NovoCodigo + 1

    End Function

    ''' <summary>
    ''' Counts the rows for the client code and returns True only when the count is zero.
    ''' </summary>
    Public Shared Function ESTE_CLIENTE_NAO_TEM_VENDA_NO_SAFT(Codigo_Cliente50 As String) As Boolean
        Dim SQLCodigoDeProduto As String
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim NovoCodigo As Integer
        Dim WHERE_DO_ComandoCodigoDeProduto As String

        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conn.Open()
        Try
        WHERE_DO_ComandoCodigoDeProduto = " WHERE CodigoCliente = ?"

        SQLCodigoDeProduto = "SELECT COUNT(CodigoCliente) FROM tb100DocumentosSaft" & WHERE_DO_ComandoCodigoDeProduto & ""
        cmd.CommandText = SQLCodigoDeProduto
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn
        cmd.Parameters.AddWithValue("?", "" & Codigo_Cliente50)
        Dim DR = cmd.ExecuteReader
        DR.Read()
        NovoCodigo = DR.Item(0)
        Finally
            conn.Close()
        End Try
        If NovoCodigo < 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Automatic documents also store their IdDocAGT in CodigoDocumentoManualAGT (see
    ''' ADICIONAR_VENDA), so this check also reports a code as existing when it equals an automatic
    ''' id.
    ''' </summary>
    Public Shared Function ESTE_DOCUMENTO_MANUAL_AINDA_NAO_EXISTE(CodigoDocumentoManualAGT50 As String) As Boolean
        Dim SQLCodigoDeProduto As String
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim NovoCodigo As Integer
        Dim WHERE_DO_Comando As String

        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conn.Open()
        Try
        WHERE_DO_Comando = " WHERE CodigoDocumentoManualAGT = ?"

        SQLCodigoDeProduto = "SELECT COUNT(CodigoDocumentoManualAGT) FROM tb100DocumentosSaft" & WHERE_DO_Comando & ""
        cmd.CommandText = SQLCodigoDeProduto
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn
        cmd.Parameters.AddWithValue("?", "" & CodigoDocumentoManualAGT50)
        Dim DR = cmd.ExecuteReader
        DR.Read()
        NovoCodigo = DR.Item(0)
        Finally
            conn.Close()
        End Try
        If NovoCodigo < 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    'VAI DEVOLVER DUAS COISAS, A DATA EM STRING E O Número_sequencial
    Public Shared Function BUSCAR_DOCUMENTO_MENOR_COM_DATA_MAIOR_QUE_ESTA(Data50 As Date, Serie50 As String, NumSequencial50 As Integer) As String
        ' Uses the same filter as EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie but reads only
        ' the first matching row; without ORDER BY, the query does not fix which row that is. When
        ' no row matches, DR.Item(0) throws after Read returns False, and the exception leaves the
        ' method once the connection is closed.
        Dim SQLCodigoDeProduto As String
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim WHERE_DO_Comando, WHERE_DO_ComandoCodigoDeProduto, Resultado As String
        Dim DataEncontrada As Date
        Dim ColunasAResgatar As String

        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conn.Open()
        Try
        ' Matches rows of the same manual series with a lower manual number but a DataHoraManual
        ' on or after Data50. For example, with NumSequencial50 10, a row numbered 7 dated the
        ' same day or later matches. The date is inlined as its default text and converted with
        ' CDATE on both sides; only the series is a bound parameter.
        WHERE_DO_Comando = " WHERE NumeroSequencialManualAGT < " & NumSequencial50 &
                " and CDATE(DataHoraManual) >= CDATE('" & Data50 & "')"
        WHERE_DO_ComandoCodigoDeProduto = " and CodigoSerieManual = ?"
        WHERE_DO_Comando = WHERE_DO_Comando & WHERE_DO_ComandoCodigoDeProduto
        ColunasAResgatar = "NumeroSequencialManualAGT, DataHoraManual"

        SQLCodigoDeProduto = "SELECT " & ColunasAResgatar & " FROM tb100DocumentosSaft" & WHERE_DO_Comando & ""

        cmd.CommandText = SQLCodigoDeProduto
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn
        cmd.Parameters.AddWithValue("?", "" & Serie50)
        Dim DR = cmd.ExecuteReader
        DR.Read()
        Dim NumSequencial As String = DR.Item(0)
        DataEncontrada = DR.Item(1)

        ' Produces text such as "O Documento nº 7 tem a data " followed by that row's date.
        Resultado = String.Concat("O Documento nº ", NumSequencial, " tem a data ", DataEncontrada, "")
        Finally
            conn.Close()
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Returns True when at least one lower-numbered document in the manual series has
    ''' DataHoraManual on or after Data50, which means the proposed number and date would be out of
    ''' chronological order there.
    ''' </summary>
    Public Shared Function EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie(Data50 As Date, Serie50 As String, NumSequencial50 As Integer) As Boolean
        Dim SQLCodigoDeProduto As String
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim WHERE_DO_Comando, WHERE_DO_ComandoCodigoDeProduto As String
        Dim NumeroDeResultados As Integer

        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conn.Open()
        Try
        WHERE_DO_Comando = " WHERE NumeroSequencialManualAGT < " & NumSequencial50 &
                " and CDATE(DataHoraManual) >= CDATE('" & Data50 & "')"

        WHERE_DO_ComandoCodigoDeProduto = " and CodigoSerieManual = ?"
        WHERE_DO_Comando = WHERE_DO_Comando & WHERE_DO_ComandoCodigoDeProduto

        SQLCodigoDeProduto = "SELECT COUNT(CodigoDocumentoManualAGT) FROM tb100DocumentosSaft" & WHERE_DO_Comando & ""

        cmd.CommandText = SQLCodigoDeProduto
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn
        cmd.Parameters.AddWithValue("?", "" & Serie50)

        Dim DR = cmd.ExecuteReader
        DR.Read()
        NumeroDeResultados = DR.Item(0)

        Finally
            conn.Close()
        End Try
        If NumeroDeResultados > 0 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Sets the state, the modification timestamp, the reason and the modifying user on the row
    ''' whose CodigoDocumento is IdDocAGT50. The timestamp is inlined as text, and the four
    ''' parameters follow the four "?" in order.
    ''' </summary>
    Public Shared Function ANULAR_VENDA_NO_SAFT(IdDocAGT50 As String, Novo_Estado50 As String, Motivo50 As String, Username50 As String) As Boolean
        Dim SQLAGT As String
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand


        Dim Agora As Date = Now
        Dim Data_da_conversao_textocompleto As String = ConversaoPARAELIMINAR.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Agora.Date, Agora.Hour, Agora.Minute, Agora.Second)
        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conn.Open()
        Try

        Dim mudarestado As String, mudardata As String, Motivodeanulacao As String, Sql_O_parametro As String
        mudarestado = "EstadoDoDocumento = ?,"
        mudardata = "DataDaUltimaModificacaoAGT = '" & Data_da_conversao_textocompleto & "',"
        Motivodeanulacao = "MotivoDaAlteracaoDoEstado = ?, " &
                                                        "UsernameUltimoModificador = ?"
        Sql_O_parametro = mudarestado & mudardata & Motivodeanulacao
        SQLAGT = "UPDATE tb100DocumentosSaft" & " SET " & Sql_O_parametro & " WHERE CodigoDocumento = ?"
        With cmd
            .CommandText = SQLAGT
            .CommandType = CommandType.Text
            .Connection = conn
            .Parameters.AddWithValue("?", "" & Novo_Estado50)
            .Parameters.AddWithValue("?", "" & Motivo50)
            .Parameters.AddWithValue("?", "" & Username50)
            .Parameters.AddWithValue("?", "" & IdDocAGT50)
        End With

        ' RecordsAffected reports the rows changed by the UPDATE. True is returned only for
        ' exactly one; an unknown code gives 0 and False. The Return inside Try still runs
        ' Finally, so the connection is closed.
        Dim DR = cmd.ExecuteReader
        Dim ResultadoDaAlteracao As Integer
        ResultadoDaAlteracao = DR.RecordsAffected
        If ResultadoDaAlteracao = 1 Then
            Return True
        Else
            Return False
        End If
        Finally
            conn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Ordering by Numeracao descending makes the first row the highest-numbered document of the
    ''' pair, which ADICIONAR_VENDA chains to. With no rows, or a null stored signature, the read or
    ''' the conversion throws and the Catch returns "".
    ''' </summary>
    Private Shared Function BUSCAR_ASSINATURA_ANTERIOR(Codigo_Tipo_Doc50 As String, Codigo_da_Serie50 As String) As String
        Dim SQLCodigoDeProduto As String
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim NovoCodigo As String
        Dim WHERE_DO_ComandoCodigoDeProduto, ORDERBy_Do_ComandoCodigodeP As String

        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conn.Open()
        Try
        ORDERBy_Do_ComandoCodigodeP = " ORDER BY Numeracao DESC"
        WHERE_DO_ComandoCodigoDeProduto = " WHERE CodigoTipoDocumento = ? and CodigoSerie = ?"

        SQLCodigoDeProduto = "SELECT AssinaturaDigital FROM tb100DocumentosSaft" & WHERE_DO_ComandoCodigoDeProduto & "" & ORDERBy_Do_ComandoCodigodeP & ""
        cmd.CommandText = SQLCodigoDeProduto
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn
        cmd.Parameters.AddWithValue("?", "" & Codigo_Tipo_Doc50)
        cmd.Parameters.AddWithValue("?", "" & Codigo_da_Serie50)
        Dim DR = cmd.ExecuteReader
        DR.Read()
        Try
            NovoCodigo = DR.Item(0)
        Catch
            NovoCodigo = ""
        End Try

        Finally
            conn.Close()
        End Try
        Return NovoCodigo
    End Function

    ''' <summary>
    ''' The first row holds the largest DataRegistoDiario in the whole table. An empty table or a
    ''' null value makes the read throw, and the Catch falls back to today's date.
    ''' </summary>
    Public Shared Function BUSCAR_DATA_DO_ULTIMO_DOCUMENTO() As Date
        Dim SQLCodigoDeProduto As String
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim NovoCodigo As Date
        Dim WHERE_DO_ComandoCodigoDeProduto, ORDERBy_Do_ComandoCodigodeP As String

        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conn.Open()
        Try
        ORDERBy_Do_ComandoCodigodeP = " ORDER BY DataRegistoDiario DESC"
        WHERE_DO_ComandoCodigoDeProduto = " WHERE DataRegistoDiario = (SELECT MAX(DataRegistoDiario) FROM tb100DocumentosSaft)"

        SQLCodigoDeProduto = "SELECT DataRegistoDiario FROM tb100DocumentosSaft" & WHERE_DO_ComandoCodigoDeProduto & "" & ORDERBy_Do_ComandoCodigodeP & ""
        cmd.CommandText = SQLCodigoDeProduto
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn
        Dim DR = cmd.ExecuteReader
        DR.Read()
        Try
            NovoCodigo = DR.Item(0)
        Catch
            NovoCodigo = Now.Date
        End Try

        Finally
            conn.Close()
        End Try
        Return NovoCodigo
    End Function

    ''' <summary>
    ''' Replaces EnderecoDeDescargaXML of one document, with the value converted to String ("" for
    ''' Nothing), and returns True only when exactly one row changed.
    ''' </summary>
    Public Shared Function ACTUALIZAR_UM_ENDERECO_DE_DESCARGAXML(IdVendaAGT50 As String, Endereco_do_Cliente0 As Object) As Boolean

        Dim SQLAGT, Sql_O_parametro As String
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conn.Open()
        Try


        Sql_O_parametro = "EnderecoDeDescargaXML = ?"

        SQLAGT = "UPDATE tb100DocumentosSaft" & " SET " & Sql_O_parametro & " WHERE CodigoDocumento = ?"
        With cmd
            .CommandText = SQLAGT
            .CommandType = CommandType.Text
            .Connection = conn
            .Parameters.AddWithValue("?", "" & Endereco_do_Cliente0)
            .Parameters.AddWithValue("?", "" & IdVendaAGT50)
        End With

        Dim DR = cmd.ExecuteReader
        Dim ResultadoDaAlteracao As Integer
        ResultadoDaAlteracao = DR.RecordsAffected
        If ResultadoDaAlteracao = 1 Then
            Return True
        Else
            Return False
        End If
        Finally
            conn.Close()
        End Try

    End Function


    ''' <summary>
    ''' Sets the state, the timestamp and the reason for the row whose CodigoDocumento is
    ''' Codigo_Documento50. Unlike ANULAR_VENDA_NO_SAFT, it leaves UsernameUltimoModificador
    ''' unchanged. It returns True only for exactly one changed row.
    ''' </summary>
    Public Shared Function ACTUALIZAR_ESTADOxxxxxxxx(Codigo_Documento50 As String, Novo_Estado50 As String, Motivo50 As String,
                                                            Codigo_do_Cliente50 As String, Endereco_do_cliente50 As String, Codigo_do_Pais_do_Cliente50 As String, Cidade_do_Cliente50 As String) As Boolean
        Dim SQLAGT As String
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand


        Dim Data_da_conversao_textocompleto As String = ConversaoPARAELIMINAR.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conn.Open()
        Try

        Dim mudarestado As String, mudardata As String, Motivodeanulacao As String, Sql_O_parametro As String
        mudarestado = "EstadoDoDocumento = ?,"
        mudardata = "DataDaUltimaModificacaoAGT = '" & Data_da_conversao_textocompleto & "',"
        Motivodeanulacao = "MotivoDaAlteracaoDoEstado = ?"
        Sql_O_parametro = mudarestado & mudardata & Motivodeanulacao
        SQLAGT = "UPDATE tb100DocumentosSaft" & " SET " & Sql_O_parametro & " WHERE CodigoDocumento = ?"
        With cmd
            .CommandText = SQLAGT
            .CommandType = CommandType.Text
            .Connection = conn
            .Parameters.AddWithValue("?", "" & Novo_Estado50)
            .Parameters.AddWithValue("?", "" & Motivo50)
            .Parameters.AddWithValue("?", "" & Codigo_Documento50)
        End With

        Dim DR = cmd.ExecuteReader
        Dim ResultadoDaAlteracao As Integer
        ResultadoDaAlteracao = DR.RecordsAffected
        If ResultadoDaAlteracao = 1 Then
            Return True
        Else
            Return False
        End If
        Finally
            conn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Declared without As, so it returns Object; the value is the concatenated &lt;Line&gt;
    ''' elements, or "" when the sale has no detail rows.
    ''' </summary>
    Private Shared Function CRIAR_ITENS_DE_UMA_VENDA_EM_XML(Codigo_da_Venda50 As String, EstamosEmTeste50 As Boolean,
            ListaDeReferenciasAoDocumentoXML50 As Object, ListaDeReferenciasXML50 As Object)
        Dim SQLAGT As String
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim Item_Produto, LinhaDoProduto0, campos, Where, Juncao As String
        Dim ListaDoProduto As String
        Dim conta As Integer
        Dim CodigoItemContraVenda, CodigoContraVenda, CodigoProduto As String
        Dim PrecoUnitario As Double
        Dim Quantidade As Integer
        Dim CMV, ImpostoDeConsumo, TaxaImposto As Double
        Dim DataDoFecho, Data_da_venda0 As Date
        Dim UnidadeDaVenda, MotivoDaIsensao, CodigoMotivo As String
        Dim DescontoComercial As Double
        Dim CodigoDoImposto, CodigoCategoriaImposto, DescricaoProduto As String
        Dim TotalSemDesconto As Double
        Dim TotalComImposto As Double
        Dim TotalDesconto0 As Double 'Desconto acumulado no fim
        Dim ImpostoDeste0 As String
        Dim ProductDescription As String
        Dim Data_da_VendaString0 As String
        Dim Data_IV_aplicado As String
        Dim TaxBase As Double
        Dim TaxBaseString As String
        Dim TaxExemption0 As Object
        Dim LinhaDebitoCredito As Object
        Dim DebitoString0 As String
        Dim CreditoString0 As String
        Dim ReferencesXML0 As Object
        Dim ListaDeReferenciasXML As Object
        Dim TaxBase0 As Object
        Dim VendaSaft As New ContraVenda()

        VendaSaft = ContraVenda.BUSCAR_UMA_VENDA1(Codigo_da_Venda50)
        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conn.Open()
        Try


        campos = "DV.CodigoItemContraVenda, DV.CodigoContraVenda, DV.CodigoProduto,"

        campos = campos & "DV.PrecoUnitario, DV.Quantidade, DV.CMV, DV.ImpostoDeConsumo,"
        campos = campos & "DV.TaxaDoImpostoDeConsumo, DV.DataRegistoDiario, DV.NomeUnidadeProduto, DV.MotivoDaIsensao, DV.CodigoMotivo, DV.DescontoComercial, DV.CodigoDoImposto, DV.CodigoCategoriaImposto, P.Designacao"
        Juncao = " AND DV.CodigoProduto = P.CodigoProduto"
        ' The product join is written in WHERE, so a detail row without a matching tb03Produtos
        ' row produces no line.
        Where = " WHERE CodigoContraVenda = ?" & Juncao & ""
        SQLAGT = "SELECT " & campos & " FROM " & "tb03DetalheContraVendaMercadorias as DV, tb03Produtos as P" & "" & Where & ""
        With cmd
            .CommandText = SQLAGT
            .CommandType = CommandType.Text
            .Connection = conn
            .Parameters.AddWithValue("?", "" & Codigo_da_Venda50)
        End With

        Dim DR = cmd.ExecuteReader


        conta = 0
        ListaDoProduto = ""
        While DR.Read

            conta = conta + 1

            ' LineNumber follows the order in which rows are read, starting at 1, and the helper
            ' turns the counter into a string of length 2.
            LinhaDoProduto0 = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(conta, 2)

            ' Items are read by position 0 to 15 in the order of campos. A NULL in any of these
            ' columns fails its conversion and ends the whole build with an exception.
            CodigoItemContraVenda = DR.Item(0)
            CodigoContraVenda = DR.Item(1)
            CodigoProduto = DR.Item(2)
            PrecoUnitario = DR.Item(3)
            Quantidade = DR.Item(4)
            CMV = DR.Item(5)
            ImpostoDeConsumo = DR.Item(6)
            TaxaImposto = DR.Item(7)
            DataDoFecho = DR.Item(8)
            UnidadeDaVenda = DR.Item(9)
            MotivoDaIsensao = DR.Item(10)
            CodigoMotivo = DR.Item(11)
            DescontoComercial = DR.Item(12)
            CodigoDoImposto = DR.Item(13)
            CodigoCategoriaImposto = DR.Item(14)
            DescricaoProduto = DR.Item(15)

            ' Despite its name, TotalComImposto includes no tax. With PrecoUnitario 500,
            ' DescontoComercial 50 and Quantidade 3, the line gets UnitPrice 450, DebitAmount 1350
            ' and SettlementAmount 50.
            TotalSemDesconto = PrecoUnitario - DescontoComercial
            TotalComImposto = TotalSemDesconto * Quantidade
            ' TotalDesconto0 is always 0 and TaxCountryRegion is always "AO"; as a result, the
            ' credit branch below is taken only when the line total is 0 or negative, and it
            ' writes a CreditAmount of 0.
            TotalDesconto0 = 0
            ImpostoDeste0 = "AO"


            ' TaxPointDate comes from the detail row's DataRegistoDiario and not from the
            ' document's sale date.
            Data_da_venda0 = DataDoFecho
            ProductDescription = DescricaoProduto

            Data_da_VendaString0 = ConversaoPARAELIMINAR.FORMATAR_DATA_AAAA_MM_DD(Data_da_venda0)

            Data_IV_aplicado = ConversaoPARAELIMINAR.FORMATAR_DATA_AAAA_MM_DD(DataDoFecho)

            TaxBase = 0
            ' The taxable base is the unit price after discount, used only when the rate is
            ' positive; otherwise it stays 0.
            If TaxaImposto > 0 Then TaxBase = TotalSemDesconto

            TaxExemption0 = ""
            ' Exemption elements appear only on zero-rate or negative-rate lines, and the reason
            ' text is escaped for XML.
            If TaxaImposto <= 0 Then
                TaxExemption0 = "<TaxExemptionReason>" & System.Security.SecurityElement.Escape(MotivoDaIsensao) & "</TaxExemptionReason><TaxExemptionCode>" & CodigoMotivo & "</TaxExemptionCode>"
            End If

            LinhaDebitoCredito = ""
            DebitoString0 = Converter.COLOCAR_NO_FORMATO_AGT(TotalComImposto)
            CreditoString0 = Converter.COLOCAR_NO_FORMATO_AGT(TotalDesconto0)
            If TotalComImposto > TotalDesconto0 Then
                LinhaDebitoCredito = "<DebitAmount>" & DebitoString0 & "</DebitAmount>"
            Else
                LinhaDebitoCredito = "<CreditAmount>" & CreditoString0 & "</CreditAmount>"
            End If

            ' Only in test mode, an unexpected tax category raises a message box; the line is
            ' still emitted with that category.
            If CodigoCategoriaImposto <> "IS" And CodigoCategoriaImposto <> "IVA" And CodigoCategoriaImposto <> "NS" And EstamosEmTeste50 Then MessageBox.Show(CodigoCategoriaImposto & "  Não é Id Categoria Imposto válida.")

            ReferencesXML0 = ""
            ' A reference block is copied into each line only when it is not "VAZIO" (compared in
            ' upper case) and is longer than 10 characters. Both arguments must not be Nothing,
            ' because And also evaluates ToString.
            If UCase(ListaDeReferenciasAoDocumentoXML50) <> "VAZIO" And ListaDeReferenciasAoDocumentoXML50.ToString.Length > 10 Then
                ReferencesXML0 = ListaDeReferenciasAoDocumentoXML50
            End If

            ListaDeReferenciasXML = ""
            If UCase(ListaDeReferenciasXML50) <> "VAZIO" And ListaDeReferenciasXML50.ToString.Length > 10 Then
                ListaDeReferenciasXML = ListaDeReferenciasXML50
            End If

            TaxBase0 = ""
            TaxBaseString = Converter.COLOCAR_NO_FORMATO_AGT(TaxBase)
            ' Given the assignment above, a line with a positive rate and a positive net price
            ' gets no TaxBase element, while a zero-rate line gets one holding the formatted 0.
            If TaxBase <= 0 Then TaxBase0 = "<TaxBase>" & TaxBaseString & "</TaxBase>"


            ' The element order is fixed here: the order references follow LineNumber, and the
            ' other references follow TaxPointDate. Only the descriptions and the unit are
            ' escaped.
            Item_Produto = "<Line>" & "<LineNumber>" & LinhaDoProduto0 & "</LineNumber>" & ReferencesXML0 &
                "<ProductCode>" & CodigoProduto & "</ProductCode>" &
                "<ProductDescription>" & System.Security.SecurityElement.Escape(DescricaoProduto) & "</ProductDescription>" &
                "<Quantity>" & Converter.COLOCAR_NO_FORMATO_AGT(Quantidade) & "</Quantity>" &
                "<UnitOfMeasure>" & System.Security.SecurityElement.Escape(UnidadeDaVenda) & "</UnitOfMeasure>" &
                "<UnitPrice>" & Converter.COLOCAR_NO_FORMATO_AGT(TotalSemDesconto) & "</UnitPrice>" & TaxBase0 &
                "<TaxPointDate>" & Data_da_VendaString0 & "</TaxPointDate>" & ListaDeReferenciasXML &
                "<Description>" & System.Security.SecurityElement.Escape(ProductDescription) & "</Description>" & LinhaDebitoCredito &
                "<Tax>" & "<TaxType>" & CodigoCategoriaImposto & "</TaxType>" &
                "<TaxCountryRegion>" & ImpostoDeste0 & "</TaxCountryRegion>" &
                "<TaxCode>" & CodigoDoImposto & "</TaxCode>" &
                "<TaxPercentage>" & Converter.COLOCAR_NO_FORMATO_AGT(TaxaImposto) & "</TaxPercentage>" & "</Tax>" & TaxExemption0 &
                "<SettlementAmount>" & Converter.COLOCAR_NO_FORMATO_AGT(DescontoComercial) & "</SettlementAmount>" & "</Line>"
            ListaDoProduto = ListaDoProduto & Item_Produto
        End While

        Finally
            conn.Close()
        End Try
        ' Assigning to the function name sets the return value, which is returned after the
        ' connection closes.
        CRIAR_ITENS_DE_UMA_VENDA_EM_XML = ListaDoProduto

    End Function

End Class
