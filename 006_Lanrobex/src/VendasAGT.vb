' Records sale and service documents in the tb100DocumentosSaft table and answers queries about
' them through OleDb. Each method opens its own connection from the string given to the
' constructor. ADICIONAR_VENDA24 first fetches the previous AssinaturaDigital and the next
' Numeracao for the same document type and series. It then builds the line XML from the detail
' tables, constructs a PreAssinatura, and inserts one row whose AssinaturaDigital is that object's
' Teto_Assinado, so each insert feeds the next document's lookup. ADICIONAR_VENDA23_PROFORMA24
' does the same preparation without inserting, and the other methods count, describe or update
' rows by client, user, document code or series.
Imports System.Data.OleDb
Imports Torvalor

Public Class VendasAGT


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

    Property Data_Envio As Date
    Property OrigemDoDocumento As String
    Property NumeroSequencia As Integer
    Property CodigoMoeda As String
    Property TaxaMoeda As Double
    Property ValorMoedaExtrangeira As Double

    ''' <summary>
    ''' Connection string used by every database method in this class. It is set only by the
    ''' constructor, and each method builds, opens and closes its own OleDbConnection with it rather
    ''' than keeping one open between calls.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Only stores the connection string; nothing is opened here, so an unusable string fails only
    ''' when a later method calls Open.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


#Region "AGT"
    ''' <summary>
    ''' Records a finished sale or service document. It reads the previous signature and next number
    ''' for the pair CodigoTipoDoc/Serie, builds the lines XML, computes a PreAssinatura and inserts
    ''' one row, then records DataHoraVenda as the date of the last document. The two lookups run
    ''' before the insert on separate connections, so numbering and chaining assume that no other
    ''' row for the same type and series is inserted in between.
    ''' </summary>
    Public Function ADICIONAR_VENDA24(ByVal Venda50 As FinalizacaoDeVenda) As PreAssinatura
        ' A second instance built on the same connection string reaches the private lookups; it
        ' shares nothing with Me beyond that string.
        Dim Actualizador = New VendasAGT(Me.String_de_conexao_local80)

        ' Previous document's AssinaturaDigital in the same type and series, taken from the row
        ' with the highest NumeroSequencialManualAGT. It is an empty string for the first document
        ' of a series.
        Dim Assinatura_anterior = Actualizador.BUSCAR_ASSINATURA_ANTERIOR(Venda50.CodigoTipoDoc, Venda50.Serie)
        ' Stored as EstadoDoDocumento of the new row, with Estado_Documento as its
        ' MotivoDaAlteracaoDoEstado.
        Dim Cami_confirmacao As String = "N"


        Dim Total_bruto_formatado As String
        Dim Total_bruto_sem_desconto_formatado As String
        Dim Total_desconto_tab10 As String
        Dim Total_imposto As String
        Dim Preassinatura As PreAssinatura
        Dim Itens_XML As String
        Dim Creditos_no_documento As String
        Dim Estado_Documento As String = "Estado Inicial"
        Dim Dados_do_relogio As String
        Dim Endereco_do_cliente_XML As New EnderecoAGT
        Dim Itens_da_venda As Object = ""
        ' Service documents take their lines from the service detail tables and goods sales from
        ' the product detail tables. Both builders return the concatenated Line elements as one
        ' string, empty when the sale has no detail rows.
        If Venda50.EhPrestacaoDeServico50 Then
            Itens_da_venda = CRIAR_ITENS_DE_UMA_PS_EM_XML0023(Venda50.EhProForma50, Venda50.CodigoVenda, Venda50.OrderReferencesXML50, Venda50.ReferencesXML50)
        Else
            Itens_da_venda = CRIAR_ITENS_DE_UMA_VENDA_EM_XML1(Venda50.EhProForma50, Venda50.CodigoVenda, Venda50.OrderReferencesXML50, Venda50.ReferencesXML50)
        End If
        ' Clock text for this moment, built from today's date and the current hour, minute and
        ' second. It is stored as both DataDaUltimaModificacaoAGT and DataDaAssinaturaDigital, and
        ' it is also handed to PreAssinatura.
        Dados_do_relogio = Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)

        ' Next Numeracao for this type and series: one above the current maximum, or 1 when the
        ' series has no row yet.
        Dim Nova_numeracao_do_numero_sequencial As Integer = Actualizador.BUSCAR_NOVA_NUMERACAO(Venda50.CodigoTipoDoc, Venda50.Serie)
        Dim Numero_venda_para_fatura_AGT As String
        Dim Numero_Sequencial As Integer

        Dim Dados_do_Produto_em_XML As String
        Dim Data_da_assinatura_digital As Date
        Dim Codigos_serie As String
        Dim Numero_venda_para_fatura As String
        Dim Nova_versao As String
        Dim TotalBrutoSemDescontoComercial As Double
        Dim TotalBrutoComDescontoComercial As Double
        Dim TotalDescontoComercial As Double
        Dim TotalIVA As Double
        Dim TotalBrutoComIVA As Double
        Dim TotalDebito As String
        Dim TotalCredito As String

        ' The document code is type, space, series, slash, number; for type FT, series A and next
        ' number 42 it is FT A/42. The same text is bound as CodigoDocumento and, after the later
        ' reassignment of Numero_venda_para_fatura_AGT, as CodigoDocumentoManualAGT.
        Numero_venda_para_fatura = Venda50.CodigoTipoDoc & " " & Venda50.Serie & "/" & Nova_numeracao_do_numero_sequencial
        ' This zero-numbered form is replaced by the full document code before any parameter is
        ' bound, so the stored value never ends in /0.
        Numero_venda_para_fatura_AGT = Venda50.CodigoTipoDoc & " " & Venda50.Serie & "/" & 0
        ' Key version written into the VersaoDaChave column, read from programador at the time of
        ' the insert.
        Nova_versao = programador.Versão_da_chave_privada

        ' Each total from the sale is passed through Converter.DEFINIR_PRECISAO_DECIMAL with 4.
        ' The resulting Doubles go to the numeric total columns, and the AGT-formatted strings
        ' below are built from the same values.
        TotalBrutoSemDescontoComercial = Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalBrutoSemDescontoComercial, 4)
        TotalBrutoComDescontoComercial = Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalBrutoComDescontoComercial, 4)
        TotalDescontoComercial = Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalDescontoComercial, 4)
        TotalIVA = Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalIVA, 4)
        TotalBrutoComIVA = Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalBrutoComIVA, 4)


        ' Formatted text for the PreAssinatura and for the GrossTotalNoHash and Estatico columns.
        ' Total_bruto_formatado comes from the total with IVA. Total_bruto_sem_desconto_formatado,
        ' despite its name, comes from the total with commercial discount and is stored as
        ' NetTotalEstatico.
        Total_bruto_formatado = Converter.COLOCAR_NO_FORMATO_AGT(TotalBrutoComIVA)
        Total_bruto_sem_desconto_formatado = Converter.COLOCAR_NO_FORMATO_AGT(TotalBrutoComDescontoComercial)
        Total_desconto_tab10 = Converter.COLOCAR_NO_FORMATO_AGT(TotalDescontoComercial)
        Total_imposto = Converter.COLOCAR_NO_FORMATO_AGT(TotalIVA)

        TotalDebito = Converter.COLOCAR_NO_FORMATO_AGT(Venda50.Debito)
        TotalCredito = Converter.COLOCAR_NO_FORMATO_AGT(Venda50.Credito)

        Creditos_no_documento = ""


        ' The AGT code and sequence now match CodigoDocumento and Numeracao.
        ' ESTE_DOCUMENTO_MANUAL_AINDA_NAO_EXISTE and the series-order checks therefore see the
        ' same number this insert assigns.
        Numero_venda_para_fatura_AGT = Numero_venda_para_fatura
        Numero_Sequencial = Nova_numeracao_do_numero_sequencial
        ' Sale date and time, written as DataHoraManual; the series-order queries compare
        ' documents by this column.
        Data_da_assinatura_digital = Venda50.DataHoraVenda

        ' The PreAssinatura receives, in this order: document code, sale date, clock text,
        ' IVA-inclusive formatted total, previous signature and Venda50.Dalbenia_NsabiYeto50.
        Preassinatura = New PreAssinatura(Numero_venda_para_fatura, Venda50.DataVenda, Dados_do_relogio, Total_bruto_formatado,
                                           Assinatura_anterior, Venda50.Dalbenia_NsabiYeto50)
        ' From here Assinatura_anterior holds Teto_Assinado, and that is the value the
        ' AssinaturaDigital parameter binds. The next document in this type and series reads it
        ' back as its previous signature.
        Assinatura_anterior = Preassinatura.Teto_Assinado

        ' Written as OrigemDoDocumento, so every row inserted by this method carries P.
        Codigos_serie = "P"

        Dim Conexao As New OleDbConnection
        Dim COmando_SQL As New OleDbCommand
        Dim Comando As String
        Dim Cabecalho_sql As String
        Dim Estado_inicial As String
        Dim Cabecalho_tab2 As String
        Dim Dados_cliente As String
        Dim Cabecalho_tabelas As String
        Dim Origem_e_numseq As String
        Dim Campos As String

        ' The connection is opened before the parameters are built and is closed in the Finally
        ' around the insert.
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()

        ' Column names are split across several strings whose names do not describe their
        ' contents; only the concatenated order matters. The final list has 43 columns, running
        ' from Numeracao to UsuarioMesmo.
        Cabecalho_tab2 = "Numeracao, CodigoDocumento, CodigoTipoDocumento, CodigoCAE, DataRegistoDiario,"

        Estado_inicial = "DataHoraDaVenda, EstadoDoDocumento,DataDaUltimaModificacaoAGT, MotivoDaAlteracaoDoEstado,"
        Dados_cliente = "UsernameUltimoModificador, UsernameEmissorDaFactura, AssinaturaDigital, VersaoDaChave, "
        Origem_e_numseq = "DataDaAssinaturaDigital, CodigoCliente, EnderecoDeCaragaXML, EnderecoDeDescargaXML,"
        Itens_XML = "ListaDeprodutosXML, ValorTotalSemDesconto, ValorTotalDoDesconto,"
        Cabecalho_tabelas = "ValorTotalDoImposto, ValorDebito, ValorCredito, AnoFiscal, PeriodoTributario, CodigoSerie,"
        Dados_do_Produto_em_XML = "DataEnvioDaMercadoria, FormasDePagamento, OrigemDoDocumento, CodigoDocumentoManualAGT, NumeroSequencialManualAGT, DataHoraManual, CodigoSerieManual, MoedaXML, AcordosXML, OrderReferencesAGT, ReferencesAGT,"
        Campos = "GrossTotalNoHash, NetTotalEstatico, ImpostoEstatico, DescontoEstatico, UsuarioModificadorMesmo, UsuarioMesmo"
        ' This column order must match the order in which parameters are added below, because
        ' OleDb binds each ? by position and ignores the @ names.
        Cabecalho_sql = Cabecalho_tab2 & Estado_inicial & Dados_cliente & Origem_e_numseq & Itens_XML & Cabecalho_tabelas & Dados_do_Produto_em_XML & Campos

        Dim Cabecalho_da_pagina2 As String
        ' Placeholder strings are grouped to follow the parameter additions, not the column
        ' strings; this group has four markers while the first column string names five columns.
        ' Their sum, 4+5+4+4+2+6+3+4+5+6, is 43, which equals the column count.
        Cabecalho_da_pagina2 = "?, ?, ?, ?,"
        ' Numeracao is bound as an Integer, and so are AnoFiscal, PeriodoTributario and
        ' NumeroSequencialManualAGT. Every other value goes through TEXTO_SQL and reaches the
        ' database as a string.
        COmando_SQL.Parameters.AddWithValue("@Numeracao", Nova_numeracao_do_numero_sequencial)
        COmando_SQL.Parameters.AddWithValue("@CodigoDocumento", TEXTO_SQL(Numero_venda_para_fatura))
        COmando_SQL.Parameters.AddWithValue("@CodigoTipoDocumento", TEXTO_SQL(Venda50.CodigoTipoDoc))
        COmando_SQL.Parameters.AddWithValue("@CodigoCAE", TEXTO_SQL(Venda50.CaeAGT))
        Dim Cabecalho_da_pagina4 As String
        Cabecalho_da_pagina4 = "?, ?, ?, ?, ?,"
        ' TEXTO_SQL converts Dates and Doubles with CStr, so their text follows the current
        ' culture's date and decimal formats. For example, 1234.5 becomes 1234,5 under a culture
        ' whose decimal separator is a comma.
        COmando_SQL.Parameters.AddWithValue("@DataRegistoDiario", TEXTO_SQL(Venda50.DataVenda))
        COmando_SQL.Parameters.AddWithValue("@DataHoraDaVenda", TEXTO_SQL(Venda50.DataHoraVenda))
        ' A new row starts with state N and reason Estado Inicial. ANULAR_VENDA_NO_SAFT later
        ' overwrites these two, together with the modification time and the user.
        COmando_SQL.Parameters.AddWithValue("@EstadoDoDocumento", TEXTO_SQL(Cami_confirmacao))
        COmando_SQL.Parameters.AddWithValue("@DataDaUltimaModificacaoAGT", TEXTO_SQL(Dados_do_relogio))
        COmando_SQL.Parameters.AddWithValue("@MotivoDaAlteracaoDoEstado", TEXTO_SQL(Estado_Documento))
        Dim Cabecalho_da_pagina5 As String
        Cabecalho_da_pagina5 = "?, ?, ?, ?,"
        ' The same Username fills the issuer and last-modifier columns here, and again
        ' UsuarioModificadorMesmo and UsuarioMesmo at the end. ESTE_USUARIO_NAO_TEM_VENDA_NO_SAFT
        ' searches the last of these.
        COmando_SQL.Parameters.AddWithValue("@UsernameUltimoModificador", TEXTO_SQL(Venda50.Username))
        COmando_SQL.Parameters.AddWithValue("@UsernameEmissorDaFactura", TEXTO_SQL(Venda50.Username))
        COmando_SQL.Parameters.AddWithValue("@AssinaturaDigital", TEXTO_SQL(Assinatura_anterior))
        COmando_SQL.Parameters.AddWithValue("@VersaoDaChave", TEXTO_SQL(Nova_versao))
        Dim Cabecalho_da_pagina6 As String
        Cabecalho_da_pagina6 = "?, ?, ?, ?,"
        COmando_SQL.Parameters.AddWithValue("@DataDaAssinaturaDigital", TEXTO_SQL(Dados_do_relogio))
        COmando_SQL.Parameters.AddWithValue("@CodigoCliente", TEXTO_SQL(Venda50.CodigoCliente))
        COmando_SQL.Parameters.AddWithValue("@EnderecoDeCaragaXML", TEXTO_SQL(Venda50.EnderecoCargaXML))
        COmando_SQL.Parameters.AddWithValue("@EnderecoDeDescargaXML", TEXTO_SQL(Venda50.EnderecoDescargaXML))
        Dim Cabecalho_da_pagina7 As String
        Dim Cabecalho_da_pagina8 As String
        Dim Cabecalho_da_pagina9 As String
        Dim Cabecalho_da_pagina10 As String
        Dim Total_real_da_fatura2 As String
        Dim Codigo_da_Serie5 As String

        Cabecalho_da_pagina7 = "?, ?,"
        ' The lines XML from the detail builder, converted to text. ValorTotalSemDesconto receives
        ' the total before commercial discount.
        COmando_SQL.Parameters.AddWithValue("@ListaDeprodutosXML", TEXTO_SQL(Itens_da_venda))
        COmando_SQL.Parameters.AddWithValue("@ValorTotalSemDesconto", TEXTO_SQL(TotalBrutoSemDescontoComercial))

        Cabecalho_da_pagina8 = "?, ?, ?, ?, ?, ?,"
        COmando_SQL.Parameters.AddWithValue("@ValorTotalDoDesconto", TEXTO_SQL(TotalDescontoComercial))
        COmando_SQL.Parameters.AddWithValue("@ValorTotalDoImposto", TEXTO_SQL(TotalIVA))
        COmando_SQL.Parameters.AddWithValue("@ValorDebito", TEXTO_SQL(Venda50.Debito))
        COmando_SQL.Parameters.AddWithValue("@ValorCredito", TEXTO_SQL(Venda50.Credito))
        ' AnoFiscal and PeriodoTributario are the year and month of DataVenda, so a sale in month
        ' 7 gets PeriodoTributario 7.
        COmando_SQL.Parameters.AddWithValue("@AnoFiscal", Venda50.DataVenda.Year)
        COmando_SQL.Parameters.AddWithValue("@PeriodoTributario", Venda50.DataVenda.Month)
        Codigo_da_Serie5 = "?, ?, ?,"
        ' Serie is written twice. CodigoSerie serves the numbering and signature lookups, and
        ' CodigoSerieManual serves the series-order checks.
        COmando_SQL.Parameters.AddWithValue("@CodigoSerie", TEXTO_SQL(Venda50.Serie))
        COmando_SQL.Parameters.AddWithValue("@DataEnvioDaMercadoria", TEXTO_SQL(Venda50.DataDataEntrega))
        COmando_SQL.Parameters.AddWithValue("@FormasDePagamento", TEXTO_SQL(Venda50.FormasDePagamentoAgtXML))
        Cabecalho_da_pagina9 = "?, ?, ?, ?,"
        COmando_SQL.Parameters.AddWithValue("@OrigemDoDocumento", TEXTO_SQL(Codigos_serie))
        COmando_SQL.Parameters.AddWithValue("@CodigoDocumentoManualAGT", TEXTO_SQL(Numero_venda_para_fatura_AGT))
        COmando_SQL.Parameters.AddWithValue("@NumeroSequencialManualAGT", Numero_Sequencial)
        COmando_SQL.Parameters.AddWithValue("@DataHoraManual", TEXTO_SQL(Data_da_assinatura_digital))
        Cabecalho_da_pagina10 = "?, ?, ?, ?, ?,"
        COmando_SQL.Parameters.AddWithValue("@CodigoSerieManual", TEXTO_SQL(Venda50.Serie))
        COmando_SQL.Parameters.AddWithValue("@MoedaXML", TEXTO_SQL(Venda50.MoedaXML))
        COmando_SQL.Parameters.AddWithValue("@AcordosXML", TEXTO_SQL(Venda50.AcordosXML))
        COmando_SQL.Parameters.AddWithValue("@OrderReferencesAGT", TEXTO_SQL(Venda50.OrderReferencesXML50))
        COmando_SQL.Parameters.AddWithValue("@ReferencesAGT", TEXTO_SQL(Venda50.ReferencesXML50))
        Total_real_da_fatura2 = "?, ?, ?, ?, ?, ?"
        COmando_SQL.Parameters.AddWithValue("@GrossTotalNoHash", TEXTO_SQL(Total_bruto_formatado))
        COmando_SQL.Parameters.AddWithValue("@NetTotalEstatico", TEXTO_SQL(Total_bruto_sem_desconto_formatado))
        COmando_SQL.Parameters.AddWithValue("@ImpostoEstatico", TEXTO_SQL(Total_imposto))
        COmando_SQL.Parameters.AddWithValue("@DescontoEstatico", TEXTO_SQL(Total_desconto_tab10))
        COmando_SQL.Parameters.AddWithValue("@UsuarioModificadorMesmo", TEXTO_SQL(Venda50.Username))
        COmando_SQL.Parameters.AddWithValue("@UsuarioMesmo", TEXTO_SQL(Venda50.Username))

        ' Joins the placeholder groups into the 43-marker VALUES list. Adding a column means
        ' adding one name, one ? and one parameter at the same position in each sequence.
        Cabecalho_da_pagina2 = Cabecalho_da_pagina2 & Cabecalho_da_pagina4 & Cabecalho_da_pagina5 & Cabecalho_da_pagina6 & Cabecalho_da_pagina7 & Cabecalho_da_pagina8 & Codigo_da_Serie5 & Cabecalho_da_pagina9 & Cabecalho_da_pagina10 & Total_real_da_fatura2

        Comando = "INSERT INTO tb100DocumentosSaft (" & Cabecalho_sql & ") VALUES (" & Cabecalho_da_pagina2 & ")"

        COmando_SQL.CommandText = Comando
        COmando_SQL.CommandType = CommandType.Text
        COmando_SQL.Connection = Conexao

        Dim resposta_da_rede As OleDbDataReader

        ' ExecuteReader sends the INSERT, and the Finally closes the connection whether or not it
        ' succeeds. A failure propagates out of the method, so the last-document date below is
        ' updated only after a successful insert.
        Try
            resposta_da_rede = COmando_SQL.ExecuteReader
        Finally
            Conexao.Close()
        End Try

        ' The last-document date is kept in two places, in the database through ClasseGeralAGT and
        ' in the shared MODULOSAFT field. Both receive the sale's DataHoraVenda.
        ClasseGeralAGT.ACTUALIZAR_DATA_DO_ULTIMO_DOCUMENTO(Me.String_de_conexao_local80, Venda50.DataHoraVenda)
        MODULOSAFT.Data_do_Ultimo_documento = Venda50.DataHoraVenda
        ' Callers receive the PreAssinatura whose Teto_Assinado was stored in the new row.
        Return Preassinatura
    End Function

    ''' <summary>
    ''' Prepares the same number, lines XML and PreAssinatura as ADICIONAR_VENDA24, but writes no
    ''' row and leaves the last-document date alone. Since nothing is inserted, MAX(Numeracao) and
    ''' the latest signature do not move. Repeated calls for one type and series therefore produce
    ''' the same document code and start from the same previous signature.
    ''' </summary>
    Public Function ADICIONAR_VENDA23_PROFORMA24(ByVal Venda50 As FinalizacaoDeVenda) As PreAssinatura
        Dim Actualizador = New VendasAGT(Me.String_de_conexao_local80)

        Dim Assinatura_anterior = Actualizador.BUSCAR_ASSINATURA_ANTERIOR(Venda50.CodigoTipoDoc, Venda50.Serie)
        Dim Cami_confirmacao As String = "N"

        Dim Total_desconto_tab10 As String
        Dim Total_imposto As String
        Dim Preassinatura As PreAssinatura
        Dim Itens_da_venda As Object = ""
        Dim Estado_Documento As String = "Estado Inicial"
        Dim Dados_do_relogio As String
        Dim Endereco_do_cliente_XML As New EnderecoAGT
        ' Same choice of detail source as ADICIONAR_VENDA24; inside each builder, the pro-forma
        ' flag selects the PROF detail table.
        If Venda50.EhPrestacaoDeServico50 Then
            Itens_da_venda = CRIAR_ITENS_DE_UMA_PS_EM_XML0023(Venda50.EhProForma50, Venda50.CodigoVenda, Venda50.OrderReferencesXML50, Venda50.ReferencesXML50)
        Else
            Itens_da_venda = CRIAR_ITENS_DE_UMA_VENDA_EM_XML1(Venda50.EhProForma50, Venda50.CodigoVenda, Venda50.OrderReferencesXML50, Venda50.ReferencesXML50)
        End If
        Dados_do_relogio = Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)

        Dim Nova_numeracao_do_numero_sequencial As Integer = Actualizador.BUSCAR_NOVA_NUMERACAO(Venda50.CodigoTipoDoc, Venda50.Serie)
        Dim Numero_venda_para_fatura_completo As String
        Dim Numero_Sequencial As Integer

        Dim Total_bruto_formatado As String
        Dim Motivo_para_manual As String
        Dim Data_da_assinatura_digital As Date
        Dim Numero_venda_para_fatura As String
        Dim Nova_versao As String
        Dim TotalBrutoSemDescontoComercial As Double
        Dim TotalBrutoComDescontoComercial As Double
        Dim TotalDescontoComercial As Double
        Dim TotalIVA As Double
        Dim TotalBrutoComIVA As Double
        Dim TotalDebito As String
        Dim TotalCredito As String
        Dim Total_bruto_sem_desconto_formatado As String

        ' For type PP, series B and next number 7 this gives PP B/7, and both code variables hold
        ' the same text.
        Numero_venda_para_fatura = Venda50.CodigoTipoDoc & " " & Venda50.Serie & "/" & Nova_numeracao_do_numero_sequencial
        Numero_venda_para_fatura_completo = Venda50.CodigoTipoDoc & " " & Venda50.Serie & "/" & Nova_numeracao_do_numero_sequencial
        Nova_versao = programador.Versão_da_chave_privada

        TotalBrutoSemDescontoComercial = Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalBrutoSemDescontoComercial, 4)
        TotalBrutoComDescontoComercial = Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalBrutoComDescontoComercial, 4)
        TotalDescontoComercial = Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalDescontoComercial, 4)
        TotalIVA = Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalIVA, 4)
        TotalBrutoComIVA = Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalBrutoComIVA, 4)


        Total_bruto_formatado = Converter.COLOCAR_NO_FORMATO_AGT(TotalBrutoComIVA)
        Total_bruto_sem_desconto_formatado = Converter.COLOCAR_NO_FORMATO_AGT(TotalBrutoComDescontoComercial)
        Total_desconto_tab10 = Converter.COLOCAR_NO_FORMATO_AGT(TotalDescontoComercial)
        Total_imposto = Converter.COLOCAR_NO_FORMATO_AGT(TotalIVA)

        TotalDebito = Converter.COLOCAR_NO_FORMATO_AGT(Venda50.Debito)
        TotalCredito = Converter.COLOCAR_NO_FORMATO_AGT(Venda50.Credito)

        Motivo_para_manual = ""


        Numero_venda_para_fatura_completo = Numero_venda_para_fatura
        Numero_Sequencial = Nova_numeracao_do_numero_sequencial
        Data_da_assinatura_digital = Venda50.DataHoraVenda

        ' Same six inputs, in the same order, as the PreAssinatura in ADICIONAR_VENDA24; it is
        ' returned without any row having been written.
        Preassinatura = New PreAssinatura(Numero_venda_para_fatura, Venda50.DataVenda, Dados_do_relogio, Total_bruto_formatado,
                                           Assinatura_anterior, Venda50.Dalbenia_NsabiYeto50)
        Assinatura_anterior = Preassinatura.Teto_Assinado

        Return Preassinatura
    End Function

    ''' <summary>
    ''' Returns one above the largest Numeracao for the type and series, so rows numbered 1 to 41
    ''' give 42. With no matching row, MAX yields NULL, GetInt32 throws, the catch sets 0, and the
    ''' result is 1.
    ''' </summary>
    Private Function BUSCAR_NOVA_NUMERACAO(ByVal Codigo_Tipo_Doc50 As String, Codigo_da_Serie50 As String) As Integer
        Dim Conexao As New OleDbConnection
        Dim COmando_SQL As New OleDbCommand
        Dim Comando As String
        Dim Condicao As String
        Dim Resposta_da_rede As OleDbDataReader
        Dim Numeracao As Integer

        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()

        ' Both values are bound by position, type first and series second, matching the order of
        ' the ? markers.
        Condicao = " WHERE CodigoTipoDocumento = ? and CodigoSerie = ?"
        COmando_SQL.Parameters.AddWithValue("@CodigoTipoDocumento", TEXTO_SQL(Codigo_Tipo_Doc50))
        COmando_SQL.Parameters.AddWithValue("@CodigoSerie", TEXTO_SQL(Codigo_da_Serie50))

        Comando = "SELECT MAX(Numeracao) FROM tb100DocumentosSaft" & Condicao & ""

        COmando_SQL.CommandText = Comando
        COmando_SQL.CommandType = CommandType.Text
        COmando_SQL.Connection = Conexao

        Resposta_da_rede = COmando_SQL.ExecuteReader
        ' An aggregate query returns exactly one row, so Read always has a row here; the
        ' empty-series case arrives as NULL and is handled by the catch.
        Resposta_da_rede.Read()

        'Eu vou buscar os dados de uma coluna
        Try
            Numeracao = Resposta_da_rede.GetInt32(0)
        Catch ex As Exception
            Numeracao = 0
        End Try
        Conexao.Close()
        Return Numeracao + 1

    End Function

    ''' <summary>
    ''' Returns True when no row in tb100DocumentosSaft has this CodigoClient. A count of 0 gives
    ''' True, and any positive count gives False.
    ''' </summary>
    Public Function ESTE_CLIENTE_NAO_TEM_VENDA_NO_SAFT(ByVal Codigo_Cliente50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim COmando_SQL As New OleDbCommand
        Dim Comando As String
        Dim Condicao As String
        Dim Resposta_da_rede As OleDbDataReader
        Dim Valido As Integer
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()

        Condicao = " WHERE CodigoCliente = ?"
        COmando_SQL.Parameters.AddWithValue("@CodigoCliente", TEXTO_SQL(Codigo_Cliente50))

        Comando = "SELECT COUNT(CodigoCliente) FROM tb100DocumentosSaft" & Condicao & ""

        COmando_SQL.CommandText = Comando
        COmando_SQL.CommandType = CommandType.Text
        COmando_SQL.Connection = Conexao

        Resposta_da_rede = COmando_SQL.ExecuteReader
        Resposta_da_rede.Read()

        'Eu vou buscar os dados de uma coluna

        Valido = Resposta_da_rede(0)

        Conexao.Close()

        If Valido < 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns True when no row has UsuarioMesmo equal to the username. It counts non-null
    ''' CodigoCliente values among those rows, because COUNT of a column skips NULLs.
    ''' </summary>
    Public Function ESTE_USUARIO_NAO_TEM_VENDA_NO_SAFT(ByVal Username50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim COmando_SQL As New OleDbCommand
        Dim Comando As String
        Dim Condicao As String
        Dim Resposta_da_rede As OleDbDataReader
        Dim Valido As Integer
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()

        Condicao = " WHERE UsuarioMesmo = ?"
        COmando_SQL.Parameters.AddWithValue("@UsuarioMesmo", TEXTO_SQL(Username50))

        Comando = "SELECT COUNT(CodigoCliente) FROM tb100DocumentosSaft" & Condicao & ""

        COmando_SQL.CommandText = Comando
        COmando_SQL.CommandType = CommandType.Text
        COmando_SQL.Connection = Conexao

        Resposta_da_rede = COmando_SQL.ExecuteReader
        Resposta_da_rede.Read()

        'Eu vou buscar os dados de uma coluna

        Valido = Resposta_da_rede(0)

        Conexao.Close()

        If Valido < 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns True when no row carries this CodigoDocumentoManualAGT. ADICIONAR_VENDA24 writes the
    ''' full code, such as FT A/42, into that column, so passing such a code tells whether that
    ''' document was already recorded.
    ''' </summary>
    Public Function ESTE_DOCUMENTO_MANUAL_AINDA_NAO_EXISTE(ByVal CodigoDocumentoManualAGT50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim COmando_SQL As New OleDbCommand
        Dim Comando As String
        Dim Condicao As String
        Dim Resposta_da_rede As OleDbDataReader
        Dim Valido As Integer
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()

        Condicao = " WHERE CodigoDocumentoManualAGT = ?"
        COmando_SQL.Parameters.AddWithValue("@CodigoDocumentoManualAGT", TEXTO_SQL(CodigoDocumentoManualAGT50))

        Comando = "SELECT COUNT(CodigoDocumentoManualAGT) FROM tb100DocumentosSaft" & Condicao & ""

        COmando_SQL.CommandText = Comando
        COmando_SQL.CommandType = CommandType.Text
        COmando_SQL.Connection = Conexao

        Resposta_da_rede = COmando_SQL.ExecuteReader
        Resposta_da_rede.Read()

        'Eu vou buscar os dados de uma coluna

        Valido = Resposta_da_rede(0)

        Conexao.Close()

        If Valido < 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Describes, as a Portuguese sentence with its number and date, one document of the series
    ''' whose NumeroSequencialManualAGT is below NumSequencial50 but whose DataHoraManual is on or
    ''' after Data50. Only the first row returned is read, and there is no ORDER BY. The method
    ''' needs at least one such row, and EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie returns
    ''' True exactly when one exists.
    ''' </summary>
    Public Function BUSCAR_DOCUMENTO_MENOR_COM_DATA_MAIOR_QUE_ESTA(ByVal Data50 As Date, ByVal Serie50 As String,
    ByVal NumSequencial50 As Integer) As String
        Dim Conexao As New OleDbConnection
        Dim COmando_SQL As New OleDbCommand
        Dim Comando As String
        Dim Condicao As String
        Dim Resposta_da_rede As OleDbDataReader
        Dim CondicaoA As String
        Dim CondicaoB As String

        Dim Data_do_documento As Date
        Dim Campos_a_pesquisar As String
        Dim Documento_encontrado As String
        Dim Numero_da_fatura As String
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()

        ' The number and the date are written into the SQL text. Data50 becomes text through VB's
        ' Date-to-String conversion under the current culture and is parsed back by CDATE in the
        ' query, just as the stored DataHoraManual is. Only the series is bound, which works
        ' because it is the only ? in the statement.
        CondicaoA = " WHERE NumeroSequencialManualAGT < " & NumSequencial50 & " and CDATE(DataHoraManual) >= CDATE('" & Data50 & "')"
        CondicaoB = " and CodigoSerieManual = ?"
        COmando_SQL.Parameters.AddWithValue("@CodigoSerieManual", TEXTO_SQL(Serie50))
        Condicao = CondicaoA & CondicaoB

        Campos_a_pesquisar = "NumeroSequencialManualAGT, DataHoraManual"
        Comando = "SELECT " & Campos_a_pesquisar & " FROM tb100DocumentosSaft" & Condicao & ""

        COmando_SQL.CommandText = Comando
        COmando_SQL.CommandType = CommandType.Text
        COmando_SQL.Connection = Conexao

        Resposta_da_rede = COmando_SQL.ExecuteReader
        Resposta_da_rede.Read()

        'Eu vou buscar os dados de uma coluna

        Numero_da_fatura = Resposta_da_rede(0)
        ' Assigning column 1 to a Date requires the stored DataHoraManual value to convert to a
        ' date.
        Data_do_documento = Resposta_da_rede(1)

        ' For document number 3 the text reads O Documento nº 3 tem a data, followed by the date
        ' as ToString formats it in the current culture.
        Documento_encontrado = "O Documento nº " & Numero_da_fatura & " tem a data " & Data_do_documento.ToString() & ""

        Conexao.Close()

        Return Documento_encontrado


    End Function
    ''' <summary>
    ''' Returns True when the series has at least one earlier-numbered document dated on or after
    ''' Data50. For example, with NumSequencial50 10 and a row numbered 8 dated later than Data50,
    ''' the count is 1 and the result is True. It uses the same WHERE clause as
    ''' BUSCAR_DOCUMENTO_MENOR_COM_DATA_MAIOR_QUE_ESTA.
    ''' </summary>
    Public Function EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie(ByVal Data50 As Date, ByVal Serie50 As String,
                                                                      ByVal NumSequencial50 As Integer) As Boolean
        Dim Conexao As New OleDbConnection
        Dim COmando_SQL As New OleDbCommand
        Dim Comando As String
        Dim Condicao As String
        Dim Resposta_da_rede As OleDbDataReader
        Dim CondicaoA As String
        Dim CondicaoB As String

        Dim Valido As Integer
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()

        ' CDATE is applied to both sides, so rows are compared as dates rather than as stored
        ' text.
        CondicaoA = " WHERE NumeroSequencialManualAGT < " & NumSequencial50 & " and CDATE(DataHoraManual) >= CDATE('" & Data50 & "')"
        CondicaoB = " and CodigoSerieManual = ?"
        COmando_SQL.Parameters.AddWithValue("@CodigoSerieManual", TEXTO_SQL(Serie50))
        Condicao = CondicaoA & CondicaoB

        Comando = "SELECT COUNT(CodigoDocumentoManualAGT) FROM tb100DocumentosSaft" & Condicao & ""

        COmando_SQL.CommandText = Comando
        COmando_SQL.CommandType = CommandType.Text
        COmando_SQL.Connection = Conexao

        Resposta_da_rede = COmando_SQL.ExecuteReader
        Resposta_da_rede.Read()

        'Eu vou buscar os dados de uma coluna

        Valido = Resposta_da_rede(0)

        Conexao.Close()

        If Valido > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets a document's state, reason, modification time and last modifier, matching rows by
    ''' CodigoDocumento. It returns True only when exactly one row changed. A missing code (0 rows)
    ''' gives False, and so does a code shared by several rows, although in that case all of them
    ''' have still been updated.
    ''' </summary>
    Public Function ANULAR_VENDA_NO_SAFT(ByVal IdDocAGT50 As String, ByVal Novo_Estado50 As String,
                               ByVal Motivo50 As String, ByVal Username50 As String) As Boolean
        Dim Data_da_ultima_modificacao_AGT As String
        Dim Actualizador As String
        Dim Condicao As String
        Dim Codigo_SQL As String

        Dim Agora As Date = Now
        ' The modification time uses the same SAFT clock format as ADICIONAR_VENDA24, taken from
        ' one Now value so that the date and time parts agree.
        Data_da_ultima_modificacao_AGT = Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Agora.Date, Agora.Hour, Agora.Minute, Agora.Second)

        Dim Conexao As New OleDbConnection
        Dim Comando_a_executar As New OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Dim EstadoDoDocumento As String
        Dim DataDaUltimaModificaoAGT As String
        Dim MotivoDaAlteracaoDoEstado As String


        EstadoDoDocumento = "EstadoDoDocumento = ?,"
        Comando_a_executar.Parameters.AddWithValue("@EstadoDoDocumento", TEXTO_SQL(Novo_Estado50))
        ' The time text goes into the SQL as a quoted literal, not a parameter, so there are only
        ' four ? markers. The parameters must stay in the order state, reason, user, document
        ' code.
        DataDaUltimaModificaoAGT = "DataDaUltimaModificacaoAGT = '" & Data_da_ultima_modificacao_AGT & "',"
        MotivoDaAlteracaoDoEstado = "MotivoDaAlteracaoDoEstado = ?, UsernameUltimoModificador = ?"
        Comando_a_executar.Parameters.AddWithValue("@MotivoDaAlteracaoDoEstado", TEXTO_SQL(Motivo50))
        Comando_a_executar.Parameters.AddWithValue("@UsernameUltimoModificador", TEXTO_SQL(Username50))
        Actualizador = EstadoDoDocumento & DataDaUltimaModificaoAGT & MotivoDaAlteracaoDoEstado
        Condicao = "UPDATE tb100DocumentosSaft SET " & Actualizador & " WHERE CodigoDocumento = ?"
        Comando_a_executar.Parameters.AddWithValue("@CodigoDocumento", TEXTO_SQL(IdDocAGT50))
        Codigo_SQL = Condicao

        Comando_a_executar.CommandText = Codigo_SQL
        Comando_a_executar.CommandType = CommandType.Text
        Comando_a_executar.Connection = Conexao

        Dim Resposta_da_rede As OleDbDataReader
        Dim Numero_de_linhas_afectadas As Integer
        Resposta_da_rede = Comando_a_executar.ExecuteReader
        ' The reader's RecordsAffected gives the number of rows the UPDATE changed.
        Numero_de_linhas_afectadas = Resposta_da_rede.RecordsAffected
        Conexao.Close()

        If Numero_de_linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function
    Public Function ANULAR_PROFORMA_NO_SAFT(ByVal IdDocAGT50 As String, ByVal Novo_Estado50 As String,
                              ByVal Motivo50 As String, ByVal Username50 As String) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Reads AssinaturaDigital of the latest document in the type and series, taking the first row
    ''' after sorting by NumeroSequencialManualAGT descending. If there is no row, or the signature
    ''' is NULL and cannot become a String, the access throws and the catch returns an empty string.
    ''' A new series therefore starts its chain from empty text.
    ''' </summary>
    Private Function BUSCAR_ASSINATURA_ANTERIOR(ByVal Codigo_Tipo_Doc50 As String, Codigo_da_Serie50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim COmando_SQL As New OleDbCommand
        Dim Comando As String
        Dim Condicao As String
        Dim Resposta_da_rede As OleDbDataReader
        Dim Assinatura_anterior As String

        ' Rows are filtered on CodigoTipoDocumento and CodigoSerie but sorted on
        ' NumeroSequencialManualAGT. ADICIONAR_VENDA24 fills both the filter and sort columns from
        ' the same series and number, which keeps this lookup in step with BUSCAR_NOVA_NUMERACAO.
        Dim Ordem As String = " ORDER BY NumeroSequencialManualAGT DESC"
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()

        Condicao = " WHERE CodigoTipoDocumento = ? and CodigoSerie = ?"
        COmando_SQL.Parameters.AddWithValue("@CodigoTipoDocumento", TEXTO_SQL(Codigo_Tipo_Doc50))
        COmando_SQL.Parameters.AddWithValue("@CodigoSerie", TEXTO_SQL(Codigo_da_Serie50))

        Comando = "SELECT AssinaturaDigital FROM tb100DocumentosSaft" & Condicao & "" & Ordem & ""

        COmando_SQL.CommandText = Comando
        COmando_SQL.CommandType = CommandType.Text
        COmando_SQL.Connection = Conexao

        Resposta_da_rede = COmando_SQL.ExecuteReader
        Resposta_da_rede.Read()

        'Eu vou buscar os dados de uma coluna
        Try
            Assinatura_anterior = Resposta_da_rede(0)
        Catch ex As Exception
            Assinatura_anterior = ""
        End Try
        Conexao.Close()
        Return Assinatura_anterior

    End Function
    ''' <summary>
    ''' Returns DataRegistoDiario of the most recent row in the whole table, regardless of type and
    ''' series. On an empty table the read throws, and the catch returns today's date.
    ''' </summary>
    Public Function BUSCAR_DATA_DO_ULTIMO_DOCUMENTO() As Date
        Dim Conexao As New OleDbConnection
        Dim COmando_SQL As New OleDbCommand
        Dim Comando As String
        Dim Condicao As String
        Dim Resposta_da_rede As OleDbDataReader
        Dim Data_do_ultimo_documento As Date

        Dim Ordem As String = " ORDER BY DataRegistoDiario DESC"
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()

        ' The subquery keeps only rows equal to the maximum, so every returned row has the same
        ' value, and the ORDER BY does not change which value is read.
        Condicao = " WHERE DataRegistoDiario = (SELECT MAX(DataRegistoDiario) FROM tb100DocumentosSaft)"

        Comando = "SELECT DataRegistoDiario FROM tb100DocumentosSaft" & Condicao & "" & Ordem & ""

        COmando_SQL.CommandText = Comando
        COmando_SQL.CommandType = CommandType.Text
        COmando_SQL.Connection = Conexao

        Resposta_da_rede = COmando_SQL.ExecuteReader
        Resposta_da_rede.Read()

        'Eu vou buscar os dados de uma coluna
        Try
            Data_do_ultimo_documento = Resposta_da_rede(0)
        Catch ex As Exception
            Data_do_ultimo_documento = Now.Date
        End Try
        Conexao.Close()
        Return Data_do_ultimo_documento
    End Function
    ''' <summary>
    ''' Replaces EnderecoDeDescargaXML for the document with this CodigoDocumento, binding the
    ''' address first and the code second to match the ? order. It returns True only when exactly
    ''' one row changed.
    ''' </summary>
    Public Function ACTUALIZAR_UM_ENDERECO_DE_DESCARGAXML(ByVal IdVendaAGT50 As String, ByVal Endereco_do_Cliente0 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Codigo_SQL As String
        Dim Actualizador As String
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Codigo_SQL = "EnderecoDeDescargaXML = ?"
        Comando.Parameters.AddWithValue("@EnderecoDeDescargaXML", TEXTO_SQL(Endereco_do_Cliente0))
        Actualizador = "UPDATE tb100DocumentosSaft SET " & Codigo_SQL & " WHERE CodigoDocumento = ?"
        Comando.Parameters.AddWithValue("@CodigoDocumento", TEXTO_SQL(IdVendaAGT50))

        Comando.CommandText = Actualizador
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao

        Dim Resposta_da_rede As OleDbDataReader
        Dim Numero_de_linhas_afectadas As Integer
        Resposta_da_rede = Comando.ExecuteReader
        Numero_de_linhas_afectadas = Resposta_da_rede.RecordsAffected
        Conexao.Close()
        If Numero_de_linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Same UPDATE as ANULAR_VENDA_NO_SAFT, but without setting UsernameUltimoModificador. State
    ''' and reason are bound, the time is a literal, and True means exactly one row matched
    ''' CodigoDocumento.
    ''' </summary>
    Public Function ACTUALIZAR_ESTADOxxxxxxxx(ByVal Codigo_Documento50 As String, ByVal Novo_Estado50 As String,
                                            ByVal Motivo50 As String, ByVal Codigo_do_Cliente50 As String, ByVal Endereco_do_cliente50 As String,
                                            ByVal Codigo_do_Pais_do_Cliente50 As String, ByVal Cidade_do_Cliente50 As String) As Boolean
        Dim Data_da_ultima_modificacao_AGT As String
        Dim Estado_do_documento As String
        Dim DataDaUltimaModificaoAGT As String
        Dim Motivo_da_alteracao_do_estado As String
        Dim Actualizador_Estado As String
        Dim Codigo_SQL As String


        Data_da_ultima_modificacao_AGT = Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)

        Dim Conexao As New OleDbConnection
        Dim Comando_a_executar As New OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()

        Estado_do_documento = "EstadoDoDocumento = ?,"
        Comando_a_executar.Parameters.AddWithValue("@EstadoDoDocumento", TEXTO_SQL(Novo_Estado50))
        DataDaUltimaModificaoAGT = "DataDaUltimaModificacaoAGT = '" & Data_da_ultima_modificacao_AGT & "',"
        Motivo_da_alteracao_do_estado = "MotivoDaAlteracaoDoEstado = ?"
        Comando_a_executar.Parameters.AddWithValue("@MotivoDaAlteracaoDoEstado", TEXTO_SQL(Motivo50))
        Actualizador_Estado = Estado_do_documento & DataDaUltimaModificaoAGT & Motivo_da_alteracao_do_estado
        Codigo_SQL = "UPDATE tb100DocumentosSaft SET " & Actualizador_Estado & " WHERE CodigoDocumento = ?"
        Comando_a_executar.Parameters.AddWithValue("@CodigoDocumento", TEXTO_SQL(Codigo_Documento50))

        Comando_a_executar.CommandText = Codigo_SQL
        Comando_a_executar.CommandType = CommandType.Text
        Comando_a_executar.Connection = Conexao

        Dim Resposta_da_rede As OleDbDataReader
        Dim Numero_de_linhas_afectadas As Integer
        Resposta_da_rede = Comando_a_executar.ExecuteReader
        Numero_de_linhas_afectadas = Resposta_da_rede.RecordsAffected
        Conexao.Close()

        If Numero_de_linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Builds the Line elements for a goods sale or pro forma from its detail rows joined with
    ''' tb03Produtos. The lines are returned concatenated with no enclosing element, and a sale with
    ''' no detail rows yields an empty string. Each line's unit price is the stored price minus
    ''' DescontoComercial, and the two reference strings are copied unchanged into every line when
    ''' present.
    ''' </summary>
    Private Function CRIAR_ITENS_DE_UMA_VENDA_EM_XML1(ByVal EhProForma50 As Boolean, ByVal Codigo_da_Venda50 As String,
        ByVal ListaDeReferenciasAoDocumentoXML50 As String, ListaDeReferenciasXML50 As String) As Object

        Dim SQL, Actualizador, Condicao, Condicao2 As String
        Dim Conexao As New OleDbConnection
        Dim COmando_SQL As New OleDbCommand
        Dim Comando As String = ""
        Dim Venda_Geral_para_dados_dos_itens As Venda
        Dim Resposta_da_rede As OleDbDataReader
        Dim Total_de_itens_da_venda As Integer = 0
        Dim Tabela As String
        Dim Dados_de_registo_XML As String = "" 'Para juntar os dados do XML
        Dim Codigo_do_item As String
        Dim Quantidade As Integer
        Dim Preco_unitario_sem_desconto As Double
        Dim Custo_da_mercadoria_vendida As Double
        Dim Valor_do_imposto_de_consumo As Double
        Dim Taxa_do_imposto As Double
        Dim Total_desconto As Double
        Dim Data_de_registo As Date
        Dim Data_de_registo_formatada As Date
        Dim Data_de_registo_texto As String
        Dim Data_de_envio As String
        Dim Unidade_do_produto As String
        Dim Descricao_do_produto As String
        Dim Designacao_do_produto As String
        Dim Motivo_da_isencao As String
        Dim Codigo_para_Isencao As String
        Dim Codigo_do_produto As String
        Dim Item_em_XML As String
        Dim Total_liquido_sem_desconto As Double
        Dim Total_debito As Double
        Dim Total_liquido_com_sinal As Double
        Dim Pais_que_cobra As String
        Dim Total_do_imposto_de_consumo_representativo As Double
        Dim Veio_em_branco As String
        Dim CodigoDoImposto As String
        Dim CodigoCategoriaImposto As String

        Condicao = ""
        Condicao2 = ""
        SQL = ""
        Dim Campos As String
        Dim Condiocao3 As String
        Dim Tabela2 As String

        Dim Xml_do_aso_com_taxa_zero As String
        Dim OrderReferenceXML As String

        Dim Debitos_XML As String
        Dim Creditos_XML As String

        ' Pro formas keep their detail rows in a separate table with the same columns, so only the
        ' table name changes.
        If EhProForma50 Then
            Tabela = "tb03DetalheVendaMercadoriasPROF"
        Else
            Tabela = "tb03DetalheVendaMercadorias"
        End If


        Venda_Geral_para_dados_dos_itens = New Venda(Me.String_de_conexao_local80)

        Dim Dados_da_venda As New Venda(Me.String_de_conexao_local80)
        Dados_da_venda = Venda_Geral_para_dados_dos_itens.BUSCAR_UMA_VENDA_DE_MERCADORIA23(Codigo_da_Venda50)

        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()

        ' Sixteen columns are selected and read back by index 0 to 15 in the loop. The SELECT
        ' order is therefore fixed, and inserting a column shifts every later index.
        Campos = "DV.CodigoItemVenda, DV.CodigoVenda, DV.CodigoProduto,"
        Condiocao3 = "DV.PrecoUnitario, DV.Quantidade, DV.CMV, DV.ImpostoDeConsumo,"
        Tabela2 = "DV.TaxaDoImpostoDeConsumo, DV.DataRegistoDiario, DV.NomeUnidadeProduto, DV.MotivoDaIsensao, DV.CodigoMotivo, DV.DescontoComercial, DV.CodigoDoImposto, DV.CodigoCategoriaImposto, P.Designacao"
        Condicao2 = " AND DV.CodigoProduto = P.CodigoProduto"
        SQL = Campos & Condiocao3 & Tabela2

        Actualizador = Tabela & " as DV, tb03Produtos as P"

        ' The sale code is the only bound parameter; the join condition is appended after it as
        ' plain text.
        Condicao = " WHERE CodigoVenda = ?" & Condicao2 & ""
        COmando_SQL.Parameters.AddWithValue("@CodigoVenda", TEXTO_SQL(Codigo_da_Venda50))

        Comando = "SELECT " & SQL & " FROM " & Actualizador & "" & Condicao & ""

        COmando_SQL.CommandText = Comando
        COmando_SQL.CommandType = CommandType.Text
        COmando_SQL.Connection = Conexao

        Resposta_da_rede = COmando_SQL.ExecuteReader

        Total_de_itens_da_venda = 0

        ' Lines are numbered from 1 in reader order, and the counter is passed to
        ' Converter_Numero_inteiro_em_String_e_definir_o_Comprimento with a length of 2.
        While Resposta_da_rede.Read
            Dim Numero_de_item As String
            Total_de_itens_da_venda = Total_de_itens_da_venda + 1
            Numero_de_item = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Total_de_itens_da_venda, 2)
            Codigo_do_item = Resposta_da_rede(0)
            ' The parameter Codigo_da_Venda50 is overwritten with each row's CodigoVenda, which
            ' equals the value filtered on.
            Codigo_da_Venda50 = Resposta_da_rede(1)
            Codigo_do_produto = Resposta_da_rede(2)
            Preco_unitario_sem_desconto = Resposta_da_rede(3)
            ' Quantidade is an Integer, so a fractional stored quantity would be rounded by VB's
            ' conversion, which rounds halves to even (2.5 becomes 2).
            Quantidade = Resposta_da_rede(4)
            Custo_da_mercadoria_vendida = Resposta_da_rede(5)
            Valor_do_imposto_de_consumo = Resposta_da_rede(6)
            Taxa_do_imposto = Resposta_da_rede(7)
            Data_de_registo = Resposta_da_rede(8)
            Unidade_do_produto = Resposta_da_rede(9)
            Motivo_da_isencao = Resposta_da_rede(10)
            Codigo_para_Isencao = Resposta_da_rede(11)
            Total_desconto = Resposta_da_rede(12)
            CodigoDoImposto = Resposta_da_rede(13)
            CodigoCategoriaImposto = Resposta_da_rede(14)
            Designacao_do_produto = Resposta_da_rede(15)

            'Certificar o preco unitario sem desconto.

            Total_liquido_sem_desconto = Preco_unitario_sem_desconto - Total_desconto
            ' Total_debito is fixed at 0, so the comparison below picks CreditAmount for any line
            ' total of zero or more. DebitAmount, carrying 0, appears only for a negative line
            ' total. Example: price 1000, discount 100 and quantity 3 give unit 900 and
            ' CreditAmount 2700, formatted by COLOCAR_NO_FORMATO_AGT.
            Total_debito = 0
            Total_liquido_com_sinal = Total_liquido_sem_desconto * Quantidade

            ' Every line states AO as its TaxCountryRegion.
            Pais_que_cobra = "AO"
            Data_de_registo_formatada = Data_de_registo
            Descricao_do_produto = Designacao_do_produto
            ' TaxPointDate is the detail row's DataRegistoDiario in the form produced by
            ' FORMATAR_DATA_AAAA_MM_DD.
            Data_de_envio = Converter.FORMATAR_DATA_AAAA_MM_DD(Data_de_registo_formatada)
            Data_de_registo_texto = Converter.FORMATAR_DATA_AAAA_MM_DD(Data_de_registo)
            Total_do_imposto_de_consumo_representativo = 0
            ' For a taxed line, the representative amount is the discounted unit price, not the
            ' line total; for a rate of 0 or less it stays 0.
            If Taxa_do_imposto > 0 Then
                Total_do_imposto_de_consumo_representativo = Total_liquido_sem_desconto
            End If
            ' An empty unit name is written as Un.
            If Unidade_do_produto.Length < 1 Then
                Unidade_do_produto = "Un"
            End If
            Veio_em_branco = ""
            ' Exemption reason and code are added only for lines with a rate of 0 or less. They
            ' come from MotivoDaIsensao and CodigoMotivo.
            If Taxa_do_imposto <= 0 Then
                Veio_em_branco = "<TaxExemptionReason>" & System.Security.SecurityElement.Escape(Motivo_da_isencao) & "</TaxExemptionReason><TaxExemptionCode>" & Codigo_para_Isencao & "</TaxExemptionCode>"
            End If

            OrderReferenceXML = ""
            ' Both amounts are formatted before the choice, and only the selected one enters the
            ' line.
            Debitos_XML = Converter.COLOCAR_NO_FORMATO_AGT(Total_debito)
            Creditos_XML = Converter.COLOCAR_NO_FORMATO_AGT(Total_liquido_com_sinal)

            If Total_debito > Total_liquido_com_sinal Then
                OrderReferenceXML = "<DebitAmount>" & Debitos_XML & "</DebitAmount>"
            Else
                OrderReferenceXML = "<CreditAmount>" & Creditos_XML & "</CreditAmount>"
            End If

            'Aqui fazemos o XML para as referencias da AGT.
            Dim Referencia_do_item_anulado As String = ""

            ' A reference list is inserted only when it is not VAZIO in any letter case and is
            ' longer than 10 characters. And evaluates both sides, so the argument must not be
            ' Nothing.
            If UCase(ListaDeReferenciasAoDocumentoXML50) <> "VAZIO" And
                ListaDeReferenciasAoDocumentoXML50.ToString.Length > 10 Then
                Referencia_do_item_anulado = ListaDeReferenciasAoDocumentoXML50
            End If


            ' This second list is placed after TaxPointDate, while the first goes right after
            ' LineNumber.
            Dim Referencia_do_item_anulado_ERP As String = ""

            If UCase(ListaDeReferenciasXML50) <> "VAZIO" And
                    ListaDeReferenciasXML50.ToString.Length > 10 Then
                Referencia_do_item_anulado_ERP = ListaDeReferenciasXML50
            End If

            Xml_do_aso_com_taxa_zero = ""
            Dim Valor_da_taxa_arredondado As String

            Valor_da_taxa_arredondado = Converter.COLOCAR_NO_FORMATO_AGT(Total_do_imposto_de_consumo_representativo)
            ' TaxBase appears only when the representative amount is 0 or less. For an exempt line
            ' it carries the formatted 0, and for a taxed line it appears only when the discounted
            ' unit price is not positive.
            If Total_do_imposto_de_consumo_representativo <= 0 Then
                Xml_do_aso_com_taxa_zero = "<TaxBase>" & Valor_da_taxa_arredondado & "</TaxBase>"
            End If

            ' The concatenation order fixes the element order within each Line. Description texts,
            ' unit and exemption reason pass through SecurityElement.Escape, which replaces <, >,
            ' &, quote and apostrophe with XML entities. SettlementAmount is the per-unit
            ' DescontoComercial, not multiplied by the quantity.
            Item_em_XML = "<Line><LineNumber>" & Numero_de_item & "</LineNumber>" &
                        Referencia_do_item_anulado &
                        "<ProductCode>" & Codigo_do_produto & "</ProductCode>" &
                        "<ProductDescription>" & System.Security.SecurityElement.Escape(Designacao_do_produto) & "</ProductDescription>" &
                        "<Quantity>" & Converter.COLOCAR_NO_FORMATO_AGT(CDbl(Quantidade)) & "</Quantity>" &
                        "<UnitOfMeasure>" & System.Security.SecurityElement.Escape(Unidade_do_produto) & "</UnitOfMeasure>" &
                        "<UnitPrice>" & Converter.COLOCAR_NO_FORMATO_AGT(Total_liquido_sem_desconto) & "</UnitPrice>" &
                        Xml_do_aso_com_taxa_zero &
                        "<TaxPointDate>" & Data_de_envio & "</TaxPointDate>" &
                        Referencia_do_item_anulado_ERP &
                        "<Description>" & System.Security.SecurityElement.Escape(Descricao_do_produto) & "</Description>" &
                        OrderReferenceXML &
                        "<Tax>" & "<TaxType>" & CodigoCategoriaImposto & "</TaxType>" & "<TaxCountryRegion>" & Pais_que_cobra & "</TaxCountryRegion>" &
                        "<TaxCode>" & CodigoDoImposto & "</TaxCode>" & "<TaxPercentage>" & Converter.COLOCAR_NO_FORMATO_AGT(Taxa_do_imposto) & "</TaxPercentage>" & "</Tax>" & Veio_em_branco &
                        "<SettlementAmount>" & Converter.COLOCAR_NO_FORMATO_AGT(Total_desconto) & "</SettlementAmount>" & "</Line>"
            ' Lines are appended in the order the reader returns them.
            Dados_de_registo_XML = Dados_de_registo_XML & Item_em_XML
        End While

        Conexao.Close()
        ' Debitos_XML is reused to carry the whole concatenated result back to the caller.
        Debitos_XML = Dados_de_registo_XML
        Return Debitos_XML
    End Function

    ''' <summary>
    ''' Service counterpart of CRIAR_ITENS_DE_UMA_VENDA_EM_XML1. It reads tb011 detail rows joined
    ''' with tb011Servicos on CodigoServico and filtered by CodigoVendaServico. The line arithmetic,
    ''' tax, reference and XML rules are the same, except that an empty unit name is not replaced by
    ''' Un.
    ''' </summary>
    Private Function CRIAR_ITENS_DE_UMA_PS_EM_XML0023(ByVal EhProforma50 As String, ByVal CodigoPrestServico50 As String,
        ByVal ListaDeReferenciasAoDocumentoXML50 As String, ListaDeReferenciasXML50 As String) As Object

        Dim SQL, Actualizador, Condicao, Condicao2 As String
        Dim Conexao As New OleDbConnection
        Dim COmando_SQL As New OleDbCommand
        Dim Comando As String = ""
        Dim Venda_Geral_para_dados_dos_itens As VendaServicoMecanico013REAL
        Dim Resposta_da_rede As OleDbDataReader
        Dim Total_de_itens_da_venda As Integer = 0
        Dim Tabela As String
        Dim Dados_de_registo_XML As String = "" 'Para juntar os dados do XML
        Dim Codigo_do_item As String
        Dim Quantidade As Integer
        Dim Preco_unitario_sem_desconto As Double
        Dim Custo_da_mercadoria_vendida As Double
        Dim Valor_do_imposto_de_consumo As Double
        Dim Taxa_do_imposto As Double
        Dim Total_desconto As Double
        Dim Data_de_registo As Date
        Dim Data_de_registo_formatada As Date
        Dim Data_de_registo_texto As String
        Dim Data_de_envio As String
        Dim Unidade_do_produto As String
        Dim Descricao_do_produto As String
        Dim Designacao_do_produto As String
        Dim Motivo_da_isencao As String
        Dim Codigo_para_Isencao As String
        Dim Codigo_do_produto As String
        Dim Item_em_XML As String
        Dim Total_liquido_sem_desconto As Double
        Dim Total_debito As Double
        Dim Total_liquido_com_sinal As Double
        Dim Pais_que_cobra As String
        Dim Total_do_imposto_de_consumo_representativo As Double
        Dim Veio_em_branco As String
        Dim CodigoDoImposto As String
        Dim CodigoCategoriaImposto As String

        Condicao = ""
        Condicao2 = ""
        SQL = ""
        Dim Campos As String
        Dim Condiocao3 As String
        Dim Tabela2 As String

        Dim Xml_do_aso_com_taxa_zero As String
        Dim OrderReferenceXML As String

        Dim Debitos_XML As String
        Dim Creditos_XML As String

        ' EhProforma50 is a String here. The Boolean passed by the callers arrives as True or
        ' False text, the If converts it back to Boolean, and the same text is passed to
        ' VendaServicoMecanico013REAL.
        If EhProforma50 Then Tabela = "tb011DetalheServicosRealizadosProf" Else Tabela = "tb011DetalheServicosRealizados"


        Venda_Geral_para_dados_dos_itens = New VendaServicoMecanico013REAL(Me.String_de_conexao_local80, EhProforma50)

        Dim Dados_da_venda As New VendaServicoMecanico013REAL(Me.String_de_conexao_local80, EhProforma50)
        Dados_da_venda = Venda_Geral_para_dados_dos_itens.BUSCAR_UMA_VENDA1(CodigoPrestServico50)

        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()

        ' Same sixteen-column shape as the goods query, with the service columns at positions 1
        ' and 2, so the loop reads identical indexes.
        Campos = "DV.CodigoItemVenda, DV.CodigoVendaServico, DV.CodigoServico,"
        Condiocao3 = "DV.PrecoUnitario, DV.Quantidade, DV.CMV, DV.ImpostoDeConsumo,"
        Tabela2 = "DV.TaxaDoImpostoDeConsumo, DV.DataRegistoDiario, DV.NomeUnidadeProduto, DV.MotivoDaIsensao, DV.CodigoMotivo, DV.DescontoComercial, DV.CodigoDoImposto, DV.CodigoCategoriaImposto, P.Designacao"
        Condicao2 = " AND DV.CodigoServico = P.CodigoServico"
        SQL = Campos & Condiocao3 & Tabela2

        Actualizador = Tabela & " as DV, tb011Servicos as P"

        Condicao = " WHERE CodigoVendaServico = ?" & Condicao2 & ""
        COmando_SQL.Parameters.AddWithValue("@CodigoVendaServico", TEXTO_SQL(CodigoPrestServico50))

        Comando = "SELECT " & SQL & " FROM " & Actualizador & "" & Condicao & ""

        COmando_SQL.CommandText = Comando
        COmando_SQL.CommandType = CommandType.Text
        COmando_SQL.Connection = Conexao

        Resposta_da_rede = COmando_SQL.ExecuteReader

        Total_de_itens_da_venda = 0

        While Resposta_da_rede.Read
            Dim Numero_de_item As String
            Total_de_itens_da_venda = Total_de_itens_da_venda + 1
            Numero_de_item = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Total_de_itens_da_venda, 2)
            Codigo_do_item = Resposta_da_rede(0)
            ' The parameter is overwritten with each row's CodigoVendaServico, which equals the
            ' value filtered on.
            CodigoPrestServico50 = Resposta_da_rede(1)
            Codigo_do_produto = Resposta_da_rede(2)
            Preco_unitario_sem_desconto = Resposta_da_rede(3)
            Quantidade = Resposta_da_rede(4)
            Custo_da_mercadoria_vendida = Resposta_da_rede(5)
            Valor_do_imposto_de_consumo = Resposta_da_rede(6)
            Taxa_do_imposto = Resposta_da_rede(7)
            Data_de_registo = Resposta_da_rede(8)
            Unidade_do_produto = Resposta_da_rede(9)
            Motivo_da_isencao = Resposta_da_rede(10)
            Codigo_para_Isencao = Resposta_da_rede(11)
            Total_desconto = Resposta_da_rede(12)
            CodigoDoImposto = Resposta_da_rede(13)
            CodigoCategoriaImposto = Resposta_da_rede(14)
            Designacao_do_produto = Resposta_da_rede(15)

            'Certificar o preco unitario sem desconto.

            Total_liquido_sem_desconto = Preco_unitario_sem_desconto - Total_desconto
            ' As for goods, the debit is fixed at 0 and a non-negative line total is written as
            ' CreditAmount. For example, unit price 500, discount 50 and quantity 2 give unit 450
            ' and CreditAmount 900.
            Total_debito = 0
            Total_liquido_com_sinal = Total_liquido_sem_desconto * Quantidade

            Pais_que_cobra = "AO"
            Data_de_registo_formatada = Data_de_registo
            Descricao_do_produto = Designacao_do_produto
            Data_de_envio = Converter.FORMATAR_DATA_AAAA_MM_DD(Data_de_registo_formatada)
            Data_de_registo_texto = Converter.FORMATAR_DATA_AAAA_MM_DD(Data_de_registo)
            Total_do_imposto_de_consumo_representativo = 0
            If Taxa_do_imposto > 0 Then
                Total_do_imposto_de_consumo_representativo = Total_liquido_sem_desconto
            End If
            Veio_em_branco = ""
            ' Exempt lines, those with a rate of 0 or less, carry the escaped MotivoDaIsensao as
            ' TaxExemptionReason and CodigoMotivo as TaxExemptionCode.
            If Taxa_do_imposto <= 0 Then
                Veio_em_branco = "<TaxExemptionReason>" & System.Security.SecurityElement.Escape(Motivo_da_isencao) & "</TaxExemptionReason><TaxExemptionCode>" & Codigo_para_Isencao & "</TaxExemptionCode>"
            End If

            OrderReferenceXML = ""
            Debitos_XML = Converter.COLOCAR_NO_FORMATO_AGT(Total_debito)
            Creditos_XML = Converter.COLOCAR_NO_FORMATO_AGT(Total_liquido_com_sinal)

            If Total_debito > Total_liquido_com_sinal Then
                OrderReferenceXML = "<DebitAmount>" & Debitos_XML & "</DebitAmount>"
            Else
                OrderReferenceXML = "<CreditAmount>" & Creditos_XML & "</CreditAmount>"
            End If

            'Aqui fazemos o XML para as referencias da AGT.
            Dim Referencia_do_item_anulado As String = ""

            ' References follow the same rule as for goods. A list is skipped when it is VAZIO or
            ' 10 characters or fewer; otherwise it is repeated in every line.
            If UCase(ListaDeReferenciasAoDocumentoXML50) <> "VAZIO" And
                ListaDeReferenciasAoDocumentoXML50.ToString.Length > 10 Then
                Referencia_do_item_anulado = ListaDeReferenciasAoDocumentoXML50
            End If


            Dim Referencia_do_item_anulado_ERP As String = ""

            If UCase(ListaDeReferenciasXML50) <> "VAZIO" And
                    ListaDeReferenciasXML50.ToString.Length > 10 Then
                Referencia_do_item_anulado_ERP = ListaDeReferenciasXML50
            End If

            Xml_do_aso_com_taxa_zero = ""
            Dim Valor_da_taxa_arredondado As String

            Valor_da_taxa_arredondado = Converter.COLOCAR_NO_FORMATO_AGT(Total_do_imposto_de_consumo_representativo)
            ' TaxBase follows the goods rule, appearing only when the representative amount is 0
            ' or less.
            If Total_do_imposto_de_consumo_representativo <= 0 Then
                Xml_do_aso_com_taxa_zero = "<TaxBase>" & Valor_da_taxa_arredondado & "</TaxBase>"
            End If

            Item_em_XML = "<Line><LineNumber>" & Numero_de_item & "</LineNumber>" &
                        Referencia_do_item_anulado &
                        "<ProductCode>" & Codigo_do_produto & "</ProductCode>" &
                        "<ProductDescription>" & System.Security.SecurityElement.Escape(Designacao_do_produto) & "</ProductDescription>" &
                        "<Quantity>" & Converter.COLOCAR_NO_FORMATO_AGT(CDbl(Quantidade)) & "</Quantity>" &
                        "<UnitOfMeasure>" & System.Security.SecurityElement.Escape(Unidade_do_produto) & "</UnitOfMeasure>" &
                        "<UnitPrice>" & Converter.COLOCAR_NO_FORMATO_AGT(Total_liquido_sem_desconto) & "</UnitPrice>" &
                        Xml_do_aso_com_taxa_zero &
                        "<TaxPointDate>" & Data_de_envio & "</TaxPointDate>" &
                        Referencia_do_item_anulado_ERP &
                        "<Description>" & System.Security.SecurityElement.Escape(Descricao_do_produto) & "</Description>" &
                        OrderReferenceXML &
                        "<Tax>" & "<TaxType>" & CodigoCategoriaImposto & "</TaxType>" & "<TaxCountryRegion>" & Pais_que_cobra & "</TaxCountryRegion>" &
                        "<TaxCode>" & CodigoDoImposto & "</TaxCode>" & "<TaxPercentage>" & Converter.COLOCAR_NO_FORMATO_AGT(Taxa_do_imposto) & "</TaxPercentage>" & "</Tax>" & Veio_em_branco &
                        "<SettlementAmount>" & Converter.COLOCAR_NO_FORMATO_AGT(Total_desconto) & "</SettlementAmount>" & "</Line>"
            Dados_de_registo_XML = Dados_de_registo_XML & Item_em_XML
        End While

        Conexao.Close()
        Debitos_XML = Dados_de_registo_XML
        Return Debitos_XML
    End Function

    ''' <summary>
    ''' Converts any parameter value to text. Nothing becomes an empty string, and everything else
    ''' goes through CStr, which formats Dates and Doubles under the current culture and writes
    ''' Booleans as True or False.
    ''' </summary>
    Private Shared Function TEXTO_SQL(ByVal Valor As Object) As String
        If Valor Is Nothing Then Return ""
        Return CStr(Valor)
    End Function
#End Region

End Class
