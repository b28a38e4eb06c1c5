''' <summary>
''' Row model for employee listing reports, and also the loader that builds lists of these rows from
''' the database. Each row carries its own employee data plus report-wide header, title and
''' signature values that are identical on every row of one list.
''' </summary>
Public Class FuncionarioListaMODELO1
    ''' <summary>
    ''' Position of the row in name order, starting at 1, formatted through the conversion helper
    ''' with a length argument of 2.
    ''' </summary>
    Public Property Numero As String
    Public Property Nome_Completo As String
    Public Property Categoria_do_Funcionario As String
    Public Property Genero As String
    Public Property Funcao_do_Funcionario As String
    Public Property Idade As Integer
    Public Property Tempo_de_Trabalho As Integer
    Public Property Codigo_Funcionario As String
    ''' <summary>
    ''' Report-wide values: every row produced by one call receives the same title, company name,
    ''' signature line, header, logo path and footer.
    ''' </summary>
    Public Property TITULO_DO_RELATORIO As String
    Public Property DESIGNACAO_DA_EMPRESA As String
    Public Property DATA_ASSINATURA As String
    Public Property GERENTE As String
    Public Property RESPONSAVEL As String
    Public Property Total_Funcionarios As Integer
    Public Property Foto As String
    ''' <summary>
    ''' Attendance, overtime and trip figures are filled only by
    ''' LISTAR_RESUMIDA_DE_FUNCIONARIOS_DESEMPENHO; the general listing leaves them at 0.
    ''' </summary>
    Public Property FaltasTotais As Integer
    Public Property FaltasJustificadas As Integer
    Public Property FaltasInjustificadas As Integer
    Public Property Deslocacoes As Integer
    Public Property HorasExtras As Integer
    Public Property DiasDeTrabalho As Integer
    Public Property PresencasTotais As Integer
    Public Property TaxaDePontualidade As Double
    Public Property TaxaDeFaltosidade As Double
    ''' <summary>
    ''' Bank fields are filled only by the general listing. ApelidoDoBanco receives the bank's
    ''' Abreviatura column.
    ''' </summary>
    Public Property ApelidoDoBanco As String
    Public Property NumeroDaContaBAncaria As String
    Public Property NumeroIBAN As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property CabecalhoDoRelatorio As String

    ''' <summary>
    ''' Connection string given to the constructor. It is reused for the main query, for every
    ''' helper object, and for each row object created while reading.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Lists non-deleted employees that have a matching bank row, ordered by name. A
    ''' Titulo_personalizado50 of "Vazio" (the default) selects the standard title, so passing that
    ''' exact text also gives the default.
    ''' </summary>
    Public Function LISTAR_RESUMIDA_DE_FUNCIONARIOS_GERAL1(Optional ByVal Titulo_personalizado50 As String = "Vazio") As List(Of FuncionarioListaMODELO1)
        Dim ObjCategoriaFuncionario As New Lanrobex.CategoriaFuncionario(Me.String_de_conexao_local80)
        Dim ObjFuncaoFuncionario As New Lanrobex.FuncaoFuncionario(Me.String_de_conexao_local80)

        Dim Conn As New System.Data.OleDb.OleDbConnection
        Dim Cmd As New System.Data.OleDb.OleDbCommand
        Dim sql, Criterio, JoinTabela, Campos, CamposFuncionarios, CamposBanco As String


        ' The connection is opened before the Try, so if Open fails there is nothing for the
        ' Finally block to close.
        Conn.ConnectionString = Me.String_de_conexao_local80
        Conn.Open()
        ' Starts as Nothing so the Finally block can tell whether ExecuteReader was ever reached.
        Dim Rd As System.Data.OleDb.OleDbDataReader = Nothing
        Try

        JoinTabela = "tb12Bancos as B"
        ' Listing both tables in FROM and matching them here acts as an inner join. An employee
        ' whose CodigoDoBanco has no row in tb12Bancos is left out of this list.
        Criterio = " where F.CodigoDoBanco = B.CodigoDoBanco and F.Excluido = False"

        CamposFuncionarios = "F.CodigoFuncionario, F.Nome, F.Genero, F.CodigoCategoriaFuncionario, "
        CamposFuncionarios = CamposFuncionarios & "F.CodigoFuncaoFuncionario, F.DataNascimento, F.DataIngresso, "
        CamposBanco = "F.CodigoDoBanco, F.NumeroDeConta, F.Ibam, B.Designacao, B.Abreviatura"

        Campos = CamposFuncionarios & CamposBanco
        ' Produces "SELECT F.CodigoFuncionario, ..., B.Abreviatura FROM tb02Funcionarios as F,
        ' tb12Bancos as B  where ... ORDER BY F.Nome". The column indexes read below (0 to 11)
        ' depend on this exact field order.
        sql = "SELECT " & Campos & " FROM " & "tb02Funcionarios as F, " & JoinTabela & " " & Criterio & " ORDER BY F.Nome"

        Cmd.CommandText = sql
        Cmd.CommandType = System.Data.CommandType.Text
        Cmd.Connection = Conn

        Rd = Cmd.ExecuteReader()

        Dim ColecçãoDeObjectos As New List(Of FuncionarioListaMODELO1)

        Dim codigoCategoria, codigoFuncao, CodigoDoBanco, designacaoDoBanco, NumeroDeConta, CodigoFuncionario, NumeroIBAN As String
        Dim dataNascimento, DataIngresso As Date

        Dim Contador As Integer = 0
        ' A NULL in any column read with GetString or GetDateTime throws. No list is returned in
        ' that case, though Finally still closes the reader and connection.
        While Rd.Read
            Dim ObjFuncionario As New FuncionarioListaMODELO1(Me.String_de_conexao_local80)
            Contador += 1
            ObjFuncionario.Numero = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2)
            CodigoFuncionario = Rd.GetString(0)
            ObjFuncionario.Codigo_Funcionario = CodigoFuncionario
            ObjFuncionario.Nome_Completo = Rd.GetString(1)
            ObjFuncionario.Genero = Rd.GetString(2)
            codigoCategoria = Rd.GetString(3)
            codigoFuncao = Rd.GetString(4)
            dataNascimento = Rd.GetDateTime(5)
            DataIngresso = Rd.GetDateTime(6)

            CodigoDoBanco = Rd.GetString(7)
            NumeroDeConta = Rd.GetString(8)
            NumeroIBAN = Rd.GetString(9)
            designacaoDoBanco = Rd.GetString(10)


            ' Index 11 is B.Abreviatura, the last selected column.
            ObjFuncionario.ApelidoDoBanco = Rd.GetString(11)
            ObjFuncionario.NumeroDaContaBAncaria = NumeroDeConta
            ObjFuncionario.NumeroIBAN = NumeroIBAN

            ' REGISTROS DERIVADOS DE OUTROS METODOS DE TABELAS DIFRENTES
            ObjFuncionario.Idade = CInt(Lanrobex.Nvuo.Calcula_idade(dataNascimento))
            ' The same age calculation is applied to the hire date to obtain length of service.
            ObjFuncionario.Tempo_de_Trabalho = CInt(Lanrobex.Nvuo.Calcula_idade(DataIngresso))

            ObjFuncionario.Categoria_do_Funcionario = ObjCategoriaFuncionario.BUSCAR_NOME_DE_UMA_CATEGORIA_POR_CODIGO(codigoCategoria)
            ObjFuncionario.Funcao_do_Funcionario = ObjFuncaoFuncionario.BUSCAR_NOME_DE_UMA_FUNCAO(codigoFuncao)

            ' The header is rebuilt from the company settings on every row. It is upper-cased as
            ' one block, phone line and province included.
            Dim Cabeçalho As String = NAVEGANDO.NÓS_SOMOS.Endereco & vbNewLine & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbNewLine
            Dim Telefones As String = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & vbNewLine & NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"

            ObjFuncionario.CabecalhoDoRelatorio = UCase(Cabeçalho & Telefones)
            ObjFuncionario.DESIGNACAO_DA_EMPRESA = NAVEGANDO.NÓS_SOMOS.Designacao

            If Titulo_personalizado50 = "Vazio" Then
                ObjFuncionario.TITULO_DO_RELATORIO = "MAPA DE EFECTIVIDADE"
            Else
                ObjFuncionario.TITULO_DO_RELATORIO = Titulo_personalizado50 ' da boa para o MAPA DE DESEMPENHO ficando com o nome do mes
            End If

            ' nome do mes de agora (CORRENTE)
            Dim mes As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            ' The signature uses today's date, not any report period. For example, a city of
            ' "Luanda" on the 5th gives "LUANDA, AOS 5 DE " followed by the month name and year.
            ObjFuncionario.DATA_ASSINATURA = UCase(NAVEGANDO.NÓS_SOMOS.City) _
                & ", AOS " & Now.Day & " DE " & mes & " DE " & Now.Year

            ObjFuncionario.Foto = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"
            ' Holds the running count, so with three employees the rows get 1, 2 and 3. Only the
            ' last row carries the full total.
            ObjFuncionario.Total_Funcionarios = Contador

            ObjFuncionario.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            ColecçãoDeObjectos.Add(ObjFuncionario)
        End While

        ' The list is returned from inside the Try, so the Finally block closes the reader and
        ' connection after the list is built.
        Return ColecçãoDeObjectos
        Finally
            If Rd IsNot Nothing Then Rd.Close()
            Conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Lists all non-deleted employees, with their attendance, overtime and trips for month Mes50
    ''' of year Ano50. There is no bank join, so employees without a bank row are included.
    ''' </summary>
    Public Function LISTAR_RESUMIDA_DE_FUNCIONARIOS_DESEMPENHO(ByVal Mes50 As Integer, ByVal Ano50 As Integer) As List(Of FuncionarioListaMODELO1)
        Dim ObjCategoriaFuncionario As New Lanrobex.CategoriaFuncionario(Me.String_de_conexao_local80)
        Dim ObjFuncaoFuncionario As New Lanrobex.FuncaoFuncionario(Me.String_de_conexao_local80)

        Dim Conn As New System.Data.OleDb.OleDbConnection
        Dim Cmd As New System.Data.OleDb.OleDbCommand
        Dim sql, Criterio, CamposDasTabelas As String


        Conn.ConnectionString = Me.String_de_conexao_local80
        Conn.Open()
        Dim Rd As System.Data.OleDb.OleDbDataReader = Nothing
        Try

        ' The ORDER BY is part of the criterion string, so it must remain the last clause appended
        ' to the query.
        Criterio = " WHERE Excluido = False ORDER BY Nome"
        CamposDasTabelas = "CodigoFuncionario, Nome, Genero, CodigoCategoriaFuncionario, CodigoFuncaoFuncionario, DataNascimento, DataIngresso"

        sql = "SELECT " & CamposDasTabelas & " FROM tb02Funcionarios" & Criterio & ""

        Cmd.CommandText = sql
        Cmd.CommandType = System.Data.CommandType.Text
        Cmd.Connection = Conn

        Rd = Cmd.ExecuteReader()

        Dim ColecçãoDeObjectos As New List(Of FuncionarioListaMODELO1)

        Dim codigoCategoria, codigoFuncao As String
        Dim dataNascimento, DataIngresso As Date

        Dim Contador As Integer = 0
        While Rd.Read
            Dim ObjFuncionario As New FuncionarioListaMODELO1(Me.String_de_conexao_local80)
            Contador += 1
            ObjFuncionario.Numero = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2)
            ObjFuncionario.Codigo_Funcionario = Rd.GetString(0)
            ObjFuncionario.Nome_Completo = Rd.GetString(1)
            ObjFuncionario.Genero = Rd.GetString(2)
            codigoCategoria = Rd.GetString(3)
            codigoFuncao = Rd.GetString(4)
            dataNascimento = Rd.GetDateTime(5)
            DataIngresso = Rd.GetDateTime(6)

            ' REGISTROS DERIVADOS DE OUTROS METODOS DE TABELAS DIFRENTES
            ObjFuncionario.Idade = CInt(Lanrobex.Nvuo.Calcula_idade(dataNascimento))
            ObjFuncionario.Tempo_de_Trabalho = CInt(Lanrobex.Nvuo.Calcula_idade(DataIngresso))

            Dim ObjCategoria As New Lanrobex.CategoriaFuncionario(Me.String_de_conexao_local80)
            ' The instance created above is replaced by the looked-up category. The full object is
            ' kept, rather than just its name, because DiasPorMes is needed further down for the
            ' rates.
            ObjCategoria = ObjCategoriaFuncionario.BUSCAR_UMA_CATEGORIA_POR_CODIGO(codigoCategoria)
            ObjFuncionario.Categoria_do_Funcionario = ObjCategoria.Designacao

            ObjFuncionario.Funcao_do_Funcionario = ObjFuncaoFuncionario.BUSCAR_NOME_DE_UMA_FUNCAO(codigoFuncao)

            ObjFuncionario.DESIGNACAO_DA_EMPRESA = NAVEGANDO.NÓS_SOMOS.Designacao

            ' Only the title uses the requested month and year. The signature below still uses the
            ' current date, and unlike the general listing it has no comma after the city.
            ObjFuncionario.TITULO_DO_RELATORIO = "MAPA DE EFECTIVIDADE (CONTROLO DE DESEMPENHO - " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Mes50) & "/" & Ano50 & ")"

            Dim nomeDoMes As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ObjFuncionario.DATA_ASSINATURA = UCase(NAVEGANDO.NÓS_SOMOS.City) _
                & " AOS " & Now.Day & " DE " & nomeDoMes & " DE " & Now.Year

            ObjFuncionario.Foto = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"
            ObjFuncionario.Total_Funcionarios = Contador

            Dim Cabeçalho As String = NAVEGANDO.NÓS_SOMOS.Endereco & vbNewLine & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbNewLine
            Dim Telefones As String = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & vbNewLine & NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"

            ObjFuncionario.CabecalhoDoRelatorio = UCase(Cabeçalho & Telefones)

            Dim ObjHoraExtra As New Lanrobex.HoraExtra(Me.String_de_conexao_local80)
            ' The year is passed before the month here, the opposite of this method's own
            ' parameter order.
            Dim ObjFuncionarioPontuálidade As New Lanrobex.FuncionarioPontual(Me.String_de_conexao_local80, ObjFuncionario.Codigo_Funcionario, Ano50, Mes50)
            ObjFuncionario.FaltasJustificadas = ObjFuncionarioPontuálidade.Faltas_Justificadas
            ObjFuncionario.FaltasInjustificadas = ObjFuncionarioPontuálidade.Faltas_Nao_justificadas
            ObjFuncionario.FaltasTotais = ObjFuncionarioPontuálidade.Faltas_Totais

            ObjFuncionario.DiasDeTrabalho = CInt(ObjCategoria.DiasPorMes)
            ' Presences are the category's working days minus all absences, justified or not.
            ObjFuncionario.PresencasTotais = ObjFuncionario.DiasDeTrabalho - ObjFuncionario.FaltasTotais

            ' Both rates divide by the category's DiasPorMes, so they assume it is nonzero. VB's
            ' "/" is floating division, so nothing truncates before rounding. With 22 days, 2
            ' unjustified and 3 total absences, the rates are 2/22*100 = 9.1 and 19/22*100 = 86.4.
            ' FormatNumber rounds to one decimal and CDbl turns the result back into a number
            ' under the current culture.
            ObjFuncionario.TaxaDeFaltosidade = CDbl(FormatNumber(ObjFuncionario.FaltasInjustificadas / ObjFuncionario.DiasDeTrabalho * 100, 1))
            ObjFuncionario.TaxaDePontualidade = CDbl(FormatNumber(ObjFuncionario.PresencasTotais / ObjFuncionario.DiasDeTrabalho * 100, 1))

            ' Trips are counted through dalbenia.String_de_Conexao, not through the connection
            ' string given to this instance.
            Dim ObjDeslocacao As New Lanrobex.Deslocacao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' Overtime is counted through this instance's connection string, in contrast with the
            ' trip count on the next line.
            ObjFuncionario.HorasExtras = ObjHoraExtra.CONTA_HORAS_EXTRAS_DE_UM_MES(ObjFuncionario.Codigo_Funcionario, Mes50, Ano50)
            ObjFuncionario.Deslocacoes = ObjDeslocacao.CONTA_DESLOCACOES_DE_UM_MES(ObjFuncionario.Codigo_Funcionario, Mes50, Ano50)

            ObjFuncionario.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            ColecçãoDeObjectos.Add(ObjFuncionario)
        End While

        ' As in the general listing, Finally closes the reader and connection after this return
        ' value is computed.
        Return ColecçãoDeObjectos
        Finally
            If Rd IsNot Nothing Then Rd.Close()
            Conn.Close()
        End Try
    End Function

End Class
