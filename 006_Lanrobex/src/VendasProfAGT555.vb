' Records sale documents in table tb100WorkingDocuments over OleDb, and queries and updates them
' there. ADICIONAR_VENDA is the main path: it reads the previous signature and the next number for
' the document's type and series, and builds the item lines as an XML fragment. It then creates a
' PreAssinatura from the document code, dates, formatted gross total and previous signature,
' inserts one row, and returns that PreAssinatura. The other public methods each open their own
' connection from the constructor's connection string and run one parameterised statement. They
' return a count-based Boolean, a text, a date, or whether exactly one row changed. The lookups
' read rows already stored for the same type and series, so they must run before the insert that
' adds the new document.
Imports System.Data.OleDb

Public Class VendasProfAGT555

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
    ''' <summary>
    ''' Connection string set once by the constructor; every method opens a fresh OleDbConnection
    ''' from it and closes that connection before returning.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    ''' <summary>
    ''' Only stores the connection string; nothing touches the database until a method is called.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Inserts one new document row for the sale and returns the PreAssinatura whose Teto_Assinado
    ''' was written to AssinaturaDigital. The next document of the same type and series reads that
    ''' stored value back as its previous signature, so rows of a series form a chain in Numeracao
    ''' order.
    ''' </summary>
    Public Function ADICIONAR_VENDA(Venda50 As FinalizacaoDeVenda) As PreAssinatura

        ' A second instance with the same connection string; the private lookups called through it
        ' only use that string, so they see the same database as this instance.
        Dim ObjectoAgt As New VendasProfAGT555(String_de_conexao_local80)

        ' Returns the AssinaturaDigital of the highest-numbered row of this type and series, or an
        ' empty string when there is no such row or its value cannot be read as text.
        Dim AssinaturaAnterior50 As String = ObjectoAgt.BUSCAR_ASSINATURA_ANTERIOR(Venda50.CodigoTipoDoc, Venda50.Serie)
        ' Fixed origin code written to OrigemDoDocumento on every row inserted by this method.
        Dim OrigemDoDocumento As String = "P"

        ' Every new row starts with this state and reason; ANULAR_VENDA_NO_SAFT and
        ' ACTUALIZAR_ESTADOxxxxxxxx later overwrite both.
        Dim EstadoInicial As String = "N"
        Dim Motivo As String = "Estado Inicial"
        Dim Estado_Endereço_de_Descarga As New EnderecoAGT
        ' Passed to the item builder, where True would allow the tax-category message box; here it
        ' is always False, so that box never appears on this path.
        Dim EstamosEmTeste50 As Boolean = False

        Dim Lista_de_produtos_em_XML As Object = ""

        ' Service sales and goods sales take separate XML builders; both receive the same
        ' references fragments, and the result becomes the ListaDeprodutosXML column.
        If Venda50.EhPrestacaoDeServico50 = True Then
            Lista_de_produtos_em_XML = CRIAR_ITENS_DE_UMA_PS_EM_XML1(Venda50.CodigoVenda, EstamosEmTeste50, Venda50.OrderReferencesXML50, Venda50.ReferencesXML50)
        Else
            Lista_de_produtos_em_XML = CRIAR_ITENS_DE_UMA_VENDA_EM_XML1(Venda50.CodigoVenda, EstamosEmTeste50, Venda50.OrderReferencesXML50, Venda50.ReferencesXML50)
        End If

        ' One timestamp built from the current date, hour, minute and second. It is used three
        ' times: in DataDaUltimaModificacaoAGT, in DataDaAssinaturaDigital, and in the signature
        ' input.
        Dim DataDaUltimaModificacaoAGT As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)

        'INDICE NUMERICO
        Dim Num_Ordem = ObjectoAgt.BUSCAR_NOVA_NUMERACAO(Venda50.CodigoTipoDoc, Venda50.Serie)

        ' Document code made of type, a space, series, a slash and the unpadded number, e.g. type
        ' "FT", series "A" and number 7 give "FT A/7". ANULAR_VENDA_NO_SAFT and the update methods
        ' find rows by this value.
        Dim CodigoDocumentoAGT As String = Venda50.CodigoTipoDoc & " " & Venda50.Serie & "/" & Num_Ordem
        ' Holds the same text as CodigoDocumentoAGT; ESTE_DOCUMENTO_MANUAL_AINDA_NAO_EXISTE
        ' searches the column this value is stored in.
        Dim CodigoDocumentoManualAGT50 As String = Venda50.CodigoTipoDoc & " " & Venda50.Serie & "/" & Num_Ordem

        ' Key version stored with the row in VersaoDaChave, alongside the signature produced for
        ' it.
        Dim Versao_da_Chave As String = programador.Versão_da_chave_privada

        'PRECISAO DECIMAL DOS TOTAIS
        Dim TotalBrutoSemDesconto As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalBrutoSemDescontoComercial, 4)
        ' Each total is passed through DEFINIR_PRECISAO_DECIMAL with 4 as the precision argument.
        ' The results go to the ValorTotal columns as text.
        Dim TotalBrutoComDesconto As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalBrutoComDescontoComercial, 4)
        Dim TotalDescontoComercial As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalDescontoComercial, 4)
        Dim TotalIva As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalIVA, 4)
        Dim TotalBrutoComIva As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Venda50.TotalBrutoComIVA, 4)

        'COLOCANDO OS VALORES  EM STRING NO FORMATO AGT
        Dim Total_bruto_Com_Iva As String = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(TotalBrutoComIva)
        ' Formatted copies of the totals go to the GrossTotalNoHash and Estatico columns. The
        ' formatted gross total with tax is also the amount given to PreAssinatura.
        Dim Total_bruto_como_Desconto As String = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(TotalBrutoComDesconto)
        Dim Total_DescontoComercial As String = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(TotalDescontoComercial)
        Dim Total_Iva As String = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(TotalIva)
        Dim Debito As String = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(Venda50.Debito)
        Dim Credito As String = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(Venda50.Credito)

        ' Reassigns the identical value, so CodigoDocumento and CodigoDocumentoManualAGT always
        ' match for rows inserted here.
        CodigoDocumentoManualAGT50 = CodigoDocumentoAGT
        ' The Manual columns get the same sequence number and the sale date-time. The two
        ' series-date checks later compare these columns, not Numeracao or DataRegistoDiario.
        Dim NumeroSequencialManualAGT50 = Num_Ordem
        Dim DataHoraManual = Venda50.DataHoraVenda
        ' The signature input is built from the document code, sale date, modification timestamp,
        ' formatted gross total, previous signature and one more sale value. Changing any of
        ' these, or the order in which documents of a series are inserted, changes the chain of
        ' signatures.
        Dim assinaturaDocumentoCompleto As New PreAssinatura(CodigoDocumentoAGT, Venda50.DataVenda, DataDaUltimaModificacaoAGT, Total_bruto_Com_Iva, AssinaturaAnterior50, Venda50.Dalbenia_NsabiYeto50)

        Dim Teto_Assinado As String = assinaturaDocumentoCompleto.Teto_Assinado

        'INSERCAO NA BASE DE DADO
        Dim Ole_conexao_local As New System.Data.OleDb.OleDbConnection
        Dim Ole_comando_local As New System.Data.OleDb.OleDbCommand
        Dim Ole_leitor_local As OleDbDataReader

        ' The connection is opened before the statement text is built and is closed only by the
        ' Finally block after the insert.
        Ole_conexao_local.ConnectionString = String_de_conexao_local80
        Ole_conexao_local.Open()


        Dim SqlText1 As String
        Dim SqlText2 As String
        Dim SqlText3 As String
        Dim SqlText4 As String
        Dim SqlText5 As String
        Dim SqlText6 As String
        Dim SqlText7 As String
        Dim SqlText8 As String

        'COLOCANDO OS NOMES DOS CAMPOS E OS CAMPOS
        SqlText1 = "Numeracao, CodigoDocumento, CodigoTipoDocumento, CodigoCAE, DataRegistoDiario,"
        SqlText2 = "DataHoraDaVenda, EstadoDoDocumento,DataDaUltimaModificacaoAGT, MotivoDaAlteracaoDoEstado,"
        SqlText3 = "UsernameUltimoModificador, UsernameEmissorDaFactura, AssinaturaDigital, VersaoDaChave, "
        SqlText4 = "DataDaAssinaturaDigital, CodigoCliente, EnderecoDeCaragaXML, EnderecoDeDescargaXML,"
        SqlText5 = "ListaDeprodutosXML, ValorTotalSemDesconto, ValorTotalDoDesconto,"
        SqlText6 = "ValorTotalDoImposto, ValorDebito, ValorCredito, AnoFiscal, PeriodoTributario, CodigoSerie,"
        SqlText7 = "DataEnvioDaMercadoria, FormasDePagamento, OrigemDoDocumento, CodigoDocumentoManualAGT, NumeroSequencialManualAGT, DataHoraManual, CodigoSerieManual, MoedaXML, AcordosXML, OrderReferencesAGT, ReferencesAGT,"
        SqlText8 = "GrossTotalNoHash, NetTotalEstatico, ImpostoEstatico, DescontoEstatico, UsuarioModificadorMesmo, UsuarioMesmo"

        ' Forty-three column names, in the same order as the placeholders and the AddWithValue
        ' calls below. Adding or moving a column means changing all three together.
        Dim texto_dos_campos As String = SqlText1 + SqlText2 + SqlText3 + SqlText4 + SqlText5 + SqlText6 + SqlText7 + SqlText8


        'COLOCANDO OS VALORES
        Dim SqlValor1 As String = "?, ?, ?, ?,"
        Dim SqlValor2 As String = "?, ?, ?, ?, ?,"
        Dim SqlValor3 As String = "?, ?, ?, ?,"
        Dim SqlValor4 As String = "?, ?, ?, ?,"
        Dim SqlValor5 As String = "?, ?,"
        Dim SqlValor6 As String = "?, ?, ?, ?, ?, ?,"
        Dim SqlValor7 As String = "?, ?, ?,"
        Dim SqlValor8 As String = "?, ?, ?, ?,"
        Dim SqlValor9 As String = "?, ?, ?, ?, ?,"
        Dim SqlValor10 As String = "?, ?, ?, ?, ?, ?"

        ' The pieces hold 4+5+4+4+2+6+3+4+5+6 = 43 placeholders, one per column. OleDb binds "?"
        ' markers by position, not by name, so the parameter names below are labels only.
        Dim SqlValor11 As String = SqlValor1 + SqlValor2 + SqlValor3 + SqlValor4 + SqlValor5 + SqlValor6 + SqlValor7 + SqlValor8 + SqlValor9 + SqlValor10
        Dim Sql_text108 As String = "INSERT INTO tb100WorkingDocuments (" & texto_dos_campos & ") VALUES (" & SqlValor11 & ")"

        Ole_comando_local.CommandText = Sql_text108
        Ole_comando_local.CommandType = CommandType.Text
        Ole_comando_local.Connection = Ole_conexao_local

        ' Each value must sit at the same position as its column in texto_dos_campos. Most values
        ' are joined with "" so that Nothing becomes an empty string and numbers and dates are
        ' sent as text; the year, month and both sequence numbers are sent unconverted.
        With Ole_comando_local.Parameters
            .AddWithValue("@Numeracao", Num_Ordem)
            .AddWithValue("@CodigoDocumento", "" & CodigoDocumentoAGT)
            .AddWithValue("@CodigoTipoDocumento", "" & Venda50.CodigoTipoDoc)
            .AddWithValue("@CodigoCAE", "" & Venda50.CaeAGT)
            ' DataRegistoDiario is stored as the text of the sale date.
            ' BUSCAR_DATA_DO_ULTIMO_DOCUMENTO reads this column back into a Date.
            .AddWithValue("@DataRegistoDiario", "" & Venda50.DataVenda)
            .AddWithValue("@DataHoraDaVenda", "" & Venda50.DataHoraVenda)
            .AddWithValue("@EstadoDoDocumento", "" & EstadoInicial)
            .AddWithValue("@DataDaUltimaModificacaoAGT", "" & DataDaUltimaModificacaoAGT)
            .AddWithValue("@MotivoDaAlteracaoDoEstado", "" & Motivo)
            .AddWithValue("@UsernameUltimoModificador", "" & Venda50.Username)
            .AddWithValue("@UsernameEmissorDaFactura", "" & Venda50.Username)
            .AddWithValue("@AssinaturaDigital", "" & Teto_Assinado)
            .AddWithValue("@VersaoDaChave", "" & Versao_da_Chave)
            ' The signature date reuses the modification timestamp, so both columns hold the same
            ' value on insert.
            .AddWithValue("@DataDaAssinaturaDigital", "" & DataDaUltimaModificacaoAGT)
            .AddWithValue("@CodigoCliente", "" & Venda50.CodigoCliente)
            .AddWithValue("@EnderecoDeCaragaXML", "" & Venda50.EnderecoCargaXML)
            .AddWithValue("@EnderecoDeDescargaXML", "" & Venda50.EnderecoDescargaXML)
            .AddWithValue("@ListaDeprodutosXML", "" & Lista_de_produtos_em_XML)
            ' The rounded totals are stored here as text, while the formatted strings go to the
            ' Estatico columns further down.
            .AddWithValue("@ValorTotalSemDesconto", "" & TotalBrutoSemDesconto)
            .AddWithValue("@ValorTotalDoDesconto", "" & TotalDescontoComercial)
            .AddWithValue("@ValorTotalDoImposto", "" & TotalIva)
            .AddWithValue("@ValorDebito", "" & Venda50.Debito)
            .AddWithValue("@ValorCredito", "" & Venda50.Credito)
            ' Year and month come from DataVenda as integers and fill AnoFiscal and
            ' PeriodoTributario.
            .AddWithValue("@AnoFiscal", Venda50.DataVenda.Year)
            .AddWithValue("@PeriodoTributario", Venda50.DataVenda.Month)
            .AddWithValue("@CodigoSerie", "" & Venda50.Serie)
            .AddWithValue("@DataEnvioDaMercadoria", "" & Venda50.DataDataEntrega)
            .AddWithValue("@FormasDePagamento", "" & Venda50.FormasDePagamentoAgtXML)
            .AddWithValue("@OrigemDoDocumento", "" & OrigemDoDocumento)
            .AddWithValue("@CodigoDocumentoManualAGT", "" & CodigoDocumentoManualAGT50)
            ' Same integer as Numeracao. EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie
            ' compares this column numerically with "<".
            .AddWithValue("@NumeroSequencialManualAGT", NumeroSequencialManualAGT50)
            .AddWithValue("@DataHoraManual", "" & DataHoraManual)
            .AddWithValue("@CodigoSerieManual", "" & Venda50.Serie)
            .AddWithValue("@MoedaXML", "" & Venda50.MoedaXML)
            .AddWithValue("@AcordosXML", "" & Venda50.AcordosXML)
            .AddWithValue("@OrderReferencesAGT", "" & Venda50.OrderReferencesXML50)
            .AddWithValue("@ReferencesAGT", "" & Venda50.ReferencesXML50)
            .AddWithValue("@GrossTotalNoHash", "" & Total_bruto_Com_Iva)
            .AddWithValue("@NetTotalEstatico", "" & Total_bruto_como_Desconto)
            .AddWithValue("@ImpostoEstatico", "" & Total_Iva)
            .AddWithValue("@DescontoEstatico", "" & Total_DescontoComercial)
            ' The sale's username fills four columns: the two Username columns above and the two
            ' Usuario columns here. ESTE_USUARIO_NAO_TEM_VENDA_NO_SAFT searches UsuarioMesmo.
            .AddWithValue("@UsuarioModificadorMesmo", "" & Venda50.Username)
            .AddWithValue("@UsuarioMesmo", "" & Venda50.Username)
        End With

        ' Finally closes the connection even if the insert throws. The exception still reaches the
        ' caller, so in that case the date update and the return below do not happen.
        Try
            Ole_leitor_local = Ole_comando_local.ExecuteReader
        Finally
            Ole_conexao_local.Close()
        End Try

        'ACTUALIZANDO A TABELA EMPRESA

        ClasseGeralAGT.ACTUALIZAR_DATA_DO_ULTIMO_DOCUMENTO(String_de_conexao_local80, Venda50.DataHoraVenda)

        'ACTUALIZANDO A VARIAVEL DE CLASSE
        MODULOSAFT.Data_do_Ultimo_documento = Venda50.DataHoraVenda

        ' The caller receives the signature object only after the row has been written and the
        ' last-document date has been updated in the database and in MODULOSAFT.
        Return assinaturaDocumentoCompleto

    End Function

    ''' <summary>
    ''' Next number for a type and series: MAX(Numeracao) over matching rows plus one. With existing
    ''' numbers 1, 2 and 5, MAX is 5 and the result is 6. With no matching rows, MAX yields a single
    ''' NULL, GetInt32 throws, the Catch sets 0, and the result is 1.
    ''' </summary>
    Private Function BUSCAR_NOVA_NUMERACAO(Codigo_Tipo_Doc50 As String, Codigo_da_Serie50 As String) As Integer

        Dim Ole_conexao_local As New System.Data.OleDb.OleDbConnection
        Dim Ole_comando_local As New System.Data.OleDb.OleDbCommand
        Dim NewCondition_local As String
        Dim Sql_text_local As String
        Dim Ole_leitor_local As OleDbDataReader
        Dim Num_Ordem As Integer


        Ole_conexao_local.ConnectionString = String_de_conexao_local80
        Ole_conexao_local.Open()

        ' The two markers bind in the order of the AddWithValue calls, type first and series
        ' second.
        NewCondition_local = " WHERE CodigoTipoDocumento = ? and CodigoSerie = ?"
        Sql_text_local = "SELECT MAX(Numeracao) FROM tb100WorkingDocuments" & NewCondition_local & ""

        Ole_comando_local.CommandText = Sql_text_local
        Ole_comando_local.CommandType = CommandType.Text
        Ole_comando_local.Connection = Ole_conexao_local
        Ole_comando_local.Parameters.AddWithValue("@CodigoTipoDocumento", "" & Codigo_Tipo_Doc50)
        Ole_comando_local.Parameters.AddWithValue("@CodigoSerie", "" & Codigo_da_Serie50)
        Ole_leitor_local = Ole_comando_local.ExecuteReader

        ' An aggregate query always returns one row, so Read succeeds even when no document
        ' matches; only the value can be NULL.
        Ole_leitor_local.Read()

        Try
            ' Any failure to read column 0 as Int32, including a NULL, is treated as "no documents
            ' yet".
            Num_Ordem = Ole_leitor_local.GetInt32(0)
        Catch

            Num_Ordem = 0

        End Try

        Ole_conexao_local.Close()

        Return Num_Ordem + 1

    End Function

    ''' <summary>
    ''' True when no row in tb100WorkingDocuments has this client code. COUNT always returns a
    ''' single row, so Read and Item(0) need no empty check.
    ''' </summary>
    Public Function ESTE_CLIENTE_NAO_TEM_VENDA_NO_SAFT(Codigo_Cliente50 As String) As Boolean

        Dim Ole_conexao_local As New System.Data.OleDb.OleDbConnection
        Dim Ole_comando_local As New System.Data.OleDb.OleDbCommand
        Dim NewCondition_local As String
        Dim Sql_text_local As String
        Dim Ole_leitor_local As OleDbDataReader
        Dim Existe As Integer

        Ole_conexao_local.ConnectionString = String_de_conexao_local80
        Ole_conexao_local.Open()

        NewCondition_local = " WHERE CodigoCliente = ?"
        Sql_text_local = "SELECT COUNT(CodigoCliente) FROM tb100WorkingDocuments" & NewCondition_local & ""

        Ole_comando_local.CommandText = Sql_text_local
        Ole_comando_local.CommandType = CommandType.Text
        Ole_comando_local.Connection = Ole_conexao_local
        ' The code is joined with "", so Nothing is searched as an empty string.
        Ole_comando_local.Parameters.AddWithValue("@CodigoCliente", "" & Codigo_Cliente50)
        Ole_leitor_local = Ole_comando_local.ExecuteReader

        Ole_leitor_local.Read()
        Existe = Ole_leitor_local.Item(0)
        Ole_conexao_local.Close()

        If Existe < 1 Then
            ESTE_CLIENTE_NAO_TEM_VENDA_NO_SAFT = True
        Else
            ESTE_CLIENTE_NAO_TEM_VENDA_NO_SAFT = False
        End If

    End Function

    ''' <summary>
    ''' Looks up UsuarioMesmo, which ADICIONAR_VENDA fills with the sale's username.
    ''' COUNT(CodigoCliente) skips rows whose client code is NULL; rows inserted by ADICIONAR_VENDA
    ''' always hold at least an empty string there.
    ''' </summary>
    Public Function ESTE_USUARIO_NAO_TEM_VENDA_NO_SAFT(Username50 As String) As Boolean

        Dim Ole_conexao_local As New System.Data.OleDb.OleDbConnection
        Dim Ole_comando_local As New System.Data.OleDb.OleDbCommand
        Dim NewCondition_local As String
        Dim Sql_text_local As String
        Dim Ole_leitor_local As OleDbDataReader
        Dim Existe As Integer

        Ole_conexao_local.ConnectionString = String_de_conexao_local80
        Ole_conexao_local.Open()

        NewCondition_local = " WHERE UsuarioMesmo = ?"
        Sql_text_local = "SELECT COUNT(CodigoCliente) FROM tb100WorkingDocuments" & NewCondition_local & ""

        Ole_comando_local.CommandText = Sql_text_local
        Ole_comando_local.CommandType = CommandType.Text
        Ole_comando_local.Connection = Ole_conexao_local
        Ole_comando_local.Parameters.AddWithValue("@UsuarioMesmo", "" & Username50)
        Ole_leitor_local = Ole_comando_local.ExecuteReader

        Ole_leitor_local.Read()
        Existe = Ole_leitor_local.Item(0)
        Ole_conexao_local.Close()

        ' A count of 0 gives True, and any positive count gives False.
        If Existe < 1 Then
            ESTE_USUARIO_NAO_TEM_VENDA_NO_SAFT = True
        Else
            ESTE_USUARIO_NAO_TEM_VENDA_NO_SAFT = False
        End If

    End Function

    ''' <summary>
    ''' True when no row has this CodigoDocumentoManualAGT. ADICIONAR_VENDA stores the full document
    ''' code there, e.g. "FT A/7", so a caller can check a code before using it.
    ''' </summary>
    Public Function ESTE_DOCUMENTO_MANUAL_AINDA_NAO_EXISTE(CodigoDocumentoManualAGT50 As String) As Boolean

        Dim Ole_conexao_local As New System.Data.OleDb.OleDbConnection
        Dim Ole_comando_local As New System.Data.OleDb.OleDbCommand
        Dim NewCondition_local As String
        Dim Sql_text_local As String
        Dim Ole_leitor_local As OleDbDataReader
        Dim Existe As Integer

        Ole_conexao_local.ConnectionString = String_de_conexao_local80
        Ole_conexao_local.Open()

        NewCondition_local = " WHERE CodigoDocumentoManualAGT = ?"
        Sql_text_local = "SELECT COUNT(CodigoDocumentoManualAGT) FROM tb100WorkingDocuments" & NewCondition_local & ""

        Ole_comando_local.CommandText = Sql_text_local
        Ole_comando_local.CommandType = CommandType.Text
        Ole_comando_local.Connection = Ole_conexao_local
        Ole_comando_local.Parameters.AddWithValue("@CodigoDocumentoManualAGT", "" & CodigoDocumentoManualAGT50)
        Ole_leitor_local = Ole_comando_local.ExecuteReader

        Ole_leitor_local.Read()
        Existe = Ole_leitor_local.Item(0)
        Ole_conexao_local.Close()

        If Existe < 1 Then
            ESTE_DOCUMENTO_MANUAL_AINDA_NAO_EXISTE = True
        Else
            ESTE_DOCUMENTO_MANUAL_AINDA_NAO_EXISTE = False
        End If

    End Function

    ''' <summary>
    ''' Builds a message naming one earlier-numbered document in the series whose date is at or
    ''' after Data50. With no matching row, Read returns False and reading column 0 raises an
    ''' exception. Callers therefore run EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie first and
    ''' call this only when it returns True.
    ''' </summary>
    Public Function BUSCAR_DOCUMENTO_MENOR_COM_DATA_MAIOR_QUE_ESTA(Data50 As Date, Serie50 As String, NumSequencial50 As Integer) As String

        Dim Ole_conexao_local As New System.Data.OleDb.OleDbConnection
        Dim Ole_comando_local As New System.Data.OleDb.OleDbCommand
        Dim NewCondition_local As String
        Dim Sql_text_local As String
        Dim Ole_leitor_local As OleDbDataReader
        Dim NumDocs As String
        Dim DataDocumento As Date
        Dim MensagemDeTexto As String

        Ole_conexao_local.ConnectionString = String_de_conexao_local80
        Ole_conexao_local.Open()

        ' CDATE turns both the stored text and the parameter text into dates, so the comparison is
        ' by time rather than by alphabetical order.
        NewCondition_local = " WHERE NumeroSequencialManualAGT < ? and CDATE(DataHoraManual) >= CDATE(?)"
        ' The markers bind in the order number, date, series, matching the AddWithValue calls
        ' below.
        Dim Co1 = NewCondition_local & " and CodigoSerieManual = ?"
        Dim Cam As String = "NumeroSequencialManualAGT, DataHoraManual"
        Sql_text_local = "SELECT " & Cam & " FROM tb100WorkingDocuments" & Co1 & ""

        Ole_comando_local.CommandText = Sql_text_local
        Ole_comando_local.CommandType = CommandType.Text
        Ole_comando_local.Connection = Ole_conexao_local
        Ole_comando_local.Parameters.AddWithValue("@NumeroSequencialManualAGT", NumSequencial50)
        Ole_comando_local.Parameters.AddWithValue("@DataHoraManual", "" & Data50)
        Ole_comando_local.Parameters.AddWithValue("@CodigoSerieManual", "" & Serie50)
        Ole_leitor_local = Ole_comando_local.ExecuteReader

        ' Only the first matching row is read. Without ORDER BY, the database decides which
        ' matching document that is.
        Ole_leitor_local.Read()
        NumDocs = Ole_leitor_local(0)
        DataDocumento = Ole_leitor_local(1)
        MensagemDeTexto = "O Documento nº " & NumDocs & " tem a data " & DataDocumento & ""

        Ole_conexao_local.Close()

        Return MensagemDeTexto

    End Function

    ''' <summary>
    ''' True when some document in the series has a lower sequence number but a date at or after
    ''' Data50. Example: series "A" holds number 5 dated day 12 and number 6 dated day 14. Checking
    ''' number 7 dated day 13, row 6 matches (6 &lt; 7 and day 14 ≥ day 13), the count is 1, and the
    ''' result is True.
    ''' </summary>
    Public Function EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie(Data50 As Date, Serie50 As String, NumSequencial50 As Integer) As Boolean

        Dim Ole_conexao_local As New System.Data.OleDb.OleDbConnection
        Dim Ole_comando_local As New System.Data.OleDb.OleDbCommand
        Dim NewCondition_local As String
        Dim Sql_text_local As String
        Dim Ole_leitor_local As OleDbDataReader
        Dim Existe As Integer

        Ole_conexao_local.ConnectionString = String_de_conexao_local80
        Ole_conexao_local.Open()

        ' Same filter as BUSCAR_DOCUMENTO_MENOR_COM_DATA_MAIOR_QUE_ESTA, so a True here means that
        ' function will find a row.
        NewCondition_local = " WHERE NumeroSequencialManualAGT < ? and CDATE(DataHoraManual) >= CDATE(?)"
        Dim Co1 = NewCondition_local & " and CodigoSerieManual = ?"
        Sql_text_local = "SELECT COUNT(CodigoDocumentoManualAGT) FROM tb100WorkingDocuments" & Co1 & ""

        Ole_comando_local.CommandText = Sql_text_local
        Ole_comando_local.CommandType = CommandType.Text
        Ole_comando_local.Connection = Ole_conexao_local
        Ole_comando_local.Parameters.AddWithValue("@NumeroSequencialManualAGT", NumSequencial50)
        Ole_comando_local.Parameters.AddWithValue("@DataHoraManual", "" & Data50)
        Ole_comando_local.Parameters.AddWithValue("@CodigoSerieManual", "" & Serie50)
        Ole_leitor_local = Ole_comando_local.ExecuteReader

        Ole_leitor_local.Read()
        Existe = Ole_leitor_local.Item(0)
        Ole_conexao_local.Close()

        If Existe > 0 Then
            EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie = True
        Else
            EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie = False
        End If

    End Function


    ''' <summary>
    ''' Changes state, reason, timestamp and last modifier of the row whose CodigoDocumento matches.
    ''' Returns True only when exactly one row changed: an unknown code gives 0 and False, and
    ''' duplicate codes would also give False even though every matching row was updated.
    ''' </summary>
    Public Function ANULAR_VENDA_NO_SAFT(IdDocAGT50 As String, Novo_Estado50 As String, Motivo50 As String, Username50 As String) As Boolean

        Dim Agora As Date = Now
        ' The current time is read once into Agora, so the date and the time parts come from the
        ' same instant.
        Dim DataDaUltimaModificacaoAGT As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Agora.Date, Agora.Hour, Agora.Minute, Agora.Second)


        Dim Ole_conexao_local As New System.Data.OleDb.OleDbConnection
        Dim Ole_comando_local As New System.Data.OleDb.OleDbCommand
        Dim SqlText1 As String
        Dim SqlText2 As String
        Dim SqlText3 As String
        Dim Sql_text_local As String
        Dim intRecordsAffected As Integer
        Dim Ole_leitor_local As OleDbDataReader


        Ole_conexao_local.ConnectionString = String_de_conexao_local80
        Ole_conexao_local.Open()

        SqlText1 = "EstadoDoDocumento = ?,"
        SqlText2 = "DataDaUltimaModificacaoAGT = ?,"
        SqlText3 = "MotivoDaAlteracaoDoEstado = ?, UsernameUltimoModificador = ?"

        Dim SqlTextX As String = SqlText1 + SqlText2 + SqlText3
        ' The four SET markers come before the WHERE marker, so the document code must be added
        ' last.
        Sql_text_local = "UPDATE tb100WorkingDocuments SET " & SqlTextX & " WHERE CodigoDocumento = ?"
        Ole_comando_local.CommandText = Sql_text_local
        Ole_comando_local.CommandType = CommandType.Text
        Ole_comando_local.Connection = Ole_conexao_local
        Ole_comando_local.Parameters.AddWithValue("@EstadoDoDocumento", "" & Novo_Estado50)
        Ole_comando_local.Parameters.AddWithValue("@DataDaUltimaModificacaoAGT", "" & DataDaUltimaModificacaoAGT)
        Ole_comando_local.Parameters.AddWithValue("@MotivoDaAlteracaoDoEstado", "" & Motivo50)
        Ole_comando_local.Parameters.AddWithValue("@UsernameUltimoModificador", "" & Username50)
        Ole_comando_local.Parameters.AddWithValue("@CodigoDocumento", "" & IdDocAGT50)
        Ole_leitor_local = Ole_comando_local.ExecuteReader
        ' For an UPDATE run through ExecuteReader, RecordsAffected holds the number of rows
        ' changed.
        intRecordsAffected = Ole_leitor_local.RecordsAffected

        Ole_conexao_local.Close()
        If intRecordsAffected = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Previous signature in a series. Rows are sorted by Numeracao descending, so the single Read
    ''' lands on the highest-numbered document. Because the caller looks this up before inserting,
    ''' that row is the one directly before the new document.
    ''' </summary>
    Private Function BUSCAR_ASSINATURA_ANTERIOR(Codigo_Tipo_Doc50 As String, Codigo_da_Serie50 As String) As String

        Dim Ole_conexao_local As New System.Data.OleDb.OleDbConnection
        Dim Ole_comando_local As New System.Data.OleDb.OleDbCommand
        Dim NewCondition_local As String
        Dim Sql_text_local As String
        Dim Ole_leitor_local As OleDbDataReader
        Dim Num_Ordem As String
        Dim NewOrderCondition_Local = " ORDER BY Numeracao DESC"


        Ole_conexao_local.ConnectionString = String_de_conexao_local80
        Ole_conexao_local.Open()

        NewCondition_local = " WHERE CodigoTipoDocumento = ? and CodigoSerie = ?"
        Sql_text_local = "SELECT AssinaturaDigital FROM tb100WorkingDocuments" & NewCondition_local & "" & NewOrderCondition_Local & ""

        Ole_comando_local.CommandText = Sql_text_local
        Ole_comando_local.CommandType = CommandType.Text
        Ole_comando_local.Connection = Ole_conexao_local
        Ole_comando_local.Parameters.AddWithValue("@CodigoTipoDocumento", "" & Codigo_Tipo_Doc50)
        Ole_comando_local.Parameters.AddWithValue("@CodigoSerie", "" & Codigo_da_Serie50)
        Ole_leitor_local = Ole_comando_local.ExecuteReader

        Ole_leitor_local.Read()

        Try
            ' Fails when no row exists (Read returned False) or the value cannot be converted to
            ' String. Both cases give an empty previous signature.
            Num_Ordem = Ole_leitor_local.GetValue(0)

        Catch

            Num_Ordem = ""

        End Try

        Ole_conexao_local.Close()


        Return Num_Ordem


    End Function

    ''' <summary>
    ''' Date of the newest document across all types and series, taken from DataRegistoDiario. When
    ''' the table is empty or the value cannot be read as a Date, the Catch returns today's date
    ''' instead.
    ''' </summary>
    Public Function BUSCAR_DATA_DO_ULTIMO_DOCUMENTO() As Date

        Dim Ole_conexao_local As New System.Data.OleDb.OleDbConnection
        Dim Ole_comando_local As New System.Data.OleDb.OleDbCommand
        Dim NewCondition_local As String
        Dim Sql_text_local As String
        Dim Ole_leitor_local As OleDbDataReader
        Dim Data_Do_Ultimo_Documento As Date
        Dim NewOrderCondition_Local = " ORDER BY DataRegistoDiario DESC"


        Ole_conexao_local.ConnectionString = String_de_conexao_local80
        Ole_conexao_local.Open()

        ' The subquery keeps only rows carrying the maximum DataRegistoDiario, so every returned
        ' row holds the same value and the first one is enough.
        NewCondition_local = " WHERE DataRegistoDiario = (SELECT MAX(DataRegistoDiario) FROM tb100WorkingDocuments)"

        Sql_text_local = "SELECT DataRegistoDiario FROM tb100WorkingDocuments" & NewCondition_local & "" & NewOrderCondition_Local & ""

        Ole_comando_local.CommandText = Sql_text_local
        Ole_comando_local.CommandType = CommandType.Text
        Ole_comando_local.Connection = Ole_conexao_local
        Ole_leitor_local = Ole_comando_local.ExecuteReader

        Ole_leitor_local.Read()

        Try
            Data_Do_Ultimo_Documento = Ole_leitor_local.GetValue(0)

        Catch

            Data_Do_Ultimo_Documento = Now.Date

        End Try

        Ole_conexao_local.Close()


        Return Data_Do_Ultimo_Documento


    End Function

    ''' <summary>
    ''' Replaces EnderecoDeDescargaXML of the row with this CodigoDocumento. Returns True only when
    ''' exactly one row changed.
    ''' </summary>
    Public Function ACTUALIZAR_UM_ENDERECO_DE_DESCARGAXML(IdVendaAGT50 As String, Endereco_do_Cliente0 As String) As Boolean

        Dim Ole_conexao_local As New System.Data.OleDb.OleDbConnection
        Dim Ole_comando_local As New System.Data.OleDb.OleDbCommand
        Dim SqlText1 As String
        Dim Sql_text_local As String
        Dim intRecordsAffected As Integer
        Dim Ole_leitor_local As OleDbDataReader

        Ole_conexao_local.ConnectionString = String_de_conexao_local80
        Ole_conexao_local.Open()

        SqlText1 = "EnderecoDeDescargaXML = ?"

        Sql_text_local = "UPDATE tb100WorkingDocuments SET " & SqlText1 & " WHERE CodigoDocumento = ?"

        Ole_comando_local.CommandText = Sql_text_local
        Ole_comando_local.CommandType = CommandType.Text
        Ole_comando_local.Connection = Ole_conexao_local
        ' SET marker first and WHERE marker second, matching this AddWithValue order.
        Ole_comando_local.Parameters.AddWithValue("@EnderecoDeDescargaXML", "" & Endereco_do_Cliente0)
        Ole_comando_local.Parameters.AddWithValue("@CodigoDocumento", "" & IdVendaAGT50)

        Ole_leitor_local = Ole_comando_local.ExecuteReader
        intRecordsAffected = Ole_leitor_local.RecordsAffected

        Ole_conexao_local.Close()

        If intRecordsAffected = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Updates state, reason and modification timestamp by document code. Unlike
    ''' ANULAR_VENDA_NO_SAFT, it leaves UsernameUltimoModificador unchanged. Returns True only when
    ''' exactly one row changed.
    ''' </summary>
    Public Function ACTUALIZAR_ESTADOxxxxxxxx(Codigo_Documento50 As String, Novo_Estado50 As String, Motivo50 As String, Codigo_do_Cliente50 As String, Endereco_do_cliente50 As String, Codigo_do_Pais_do_Cliente50 As String, Cidade_do_Cliente50 As String) As Boolean

        Dim DataDaUltimaModificacaoAGT As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)

        Dim Ole_conexao_local As New System.Data.OleDb.OleDbConnection
        Dim Ole_comando_local As New System.Data.OleDb.OleDbCommand
        Dim SqlText1 As String
        Dim SqlText2 As String
        Dim SqlText3 As String
        Dim Sql_text_local As String
        Dim intRecordsAffected As Integer
        Dim Ole_leitor_local As OleDbDataReader

        Ole_conexao_local.ConnectionString = String_de_conexao_local80
        Ole_conexao_local.Open()

        SqlText1 = "EstadoDoDocumento = ?,"
        SqlText2 = "DataDaUltimaModificacaoAGT = ?,"
        SqlText3 = "MotivoDaAlteracaoDoEstado = ?"

        Dim Enderecos As String = SqlText1 + SqlText2 + SqlText3

        ' The three SET markers bind in order, followed by the document code for WHERE.
        Sql_text_local = "UPDATE tb100WorkingDocuments SET " & Enderecos & " WHERE CodigoDocumento = ?"

        Ole_comando_local.CommandText = Sql_text_local
        Ole_comando_local.CommandType = CommandType.Text
        Ole_comando_local.Connection = Ole_conexao_local
        Ole_comando_local.Parameters.AddWithValue("@EstadoDoDocumento", "" & Novo_Estado50)
        Ole_comando_local.Parameters.AddWithValue("@DataDaUltimaModificacaoAGT", "" & DataDaUltimaModificacaoAGT)
        Ole_comando_local.Parameters.AddWithValue("@MotivoDaAlteracaoDoEstado", "" & Motivo50)
        Ole_comando_local.Parameters.AddWithValue("@CodigoDocumento", "" & Codigo_Documento50)

        Ole_leitor_local = Ole_comando_local.ExecuteReader
        intRecordsAffected = Ole_leitor_local.RecordsAffected

        Ole_conexao_local.Close()

        If intRecordsAffected = 1 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Builds the item XML for a goods sale: one &lt;Line&gt; element per detail row of the sale,
    ''' joined with its product, appended with no wrapping element or separator. Returns an empty
    ''' string when the sale has no detail rows with a matching product.
    ''' </summary>
    Private Function CRIAR_ITENS_DE_UMA_VENDA_EM_XML1(Codigo_da_Venda50 As String, EstamosEmTeste50 As Boolean, ListaDeReferenciasAoDocumentoXML50 As String, ListaDeReferenciasXML50 As String) As Object
        Dim Ole_conexao_local As New System.Data.OleDb.OleDbConnection
        Dim Ole_comando_local As New System.Data.OleDb.OleDbCommand
        Dim VendaAtrabalhar As New VendaProf555(String_de_conexao_local80)
        Dim UmaVenda As New VendaProf555(String_de_conexao_local80)
        Dim ObjectodeLeitura_local As OleDbDataReader
        Dim LinhaDeItemParaDocumento As String
        Dim NumeroLinhas As Integer
        Dim SqlText1, SqlText2, SqlText3, SqlText4, ConditionText5, Sql_text_local As String

        UmaVenda = VendaAtrabalhar.BUSCAR_UMA_VENDA(Codigo_da_Venda50)


        Ole_conexao_local.ConnectionString = String_de_conexao_local80
        Ole_conexao_local.Open()

        'linha de colunas
        SqlText1 = "DV.CodigoItemVenda, DV.CodigoVenda, DV.CodigoProduto,"
        SqlText2 = "DV.PrecoUnitario, DV.Quantidade, DV.CMV, DV.ImpostoDeConsumo,"
        SqlText3 = "DV.TaxaDoImpostoDeConsumo, DV.DataRegistoDiario, DV.NomeUnidadeProduto, DV.MotivoDaIsensao, DV.CodigoMotivo, DV.DescontoComercial, DV.CodigoDoImposto, DV.CodigoCategoriaImposto, P.Designacao"
        ' Appended after the WHERE clause, this join condition acts as an inner join, so detail
        ' rows whose product code has no tb03Produtos row produce no line.
        SqlText4 = " AND DV.CodigoProduto = P.CodigoProduto"
        ' The loop reads these sixteen columns by ordinal 0 to 15, so reordering or inserting a
        ' column here must be mirrored in the reads below.
        Dim TextColumns = SqlText1 + SqlText2 + SqlText3

        Dim NomeDasTabelas As String = "tb03DetalheVendaMercadoriasProf as DV, tb03Produtos as P"

        'Condicao'
        ConditionText5 = " WHERE CodigoVenda = ?" & SqlText4 & ""


        Sql_text_local = "SELECT " & TextColumns & " FROM " & NomeDasTabelas & "" & ConditionText5 & ""
        Ole_comando_local.CommandText = Sql_text_local
        Ole_comando_local.CommandType = CommandType.Text
        Ole_comando_local.Connection = Ole_conexao_local
        Ole_comando_local.Parameters.AddWithValue("@CodigoVenda", "" & Codigo_da_Venda50)
        ObjectodeLeitura_local = Ole_comando_local.ExecuteReader

        NumeroLinhas = 0
        LinhaDeItemParaDocumento = ""


        ' NumeroLinhas counts rows as they are read, so line numbers start at 1 and follow the
        ' reader's row order.
        While ObjectodeLeitura_local.Read
            NumeroLinhas += 1

            ' The 1-based counter is passed to the converter with a length argument of 2 to
            ' produce the LineNumber text.
            Dim NumLinha As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroLinhas, 2)
            Dim CodigoItemVenda As String = ObjectodeLeitura_local(0)
            Dim CodigoDaVenda As String = ObjectodeLeitura_local(1)
            ' Ordinal 2 is DV.CodigoProduto, so this value is the product code written to
            ' ProductCode, not a description.
            Dim DescricaoDoProduto As String = ObjectodeLeitura_local(2)
            Dim PrecoSemDesconto As Double = ObjectodeLeitura_local(3)
            Dim Quantidade As Integer = ObjectodeLeitura_local(4)
            Dim Cmv As Double = ObjectodeLeitura_local(5)
            Dim ImpostoDeConsumo As Double = ObjectodeLeitura_local(6)
            Dim TaxaDoImpostoDeConsumo As Double = ObjectodeLeitura_local(7)
            Dim DataRegistoDiario As Date = ObjectodeLeitura_local(8)
            Dim TipoDeMedida As String = ObjectodeLeitura_local(9)
            Dim MotivoDaIsensao As String = ObjectodeLeitura_local(10)
            Dim TaxCodeIsento As String = ObjectodeLeitura_local(11)
            Dim DescontoComercial As Double = ObjectodeLeitura_local(12)
            Dim TaxCode As String = ObjectodeLeitura_local(13)
            Dim CategoriaDoImposto As String = ObjectodeLeitura_local(14)
            ' Ordinal 15 is P.Designacao, the product's designation, used for both
            ' ProductDescription and Description.
            Dim TituloDaVenda As String = ObjectodeLeitura_local(15)


            ' Unit price minus the unit discount, then multiplied by quantity for the line total.
            ' Example: price 1000, discount 100 and quantity 3 give 900 and 2700.
            Dim PrecoComDesconto As Double = PrecoSemDesconto - DescontoComercial
            Dim CreditAmountLinha As Double = 0
            Dim DebitAmountString As Double = PrecoComDesconto * Quantidade

            'variaveis do documento

            Dim CountryRegion As String = "AO"
            ' Every tax block gets country "AO", and TaxPointDate uses the detail row's
            ' DataRegistoDiario.
            Dim DataExpedicao As Date = DataRegistoDiario
            Dim Descricao As String = TituloDaVenda

            Dim DataDaVenda As String = Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(DataExpedicao)
            Dim DataSaida As String = Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(DataRegistoDiario)

            Dim BaseImposto As Double = 0


            ' BaseImposto stays 0 unless the rate is positive; in that case it becomes the
            ' discounted unit price.
            If TaxaDoImpostoDeConsumo > 0 Then
                BaseImposto = PrecoComDesconto
            End If

            Dim AdicionaCodigoDeIsencao As Object = ""

            ' Lines with a zero or negative rate carry the exemption reason and code. The reason
            ' is XML-escaped and the code is inserted as it is.
            If TaxaDoImpostoDeConsumo <= 0 Then
                AdicionaCodigoDeIsencao = "<TaxExemptionReason>" & System.Security.SecurityElement.Escape(MotivoDaIsensao) & "</TaxExemptionReason><TaxExemptionCode>" & TaxCodeIsento & "</TaxExemptionCode>"
            End If



            Dim AdicionaEfeito As Object = ""

            Dim CreditStringAmount As String = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(CreditAmountLinha)
            Dim DebitStringAmount As String = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(DebitAmountString)


            ' CreditAmountLinha is always 0, so the first branch runs only for a negative line
            ' total, and then writes DebitAmount from the zero value. Any zero or positive total
            ' is written as CreditAmount, e.g. 2700 formatted.
            If CreditAmountLinha > DebitAmountString Then
                AdicionaEfeito = "<DebitAmount>" & CreditStringAmount & "</DebitAmount>"
            Else
                AdicionaEfeito = "<CreditAmount>" & DebitStringAmount & "</CreditAmount>"
            End If

            ' The message appears only when testing is requested and the category is none of IS,
            ' IVA or NS; ADICIONAR_VENDA always passes False.
            If CategoriaDoImposto <> "IS" And CategoriaDoImposto <> "IVA" And CategoriaDoImposto <> "NS" And EstamosEmTeste50 = True Then
                MessageBox.Show(CategoriaDoImposto & "  Não é Id Categoria Imposto válida.")
            End If

            Dim adicionaRferenciaAoDocumento As Object = ""
            ' The fragment is used only when it is not "VAZIO" in any letter case and is longer
            ' than 10 characters. VB's And evaluates both sides, so a Nothing argument raises an
            ' exception at ToString. The same fragment is repeated in every line.
            If UCase(ListaDeReferenciasAoDocumentoXML50) <> "VAZIO" And ListaDeReferenciasAoDocumentoXML50.ToString.Length > 10 Then
                adicionaRferenciaAoDocumento = ListaDeReferenciasAoDocumentoXML50
            End If

            Dim adicionaRferenciaAoItem As Object = ""
            If UCase(ListaDeReferenciasXML50) <> "VAZIO" And ListaDeReferenciasXML50.ToString.Length > 10 Then
                adicionaRferenciaAoItem = ListaDeReferenciasXML50
            End If

            Dim AdicionaTaxBase As Object = ""

            ' TaxBase is emitted only when BaseImposto is 0 or less, which covers exempt lines. A
            ' taxed line with a price of 900 has a base of 900 and gets no TaxBase element.
            Dim CodigoTaxBase As String = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(BaseImposto)

            If BaseImposto <= 0 Then
                AdicionaTaxBase = "<TaxBase>" & CodigoTaxBase & "</TaxBase>"
            End If



            ' Element order is fixed: number, document references, product, quantity, price,
            ' optional TaxBase, date, item references, description, amount, Tax block, exemption,
            ' settlement. Free-text fields are escaped; ProductCode, TaxType and TaxCode are
            ' inserted unescaped. SettlementAmount carries the per-unit discount.
            Dim LinhaXML As String = "<Line><LineNumber>" & NumLinha & "</LineNumber>" & adicionaRferenciaAoDocumento & "<ProductCode>" & DescricaoDoProduto & "</ProductCode>" & "<ProductDescription>" & System.Security.SecurityElement.Escape(TituloDaVenda) & "</ProductDescription>" & "<Quantity>" & Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(Quantidade) & "</Quantity>" & "<UnitOfMeasure>" & System.Security.SecurityElement.Escape(TipoDeMedida) & "</UnitOfMeasure>" & "<UnitPrice>" & Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(PrecoComDesconto) & "</UnitPrice>" & AdicionaTaxBase & "<TaxPointDate>" & DataDaVenda & "</TaxPointDate>" & adicionaRferenciaAoItem & "<Description>" & System.Security.SecurityElement.Escape(Descricao) & "</Description>" & AdicionaEfeito & "<Tax>" & "<TaxType>" & CategoriaDoImposto & "</TaxType>" & "<TaxCountryRegion>" & CountryRegion & "</TaxCountryRegion>" & "<TaxCode>" & TaxCode & "</TaxCode>" & "<TaxPercentage>" & Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(TaxaDoImpostoDeConsumo) & "</TaxPercentage>" & "</Tax>" & AdicionaCodigoDeIsencao & "<SettlementAmount>" & Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(DescontoComercial) & "</SettlementAmount>" & "</Line>"
            LinhaDeItemParaDocumento += LinhaXML
        End While


        ' The accumulated fragment is returned as it stands and becomes the ListaDeprodutosXML
        ' column in ADICIONAR_VENDA.
        Ole_conexao_local.Close()
        Return LinhaDeItemParaDocumento

    End Function

    ''' <summary>
    ''' Chosen by ADICIONAR_VENDA instead of the goods builder when EhPrestacaoDeServico50 is True.
    ''' It receives the same testing flag and reference fragments, and is declared without a return
    ''' type, so it returns Object.
    ''' </summary>
    Private Function CRIAR_ITENS_DE_UMA_PS_EM_XML1(CodigoPrestServico50 As String, EstamosEmTeste50 As Boolean, ListaDeReferenciasAoDocumentoXML50 As String, ListaDeReferenciasXML50 As String)

    End Function

End Class
