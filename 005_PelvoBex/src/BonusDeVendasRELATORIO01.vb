' Builds rows for a sales-bonus report. Each instance is one row of report fields, and its two
' listing methods query an OleDb database and return a list of filled rows. The constructor stores
' the connection string that the listing queries use, while the name and sales-total lookups use
' the shared string in VARIAVEIS_DE_CONEXAO.dalbenia. LISTAR_SO_VENDEDORES makes one row per
' distinct username with sales in the date range and fetches that user's totals.
' LISTAR_TODOS_FUNCIONARIOS_DA_EP makes one row per non-excluded employee, with totals fetched
' once before its loop, and both methods derive the bonus, stamp tax, settled amount, period text
' and signature line the same way.
Imports Microsoft.Reporting.WinForms

''' <summary>
''' Each instance holds one report row; the listing methods create a new instance per row and hand
''' it the same connection string they were built with.
''' </summary>
Public Class BonusDeVendasRELATORIO01
    Public Property Numero As String

    Public Property CodigoDoFuncionario As String
    Public Property NomeDoFuncionario As String

    Public Property DadosDocabecalho As String
    Public Property ImpostoDeConsumo As Double
    Public Property ImpostoDeSelo As Double
    Public Property TotalDesconto As Double


    Public Property DataDeHoje As String
    Public Property Periodo As String
    Public Property Username As String
    Public Property NomeDaEmpresa As String
    Public Property NomeDoOperador As String
    Public Property TituloDoRelatorio As String

    Public Property NomeDoResponsavel As String
    Public Property DataAssinatura As String

    Public Property FotoDados As String

    Public Property NIF As String
    Public Property ENDERECO As String
    Public Property TELEFONE As String
    Public Property EMAIL As String

    Public Property TotalDaVenda As Double
    Public Property TotalPagoNaCaixa As Double
    Public Property TotalPagoNoBanco As Double
    Public Property TotalEmDivida As Double
    Public Property TotalJaLiquidado As Double
    ''' <summary>
    ''' Stored as a fraction, not a percentage: the listing methods divide the caller's rate by 100,
    ''' so a rate of 5 is kept as 0.05.
    ''' </summary>
    Public Property TaxaDoBonus As Double
    Public Property TotalDoBonus As Double

    Public Property RodapePublicidadeJALNEVAN As String

    ''' <summary>
    ''' Set only by the constructor; used for the listing queries and passed on to every row
    ''' instance those queries create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String



    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Returns one row per distinct Username in tb03VendasMercadoria within the date range,
    ''' numbered in read order from 1, or an empty list when no sale falls in the range.
    ''' Actividade50 is forwarded to the per-user totals lookup, and Taxa_do_Bonus80 is a
    ''' percentage.
    ''' </summary>
    Public Function LISTAR_SO_VENDEDORES(Actividade50 As String, Data_Inicio50 As Date, Data_Fim50 As Date, Taxa_do_Bonus80 As Double) As List(Of BonusDeVendasRELATORIO01)
        'CONEXAO
        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        con.ConnectionString = Me.String_de_conexao_local80
        ' The connection opens before the Try, so if Open throws there is no reader to close and
        ' the Finally block is not reached.
        con.Open()
        Dim rd_1 As OleDb.OleDbDataReader = Nothing
        Try

        Dim Fu As New Lanrobex.Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Venda As New Lanrobex.VendasOuPsDoUsuario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' CDATE turns the stored value into a date so BETWEEN compares dates; BETWEEN includes
        ' both the start and the end day.
        Dim f As String = "CDATE(DataRegistoDiario) BETWEEN ? AND ?"
        Dim campo As String = "Username"
        Dim sql As String = "SELECT distinct " & campo & " FROM tb03VendasMercadoria WHERE " & f & ""
        cmd.CommandText = sql
        cmd.CommandType = System.Data.CommandType.Text
        cmd.Connection = con
        ' OleDb binds ? placeholders by position, not by name, so the start date must be added
        ' before the end date.
        cmd.Parameters.Add("@DataInicio", OleDb.OleDbType.Date).Value = Data_Inicio50
        cmd.Parameters.Add("@DataFim", OleDb.OleDbType.Date).Value = Data_Fim50

        rd_1 = cmd.ExecuteReader
        Dim LISTA As New List(Of BonusDeVendasRELATORIO01)
        Dim Numero_que_vai_sendo_preenchido As Integer

        Numero_que_vai_sendo_preenchido = 0

        Do While rd_1.Read

            Dim registoOriginal As New BonusDeVendasRELATORIO01(String_de_conexao_local80)

            Numero_que_vai_sendo_preenchido = Numero_que_vai_sendo_preenchido + 1

            ' The counter rises once per row read, giving 1, 2, 3 and so on, and is formatted with
            ' a length of 2.
            registoOriginal.Numero = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero_que_vai_sendo_preenchido, 2)

            ' GetString throws if the column holds a null, which ends the method through the
            ' Finally block with no list returned.
            registoOriginal.Username = rd_1.GetString(0)

            registoOriginal.CodigoDoFuncionario = "----"

            registoOriginal.NomeDoFuncionario = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, registoOriginal.Username)


            Dim registoRetornado As New Lanrobex.VendasOuPsDoUsuario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim Pe As String = "Venda"
            ' One extra lookup per row, for the same activity, period and user as this row.
            registoRetornado = Venda.BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO(Actividade50, Data_Inicio50, Data_Fim50, registoOriginal.Username)

            registoOriginal.TotalDaVenda = registoRetornado.TOTAL_VENDA_DESCONTADO
            registoOriginal.TotalPagoNaCaixa = registoRetornado.TOTAL_CAIXA
            registoOriginal.TotalPagoNoBanco = registoRetornado.TOTAL_BANCO
            registoOriginal.TotalEmDivida = registoRetornado.TOTAL_CLIENTE
            ' The settled amount is cash plus bank, e.g. 300 in cash and 200 in bank gives 500;
            ' TotalEmDivida is kept apart and not added in.
            registoOriginal.TotalJaLiquidado = registoOriginal.TotalPagoNaCaixa + registoOriginal.TotalPagoNoBanco

            registoOriginal.TotalDesconto = registoRetornado.TOTAL_DESCONTO

            registoOriginal.ImpostoDeConsumo = 0
            ' Stamp tax is a percentage of the discounted sale total: with a configured rate of 1,
            ' a total of 20000 gives 200. Consumption tax is fixed at zero.
            registoOriginal.ImpostoDeSelo = (registoOriginal.TotalDaVenda * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100))


            registoOriginal.TaxaDoBonus = (Taxa_do_Bonus80 / 100)
            ' The bonus is taken on the discounted sale total: a rate of 5 and a total of 20000
            ' give TaxaDoBonus 0.05 and TotalDoBonus 1000.
            registoOriginal.TotalDoBonus = (registoOriginal.TotalDaVenda * (Taxa_do_Bonus80 / 100))

            registoOriginal.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            registoOriginal.NomeDoResponsavel = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            registoOriginal.NomeDoOperador = registoOriginal.NomeDoResponsavel

            registoOriginal.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            registoOriginal.TituloDoRelatorio = "MAPA DE BONIFICAÇÃO DE VENDAS (CAIXA)"

            registoOriginal.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ' Periodo is a String, so the Date is converted using the current culture's format; a
            ' single day appears once, otherwise start and end are joined with " - ".
            If Data_Inicio50 = Data_Fim50 Then
                registoOriginal.Periodo = Data_Inicio50
            Else
                registoOriginal.Periodo = Data_Inicio50 & " - " & Data_Fim50
            End If


            registoOriginal.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            registoOriginal.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            registoOriginal.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            registoOriginal.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede


            Dim p_0_campo As String = "NIF: " & registoOriginal.NIF & vbNewLine
            Dim p_1_campo As String = "ENDEREÇO: " & registoOriginal.ENDERECO & vbNewLine
            Dim p_2_campo As String = "EMAIL: " & registoOriginal.EMAIL & vbNewLine
            Dim p_3_campo As String = "TELEFONE: " & registoOriginal.TELEFONE

            ' Four header lines joined into one text; only the last line has no trailing newline.
            registoOriginal.DadosDocabecalho = p_0_campo & p_1_campo & p_2_campo & p_3_campo

            'Combinar a data
            Dim Dia_por_extenso1 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Mes_por_extenso1 As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' The signature line uses the machine clock when each row is built, not the report
            ' period; the day is formatted with length 2 and the month name is looked up from its
            ' number.
            registoOriginal.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & Dia_por_extenso1 & " DE " & Mes_por_extenso1 & " DE " & Now.Year


            LISTA.Add(registoOriginal)
        Loop

        Return LISTA
        Finally
            ' Runs on normal return and on any exception after Open, closing the reader before its
            ' connection.
            If rd_1 IsNot Nothing Then rd_1.Close()
            con.Close()
        End Try
    End Function


    Public Function LISTAR_TODOS_FUNCIONARIOS_DA_EP(Data_Inicio50 As Date, Data_Fim50 As Date, Taxa_do_Bonus80 As Double) As List(Of BonusDeVendasRELATORIO01)
        Dim Venda As New Lanrobex.VendasOuPsDoUsuario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim registoRetornado As New Lanrobex.VendasOuPsDoUsuario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Pe As String = "Venda"
        registoRetornado = Venda.BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO(Pe, Data_Inicio50, Data_Fim50, "Todos")

        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        con.ConnectionString = Me.String_de_conexao_local80
        con.Open()
        Dim rd_1 As OleDb.OleDbDataReader = Nothing
        Try

        ' No placeholders here, so the command runs with an empty Parameters collection.
        Dim f As String = " WHERE Excluido = False"
        Dim campo As String = "CodigoFuncionario, Nome"
        Dim sql As String = "SELECT " & campo & " FROM tb02Funcionarios" & f & ""
        cmd.CommandText = sql
        cmd.CommandType = System.Data.CommandType.Text
        cmd.Connection = con

        rd_1 = cmd.ExecuteReader
        Dim LISTA As New List(Of BonusDeVendasRELATORIO01)
        Dim Numero_que_vai_sendo_preenchido As Integer

        Numero_que_vai_sendo_preenchido = 0

        Do While rd_1.Read

            Dim registoOriginal As New BonusDeVendasRELATORIO01(String_de_conexao_local80)

            Numero_que_vai_sendo_preenchido = Numero_que_vai_sendo_preenchido + 1

            registoOriginal.Numero = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero_que_vai_sendo_preenchido, 2)

            ' Both columns are read with GetString, so a null code or name throws and ends the
            ' method through the Finally block.
            registoOriginal.CodigoDoFuncionario = rd_1.GetString(0)

            registoOriginal.NomeDoFuncionario = rd_1.GetString(1)

            registoOriginal.TotalDaVenda = registoRetornado.TOTAL_VENDA_DESCONTADO
            registoOriginal.TotalPagoNaCaixa = registoRetornado.TOTAL_CAIXA
            registoOriginal.TotalPagoNoBanco = registoRetornado.TOTAL_BANCO
            registoOriginal.TotalEmDivida = registoRetornado.TOTAL_CLIENTE
            registoOriginal.TotalJaLiquidado = registoOriginal.TotalPagoNaCaixa + registoOriginal.TotalPagoNoBanco

            registoOriginal.TotalDesconto = registoRetornado.TOTAL_DESCONTO

            registoOriginal.ImpostoDeConsumo = 0
            registoOriginal.ImpostoDeSelo = (registoOriginal.TotalDaVenda * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100))


            registoOriginal.TaxaDoBonus = (Taxa_do_Bonus80 / 100)
            ' Gives the same result as the other method's formula, here reusing the fraction
            ' already stored in TaxaDoBonus.
            registoOriginal.TotalDoBonus = (registoOriginal.TotalDaVenda * registoOriginal.TaxaDoBonus)


            registoOriginal.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            registoOriginal.NomeDoResponsavel = "---"
            registoOriginal.NomeDoOperador = registoOriginal.NomeDoResponsavel

            registoOriginal.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            registoOriginal.TituloDoRelatorio = "MAPA DE BONIFICAÇÃO DE VENDAS (TODOS)"

            registoOriginal.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ' Same period text rule as in LISTAR_SO_VENDEDORES: one date when start equals end,
            ' otherwise a range.
            If Data_Inicio50 = Data_Fim50 Then
                registoOriginal.Periodo = Data_Inicio50
            Else
                registoOriginal.Periodo = Data_Inicio50 & " - " & Data_Fim50
            End If


            registoOriginal.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            registoOriginal.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            registoOriginal.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            registoOriginal.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede


            Dim p_0_campo As String = "NIF: " & registoOriginal.NIF & vbNewLine
            Dim p_1_campo As String = "ENDEREÇO: " & registoOriginal.ENDERECO & vbNewLine
            Dim p_2_campo As String = "EMAIL: " & registoOriginal.EMAIL & vbNewLine
            Dim p_3_campo As String = "TELEFONE: " & registoOriginal.TELEFONE

            registoOriginal.DadosDocabecalho = p_0_campo & p_1_campo & p_2_campo & p_3_campo

            'Combinar a data
            Dim Dia_por_extenso1 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Mes_por_extenso1 As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' Built from the current clock for every row, so all rows in one call share the same
            ' signature text unless the day changes during the loop.
            registoOriginal.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & Dia_por_extenso1 & " DE " & Mes_por_extenso1 & " DE " & Now.Year


            LISTA.Add(registoOriginal)
        Loop

        Return LISTA
        Finally
            If rd_1 IsNot Nothing Then rd_1.Close()
            con.Close()
        End Try
    End Function
End Class
