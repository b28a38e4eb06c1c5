' Gathers billing documents of every kind issued in a date range into one flat list of
' ListaDocumentoFacturacao rows. LISTAR_TODOS_DOCUMENTOS calls seven private readers one after
' another, each opening its own OleDb connection, querying one table with the same filter shape
' and mapping every row onto the shared property set. Each reader also derives totals, debit and
' credit, and labels the row with a module code and name and a type code and name, so rows from
' different tables can be shown together. No state is shared between calls; the only order that
' matters is the fixed order in which the seven groups are appended.
Imports System.Data.OleDb
Imports Torvalor

Public Class ListaDocumentoFacturacao

    ''' <summary>
    ''' Three-digit order number built from a per-source counter, so numbering restarts at 1 for
    ''' each of the seven groups in the combined list.
    ''' </summary>
    Public Property NumeroOrdem As String
    ''' <summary>
    ''' Filled from the first selected column of each source table, the local document key such as
    ''' CodigoVenda or CodigoRecibo.
    ''' </summary>
    Public Property CodigoDocumentoSige As String
    Public Property CodigoDocumentoAGT As String
    Public Property NomeDoCliente As String
    Public Property CodigoCliente As String
    Public Property DataHoraEmissao As DateTime
    Public Property DataHoravencimento As DateTime
    ''' <summary>
    ''' Face value of the document as read from ValorVenda or ValorRecibo, before any of the derived
    ''' debit or credit figures.
    ''' </summary>
    Public Property ValorDoDocumento As Double
    Public Property ValorPagoNoBanco As Double
    Public Property ValorPagoNaCaixa As Double
    Public Property DescontoComercial As Double
    ''' <summary>
    ''' Always the sum of ValorPagoNaCaixa and ValorPagoNoBanco, computed after reading; the amount
    ''' on credit (ValorPagoPrazo) is not included.
    ''' </summary>
    Public Property ValorPagoTotal As Double
    ''' <summary>
    ''' Read from the ValorCliente column in every source table.
    ''' </summary>
    Public Property ValorPagoPrazo As Double
    Public Property CodigoTipoDocumento As String
    ''' <summary>
    ''' For most groups this equals ValorPagoTotal; credit notes set it to zero or to the negative
    ''' of the credited amount.
    ''' </summary>
    Public Property ValorDoDebito As Double
    Public Property ValorDoCredito As Double
    Public Property UsernameEmissor As String
    Public Property EstadoDoDocumento As String




    Public Property DescontoFinanceiro As Double
    Public Property ImpostoDeConsumo As Double
    ''' <summary>
    ''' Either read from the table (merchandise sales, service sales, budgets) or forced to a fixed
    ''' two-letter tag matching the group, so the column is never left empty.
    ''' </summary>
    Public Property CaeNata As String


    Public Property CodigoModulo As String
    Public Property NomeModulo As String
    ''' <summary>
    ''' Raw type code from TipoDeEmissao, or a fixed code for credit notes and receipts; NomeTipo is
    ''' chosen from it.
    ''' </summary>
    Public Property CodigoTipo As String
    Public Property NomeTipo As String

    ''' <summary>
    ''' Only credit notes fill this, from CodigoVendaOrigemAGT; its first two letters decide the
    ''' credit amount.
    ''' </summary>
    Public Property DocumentoOrigemAGT As String

    ''' <summary>
    ''' Each group is fetched with the same four arguments and appended in a fixed order:
    ''' merchandise sales, service sales, orders, receipts, pro-formas, budgets, credit notes. Any
    ''' exception raised by one reader propagates and no partial list is returned.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_DOCUMENTOS(ByVal DataI50 As Date, ByVal DataF50 As Date, ByVal Username50 As String, ByVal IdCxIndividual50 As String) As List(Of ListaDocumentoFacturacao)

        ' Accumulator for the combined result; the per-group lists are copied into it item by
        ' item, so their own order is kept inside each block.
        Dim Lista As New List(Of ListaDocumentoFacturacao)

        Dim ListaVendaDeMercadoria As New List(Of ListaDocumentoFacturacao)
        ' The New List assigned on the line above is replaced here by the returned list, so only
        ' the returned one is walked.
        ListaVendaDeMercadoria = ListaDocumentoFacturacao.LISTAR_VENDAS_DE_MERCADORIA(DataI50, DataF50, Username50, IdCxIndividual50)
        For Each fact As ListaDocumentoFacturacao In ListaVendaDeMercadoria
            Lista.Add(fact)
        Next

        Dim ListaVendaDeServico As New List(Of ListaDocumentoFacturacao)
        ListaVendaDeServico = ListaDocumentoFacturacao.LISTAR_VENDAS_DE_SERVICOS(DataI50, DataF50, Username50, IdCxIndividual50)
        For Each fact As ListaDocumentoFacturacao In ListaVendaDeServico
            Lista.Add(fact)
        Next

        Dim ListaEncomendas As New List(Of ListaDocumentoFacturacao)
        ListaEncomendas = ListaDocumentoFacturacao.LISTAR_ENCOMENDAS(DataI50, DataF50, Username50, IdCxIndividual50)
        For Each fact As ListaDocumentoFacturacao In ListaEncomendas
            Lista.Add(fact)
        Next

        Dim ListaRecibos As New List(Of ListaDocumentoFacturacao)
        ListaRecibos = ListaDocumentoFacturacao.LISTAR_RECIBOS(DataI50, DataF50, Username50, IdCxIndividual50)
        For Each fact As ListaDocumentoFacturacao In ListaRecibos
            Lista.Add(fact)
        Next

        Dim ListaProformas As New List(Of ListaDocumentoFacturacao)
        ListaProformas = ListaDocumentoFacturacao.LISTAR_PROFORMAS(DataI50, DataF50, Username50, IdCxIndividual50)
        For Each fact As ListaDocumentoFacturacao In ListaProformas
            Lista.Add(fact)
        Next

        Dim ListaOrcamentos As New List(Of ListaDocumentoFacturacao)
        ListaOrcamentos = ListaDocumentoFacturacao.LISTAR_ORCAMENTOS(DataI50, DataF50, Username50, IdCxIndividual50)
        For Each fact As ListaDocumentoFacturacao In ListaOrcamentos
            Lista.Add(fact)
        Next

        Dim ListaNotasDeCredito As New List(Of ListaDocumentoFacturacao)
        ' Credit notes are appended last, so their debit and credit figures come after all the
        ' positive rows in the combined list.
        ListaNotasDeCredito = ListaDocumentoFacturacao.LISTAR_NOTAS_DE_CREDITO(DataI50, DataF50, Username50, IdCxIndividual50)
        For Each fact As ListaDocumentoFacturacao In ListaNotasDeCredito
            Lista.Add(fact)
        Next

        ' Rows keep the grouping order above; no sort by date or number is applied here.
        Return Lista

    End Function

    ''' <summary>
    ''' Reads tb03VendasMercadoria rows in the range and maps them with module VD; the same template
    ''' is repeated in the other six readers with different tables, columns and fixed labels.
    ''' </summary>
    Private Shared Function LISTAR_VENDAS_DE_MERCADORIA(ByVal DataI50 As Date, ByVal DataF50 As Date, ByVal Username50 As String, ByVal IdCxIndividual50 As String) As List(Of ListaDocumentoFacturacao)

        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand

        ' The connection string comes from the shared connection settings; the connection is
        ' opened before the Try, so an Open failure leaves nothing to close.
        CONEXAO.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CONEXAO.Open()
        Try

        Dim sql As String
        If Username50 = "Todos" Then
            sql = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "')"
        Else
            ' OleDb binds ? placeholders by position, not by the @ name, so the order in which
            ' parameters are added must match the order of ? marks.
            sql = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "') AND Username = ?"
            COMANDO.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If
        ' When a cash-register id other than "VAZIO" or empty is given, the whole condition is
        ' replaced by that single test and the parameter list is rebuilt so it again matches the
        ' single ? mark.
        If (UCase(IdCxIndividual50) <> "VAZIO") And (UCase(IdCxIndividual50) <> "") Then
            sql = "CodigoCaixaIndividual = ?"
            COMANDO.Parameters.Clear()
            COMANDO.Parameters.AddWithValue("@CodigoCaixaIndividual", IdCxIndividual50)
        End If

        Dim CampoLinha1, CampoLinha2, CampoLinha3 As String
        ' Each piece ends with a comma so plain concatenation yields a valid list; the reader
        ' indices below follow this exact column order, so adding or moving a column means
        ' shifting every later index.
        CampoLinha1 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, cdate(DataRegistoDiario),"
        CampoLinha2 = "UsuarioMesmo, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial,"
        CampoLinha3 = "DescontoFinanceiro, ImpostoDeConsumo, EstadoDoDocumento, CodigoDoDocumentoNoSaft, CaeNata, TipoDeEmissao"

        Dim CampoFinal As String
        CampoFinal = CampoLinha1 & CampoLinha2 & CampoLinha3

        Dim Select0 As String = ""
        ' The WHERE clause is whatever condition the filters above left in sql.
        Select0 = "SELECT " & CampoFinal & _
            " FROM tb03VendasMercadoria WHERE " & sql & ""
        COMANDO.CommandText = Select0
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        ' Every column read below is assigned to a typed property through implicit conversion, so
        ' a NULL in any selected column makes the conversion fail and aborts the whole listing.
        Dim dr_produto As OleDb.OleDbDataReader = COMANDO.ExecuteReader()

        Dim Lista As New List(Of ListaDocumentoFacturacao)
        ' Row counter used only for NumeroOrdem; the third row read gives I = 3, formatted with
        ' length 3.
        Dim I As Integer = 0
        While dr_produto.Read()
            I = I + 1
            Dim obj As New ListaDocumentoFacturacao

            obj.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(I, 3)
            obj.CodigoDocumentoSige = dr_produto(0)

            obj.CodigoCliente = dr_produto(1)
            obj.NomeDoCliente = dr_produto(2)

            obj.ValorDoDocumento = dr_produto(3)
            obj.DataHoraEmissao = dr_produto(4)
            obj.UsernameEmissor = dr_produto(5)

            ' Columns 6 to 8 are ValorCliente, ValorCaixa and ValorBanco in that order.
            obj.ValorPagoPrazo = dr_produto(6)
            obj.ValorPagoNaCaixa = dr_produto(7)
            obj.ValorPagoNoBanco = dr_produto(8)
            obj.DescontoComercial = dr_produto(9)
            obj.DescontoFinanceiro = dr_produto(10)
            obj.ImpostoDeConsumo = dr_produto(11)
            obj.EstadoDoDocumento = dr_produto(12)
            obj.CodigoDocumentoAGT = dr_produto(13)
            obj.CaeNata = dr_produto(14)
            ' Column 15 is TipoDeEmissao, the last selected column.
            obj.CodigoTipo = dr_produto(15) 'Não coloquei a var CodigoTipoDocumento para agilisar o processo

            ' Example: ValorCaixa 300 and ValorBanco 200 give ValorPagoTotal 500, so the row shows
            ' debit 500 and credit 0.
            obj.ValorPagoTotal = obj.ValorPagoNaCaixa + obj.ValorPagoNoBanco
            obj.ValorDoDebito = obj.ValorPagoTotal
            obj.ValorDoCredito = 0

            obj.CodigoModulo = "VD"
            obj.NomeModulo = "Venda de Mercadorias"

            ' Only the exact code "FT" is labelled Factura; every other emission type, including
            ' an empty one, becomes Factura Recibo.
            If obj.CodigoTipo = "FT" Then
                obj.NomeTipo = "Factura"
            Else
                obj.NomeTipo = "Factura Recibo"
            End If


            Lista.Add(obj)
        End While


        ' Returning inside the Try still runs the Finally block, so the connection is closed on
        ' both the normal path and the error path.
        Return Lista
        Finally
            CONEXAO.Close()
        End Try

    End Function

    ''' <summary>
    ''' Same template as the merchandise reader, against tb011VendasServicos, keyed by
    ''' CodigoVendaServico and labelled with module PS.
    ''' </summary>
    Private Shared Function LISTAR_VENDAS_DE_SERVICOS(ByVal DataI50 As Date, ByVal DataF50 As Date, ByVal Username50 As String, ByVal IdCxIndividual50 As String) As List(Of ListaDocumentoFacturacao)

        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand

        CONEXAO.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CONEXAO.Open()
        Try

        Dim sql As String
        If Username50 = "Todos" Then
            sql = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "')"
        Else
            sql = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "') AND Username = ?"
            COMANDO.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If
        If (UCase(IdCxIndividual50) <> "VAZIO") And (UCase(IdCxIndividual50) <> "") Then
            sql = "CodigoCaixaIndividual = ?"
            COMANDO.Parameters.Clear()
            COMANDO.Parameters.AddWithValue("@CodigoCaixaIndividual", IdCxIndividual50)
        End If

        Dim CampoLinha1, CampoLinha2, CampoLinha3 As String
        ' The key column differs from the merchandise reader; the rest of the list keeps the same
        ' order, so indices 1 to 15 map identically.
        CampoLinha1 = "CodigoVendaServico, CodigoCliente, NomeCliente, ValorVenda, cdate(DataRegistoDiario),"
        CampoLinha2 = "UsuarioMesmo, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial,"
        CampoLinha3 = "DescontoFinanceiro, ImpostoDeConsumo, EstadoDoDocumento, CodigoDoDocumentoNoSaft, CaeNata, TipoDeEmissao"

        Dim CampoFinal As String
        CampoFinal = CampoLinha1 & CampoLinha2 & CampoLinha3

        Dim Select0 As String = ""
        Select0 = "SELECT " & CampoFinal & _
            " FROM tb011VendasServicos WHERE " & sql & ""
        COMANDO.CommandText = Select0
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        Dim dr_produto As OleDb.OleDbDataReader = COMANDO.ExecuteReader()

        Dim Lista As New List(Of ListaDocumentoFacturacao)
        Dim I As Integer = 0
        While dr_produto.Read()
            I = I + 1
            Dim obj As New ListaDocumentoFacturacao

            obj.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(I, 3)
            obj.CodigoDocumentoSige = dr_produto(0)

            obj.CodigoCliente = dr_produto(1)
            obj.NomeDoCliente = dr_produto(2)

            obj.ValorDoDocumento = dr_produto(3)
            obj.DataHoraEmissao = dr_produto(4)
            obj.UsernameEmissor = dr_produto(5)

            obj.ValorPagoPrazo = dr_produto(6)
            obj.ValorPagoNaCaixa = dr_produto(7)
            obj.ValorPagoNoBanco = dr_produto(8)
            obj.DescontoComercial = dr_produto(9)
            obj.DescontoFinanceiro = dr_produto(10)
            obj.ImpostoDeConsumo = dr_produto(11)
            obj.EstadoDoDocumento = dr_produto(12)
            obj.CodigoDocumentoAGT = dr_produto(13)
            obj.CaeNata = dr_produto(14)
            obj.CodigoTipo = dr_produto(15) 'Não coloquei a var CodigoTipoDocumento para agilisar o processo

            ' Debit is the cash plus bank payment, credit stays zero, as for merchandise sales.
            obj.ValorPagoTotal = obj.ValorPagoNaCaixa + obj.ValorPagoNoBanco
            obj.ValorDoDebito = obj.ValorPagoTotal
            obj.ValorDoCredito = 0

            ' Service sales share the FT / Factura Recibo labelling below but carry module code PS
            ' instead of VD.
            obj.CodigoModulo = "PS"
            obj.NomeModulo = "Venda de Serviços"

            If obj.CodigoTipo = "FT" Then
                obj.NomeTipo = "Factura"
            Else
                obj.NomeTipo = "Factura Recibo"
            End If


            Lista.Add(obj)
        End While


        Return Lista
        Finally
            ' Closing the connection here is the only cleanup the method performs.
            CONEXAO.Close()
        End Try

    End Function

    ''' <summary>
    ''' Reads tb03ContraVendasMercadoria and turns each row into a credit entry whose sign and
    ''' amount depend on the kind of document being credited.
    ''' </summary>
    Private Shared Function LISTAR_NOTAS_DE_CREDITO(ByVal DataI50 As Date, ByVal DataF50 As Date, ByVal Username50 As String, ByVal IdCxIndividual50 As String) As List(Of ListaDocumentoFacturacao)

        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand

        CONEXAO.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CONEXAO.Open()
        Try

        Dim sql As String
        If Username50 = "Todos" Then
            sql = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "')"
        Else
            sql = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "') AND Username = ?"
            COMANDO.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If
        If (UCase(IdCxIndividual50) <> "VAZIO") And (UCase(IdCxIndividual50) <> "") Then
            sql = "CodigoCaixaIndividual = ?"
            COMANDO.Parameters.Clear()
            COMANDO.Parameters.AddWithValue("@CodigoCaixaIndividual", IdCxIndividual50)
        End If

        Dim CampoLinha1, CampoLinha2, CampoLinha3 As String
        ' This table stores the issuer under Username rather than UsuarioMesmo, but it stays at
        ' index 5.
        CampoLinha1 = "CodigoContraVenda, CodigoCliente, NomeCliente, ValorVenda, cdate(DataRegistoDiario),"
        CampoLinha2 = "Username, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial,"
        ' Only fifteen columns: the last one is the origin document code instead of CaeNata and
        ' TipoDeEmissao, so index 14 is CodigoVendaOrigemAGT.
        CampoLinha3 = "DescontoFinanceiro, ImpostoDeConsumo, EstadoDoDocumento, CodigoDoDocumentoNoSaft, CodigoVendaOrigemAGT"

        Dim CampoFinal As String
        CampoFinal = CampoLinha1 & CampoLinha2 & CampoLinha3

        Dim Select0 As String = ""
        Select0 = "SELECT " & CampoFinal & _
            " FROM tb03ContraVendasMercadoria WHERE " & sql & ""
        COMANDO.CommandText = Select0
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        Dim dr_produto As OleDb.OleDbDataReader = COMANDO.ExecuteReader()

        Dim Lista As New List(Of ListaDocumentoFacturacao)
        Dim I As Integer = 0
        While dr_produto.Read()
            I = I + 1
            Dim obj As New ListaDocumentoFacturacao

            obj.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(I, 3)
            obj.CodigoDocumentoSige = dr_produto(0)

            obj.CodigoCliente = dr_produto(1)
            obj.NomeDoCliente = dr_produto(2)

            obj.ValorDoDocumento = dr_produto(3)
            obj.DataHoraEmissao = dr_produto(4)
            obj.UsernameEmissor = dr_produto(5)

            obj.ValorPagoPrazo = dr_produto(6)
            obj.ValorPagoNaCaixa = dr_produto(7)
            obj.ValorPagoNoBanco = dr_produto(8)
            obj.DescontoComercial = dr_produto(9)
            obj.DescontoFinanceiro = dr_produto(10)
            obj.ImpostoDeConsumo = dr_produto(11)
            obj.EstadoDoDocumento = dr_produto(12)
            obj.CodigoDocumentoAGT = dr_produto(13)
            obj.DocumentoOrigemAGT = dr_produto(14)

            obj.ValorPagoTotal = obj.ValorPagoNaCaixa + obj.ValorPagoNoBanco
            ' Debit is reset to zero first; both branches below overwrite it anyway.
            obj.ValorDoDebito = 0
            Dim Dois_5_Letras_do_DocumentoOrigem_A_Creditar As String
            ' Only the first two characters of the origin code are compared; a code shorter than
            ' two characters yields a shorter prefix and falls into the zero branch.
            Dois_5_Letras_do_DocumentoOrigem_A_Creditar = Left(obj.DocumentoOrigemAGT, 2)

            If Dois_5_Letras_do_DocumentoOrigem_A_Creditar = "FR" Then  'O que está dentro da caixa de Nota de Crédito é o que está a ser creditado.
                ' Example: ValorDoDocumento 1000 and ImpostoDeConsumo 140 give credit 1140 and
                ' debit -1140, so summing debits across the combined list subtracts the credited
                ' amount.
                obj.ValorDoCredito = obj.ValorDoDocumento + obj.ImpostoDeConsumo
                obj.ValorDoDebito = (obj.ValorDoDocumento + obj.ImpostoDeConsumo) * (-1)
            Else
                ' Any origin prefix other than "FR" leaves both debit and credit at zero, so such
                ' credit notes do not move the totals.
                obj.ValorDoCredito = 0
                obj.ValorDoDebito = 0
            End If

            obj.CaeNata = "NC" ' Vai ter que ser preenchido porque nas outras também está preenchido.
            ' The type is fixed here, so the check below always picks Nota de Crédito and the
            ' other label is never reached.
            obj.CodigoTipo = "NC"

            obj.CodigoModulo = "NC"
            ' Credit notes use module code NC with the generic name Facturação, unlike the other
            ' groups.
            obj.NomeModulo = "Facturação"

            If obj.CodigoTipo = "NC" Then
                obj.NomeTipo = "Nota de Crédito"
            Else
                obj.NomeTipo = "Nota de Débito"
            End If


            Lista.Add(obj)
        End While


        Return Lista
        Finally
            CONEXAO.Close()
        End Try

    End Function

    ''' <summary>
    ''' Reads tb03Encomendas and labels rows as orders under the merchandise module VD.
    ''' </summary>
    Private Shared Function LISTAR_ENCOMENDAS(ByVal DataI50 As Date, ByVal DataF50 As Date, ByVal Username50 As String, ByVal IdCxIndividual50 As String) As List(Of ListaDocumentoFacturacao)

        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand

        CONEXAO.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CONEXAO.Open()
        Try

        Dim sql As String
        If Username50 = "Todos" Then
            sql = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "')"
        Else
            sql = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "') AND Username = ?"
            COMANDO.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If
        If (UCase(IdCxIndividual50) <> "VAZIO") And (UCase(IdCxIndividual50) <> "") Then
            sql = "CodigoCaixaIndividual = ?"
            COMANDO.Parameters.Clear()
            COMANDO.Parameters.AddWithValue("@CodigoCaixaIndividual", IdCxIndividual50)
        End If

        Dim CampoLinha1, CampoLinha2, CampoLinha3 As String
        CampoLinha1 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, cdate(DataRegistoDiario),"
        CampoLinha2 = "Username, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial,"
        ' Fifteen columns: no CaeNata column is selected, so TipoDeEmissao sits at index 14
        ' instead of 15.
        CampoLinha3 = "DescontoFinanceiro, ImpostoDeConsumo, EstadoDoDocumento, CodigoDoDocumentoNoSaft, TipoDeEmissao"

        Dim CampoFinal As String
        CampoFinal = CampoLinha1 & CampoLinha2 & CampoLinha3

        Dim Select0 As String = ""
        Select0 = "SELECT " & CampoFinal & _
            " FROM tb03Encomendas WHERE " & sql & ""
        COMANDO.CommandText = Select0
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        Dim dr_produto As OleDb.OleDbDataReader = COMANDO.ExecuteReader()

        Dim Lista As New List(Of ListaDocumentoFacturacao)
        Dim I As Integer = 0
        While dr_produto.Read()
            I = I + 1
            Dim obj As New ListaDocumentoFacturacao

            obj.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(I, 3)
            obj.CodigoDocumentoSige = dr_produto(0)

            obj.CodigoCliente = dr_produto(1)
            obj.NomeDoCliente = dr_produto(2)

            obj.ValorDoDocumento = dr_produto(3)
            obj.DataHoraEmissao = dr_produto(4)
            obj.UsernameEmissor = dr_produto(5)

            obj.ValorPagoPrazo = dr_produto(6)
            obj.ValorPagoNaCaixa = dr_produto(7)
            obj.ValorPagoNoBanco = dr_produto(8)
            obj.DescontoComercial = dr_produto(9)
            obj.DescontoFinanceiro = dr_produto(10)
            obj.ImpostoDeConsumo = dr_produto(11)
            obj.EstadoDoDocumento = dr_produto(12)
            obj.CodigoDocumentoAGT = dr_produto(13)

            obj.ValorPagoTotal = obj.ValorPagoNaCaixa + obj.ValorPagoNoBanco
            ' Orders follow the same debit rule as sales: cash plus bank paid, zero credit.
            obj.ValorDoDebito = obj.ValorPagoTotal
            obj.ValorDoCredito = 0

            obj.CaeNata = "NE" ' Vai ter que ser preenchido porque nas outras também está preenchido.
            obj.CodigoTipo = dr_produto(14) 'Não coloquei a var CodigoTipoDocumento  para usar as constantes de documentos para agilisar o processo

            obj.CodigoModulo = "VD"
            obj.NomeModulo = "Venda de Mercadorias"

            ' Only "NE" is named Nota de Encomenda; any other emission type is grouped as Outros
            ' documentos.
            If obj.CodigoTipo = "NE" Then
                obj.NomeTipo = "Nota de Encomenda"
            Else
                obj.NomeTipo = "Outros documentos"
            End If


            Lista.Add(obj)
        End While


        Return Lista
        Finally
            CONEXAO.Close()
        End Try

    End Function

    ''' <summary>
    ''' Reads payment receipts from tb100RecibosDePagamento and labels them under the treasury
    ''' module RE.
    ''' </summary>
    Private Shared Function LISTAR_RECIBOS(ByVal DataI50 As Date, ByVal DataF50 As Date, ByVal Username50 As String, ByVal IdCxIndividual50 As String) As List(Of ListaDocumentoFacturacao)

        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand

        CONEXAO.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CONEXAO.Open()
        Try

        Dim sql As String
        If Username50 = "Todos" Then
            sql = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "')"
        Else
            sql = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "') AND Username = ?"
            COMANDO.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If
        If (UCase(IdCxIndividual50) <> "VAZIO") And (UCase(IdCxIndividual50) <> "") Then
            sql = "CodigoCaixaIndividual = ?"
            COMANDO.Parameters.Clear()
            COMANDO.Parameters.AddWithValue("@CodigoCaixaIndividual", IdCxIndividual50)
        End If

        Dim CampoLinha1, CampoLinha2, CampoLinha3 As String
        ' This table names the client column NomeDoCliente and the value column ValorRecibo, but
        ' they keep indices 2 and 3.
        CampoLinha1 = "CodigoRecibo, CodigoCliente, NomeDoCliente, ValorRecibo, cdate(DataRegistoDiario),"
        CampoLinha2 = "Username, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial,"
        ' Only thirteen columns: there is no tax, CaeNata or type column, so EstadoDoDocumento is
        ' index 11 and CodigoDocAGT is index 12.
        CampoLinha3 = "DescontoFinanceiro, EstadoDoDocumento, CodigoDocAGT"

        Dim CampoFinal As String
        CampoFinal = CampoLinha1 & CampoLinha2 & CampoLinha3

        Dim Select0 As String = ""
        Select0 = "SELECT " & CampoFinal & _
            " FROM tb100RecibosDePagamento WHERE " & sql & ""
        COMANDO.CommandText = Select0
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        Dim dr_produto As OleDb.OleDbDataReader = COMANDO.ExecuteReader()

        Dim Lista As New List(Of ListaDocumentoFacturacao)
        Dim I As Integer = 0
        While dr_produto.Read()
            I = I + 1
            Dim obj As New ListaDocumentoFacturacao

            obj.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(I, 3)
            obj.CodigoDocumentoSige = dr_produto(0)

            obj.CodigoCliente = dr_produto(1)
            obj.NomeDoCliente = dr_produto(2)

            obj.ValorDoDocumento = dr_produto(3)
            obj.DataHoraEmissao = dr_produto(4)
            obj.UsernameEmissor = dr_produto(5)

            obj.ValorPagoPrazo = dr_produto(6)
            obj.ValorPagoNaCaixa = dr_produto(7)
            obj.ValorPagoNoBanco = dr_produto(8)
            obj.DescontoComercial = dr_produto(9)
            obj.DescontoFinanceiro = dr_produto(10)
            ' No tax column exists for receipts, so the value is fixed at zero to keep the row
            ' comparable with the others.
            obj.ImpostoDeConsumo = 0
            obj.EstadoDoDocumento = dr_produto(11)

            obj.CodigoDocumentoAGT = dr_produto(12)

            obj.ValorPagoTotal = obj.ValorPagoNaCaixa + obj.ValorPagoNoBanco
            ' A receipt counts its cash plus bank amount as debit, e.g. 150 cash and 50 bank give
            ' debit 200.
            obj.ValorDoDebito = obj.ValorPagoTotal
            obj.ValorDoCredito = 0

            obj.CaeNata = "RE" ' Vai ter que ser preenchido porque nas outras também está preenchido.
            ' Fixed type code, so the check below always selects Recibo de Pagamento.
            obj.CodigoTipo = "RE"

            obj.CodigoModulo = "RE"
            obj.NomeModulo = "Tesouraria"

            If obj.CodigoTipo = "RE" Then
                obj.NomeTipo = "Recibo de Pagamento"
            Else
                obj.NomeTipo = "Outros Recibos"
            End If


            Lista.Add(obj)
        End While


        Return Lista
        Finally
            CONEXAO.Close()
        End Try

    End Function

    ''' <summary>
    ''' Reads pro-forma invoices from tb03VendasMercadoriaProf and labels them under module VD.
    ''' </summary>
    Private Shared Function LISTAR_PROFORMAS(ByVal DataI50 As Date, ByVal DataF50 As Date, ByVal Username50 As String, ByVal IdCxIndividual50 As String) As List(Of ListaDocumentoFacturacao)

        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand

        CONEXAO.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CONEXAO.Open()
        Try

        Dim sql As String
        If Username50 = "Todos" Then
            sql = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "')"
        Else
            sql = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "') AND Username = ?"
            COMANDO.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If
        If (UCase(IdCxIndividual50) <> "VAZIO") And (UCase(IdCxIndividual50) <> "") Then
            sql = "CodigoCaixaIndividual = ?"
            COMANDO.Parameters.Clear()
            COMANDO.Parameters.AddWithValue("@CodigoCaixaIndividual", IdCxIndividual50)
        End If

        Dim CampoLinha1, CampoLinha2, CampoLinha3 As String
        CampoLinha1 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, cdate(DataRegistoDiario),"
        CampoLinha2 = "Username, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial,"
        ' The AGT code comes from CodigoFacturaAGT here, and TipoDeEmissao is at index 14 because
        ' no CaeNata column is selected.
        CampoLinha3 = "DescontoFinanceiro, ImpostoDeConsumo, EstadoDoDocumento, CodigoFacturaAGT, TipoDeEmissao"

        Dim CampoFinal As String
        CampoFinal = CampoLinha1 & CampoLinha2 & CampoLinha3

        Dim Select0 As String = ""
        Select0 = "SELECT " & CampoFinal & _
            " FROM tb03VendasMercadoriaProf WHERE " & sql & ""
        COMANDO.CommandText = Select0
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        Dim dr_produto As OleDb.OleDbDataReader = COMANDO.ExecuteReader()

        Dim Lista As New List(Of ListaDocumentoFacturacao)
        Dim I As Integer = 0
        While dr_produto.Read()
            I = I + 1
            Dim obj As New ListaDocumentoFacturacao

            obj.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(I, 3)
            obj.CodigoDocumentoSige = dr_produto(0)

            obj.CodigoCliente = dr_produto(1)
            obj.NomeDoCliente = dr_produto(2)

            obj.ValorDoDocumento = dr_produto(3)
            obj.DataHoraEmissao = dr_produto(4)
            obj.UsernameEmissor = dr_produto(5)

            obj.ValorPagoPrazo = dr_produto(6)
            obj.ValorPagoNaCaixa = dr_produto(7)
            obj.ValorPagoNoBanco = dr_produto(8)
            obj.DescontoComercial = dr_produto(9)
            obj.DescontoFinanceiro = dr_produto(10)
            obj.ImpostoDeConsumo = dr_produto(11)
            obj.EstadoDoDocumento = dr_produto(12)
            obj.CodigoDocumentoAGT = dr_produto(13)

            ' The CaeNata tag is fixed to PP while the type code is still read from the table on
            ' the next line.
            obj.CaeNata = "PP" ' Vai ter que ser preenchido porque nas outras também está preenchido.
            obj.CodigoTipo = dr_produto(14)


            obj.ValorPagoTotal = obj.ValorPagoNaCaixa + obj.ValorPagoNoBanco
            ' Pro-formas also report cash plus bank as debit and zero credit, like the sales
            ' readers.
            obj.ValorDoDebito = obj.ValorPagoTotal
            obj.ValorDoCredito = 0

            obj.CodigoModulo = "VD"
            obj.NomeModulo = "Venda de Mercadorias"

            ' A pro-forma row whose type is not FT is labelled with the plural Facturas
            ' Pró-Formas.
            If obj.CodigoTipo = "FT" Then 'Aqui tem que ser FT para representar Pró-Forma. Seria mais apropriado se fosse OP
                obj.NomeTipo = "Pró-Forma"
            Else
                obj.NomeTipo = "Facturas Pró-Formas"
            End If


            Lista.Add(obj)
        End While


        Return Lista
        Finally
            CONEXAO.Close()
        End Try

    End Function
    ''' <summary>
    ''' Reads budgets from tb011VendasServicosProF with the service-sale column layout, labelling
    ''' them under module PS with the name Orçamento.
    ''' </summary>
    Private Shared Function LISTAR_ORCAMENTOS(ByVal DataI50 As Date, ByVal DataF50 As Date, ByVal Username50 As String, ByVal IdCxIndividual50 As String) As List(Of ListaDocumentoFacturacao)

        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand

        CONEXAO.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CONEXAO.Open()
        Try

        Dim sql As String
        If Username50 = "Todos" Then
            sql = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "')"
        Else
            sql = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "') AND Username = ?"
            COMANDO.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If
        If (UCase(IdCxIndividual50) <> "VAZIO") And (UCase(IdCxIndividual50) <> "") Then
            sql = "CodigoCaixaIndividual = ?"
            COMANDO.Parameters.Clear()
            COMANDO.Parameters.AddWithValue("@CodigoCaixaIndividual", IdCxIndividual50)
        End If

        Dim CampoLinha1, CampoLinha2, CampoLinha3 As String
        ' Same sixteen columns and order as the service-sale reader, so indices 14 and 15 are
        ' CaeNata and TipoDeEmissao.
        CampoLinha1 = "CodigoVendaServico, CodigoCliente, NomeCliente, ValorVenda, cdate(DataRegistoDiario),"
        CampoLinha2 = "UsuarioMesmo, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial,"
        CampoLinha3 = "DescontoFinanceiro, ImpostoDeConsumo, EstadoDoDocumento, CodigoDoDocumentoNoSaft, CaeNata, TipoDeEmissao"

        Dim CampoFinal As String
        CampoFinal = CampoLinha1 & CampoLinha2 & CampoLinha3

        Dim Select0 As String = ""
        Select0 = "SELECT " & CampoFinal & _
            " FROM tb011VendasServicosProF WHERE " & sql & ""
        COMANDO.CommandText = Select0
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        Dim dr_produto As OleDb.OleDbDataReader = COMANDO.ExecuteReader()

        Dim Lista As New List(Of ListaDocumentoFacturacao)
        Dim I As Integer = 0
        While dr_produto.Read()
            I = I + 1
            Dim obj As New ListaDocumentoFacturacao

            obj.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(I, 3)
            obj.CodigoDocumentoSige = dr_produto(0)

            obj.CodigoCliente = dr_produto(1)
            obj.NomeDoCliente = dr_produto(2)

            obj.ValorDoDocumento = dr_produto(3)
            obj.DataHoraEmissao = dr_produto(4)
            obj.UsernameEmissor = dr_produto(5)

            obj.ValorPagoPrazo = dr_produto(6)
            obj.ValorPagoNaCaixa = dr_produto(7)
            obj.ValorPagoNoBanco = dr_produto(8)
            obj.DescontoComercial = dr_produto(9)
            obj.DescontoFinanceiro = dr_produto(10)
            obj.ImpostoDeConsumo = dr_produto(11)
            obj.EstadoDoDocumento = dr_produto(12)
            obj.CodigoDocumentoAGT = dr_produto(13)
            obj.CaeNata = dr_produto(14)
            obj.CodigoTipo = dr_produto(15) 'Não coloquei a var CodigoTipoDocumento para agilisar o processo

            obj.ValorPagoTotal = obj.ValorPagoNaCaixa + obj.ValorPagoNoBanco
            ' Budgets follow the same debit rule as the other non-credit groups: cash plus bank,
            ' zero credit.
            obj.ValorDoDebito = obj.ValorPagoTotal
            obj.ValorDoCredito = 0

            obj.CodigoModulo = "PS"
            obj.NomeModulo = "Orçamento"

            ' Only the code "OR" is named Orçamento; any other value, FT included, becomes Outros
            ' Documentos.
            If obj.CodigoTipo = "OR" Then 'Aqui não tem que ser OR para representar Orçamento. Seria mais apropriado se fosse FT
                obj.NomeTipo = "Orçamento"
            Else
                obj.NomeTipo = "Outros Documentos"
            End If


            Lista.Add(obj)
        End While


        Return Lista
        Finally
            ' As in the other readers, the Finally block closes the connection whether or not
            ' reading succeeded.
            CONEXAO.Close()
        End Try

    End Function


End Class
