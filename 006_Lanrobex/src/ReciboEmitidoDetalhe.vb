' Reads, inserts, updates and deletes rows of tb100RecibosDePagamentoDetalhes, the detail lines of
' payment receipts, and each instance is both one such row and the gateway that runs the queries.
' The constructor must receive the connection string first. Every method then opens its own
' OleDbConnection from that string, builds the SQL text, binds the positional "?" parameters in
' placeholder order, runs the command and closes the connection. No state is shared between calls
' apart from the stored connection string. The update and delete methods report success only when
' exactly one row was changed.
Imports System.Management
Imports System.Data.OleDb
Public Class ReciboEmitidoDetalhe

    ''' <summary>
    ''' Not a table column: only LISTAR_ITENS fills it, with the row's position in the result; ADD1
    ''' never writes it.
    ''' </summary>
    Public Property NumeroOrdem As Integer
    ''' <summary>
    ''' Key used in the WHERE clause of every update and delete method; ADD1 generates it as "00"
    ''' followed by the new Numeracao number.
    ''' </summary>
    Public Property CodigoReciboDetalhe As String
    ''' <summary>
    ''' Parent receipt code: LISTAR_ITENS filters on it, and ESTA_FACTURA_JA_ESTA_NESTE_RECIBO pairs
    ''' it with CodigoDaVendaOuPS.
    ''' </summary>
    Public Property CodigoRecibo As String
    Public Property CodigoCaeNata As String
    Public Property IdInvoiceDeOrigemAGT As String
    Public Property DataDocOrigem As Date
    Public Property DescricaoDaLinha As String
    Public Property DescontoFinanceiro As Double
    Public Property ValorDaDivida As Double

    ''' <summary>
    ''' ADD1 writes Debito as 0 and Credito as the amount paid, and ACTUALIZAR_VALOR_LIQUIDADO later
    ''' overwrites Credito with a new amount.
    ''' </summary>
    Public Property Debito As Double
    Public Property Credito As Double
    Public Property TaxaDeImposto As Double
    Public Property CodigoTipoImposto As String
    Public Property IdPaisDoImposto As String
    Public Property CodigoTaxaImposto As String
    Public Property PercentagemDaTaxa As Double
    Public Property MontanteDoImposto As Double
    Public Property MotivoDeIsencao As String
    Public Property CodigoMotivoIsencao As String
    Public Property DataRegistoDiario As Date

    ''' <summary>
    ''' The document code that ESTA_FACTURA_JA_ESTA_NESTE_RECIBO searches for within a receipt.
    ''' </summary>
    Public Property CodigoDaVendaOuPS As String
    ''' <summary>
    ''' The property name differs from the column CodigoTipoDocumento, and the SQL uses the column
    ''' name, so renaming the property has no effect on the queries; LISTAR_ITENS fills it from
    ''' reader index 20.
    ''' </summary>
    Public Property CodigoTipoDopcumento As String
    ''' <summary>
    ''' Maps to the column NumeroDaPrestacao and is filled from reader index 21.
    ''' </summary>
    Public Property Numero_da_prestacao As Integer
    Public Property CodigoDoKilapiDado As String

    ''' <summary>
    ''' Connection string given to the constructor; every method builds a fresh OleDbConnection from
    ''' it, and LISTAR_ITENS passes it on to each item it creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' The connection string is stored without checks, so a bad string only fails when a method
    ''' calls Open.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns at most TopProdutosNoMenu50 detail lines of one receipt as new ReciboEmitidoDetalhe
    ''' objects, in the order the database returns them, with NumeroOrdem holding the position of
    ''' each row.
    ''' </summary>
    Public Function LISTAR_ITENS(Codigo_Recibo50 As String, _
                                 TopProdutosNoMenu50 As Integer) _
                                 As List(Of ReciboEmitidoDetalhe)

        Dim Conexao_com_a_base_de_BDados As New OleDbConnection
        Dim Comando_para_manipulacao_da_BDD As New OleDbCommand
        'abrir ligação
        Conexao_com_a_base_de_BDados.ConnectionString = String_de_conexao_local80
        Conexao_com_a_base_de_BDados.Open()
        'Fim----------'abrir ligação---------------------------------------------------------------

        Dim Codigos_a_retornar20 As String

        Dim Codigos_a_retornar3 As String
        Dim Codigos_a_retornar4 As String
        Dim Codigos_a_retornar5 As String
        Dim Codigos_a_retornar6 As String
        Dim Codigos_a_retornar7 As String
        Dim Codigos_a_retornar8 As String


        ' This column order fixes the reader indexes 0 to 22 used in the loop below, so any column
        ' added or moved here must be matched there. Each fragment ends with a comma that joins it
        ' directly to the next fragment.
        Codigos_a_retornar3 = "CodigoReciboDetalhe, CodigoRecibo, CodigoCaeNata,"
        Codigos_a_retornar4 = "IdInvoiceDeOrigemAGT, DataDocOrigem, DescricaoDaLinha, DescontoFinanceiro,"
        Codigos_a_retornar5 = "ValorDaDivida, Debito, Credito, TaxaDeImposto,"
        Codigos_a_retornar6 = "CodigoTipoImposto, IdPaisDoImposto, CodigoTaxaImposto, PercentagemDaTaxa,"
        Codigos_a_retornar7 = "MontanteDoImposto, MotivoDeIsencao, CodigoMotivoIsencao, DataRegistoDiario,"
        Codigos_a_retornar8 = "CodigoDaVendaOuPS, CodigoTipoDocumento, NumeroDaPrestacao, CodigoDoKilapiDado"

        Codigos_a_retornar20 = Codigos_a_retornar3 & Codigos_a_retornar4 & _
                               Codigos_a_retornar5 & Codigos_a_retornar6 & _
                               Codigos_a_retornar7 & Codigos_a_retornar8


        Dim Condicao_1 As String = " where CodigoRecibo = ?"

        ' The row limit is concatenated as a number. For example, 10 gives "SELECT TOP 10
        ' CodigoReciboDetalhe, ... FROM tb100RecibosDePagamentoDetalhes where CodigoRecibo = ?".
        Dim Codigo_que_vai_para_a_BDD As String = "SELECT TOP " & TopProdutosNoMenu50 & " " & Codigos_a_retornar20 & " FROM tb100RecibosDePagamentoDetalhes" & Condicao_1 & ""

        Comando_para_manipulacao_da_BDD.CommandText = Codigo_que_vai_para_a_BDD
        Comando_para_manipulacao_da_BDD.CommandType = Data.CommandType.Text
        Comando_para_manipulacao_da_BDD.Connection = Conexao_com_a_base_de_BDados
        ' A Nothing receipt code is sent as an empty string, so it matches only rows whose
        ' CodigoRecibo is empty.
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Codigo_Recibo50, ""))

        Dim Conjunto_de_Registos_que_a_BDD_respondeu As OleDbDataReader = Comando_para_manipulacao_da_BDD.ExecuteReader()

        Dim Total_preco_do_carrinho30 As Double = 0


        'vai preencher uma lista genérica de objectos da classe "ReciboEmitidoDetalhe"
        Dim Registos_Retornados_pelo_BD As New List(Of ReciboEmitidoDetalhe)

        Dim contador_de_registos As Integer = 0

        Try
        ' Reads until Read returns False. When no row matches, the loop never runs and the caller
        ' gets an empty list, not Nothing.
        Do Until Conjunto_de_Registos_que_a_BDD_respondeu.Read() = False
            'instanciar um objecto "ReciboEmitidoDetalhe"
            Dim Objecto_Resposta As New ReciboEmitidoDetalhe(String_de_conexao_local80)

            contador_de_registos = contador_de_registos + 1

            'Ler os dados vindos do BDD
            Objecto_Resposta.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador_de_registos, 2)
            ' Cells are read by position and converted implicitly to each property's type, so
            ' index n must be the n-th column of Codigos_a_retornar20.
            Objecto_Resposta.CodigoReciboDetalhe = Conjunto_de_Registos_que_a_BDD_respondeu(0)
            Objecto_Resposta.CodigoRecibo = Conjunto_de_Registos_que_a_BDD_respondeu(1)
            Objecto_Resposta.CodigoCaeNata = Conjunto_de_Registos_que_a_BDD_respondeu(2)
            Objecto_Resposta.IdInvoiceDeOrigemAGT = Conjunto_de_Registos_que_a_BDD_respondeu(3)
            Objecto_Resposta.DataDocOrigem = Conjunto_de_Registos_que_a_BDD_respondeu(4)
            Objecto_Resposta.DescricaoDaLinha = Conjunto_de_Registos_que_a_BDD_respondeu(5)
            Objecto_Resposta.DescontoFinanceiro = Conjunto_de_Registos_que_a_BDD_respondeu(6)
            Objecto_Resposta.ValorDaDivida = Conjunto_de_Registos_que_a_BDD_respondeu(7)
            Objecto_Resposta.Debito = Conjunto_de_Registos_que_a_BDD_respondeu(8)
            Objecto_Resposta.Credito = Conjunto_de_Registos_que_a_BDD_respondeu(9)
            Objecto_Resposta.TaxaDeImposto = Conjunto_de_Registos_que_a_BDD_respondeu(10)
            Objecto_Resposta.CodigoTipoImposto = Conjunto_de_Registos_que_a_BDD_respondeu(11)
            Objecto_Resposta.IdPaisDoImposto = Conjunto_de_Registos_que_a_BDD_respondeu(12)
            Objecto_Resposta.CodigoTaxaImposto = Conjunto_de_Registos_que_a_BDD_respondeu(13)
            Objecto_Resposta.PercentagemDaTaxa = Conjunto_de_Registos_que_a_BDD_respondeu(14)
            Objecto_Resposta.MontanteDoImposto = Conjunto_de_Registos_que_a_BDD_respondeu(15)
            Objecto_Resposta.MotivoDeIsencao = Conjunto_de_Registos_que_a_BDD_respondeu(16)
            Objecto_Resposta.CodigoMotivoIsencao = Conjunto_de_Registos_que_a_BDD_respondeu(17)
            Objecto_Resposta.DataRegistoDiario = Conjunto_de_Registos_que_a_BDD_respondeu(18)
            Objecto_Resposta.CodigoDaVendaOuPS = Conjunto_de_Registos_que_a_BDD_respondeu(19)
            Objecto_Resposta.CodigoTipoDopcumento = Conjunto_de_Registos_que_a_BDD_respondeu(20)
            Objecto_Resposta.Numero_da_prestacao = Conjunto_de_Registos_que_a_BDD_respondeu(21)
            Objecto_Resposta.CodigoDoKilapiDado = Conjunto_de_Registos_que_a_BDD_respondeu(22)
            'Metendo este registo na lista de retorno.
            Registos_Retornados_pelo_BD.Add(Objecto_Resposta)
        Loop
        Finally
            ' The Finally block closes the connection whether the read loop finishes or throws.
            Conexao_com_a_base_de_BDados.Close()
        End Try
        LISTAR_ITENS = Registos_Retornados_pelo_BD
    End Function

    ''' <summary>
    ''' Inserts one receipt detail line and returns its new CodigoReciboDetalhe, which is "00"
    ''' followed by the next Numeracao number. Debito is stored as 0 and Credito as
    ''' ValorPagoDestaVez50.
    ''' </summary>
    Public Function ADD1(Id_Recibo50 As String,
                         CAENata50 As String, _
                         Id_Doc_Origem_AGT50 As String, _
                         Id_tipo_Doc0 As String, _
                         Data_Origem50 As Date,
                         Descricao_da_linha50 As String,
                         Desconto50 As Double,
                         Valor_da_divida50 As Double,
                         ValorPagoDestaVez50 As Double,
                         Taxa_Imposto50 As Double,
                         Id_tipo_imposto50 As String,
                         Pais50 As String,
                         Codigo_da_Taxa50 As String, _
                         Percentagem_Taxa50 As Double,
                         Montante50 As Double,
                         Motivo_Isencao50 As String,
                         Codigo_motivo50 As String, _
                         DataRegistoDiario50 As Date,
                         CodigoVendaOuPS50 As String,
                         Num_prestacao50 As Integer,
                         IdKilapi50 As String) _
                        As String

        Dim CreditoDestaVez50 As Double
        Dim Data_hoje20 As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        Dim DebitoDestaVez55 As Double

        Dim tipo_imposto As String = "Normal"
        Dim Campos_a_actualizar3 As String
        Dim Campos_a_actualizar4 As String
        Dim Campos_a_actualizar5 As String
        Dim Campos_a_actualizar6 As String
        Dim Campos_a_actualizar7 As String
        Dim Campos_a_actualizar8 As String

        Dim Campos_a_actualizar20 As String

        Dim Valores_a_actualizar1 As String
        Dim Valores_a_actualizar2 As String
        Dim Valores_a_actualizar3 As String
        Dim Valores_a_actualizar4 As String
        Dim Valores_a_actualizar5 As String
        Dim Valores_a_actualizar6 As String

        Dim Valores_a_actualizar20 As String

        Dim Numero_boleto As String
        Dim Clone_do_carrinho50 As String

        Dim Descricao_da_operacao As String = "Inicialização da venda"

        ' The helper receives the connection string, the table and the column Numeracao. Its
        ' result is stored both as Numeracao and as the text key, so the two always agree for rows
        ' created here.
        Dim Numero_75 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb100RecibosDePagamentoDetalhes", "Numeracao")
        ' Worked example: Numero_75 = 37 gives "0037" and 1234 gives "001234". The prefix is
        ' always two zeros, with no padding to a fixed width.
        Numero_boleto = "00" & Numero_75
        Clone_do_carrinho50 = "RE"

        ' A new line is always a credit: Debito is 0, and Credito equals the amount paid this
        ' time, for example 2500 gives Credito 2500.
        DebitoDestaVez55 = 0
        CreditoDestaVez50 = ValorPagoDestaVez50

        Dim Conexao_com_a_base_de_BDados As New OleDbConnection
        Dim Comando_para_manipulacao_da_BDD As New OleDbCommand
        'abrir ligação
        Conexao_com_a_base_de_BDados.ConnectionString = String_de_conexao_local80
        Conexao_com_a_base_de_BDados.Open()
        'Fim----------'abrir ligação---------------------------------------------------------------

        Campos_a_actualizar3 = "Numeracao, CodigoReciboDetalhe, CodigoRecibo, CodigoCaeNata,"
        ' The 25 column names in these fragments must stay in the same order as the 25 values
        ' built in Valores_a_actualizar1 to 6.
        Campos_a_actualizar4 = "IdInvoiceDeOrigemAGT, DataDocOrigem, DescricaoDaLinha, DescontoFinanceiro,"
        Campos_a_actualizar5 = "ValorDaDivida, ValorPagoDestaVez, Debito, Credito, TaxaDeImposto,"
        Campos_a_actualizar6 = "CodigoTipoImposto, IdPaisDoImposto, CodigoTaxaImposto, PercentagemDaTaxa,"
        Campos_a_actualizar7 = "MontanteDoImposto, MotivoDeIsencao, CodigoMotivoIsencao, DataRegistoDiario,"
        Campos_a_actualizar8 = "CodigoDaVendaOuPS, CodigoTipoDocumento, NumeroDaPrestacao, CodigoDoKilapiDado"

        Campos_a_actualizar20 = Campos_a_actualizar3 & Campos_a_actualizar4 & _
                                Campos_a_actualizar5 & Campos_a_actualizar6 & _
                                Campos_a_actualizar7 & Campos_a_actualizar8

        ' Values mix three forms: numbers concatenated bare, such as Numeracao and the instalment
        ' number; quoted literals, such as the generated code; and "?" placeholders for the twelve
        ' string arguments bound below.
        Valores_a_actualizar1 = "" & _
                                "" & Numero_75 & ", " & _
                                "'" & Numero_boleto & "', " & _
                                "?, " & _
                                "?,"
        ' Dates and Doubles are turned into text with the current culture's format and quoted, so
        ' the database must accept that text for DataDocOrigem, DescontoFinanceiro and the other
        ' numeric and date columns.
        Valores_a_actualizar2 = "" & _
                                "?, " & _
                                "'" & Data_Origem50 & "', " & _
                                "?, " & _
                                "'" & Desconto50 & "',"
        Valores_a_actualizar3 = "" & _
                                "'" & Valor_da_divida50 & "', " & _
                                "'" & ValorPagoDestaVez50 & "', " & _
                                "'" & DebitoDestaVez55 & "', " & _
                                "'" & CreditoDestaVez50 & "', " & _
                                "'" & Taxa_Imposto50 & "',"
        Valores_a_actualizar4 = "" & _
                                "?, " & _
                                "?, " & _
                                "?, " & _
                                "'" & Percentagem_Taxa50 & "',"
        Valores_a_actualizar5 = "" & _
                                "'" & Montante50 & "', " & _
                                "?, " & _
                                "?, " & _
                                "'" & DataRegistoDiario50 & "',"
        Valores_a_actualizar6 = "" & _
                                "?, " & _
                                "?, " & _
                                "" & Num_prestacao50 & ", " & _
                                "?"

        Valores_a_actualizar20 = Valores_a_actualizar1 & Valores_a_actualizar2 & _
                                 Valores_a_actualizar3 & Valores_a_actualizar4 & _
                                 Valores_a_actualizar5 & Valores_a_actualizar6

        ' Gives "INSERT INTO tb100RecibosDePagamentoDetalhes (Numeracao, ... CodigoDoKilapiDado)
        ' VALUES (37, '0037', ?, ...)" when Numero_75 is 37.
        Dim Codigo_que_vai_para_a_BDD As String = "INSERT INTO tb100RecibosDePagamentoDetalhes (" & Campos_a_actualizar20 & ") " & _
                                                  "VALUES (" & Valores_a_actualizar20 & ")"

        Comando_para_manipulacao_da_BDD.CommandText = Codigo_que_vai_para_a_BDD
        Comando_para_manipulacao_da_BDD.CommandType = Data.CommandType.Text
        Comando_para_manipulacao_da_BDD.Connection = Conexao_com_a_base_de_BDados
        ' OleDb binds "?" by position, not by name, so these twelve additions must follow the
        ' placeholder order: CodigoRecibo, CodigoCaeNata, IdInvoiceDeOrigemAGT, DescricaoDaLinha,
        ' CodigoTipoImposto, IdPaisDoImposto, CodigoTaxaImposto, MotivoDeIsencao,
        ' CodigoMotivoIsencao, CodigoDaVendaOuPS, CodigoTipoDocumento and CodigoDoKilapiDado.
        ' Nothing arguments are sent as empty strings.
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Id_Recibo50, ""))
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(CAENata50, ""))
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Id_Doc_Origem_AGT50, ""))
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Descricao_da_linha50, ""))
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Id_tipo_imposto50, ""))
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Pais50, ""))
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Codigo_da_Taxa50, ""))
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Motivo_Isencao50, ""))
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Codigo_motivo50, ""))
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(CodigoVendaOuPS50, ""))
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Id_tipo_Doc0, ""))
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(IdKilapi50, ""))

        Try
            ' ExecuteReader runs the INSERT and the reader is not read, and the Finally block
            ' closes the connection even if the insert throws.
            Dim Conjunto_de_Registos_que_a_BDD_respondeu As OleDbDataReader = Comando_para_manipulacao_da_BDD.ExecuteReader()
        Finally
            Conexao_com_a_base_de_BDados.Close()
        End Try

        ' The generated code is returned without checking how many rows were inserted.
        ADD1 = Numero_boleto
    End Function

    ''' <summary>
    ''' Replaces, and does not add to, both ValorPagoDestaVez and Credito on one detail line. For
    ''' example, a row holding 1000 becomes 1500 in both columns after a call with 1500.
    ''' </summary>
    Public Function ACTUALIZAR_VALOR_LIQUIDADO(Codigo_Det_recibo50 As String,
                                                Valor_pago_agora50 As Double) _
                                                As Boolean

        Dim Campos_a_actualizar3 As String

        Dim Valores_a_actualizar1 As String

        Dim Conexao_com_a_base_de_BDados As New OleDbConnection
        Dim Comando_para_manipulacao_da_BDD As New OleDbCommand
        'abrir ligação
        Conexao_com_a_base_de_BDados.ConnectionString = String_de_conexao_local80
        Conexao_com_a_base_de_BDados.Open()
        'Fim----------'abrir ligação---------------------------------------------------------------


        Valores_a_actualizar1 = "ValorPagoDestaVez = '" & Valor_pago_agora50 & "', Credito = '" & Valor_pago_agora50 & "'"


        Campos_a_actualizar3 = Valores_a_actualizar1

        Dim Condicao_1 As String = " WHERE CodigoReciboDetalhe = ?"


        Dim Codigo_que_vai_para_a_BDD As String = "UPDATE tb100RecibosDePagamentoDetalhes SET " & Campos_a_actualizar3 & Condicao_1 & ""

        Comando_para_manipulacao_da_BDD.CommandText = Codigo_que_vai_para_a_BDD
        Comando_para_manipulacao_da_BDD.CommandType = Data.CommandType.Text
        Comando_para_manipulacao_da_BDD.Connection = Conexao_com_a_base_de_BDados
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Codigo_Det_recibo50, ""))

        ' ExecuteReader runs the UPDATE, and the reader's RecordsAffected gives the number of rows
        ' changed.
        Dim Conjunto_de_Registos_que_a_BDD_respondeu As OleDbDataReader = Comando_para_manipulacao_da_BDD.ExecuteReader()

        Dim Numero_de_registos_que_foram_afectados As Integer

        Numero_de_registos_que_foram_afectados = Conjunto_de_Registos_que_a_BDD_respondeu.RecordsAffected

        Conexao_com_a_base_de_BDados.Close()

        ' True only when exactly one row changed. An unknown code gives 0 and False, while a code
        ' shared by several rows updates all of them but still returns False.
        If Numero_de_registos_que_foram_afectados = 1 Then
            ACTUALIZAR_VALOR_LIQUIDADO = True
        Else
            ACTUALIZAR_VALOR_LIQUIDADO = False
        End If

    End Function

    ''' <summary>
    ''' Overwrites DataDocOrigem of one detail line and returns True only when exactly one row
    ''' changed.
    ''' </summary>
    Public Function ACTUALIZAR_DATA_da_venda_original(CodigoDetalheRecibo50 As String, _
                                                       Data50 As Date) _
                            As Boolean

        Dim Campos_a_actualizar3 As String

        Dim Valores_a_actualizar1 As String

        Dim Conexao_com_a_base_de_BDados As New OleDbConnection
        Dim Comando_para_manipulacao_da_BDD As New OleDbCommand
        'abrir ligação
        Conexao_com_a_base_de_BDados.ConnectionString = String_de_conexao_local80
        Conexao_com_a_base_de_BDados.Open()
        'Fim----------'abrir ligação---------------------------------------------------------------

        Valores_a_actualizar1 = "DataDocOrigem = '" & Data50 & "'"

        ' The date goes into the SQL as quoted text in the current culture's format, and only the
        ' key is a bound parameter.
        Campos_a_actualizar3 = Valores_a_actualizar1

        Dim Condicao_1 As String = " WHERE CodigoReciboDetalhe = ?"
        Dim Codigo_que_vai_para_a_BDD As String = "UPDATE tb100RecibosDePagamentoDetalhes SET " & Campos_a_actualizar3 & Condicao_1 & ""

        Comando_para_manipulacao_da_BDD.CommandText = Codigo_que_vai_para_a_BDD
        Comando_para_manipulacao_da_BDD.CommandType = Data.CommandType.Text
        Comando_para_manipulacao_da_BDD.Connection = Conexao_com_a_base_de_BDados
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(CodigoDetalheRecibo50, ""))

        Dim Conjunto_de_Registos_que_a_BDD_respondeu As OleDbDataReader = Comando_para_manipulacao_da_BDD.ExecuteReader()

        Dim Numero_de_registos_que_foram_afectados As Integer

        Numero_de_registos_que_foram_afectados = Conjunto_de_Registos_que_a_BDD_respondeu.RecordsAffected

        Conexao_com_a_base_de_BDados.Close()

        If Numero_de_registos_que_foram_afectados = 1 Then
            ACTUALIZAR_DATA_da_venda_original = True
        Else
            ACTUALIZAR_DATA_da_venda_original = False
        End If

    End Function

    ''' <summary>
    ''' True when at least one detail line of receipt Id_Recibo50 has CodigoDaVendaOuPS equal to
    ''' Id_Factura50. This check can be run before ADD1 so that the same document is not added to a
    ''' receipt twice.
    ''' </summary>
    Public Function ESTA_FACTURA_JA_ESTA_NESTE_RECIBO(Id_Factura50 As String, _
                                                    Id_Recibo50 As String) _
                                                     As Boolean

        Dim Conexao_com_a_base_de_BDados As New OleDbConnection
        Dim Comando_para_manipulacao_da_BDD As New OleDbCommand
        'abrir ligação
        Conexao_com_a_base_de_BDados.ConnectionString = String_de_conexao_local80
        Conexao_com_a_base_de_BDados.Open()
        'Fim----------'abrir ligação---------------------------------------------------------------


        Dim Condicao_1 As String = "CodigoDaVendaOuPS = ? and CodigoRecibo = ?"

        Dim Codigo_que_vai_para_a_BDD As String = "SELECT COUNT(*) FROM tb100RecibosDePagamentoDetalhes WHERE " & Condicao_1 & ""

        Comando_para_manipulacao_da_BDD.CommandText = Codigo_que_vai_para_a_BDD
        Comando_para_manipulacao_da_BDD.CommandType = Data.CommandType.Text
        Comando_para_manipulacao_da_BDD.Connection = Conexao_com_a_base_de_BDados
        ' The order matters: the first parameter fills CodigoDaVendaOuPS and the second fills
        ' CodigoRecibo.
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Id_Factura50, ""))
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Id_Recibo50, ""))

        Dim Conjunto_de_Registos_que_a_BDD_respondeu As OleDbDataReader = Comando_para_manipulacao_da_BDD.ExecuteReader()

        ' COUNT(*) always returns exactly one row, even with no matches, so a single Read followed
        ' by GetInt32(0) reads the count.
        Conjunto_de_Registos_que_a_BDD_respondeu.Read()

        Dim Numero_de_registos_retornados20 As Integer

        Numero_de_registos_retornados20 = Conjunto_de_Registos_que_a_BDD_respondeu.GetInt32(0)

        ' Any count of 1 or more gives True; a count of 0 gives False.
        If Numero_de_registos_retornados20 >= 1 Then
            ESTA_FACTURA_JA_ESTA_NESTE_RECIBO = True
        Else
            ESTA_FACTURA_JA_ESTA_NESTE_RECIBO = False
        End If

        Conexao_com_a_base_de_BDados.Close()

    End Function

    ''' <summary>
    ''' Deletes the detail line with the given code and returns True only when exactly one row was
    ''' removed. If several rows share the code, all of them are deleted but the result is False.
    ''' </summary>
    Public Function EXCLUIR(Codigo_Item50 As String) _
                            As Boolean

        Dim Conexao_com_a_base_de_BDados As New OleDbConnection
        Dim Comando_para_manipulacao_da_BDD As New OleDbCommand
        'abrir ligação
        Conexao_com_a_base_de_BDados.ConnectionString = String_de_conexao_local80
        Conexao_com_a_base_de_BDados.Open()
        'Fim----------'abrir ligação---------------------------------------------------------------

        Dim Condicao_1 As String = " WHERE CodigoReciboDetalhe = ?"
        Dim Codigo_que_vai_para_a_BDD As String = "DELETE FROM tb100RecibosDePagamentoDetalhes" & Condicao_1 & ""

        Comando_para_manipulacao_da_BDD.CommandText = Codigo_que_vai_para_a_BDD
        Comando_para_manipulacao_da_BDD.CommandType = Data.CommandType.Text
        Comando_para_manipulacao_da_BDD.Connection = Conexao_com_a_base_de_BDados
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Codigo_Item50, ""))

        Dim Conjunto_de_Registos_que_a_BDD_respondeu As OleDbDataReader = Comando_para_manipulacao_da_BDD.ExecuteReader()

        Dim Numero_de_registos_que_foram_afectados As Integer

        Numero_de_registos_que_foram_afectados = Conjunto_de_Registos_que_a_BDD_respondeu.RecordsAffected

        Conexao_com_a_base_de_BDados.Close()

        If Numero_de_registos_que_foram_afectados = 1 Then
            EXCLUIR = True
        Else
            EXCLUIR = False
        End If
    End Function

    ''' <summary>
    ''' Sets DescontoFinanceiro to the given value, replacing the old one rather than adding to it.
    ''' For example, a row holding 50 becomes 20 after a call with 20, and the result is True only
    ''' when exactly one row changed.
    ''' </summary>
    Public Function EFECTUAR_DESCONTO(Codigo_Item50 As String, _
                               Valor_desconto50 As Double) _
                               As Boolean


        Dim Campos_a_actualizar3 As String

        Dim Valores_a_actualizar1 As String

        Dim Conexao_com_a_base_de_BDados As New OleDbConnection
        Dim Comando_para_manipulacao_da_BDD As New OleDbCommand
        'abrir ligação
        Conexao_com_a_base_de_BDados.ConnectionString = String_de_conexao_local80
        Conexao_com_a_base_de_BDados.Open()
        'Fim----------'abrir ligação---------------------------------------------------------------

        Dim Condicao_1 As String = " WHERE CodigoReciboDetalhe = ?"

        ' The discount is embedded as quoted text in the current culture's number format, for
        ' example "DescontoFinanceiro = '12,5'" under a culture that uses a decimal comma.
        Valores_a_actualizar1 = "DescontoFinanceiro = '" & Valor_desconto50 & "'"

        Campos_a_actualizar3 = Valores_a_actualizar1

        Dim Codigo_que_vai_para_a_BDD As String = "UPDATE tb100RecibosDePagamentoDetalhes SET " & Campos_a_actualizar3 & "" & Condicao_1 & ""

        Comando_para_manipulacao_da_BDD.CommandText = Codigo_que_vai_para_a_BDD
        Comando_para_manipulacao_da_BDD.CommandType = Data.CommandType.Text
        Comando_para_manipulacao_da_BDD.Connection = Conexao_com_a_base_de_BDados
        Comando_para_manipulacao_da_BDD.Parameters.AddWithValue("?", If(Codigo_Item50, ""))

        Dim Conjunto_de_Registos_que_a_BDD_respondeu As OleDbDataReader = Comando_para_manipulacao_da_BDD.ExecuteReader()

        Dim Numero_de_registos_que_foram_afectados As Integer

        Numero_de_registos_que_foram_afectados = Conjunto_de_Registos_que_a_BDD_respondeu.RecordsAffected

        Conexao_com_a_base_de_BDados.Close()

        If Numero_de_registos_que_foram_afectados = 1 Then
            EFECTUAR_DESCONTO = True
        Else
            EFECTUAR_DESCONTO = False
        End If

    End Function

End Class
