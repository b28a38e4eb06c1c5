''' <summary>
''' Builds the rows of a bonus report on "PS" sales documents over a date range, with one instance
''' of this class per row. The instance built with a connection string acts as the query object, and
''' each method returns a list of fresh instances filled with sales totals, a computed stamp tax and
''' bonus, and company header data taken from shared settings. LISTAR_SO_VENDEDORES takes distinct
''' usernames from the sales table and fetches the totals for each user.
''' LISTAR_TODOS_FUNCIONARIOS_DA_EP fetches the overall totals once and then reads the non-deleted
''' employees. Both methods fill the header, period and signature fields the same way.
''' </summary>
Public Class BonusDePsRELATORIO01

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
    Public Property TaxaDoBonus As Double
    Public Property TotalDoBonus As Double
    Public Property RodapePublicidadeJALNEVAN As String

    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' This connection string is used only for the queries run directly in this class. Employee,
    ''' name and sales lookups use VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao instead.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns one row per distinct username with sales registered between the two dates, both
    ''' dates included. An empty range gives an empty list. Taxa_do_Bonus80 is a percentage, so 5
    ''' means 5%.
    ''' </summary>
    Public Function LISTAR_SO_VENDEDORES(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, _
                                         ByVal Taxa_do_Bonus80 As Double) As List(Of BonusDePsRELATORIO01)

        Dim Campo_a_extrair As String
        ' OleDb binds "?" placeholders by position, not by name, so the start-date parameter must
        ' be added before the end-date parameter. CDATE converts the stored DataRegistoDiario
        ' value to a date before the BETWEEN comparison.
        Dim Condicao As String = "CDATE(DataRegistoDiario) BETWEEN ? AND ?"

        Campo_a_extrair = "Username"

        ' DISTINCT makes each username appear once, so no seller gets two rows even with many
        ' sales in the period.
        Dim sql As String = "SELECT distinct " & Campo_a_extrair & " FROM tb011VendasServicos WHERE " & Condicao & ""

        Dim conexao As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        ' The connection is opened before Try. If Open throws, the Finally block is never reached,
        ' and there is no open connection to close.
        conexao.Open()
        Try

        cmd.CommandText = sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = conexao
        cmd.Parameters.Add("@DataInicio", OleDb.OleDbType.Date).Value = Data_Inicio50
        cmd.Parameters.Add("@DataFim", OleDb.OleDbType.Date).Value = Data_Fim50
        Dim leitor As OleDb.OleDbDataReader
        leitor = cmd.ExecuteReader
        Dim nova_Lista As New List(Of BonusDePsRELATORIO01)
        Dim contador As Integer = 0
        While leitor.Read
            Dim nova_Instancia_de_relatorio As New BonusDePsRELATORIO01(String_de_conexao_local80)
            ' Rows are numbered 1, 2, 3… in the order the reader returns usernames. The counter
            ' and a length of 2 are passed on to build the Numero text.
            contador += 1
            nova_Instancia_de_relatorio.Numero = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)
            nova_Instancia_de_relatorio.Username = leitor.GetString(0)

            Dim Busca_de_Funcionarios_por_CodigoFuncionario_Username As New Lanrobex.Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim CLASSE_Vendas_Ou_Servicos As New Lanrobex.VendasOuPsDoUsuario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            ' The sales table gives only a username here, so the employee code is shown as a fixed
            ' placeholder. The full name comes from a lookup by username.
            nova_Instancia_de_relatorio.CodigoDoFuncionario = "----"
            nova_Instancia_de_relatorio.NomeDoFuncionario = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, nova_Instancia_de_relatorio.Username)

            Dim soma_das_vendas_ou_servicos As New Lanrobex.VendasOuPsDoUsuario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim TipoDeDocumento As String = "PS"
            ' The totals are for this username only, for document type "PS" and the same date
            ' range as the query.
            soma_das_vendas_ou_servicos = _
                CLASSE_Vendas_Ou_Servicos.BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO _
                (TipoDeDocumento, Data_Inicio50, Data_Fim50, nova_Instancia_de_relatorio.Username)

            ' The discounted sale total is the base for both the stamp tax and the bonus below.
            nova_Instancia_de_relatorio.TotalDaVenda = soma_das_vendas_ou_servicos.TOTAL_VENDA_DESCONTADO
            nova_Instancia_de_relatorio.TotalPagoNaCaixa = soma_das_vendas_ou_servicos.TOTAL_CAIXA
            nova_Instancia_de_relatorio.TotalPagoNoBanco = soma_das_vendas_ou_servicos.TOTAL_BANCO
            nova_Instancia_de_relatorio.TotalEmDivida = soma_das_vendas_ou_servicos.TOTAL_CLIENTE

            ' Only cash and bank payments count as settled; the amount owed by the client is kept
            ' apart in TotalEmDivida. Example: 300 cash + 200 bank = 500 settled.
            nova_Instancia_de_relatorio.TotalJaLiquidado = _
                nova_Instancia_de_relatorio.TotalPagoNaCaixa + nova_Instancia_de_relatorio.TotalPagoNoBanco

            nova_Instancia_de_relatorio.TotalDesconto = soma_das_vendas_ou_servicos.TOTAL_DESCONTO

            ' Consumption tax is always zero in this report. Stamp tax is the discounted total
            ' times a rate given in percent. Example: 10000 at 1 gives 100.
            nova_Instancia_de_relatorio.ImpostoDeConsumo = 0.0
            nova_Instancia_de_relatorio.ImpostoDeSelo = _
                nova_Instancia_de_relatorio.TotalDaVenda * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100.0)

            ' The rate is stored as a fraction. Example: 5 becomes 0.05, and a sale total of 20000
            ' gives a bonus of 1000.
            nova_Instancia_de_relatorio.TaxaDoBonus = _
                (Taxa_do_Bonus80 / 100.0)
            nova_Instancia_de_relatorio.TotalDoBonus = _
                (nova_Instancia_de_relatorio.TotalDaVenda) * (Taxa_do_Bonus80 / 100.0)
            nova_Instancia_de_relatorio.RodapePublicidadeJALNEVAN = _
                NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            nova_Instancia_de_relatorio.NomeDoResponsavel = NAVEGANDO.NÓS_SOMOS.Gerente
            ' Operator and responsible are the same person, taken from the company's manager
            ' setting.
            nova_Instancia_de_relatorio.NomeDoOperador = nova_Instancia_de_relatorio.NomeDoResponsavel
            nova_Instancia_de_relatorio.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            nova_Instancia_de_relatorio.TituloDoRelatorio = _
                "MAPA DE BONIFICAÇÃO DE PRESTAÇÃO DE SERVÍÇOS(CAIXA)"
            nova_Instancia_de_relatorio.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"

            ' A one-day range shows a single date; otherwise it shows "start - end". In both cases
            ' the Date is converted implicitly to text.
            If Data_Inicio50 = Data_Fim50 Then
                nova_Instancia_de_relatorio.Periodo = Data_Inicio50
            Else
                nova_Instancia_de_relatorio.Periodo = Data_Inicio50 & " - " & Data_Fim50
            End If

            nova_Instancia_de_relatorio.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            nova_Instancia_de_relatorio.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            nova_Instancia_de_relatorio.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            nova_Instancia_de_relatorio.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede

            ' Header lines are joined with CRLF. The phone line has no break after it, so the
            ' header ends without an empty line.
            Dim nif01 As String = "NIF: " & nova_Instancia_de_relatorio.NIF & vbCrLf
            Dim endereco01 As String = "ENDEREÇO: " & nova_Instancia_de_relatorio.ENDERECO & vbCrLf
            Dim email01 As String = "EMAIL: " & nova_Instancia_de_relatorio.EMAIL & vbCrLf
            Dim telefone_01 As String = "TELEFONE: " & nova_Instancia_de_relatorio.TELEFONE

            nova_Instancia_de_relatorio.DadosDocabecalho = nif01 + endereco01 + email01 + telefone_01

            ' Day and month come from the current clock, not from the report period. The signature
            ' date is the day the report is built, in the form "<PROVINCE>, AOS dd DE <month> DE
            ' yyyy".
            Dim dia_string As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim mes_string As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            nova_Instancia_de_relatorio.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & dia_string & " DE " & mes_string & " DE " & Now.Year

            nova_Lista.Add(nova_Instancia_de_relatorio)

        End While
        ' Return sits inside Try, so the Finally block closes the connection after the list is
        ' complete.
        Return nova_Lista
        Finally
            conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns one row per employee not flagged Excluido, whatever sales each employee made. The
    ''' same date range and percentage rules apply as in LISTAR_SO_VENDEDORES.
    ''' </summary>
    Public Function LISTAR_TODOS_FUNCIONARIOS_DA_EP(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, _
                                                    ByVal Taxa_do_Bonus80 As Double) As List(Of BonusDePsRELATORIO01)

        Dim CLASSE_Vendas_Ou_Servicos As New Lanrobex.VendasOuPsDoUsuario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim soma_das_vendas_ou_servicos As New Lanrobex.VendasOuPsDoUsuario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim TipoDeDocumento As String = "PS"
        soma_das_vendas_ou_servicos = _
            CLASSE_Vendas_Ou_Servicos.BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO _
            (TipoDeDocumento, Data_Inicio50, Data_Fim50, "Todos")

        Dim sql As String
        Dim conexao As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim Campos As String
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        ' Employees flagged Excluido are left out. This query has no date parameters, so the
        ' employee list does not depend on the period.
        Dim CONDICAO As String = " WHERE Excluido = False"
        Campos = "CodigoFuncionario, Nome"
        sql = "SELECT " & Campos & " FROM tb02Funcionarios" & CONDICAO & ""

        cmd.CommandText = sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = conexao
        Dim leitor As OleDb.OleDbDataReader
        leitor = cmd.ExecuteReader
        Dim nova_Lista As New List(Of BonusDePsRELATORIO01)
        Dim contador As Integer = 0
        While leitor.Read
            Dim nova_Instancia_de_relatorio As New BonusDePsRELATORIO01(String_de_conexao_local80)
            contador += 1
            nova_Instancia_de_relatorio.Numero = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)
            ' Both columns are read with GetString, so a NULL code or name would throw and end the
            ' listing.
            nova_Instancia_de_relatorio.CodigoDoFuncionario = leitor.GetString(0)
            nova_Instancia_de_relatorio.NomeDoFuncionario = leitor.GetString(1)

            nova_Instancia_de_relatorio.TotalDaVenda = soma_das_vendas_ou_servicos.TOTAL_VENDA_DESCONTADO
            nova_Instancia_de_relatorio.TotalPagoNaCaixa = soma_das_vendas_ou_servicos.TOTAL_CAIXA
            nova_Instancia_de_relatorio.TotalPagoNoBanco = soma_das_vendas_ou_servicos.TOTAL_BANCO
            nova_Instancia_de_relatorio.TotalEmDivida = soma_das_vendas_ou_servicos.TOTAL_CLIENTE

            nova_Instancia_de_relatorio.TotalJaLiquidado = _
                nova_Instancia_de_relatorio.TotalPagoNaCaixa + nova_Instancia_de_relatorio.TotalPagoNoBanco

            nova_Instancia_de_relatorio.TotalDesconto = soma_das_vendas_ou_servicos.TOTAL_DESCONTO

            nova_Instancia_de_relatorio.ImpostoDeConsumo = 0.0
            nova_Instancia_de_relatorio.ImpostoDeSelo = _
                nova_Instancia_de_relatorio.TotalDaVenda * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100.0)

            nova_Instancia_de_relatorio.TaxaDoBonus = _
                (Taxa_do_Bonus80 / 100.0)
            ' The bonus is the row's sale total times the fraction already stored in TaxaDoBonus,
            ' the same result as the percentage formula in LISTAR_SO_VENDEDORES.
            nova_Instancia_de_relatorio.TotalDoBonus = _
                (nova_Instancia_de_relatorio.TotalDaVenda) * (nova_Instancia_de_relatorio.TaxaDoBonus)
            nova_Instancia_de_relatorio.RodapePublicidadeJALNEVAN = _
                NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            ' No responsible or operator is named on this version of the report; both show "---".
            nova_Instancia_de_relatorio.NomeDoResponsavel = "---"
            nova_Instancia_de_relatorio.NomeDoOperador = nova_Instancia_de_relatorio.NomeDoResponsavel
            nova_Instancia_de_relatorio.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            nova_Instancia_de_relatorio.TituloDoRelatorio = _
                "MAPA DE BONIFICAÇÃO DE PRESTAÇÃO DE SERVÍÇOS (TODOS)"
            nova_Instancia_de_relatorio.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"

            If Data_Inicio50 = Data_Fim50 Then
                nova_Instancia_de_relatorio.Periodo = Data_Inicio50
            Else
                nova_Instancia_de_relatorio.Periodo = Data_Inicio50 & " - " & Data_Fim50
            End If

            nova_Instancia_de_relatorio.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            nova_Instancia_de_relatorio.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            nova_Instancia_de_relatorio.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            nova_Instancia_de_relatorio.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede

            Dim nif01 As String = "NIF: " & nova_Instancia_de_relatorio.NIF & vbCrLf
            Dim endereco01 As String = "ENDEREÇO: " & nova_Instancia_de_relatorio.ENDERECO & vbCrLf
            Dim email01 As String = "EMAIL: " & nova_Instancia_de_relatorio.EMAIL & vbCrLf
            Dim telefone_01 As String = "TELEFONE: " & nova_Instancia_de_relatorio.TELEFONE

            nova_Instancia_de_relatorio.DadosDocabecalho = nif01 + endereco01 + email01 + telefone_01

            Dim dia_string As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim mes_string As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            nova_Instancia_de_relatorio.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & dia_string & " DE " & mes_string & " DE " & Now.Year

            nova_Lista.Add(nova_Instancia_de_relatorio)
        End While
        ' The connection is closed only after the loop finishes normally, right before the list is
        ' returned.
        conexao.Close()
        Return nova_Lista
    End Function


End Class
