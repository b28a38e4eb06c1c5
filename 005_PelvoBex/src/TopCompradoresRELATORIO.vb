' Builds the rows of a top-customers report from the sales table, ranking customers by total sale
' value or by number of sales within a date range. Each of the two query methods opens an OleDb
' connection with the string given to the constructor. It runs one grouped query with the two
' dates as positional parameters, then turns each returned row into a new instance of this class.
' Each row gets the customer's name and tax number from Lanrobex.Cliente, plus company header,
' signatory and signature-date fields that are the same for every row. The reader and connection
' are closed in a Finally block whether the loop finishes or throws.
Imports Lanrobex
Imports Torvalor
Imports Torvalor.UniversalForms

Public Class TopCompradoresRELATORIO
    Property NomeDoCliente As String
    Property ValorFacturado As Double
    Property NifDoCliente As String
    Property Numero As String
    Property DadosDocabecalho As String
    Property DataDeHoje As String
    Property Periodo As String
    Property Username As String
    Property NomeDaEmpresa As String
    Property NomeDoOperador As String
    Property TituloDoRelatorio As String
    Property NomeDoResponsavel As String
    Property DataAssinatura As String
    Property FotoDados As String
    Property NIF As String
    Property ENDERECO As String
    Property TELEFONE As String
    Property EMAIL As String
    Property NomeDoAssinante As String
    Property TotalDaVenda As Double
    Property TotalDeCompras As Integer
    Property NumeroDoTop As Integer
    Property RodapePublicidadeJALNEVAN As String
    ''' <summary>
    ''' Each row object built by the query methods receives this same string in its constructor.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' This connection string is used only for the sales query. The client and signatory lookups
    ''' use VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao instead.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Function CLIENTES_QUE_MAIS_COMPRAM(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, _
                                              ByVal Mostrar_Consumidor_Final50 As Boolean, _
                                      ByVal Numero_de_registos50 As Integer, ByVal Ordenacao_ASC_ou_DESC50 As String) As List(Of TopCompradoresRELATORIO)


        Dim SQL As String
        Dim CampoDB1, CampoDB2, CampoDB3 As String
        Dim Condicao2, Condicao21, Condicao22, JUNCAO, Condicao1, Tabela_DB1, Ordenacao00, Numero_de_registos0 As String
        Dim Top45, Topp As String
        Dim Cn1 As New OleDb.OleDbConnection
        Dim Cmd1 As New OleDb.OleDbCommand
        Dim Leitor1 As OleDb.OleDbDataReader

        ' With 10 records this gives "TOP 10 ", and the trailing space keeps it apart from the
        ' column list; zero or a negative count drops TOP, so every customer group is returned.
        Topp = "TOP " & Numero_de_registos50 & " "
        If Numero_de_registos50 <= 0 Then
            Topp = ""
        End If

        Cn1.ConnectionString = Me.String_de_conexao_local80
        Cn1.Open()
        Try

        ' OleDb binds "?" placeholders by position, so the parameter added first is the start date
        ' and the second is the end date. BETWEEN includes both ends.
        Condicao1 = "CDATE(DataRegistoDiario) BETWEEN ? AND ?"
        ' Documents whose state is 'A' are left out of both totals and counts.
        Condicao2 = " AND EstadoDoDocumento <> 'A'"
        If Mostrar_Consumidor_Final50 = False Then
            ' Rows with customer code '0' are kept only when the flag is True; otherwise they are
            ' filtered out before grouping.
            Condicao22 = " AND CodigoCliente <> '0'"
        Else
            Condicao22 = ""
        End If
        Condicao21 = " WHERE " & Condicao1 & Condicao2 & Condicao22
        JUNCAO = ""

        ' Only ASC or DESC, in any letter case and with surrounding spaces, reaches the ORDER BY
        ' clause, and the caller's original text is inserted as given. Any other value, including
        ' Nothing, becomes empty, which leaves the database's default ascending order.
        If UCase(Trim(Ordenacao_ASC_ou_DESC50)) <> "ASC" And UCase(Trim(Ordenacao_ASC_ou_DESC50)) <> "DESC" Then
            Ordenacao_ASC_ou_DESC50 = ""
        End If

        CampoDB1 = "CodigoCliente"
        CampoDB2 = "sum(ValorVenda)"
        Ordenacao00 = " ORDER BY sum(ValorVenda) " & Ordenacao_ASC_ou_DESC50 & ""
        CampoDB3 = JUNCAO & CampoDB1 & ", " & CampoDB2
        Tabela_DB1 = "tb03VendasMercadoria"
        ' With 10 records, DESC and the flag False, this yields: SELECT TOP 10 CodigoCliente,
        ' sum(ValorVenda) FROM tb03VendasMercadoria WHERE CDATE(DataRegistoDiario) BETWEEN ? AND ?
        ' AND EstadoDoDocumento <> 'A' AND CodigoCliente <> '0' GROUP BY CodigoCliente ORDER BY
        ' sum(ValorVenda) DESC. JUNCAO is empty, so it adds nothing.
        SQL = "SELECT " & Topp & JUNCAO & CampoDB3 & " FROM " & Tabela_DB1 & JUNCAO & Condicao21 & " GROUP BY CodigoCliente" & Ordenacao00 & JUNCAO

        Cmd1.CommandText = SQL
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Cn1
        ' The names given here are not used for binding; only the order of the two Add calls
        ' matters.
        Cmd1.Parameters.Add("@DataInicio", OleDb.OleDbType.Date).Value = Data_Inicio50
        Cmd1.Parameters.Add("@DataFim", OleDb.OleDbType.Date).Value = Data_Fim50


        Leitor1 = Cmd1.ExecuteReader
        Dim lis = New List(Of TopCompradoresRELATORIO)
        Dim i As Integer = 0
        While Leitor1.Read = True

            ' i counts rows in the order the query returned them, so Numero is the rank: 1 for the
            ' first row, 2 for the second, and so on.
            i = i + 1
            Dim XX = New TopCompradoresRELATORIO(String_de_conexao_local80)
            XX.Numero = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 2)
            ' Column 0 is the grouped customer code and column 1 is the aggregate.
            Dim CodigoDoClienteii As String = Leitor1(0)
            XX.ValorFacturado = Leitor1(1)
            ' The customer lookup uses the global connection string, not the one passed to the
            ' constructor, and runs once per ranked row.
            Dim Cli1 As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
            Dim Lcl As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")

            Lcl = Cli1.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", CodigoDoClienteii)
            XX.NomeDoCliente = Lcl.Nome_Cliente
            XX.NifDoCliente = Lcl.Contribuinte
            XX.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            XX.NomeDoOperador = XX.NomeDoResponsavel
            XX.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            XX.TituloDoRelatorio = "TOP DOS CLIENTES COM MAIOR VOLUME DE COMPRAS"
            XX.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo" & ".png"
            ' A single day shows one date; a range such as 1 to 31 shows "start - end". Both dates
            ' are turned into text by implicit conversion.
            If Data_Inicio50 = Data_Fim50 Then
                XX.Periodo = Data_Inicio50
            Else
                XX.Periodo = Data_Inicio50 & " - " & Data_Fim50
            End If

            ' The signatory is fetched with the key "DCO" on every row, so all rows carry the same
            ' value.
            XX.NomeDoAssinante = ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")

            ' This is the requested count, not how many rows came back; it is zero or negative
            ' when the report is unlimited.
            XX.NumeroDoTop = Numero_de_registos50
            XX.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            XX.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            XX.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            XX.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede
            Dim Cab12, nif2, endereco2, email2, ptel2 As String
            ' The header is four labelled lines: tax number, address, email, then telephone with
            ' no trailing line break.
            Cab12 = "NIF: " & XX.NIF & vbNewLine
            endereco2 = "ENDEREÇO: " & XX.ENDERECO & vbNewLine
            email2 = "EMAIL: " & XX.EMAIL & vbNewLine
            ptel2 = "TELEFONE: " & XX.TELEFONE
            XX.DadosDocabecalho = Cab12 & endereco2 & email2 & ptel2
            Dim nomemena, dia2 As String
            ' The signature date uses the clock at the time each row is built. It reads city, day,
            ' the month name for Now.Month and year, with the day passed through Converter at
            ' length 2.
            dia2 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            nomemena = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            XX.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & dia2 & " DE " & nomemena & " DE " & Now.Year
            lis.Add(XX)

        End While

        ' Returning from inside Try still runs the Finally block, so the reader and connection are
        ' closed before the list reaches the caller.
        Return lis
        Finally
            If Leitor1 IsNot Nothing Then Leitor1.Close()
            Cn1.Close()
        End Try

    End Function
    ''' <summary>
    ''' Same flow as the sales-value query, but customers are ranked by how many sales rows they
    ''' have in the period.
    ''' </summary>
    Public Function CLIENTES_QUE_MUITAS_VEZES_COMPRAM(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, _
                                             ByVal Mostrar_Consumidor_Final50 As Boolean, _
                                     ByVal Numero_de_registos50 As Integer, ByVal Ordenacao_ASC_ou_DESC50 As String) As List(Of TopCompradoresRELATORIO)


        Dim SQL As String
        Dim CampoDB1, CampoDB2, CampoDB3 As String
        Dim Condicao2, Condicao21, Condicao22, JUNCAO, Condicao1, Tabela_DB1, Ordenacao00, Numero_de_registos0 As String
        Dim Top45, Topp As String
        Dim Cn1 As New OleDb.OleDbConnection
        Dim Cmd1 As New OleDb.OleDbCommand
        Dim Leitor1 As OleDb.OleDbDataReader

        Topp = "TOP " & Numero_de_registos50 & " "
        If Numero_de_registos50 <= 0 Then
            Topp = ""
        End If

        Cn1.ConnectionString = Me.String_de_conexao_local80
        Cn1.Open()
        Try

        Condicao1 = "CDATE(DataRegistoDiario) BETWEEN ? AND ?"
        Condicao2 = " AND EstadoDoDocumento <> 'A'"
        If Mostrar_Consumidor_Final50 = False Then
            Condicao22 = " AND CodigoCliente <> '0'"
        Else
            Condicao22 = ""
        End If
        Condicao21 = " WHERE " & Condicao1 & Condicao2 & Condicao22
        JUNCAO = ""

        If UCase(Trim(Ordenacao_ASC_ou_DESC50)) <> "ASC" And UCase(Trim(Ordenacao_ASC_ou_DESC50)) <> "DESC" Then
            Ordenacao_ASC_ou_DESC50 = ""
        End If

        CampoDB1 = "CodigoCliente"
        ' COUNT on a column counts only non-null values, so each group's figure is the number of
        ' that customer's sales rows with a CodigoVenda.
        CampoDB2 = "COUNT(CodigoVenda)"
        Ordenacao00 = " ORDER BY COUNT(CodigoVenda) " & Ordenacao_ASC_ou_DESC50 & ""
        CampoDB3 = JUNCAO & CampoDB1 & ", " & CampoDB2
        Tabela_DB1 = "tb03VendasMercadoria"
        SQL = "SELECT " & Topp & JUNCAO & CampoDB3 & " FROM " & Tabela_DB1 & JUNCAO & Condicao21 & " GROUP BY CodigoCliente" & Ordenacao00 & JUNCAO

        Cmd1.CommandText = SQL
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Cn1
        Cmd1.Parameters.Add("@DataInicio", OleDb.OleDbType.Date).Value = Data_Inicio50
        Cmd1.Parameters.Add("@DataFim", OleDb.OleDbType.Date).Value = Data_Fim50


        Leitor1 = Cmd1.ExecuteReader
        Dim lis = New List(Of TopCompradoresRELATORIO)
        Dim i As Integer = 0
        While Leitor1.Read = True

            i = i + 1
            Dim XX = New TopCompradoresRELATORIO(String_de_conexao_local80)
            XX.Numero = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 2)
            Dim CodigoDoClienteii As String = Leitor1(0)
            XX.ValorFacturado = Leitor1(1)
            ' The count lands first in the Double ValorFacturado and is then copied into
            ' TotalDeCompras. For example, 7 sales gives ValorFacturado 7.0 and TotalDeCompras 7.
            XX.TotalDeCompras = XX.ValorFacturado
            Dim Cli1 As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
            Dim Lcl As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")

            Lcl = Cli1.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", CodigoDoClienteii)
            XX.NomeDoCliente = Lcl.Nome_Cliente
            XX.NifDoCliente = Lcl.Contribuinte
            XX.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            XX.NomeDoOperador = XX.NomeDoResponsavel
            XX.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            XX.TituloDoRelatorio = "TOP DOS CLIENTES COM MAIOR Nº DE COMPRAS"
            XX.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo" & ".png"
            If Data_Inicio50 = Data_Fim50 Then
                XX.Periodo = Data_Inicio50
            Else
                XX.Periodo = Data_Inicio50 & " - " & Data_Fim50
            End If
            XX.NomeDoAssinante = ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")

            XX.NumeroDoTop = Numero_de_registos50
            XX.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            XX.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            XX.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            XX.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede
            Dim Cab12, nif2, endereco2, email2, ptel2 As String
            Cab12 = "NIF: " & XX.NIF & vbNewLine
            endereco2 = "ENDEREÇO: " & XX.ENDERECO & vbNewLine
            email2 = "EMAIL: " & XX.EMAIL & vbNewLine
            ptel2 = "TELEFONE: " & XX.TELEFONE
            XX.DadosDocabecalho = Cab12 & endereco2 & email2 & ptel2
            Dim nomemena, dia2 As String
            dia2 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            nomemena = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' The date text is built the same way as in the sales-value query, so both reports
            ' carry matching signature lines.
            XX.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & dia2 & " DE " & nomemena & " DE " & Now.Year
            lis.Add(XX)

        End While

        Return lis
        Finally
            If Leitor1 IsNot Nothing Then Leitor1.Close()
            Cn1.Close()
        End Try

    End Function

End Class
