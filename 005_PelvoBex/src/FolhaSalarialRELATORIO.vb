' Builds the rows of a salary-sheet report, one object per employee, in one of two ways: from
' amounts already stored for a processed payroll run, or by running the salary calculation for
' each active employee in a given month and year. Each list builder queries the employees, calls
' the matching per-employee builder for every row, and writes running counts onto each row, so the
' last row holds the figures for the whole sheet. The processed list also writes running totals
' for INSS, IRT and net salary. Each method opens its own OleDb connection from the shared
' connection string and closes it in Finally, so several connections are open at once during a
' list build.
Imports Lanrobex
Imports Torvalor
Imports Torvalor.UniversalForms

''' <summary>
''' One instance is one employee's line on the salary sheet, carrying the numeric amounts, their
''' formatted text, company header data and sheet-wide running figures; the shared methods below
''' create and fill instances.
''' </summary>
Public Class FolhaSalarialRELATORIO

    ''' <summary>
    ''' Lists the members of one stored payroll run, ordered by employee name and skipping rows
    ''' marked Excluido. The run is looked up first for its fiscal year and month, which every
    ''' employee's line then uses in its title.
    ''' </summary>
    Public Shared Function CRIAR_LISTA_DA_FOLHA_PROCESSADA(CodigoProcessamento50 As String, ColectarINSS50 As Boolean) As List(Of FolhaSalarialRELATORIO)


        Dim FolhaDeSalario As ProcessamentoSalarial30
        FolhaDeSalario = New ProcessamentoSalarial30(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim Processamento As ProcessamentoSalarial30
        Processamento = New ProcessamentoSalarial30(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' This replaces the object created just above; only AnoFiscal and CodigoMes of the
        ' returned run are read, and they are passed to each per-employee call.
        Processamento = FolhaDeSalario.BUSCAR_UM_PROCESSAMENTO_SALARIAL(CodigoProcessamento50, ColectarINSS50)

        Dim ComandosTXT As String
        Dim Conect As OleDb.OleDbConnection
        Dim Comando As OleDb.OleDbCommand
        Dim CriterioSQLTXT As String
        Dim DataReader As OleDb.OleDbDataReader


        Dim CampoFuncionarios As String

        Conect = New OleDb.OleDbConnection
        Comando = New OleDb.OleDbCommand
        Conect.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        ' Open happens before Try, so a failed open throws without reaching the Finally; once
        ' open, every exit path closes the connection.
        Conect.Open()
        Try

        CriterioSQLTXT = " WHERE CodigoProcSalarial = ? AND Excluido = False ORDER BY NomeFuncionario ASC"
        CampoFuncionarios = "CodigoFuncionario, Genero"

        ComandosTXT = "SELECT " & CampoFuncionarios & " FROM tb02MembrosDaFolhaSalarial" & CriterioSQLTXT & ""

        Comando.CommandText = ComandosTXT
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conect
        ' OleDb binds parameters by position to the "?" marks, not by name, so this single value
        ' fills the only placeholder; a Nothing code becomes an empty string and matches no run.
        Comando.Parameters.AddWithValue("@CodigoProcSalarial", If(CodigoProcessamento50, ""))

        ' The reader stays open for the whole loop while each per-employee call opens its own
        ' second connection, and the age lookup inside it opens a third.
        DataReader = Comando.ExecuteReader

        Dim No_da_Ordem_dos_funcionarios As Integer
        Dim CodFunc As String
        Dim Alt As String
        Dim FolhaDeSalarioFUNC As FolhaSalarialRELATORIO
        Dim ListaDeFolhaDeSalario = New List(Of FolhaSalarialRELATORIO)

        Dim Genero As String
        Dim NumeroDeFeminino As Integer
        Dim NumeroDeMembrosFunc As Integer
        Dim NumeroDeMembrosMasc As Integer

        Dim TotalIRT As Double
        Dim TotalInss As Double
        Dim TotalSalario As Double

        ' The counters and totals start at zero and grow row by row, so each row records the state
        ' of the sheet up to and including itself.
        No_da_Ordem_dos_funcionarios = 0
        NumeroDeMembrosFunc = 0
        NumeroDeMembrosMasc = 0
        NumeroDeFeminino = 0
        TotalSalario = 0
        TotalIRT = 0
        TotalInss = 0
        Do While DataReader.Read

            CodFunc = DataReader.GetString(0)
            Alt = ""
            ' GetString throws on a DBNull value, so CodigoFuncionario and Genero must be filled
            ' on every member row.
            Genero = DataReader.GetString(1)
            ' Both counters rise on every row, so NumeroDeMembrosMasc ends up equal to the row
            ' position and is written to GlobalFuncionarios, while the male count is kept in
            ' No_da_Ordem_dos_funcionarios.
            NumeroDeMembrosFunc = NumeroDeMembrosFunc + 1
            NumeroDeMembrosMasc = NumeroDeMembrosMasc + 1

            ' The comparison is upper-cased, so "m", "Masculino" and an empty value all count as
            ' male. For three rows with "M", "F" and "", GlobalMasculino reads 1, 1, 2 and
            ' GlobalFeminino reads 0, 1, 1.
            If (UCase(Genero) = "M") Or (UCase(Genero) = "MASCULINO") Or (Genero = "") Then
                No_da_Ordem_dos_funcionarios = No_da_Ordem_dos_funcionarios + 1
            Else
                NumeroDeFeminino = NumeroDeFeminino + 1
            End If

            FolhaDeSalarioFUNC = New FolhaSalarialRELATORIO
            ' The per-employee builder reads the stored amounts for this employee in this run and
            ' runs its own queries, so a missing member row for the pair makes the whole list
            ' fail.
            FolhaDeSalarioFUNC = FolhaSalarialRELATORIO.CRIAR_UM_TITULO_DE_VENCIMENTO_PROCESSADO(CodFunc, CodigoProcessamento50, Processamento.AnoFiscal, Processamento.CodigoMes)
            ' NumeroOrdem is the 1-based row position, turned into text with the length argument
            ' 2.
            FolhaDeSalarioFUNC.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroDeMembrosFunc, 2)
            FolhaDeSalarioFUNC.GlobalMasculino = No_da_Ordem_dos_funcionarios
            FolhaDeSalarioFUNC.GlobalFeminino = NumeroDeFeminino
            FolhaDeSalarioFUNC.GlobalFuncionarios = NumeroDeMembrosMasc
            ' The totals are cumulative. For INSS amounts of 100, 200 and 300 on three rows,
            ' GlobalInss11 reads 100, 300 and 600, so only the last row carries the sheet total.
            ' This overwrites the fixed values that the per-employee builder places in these
            ' fields.
            TotalInss = TotalInss + FolhaDeSalarioFUNC.Inss11
            TotalIRT = TotalIRT + FolhaDeSalarioFUNC.ValorIRT
            TotalSalario = TotalSalario + FolhaDeSalarioFUNC.SalarioLiquido
            FolhaDeSalarioFUNC.GlobalInss11 = TotalInss
            FolhaDeSalarioFUNC.GlobalInssTexto11 = Converter.COLOCAR_NO_FORMATO_CLIENTE(FolhaDeSalarioFUNC.GlobalInss11, True, "AOA", 2)
            FolhaDeSalarioFUNC.GlobalIRT = TotalIRT
            FolhaDeSalarioFUNC.GlobalIRTTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FolhaDeSalarioFUNC.GlobalIRT, True, "AOA", 2)
            FolhaDeSalarioFUNC.GlobalSalarioLiquido = TotalSalario
            FolhaDeSalarioFUNC.GlobalSalarioLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(FolhaDeSalarioFUNC.GlobalSalarioLiquido, True, "AOA", 2)
            ListaDeFolhaDeSalario.Add(FolhaDeSalarioFUNC)

        Loop

        ' Returning from inside Try still runs the Finally, so the connection is closed before the
        ' caller receives the list.
        Return ListaDeFolhaDeSalario
        Finally
        Conect.Close()
        End Try

    End Function
    ''' <summary>
    ''' Builds one employee's line from the amounts stored for one payroll run, adding derived
    ''' totals, company header text, the report title for the given month and year, and a signature
    ''' line dated today. The employee code and the run code must together match exactly one member
    ''' row.
    ''' </summary>
    Public Shared Function CRIAR_UM_TITULO_DE_VENCIMENTO_PROCESSADO(IdFunc50 As String, IdProcessamento50 As String, Ano50 As Integer, Mes50 As Integer) As FolhaSalarialRELATORIO

        Dim FuncaoFunc As FuncaoFuncionario
        FuncaoFunc = New FuncaoFuncionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim FuncTransientes As Funcionario
        FuncTransientes = New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim CamposTXT, CamposTXT0, CamposTXT1, CamposTXT3, CamposTXT4 As String
        Dim ComandosTXT As String
        Dim Conect As OleDb.OleDbConnection
        Dim Comando As OleDb.OleDbCommand
        Dim CriterioSQLTXT As String
        Dim DataReader As OleDb.OleDbDataReader
        Dim SalContr As CalculoSalarial
        SalContr = New CalculoSalarial(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Conect = New OleDb.OleDbConnection
        Comando = New OleDb.OleDbCommand
        Conect.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        Conect.Open()
        Try

        ' Column order matters: the reads below use ordinal positions 0 to 30, so adding or moving
        ' a column in these strings shifts every later index.
        CamposTXT0 = "CodigoFuncionario, SalarioHora, SalarioDia,"
        CamposTXT = "SalarioBase, TotalFaltas, TotalFaltasJustificadas, TotalFaltasInjustificadas,"
        CamposTXT1 = "HorasTrabalhadas, TaxaHoraExtra, TotalHorasExtras, OutrosDescontos,"
        CamposTXT3 = "SubssidioDaFuncao, OutrosAumentos, SalarioLiquido, ValorIRT,"
        CamposTXT4 = "ValorInssFuncionario, ValorInssEmpresa, NomeFuncionario, NomeFuncao,"
        Dim Campos7 = "NomeCategoria, CodigoBanco, ApelidoBanco, NomeBanco,"
        Dim Campos8 = "NumeroDeConta, Ibam, DescontoPorFaltas, DiasPorMes, SubssidioDescontavel,"
        Dim Campos9 = "SubssidiosNaoDescontavel, MateriaColectavel, Genero"
        Dim Campos = CamposTXT0 + CamposTXT + CamposTXT1 + CamposTXT3 + CamposTXT4 + Campos7 + Campos8 + Campos9

        CriterioSQLTXT = " WHERE CodigoFuncionario = ? and CodigoProcSalarial = ?"

        ComandosTXT = "SELECT " & Campos & " FROM tb02MembrosDaFolhaSalarial" & CriterioSQLTXT & ""

        Comando.CommandText = ComandosTXT
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conect
        ' The order of these two AddWithValue calls must match the order of the "?" marks in the
        ' WHERE clause, because OleDb binds them by position.
        Comando.Parameters.AddWithValue("@CodigoFuncionario", If(IdFunc50, ""))
        Comando.Parameters.AddWithValue("@CodigoProcSalarial", If(IdProcessamento50, ""))

        DataReader = Comando.ExecuteReader

        ' The result of Read is not tested, so a row must exist; with no row, the first column
        ' access throws.
        DataReader.Read()

        Dim Vencimento As FolhaSalarialRELATORIO
        Dim CodigoDeFuncionario As String
        Vencimento = New FolhaSalarialRELATORIO

        ' These assignments convert from Object implicitly to each target type, so every column
        ' read here must hold a value that converts to its property's type.
        CodigoDeFuncionario = DataReader(0)
        Vencimento.ValorHora = DataReader(1)
        Vencimento.SalarioDia = DataReader(2)
        Vencimento.SalarioBase = DataReader(3)
        Vencimento.SalarioBaseTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.SalarioBase, False, "AOA", 2)
        Vencimento.NumeroDeFaltas = DataReader(4) Rem Dias de Falta
        Dim TotalFaltasJustificadas As Integer
        Dim TotalFaltasInjustificadas As Integer
        TotalFaltasJustificadas = DataReader(5)
        TotalFaltasInjustificadas = DataReader(6)
        Vencimento.HorasDeTrabalho = DataReader(7)
        Vencimento.TaxaDeDHorasExtras = DataReader(8)
        Vencimento.NumeroDeHorasExtras = DataReader(9)

        Dim OutrosDescontos As Double
        OutrosDescontos = DataReader(10)

        Vencimento.SalarioDaFuncao = DataReader(11)
        Vencimento.SalarioDaFuncaoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.SalarioDaFuncao, False, "AOA", 2)
        Dim OutrosAumentos As Double
        OutrosAumentos = DataReader(12)

        Vencimento.SalarioLiquido = DataReader(13)
        Vencimento.SalarioLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.SalarioLiquido, False, "AOA", 2)

        Vencimento.ValorIRT = DataReader(14)
        Vencimento.ValorIRTTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.ValorIRT, False, "AOA", 2)

        ' ValorInssFuncionario is stored in Inss3 and ValorInssEmpresa is stored in Inss8; both
        ' appear on the line and are summed into Inss11 further down.
        Vencimento.Inss3 = DataReader(15)
        Vencimento.InssTexto3 = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.Inss3, False, "AOA", 2)

        Vencimento.Inss8 = DataReader(16)
        Vencimento.InssTexto8 = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.Inss8, False, "AOA", 2)
        Dim NomeCompletoFunc As String
        NomeCompletoFunc = DataReader(17)
        Vencimento.NomeDaFuncao = DataReader(18)
        Vencimento.NomeDaCategoria = DataReader(19)
        Dim CodigoDoBanco As String
        CodigoDoBanco = DataReader(20)
        Vencimento.ApelidoDoBanco = DataReader(21)
        Vencimento.NomeDoBanco = DataReader(22)
        Vencimento.NumeroDaContaBancaria = DataReader(23)
        Vencimento.NuemeroIban = DataReader(24)

        Vencimento.DescontoPorFaltas = DataReader(25)
        ' The total deduction adds the stored absence deduction to OutrosDescontos, for example
        ' 5000 + 1500 = 6500.
        Vencimento.DescontoTotal = Vencimento.DescontoPorFaltas + OutrosDescontos
        Vencimento.DescontoTotalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.DescontoTotal, False, "AOA", 2)

        Vencimento.DiasTrabalhoMes = DataReader(26)
        Vencimento.SubssidioDescontavel = DataReader(27)
        Vencimento.SubssidiosNaoDescontavel = DataReader(28)
        Vencimento.MateriaColectavel = DataReader(29)
        Vencimento.Genero = DataReader(30)
        Vencimento.MateriaColectavelTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.MateriaColectavel, False, "AOA", 2)
        Rem Calculos do contra cheque
        Dim Somados As Double
        Dim SubssidiosDescobertos As Double
        ' Total subsidies add the deductible and non-deductible amounts, for example 2000 + 3000 =
        ' 5000.
        SubssidiosDescobertos = Vencimento.SubssidioDescontavel
        Somados = Vencimento.SubssidiosNaoDescontavel + SubssidiosDescobertos

        ' On this path the trip count and the overtime value are fixed at zero and the gross
        ' salary equals the base salary, unlike the unprocessed path, which takes these values
        ' from the salary calculation.
        Vencimento.NumeroDeDeslocacoes = 0
        Vencimento.TotalSubssidios = Somados
        Vencimento.TotalSubssidiosTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.TotalSubssidios, False, "AOA", 2)

        Vencimento.ValorDaHorasExtra = 0.0
        Vencimento.ValorDaHorasExtraTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.ValorDaHorasExtra, False, "AOA", 2)
        Vencimento.SalarioBruto = Vencimento.SalarioBase
        Vencimento.SalarioBrutoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.SalarioBruto, False, "AOA", 2)
        ' For example, stored amounts of 300 and 800 give an Inss11 of 1100, which the processed
        ' list builder adds into its running INSS total.
        Vencimento.Inss11 = (Vencimento.Inss3) + (Vencimento.Inss8)
        Vencimento.InssTexto11 = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.Inss11, False, "AOA", 2)
        Vencimento.NumeroInss = NÓS_SOMOS.NumeroINSS
        ' The name is shortened with Textos.Abreviar to 25 and then upper-cased.
        Vencimento.NomeCompleto = UCase(Textos.Abreviar(NomeCompletoFunc, 25))
        ' The age lookup opens a separate connection while this method's reader is still open.
        Vencimento.Idade = BUSCAR_IDADE(CodigoDeFuncionario)
        ' The two signatures are fetched with the codes "RHU" and "DGR" and fill the HR-head and
        ' DG signature fields.
        Vencimento.AssinaturaDoChefeDoRH = ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "RHU")
        Vencimento.AssinaturaDoDG = ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DGR")

        ' These three Global fields get fixed values here; the processed list builder replaces
        ' them on every row with its running totals.
        Vencimento.GlobalInss11 = 777
        Vencimento.GlobalInssTexto11 = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.GlobalInss11, True, "AOA", 2)
        Vencimento.GlobalIRT = 777
        Vencimento.GlobalIRTTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.GlobalIRT, True, "AOA", 2)
        Vencimento.GlobalSalarioLiquido = 777
        Vencimento.GlobalSalarioLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.GlobalSalarioLiquido, True, "AOA", 2)
        Vencimento.NumeroContribuinte = NÓS_SOMOS.Contribuinte
        ' The two footer texts come from shared program settings; the second is assembled by
        ' ModuloRH from the app name, version and certificate number.
        Vencimento.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
        Vencimento.RodapePublicidadeJALNEVANNOVA = ModuloRH.CRIAR_TEXTO_DE_RODAPE(NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NomeApp, NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Versao_do_APP, NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NumeroCertificadoAGT)
        'INFO EMPRESA
        Vencimento.NomeDaEmpresa = UCase(NÓS_SOMOS.Designacao)
        Vencimento.NomeDoDirectorGeral = NÓS_SOMOS.Gerente
        'INFO UTILIZADOR
        Vencimento.CodigoFuncionario = CodigoDeFuncionario
        ' NomeDoUtilizador holds the current user's full name shortened to 25, not the employee's
        ' name.
        Vencimento.NomeDoUtilizador = Textos.Abreviar(EU2.NOME_COMPLETO, 25)
        'cabecalho DO RELATÓRIO
        Dim NIF As String = "NIF: " & NÓS_SOMOS.Contribuinte & vbCrLf
        Dim INSS As String = "INSS: " & NÓS_SOMOS.NumeroINSS & vbCrLf
        Dim TEL As String = "TEL: " & NÓS_SOMOS.Telefones & vbCrLf
        Dim ENDERECO As String = "ENDEREÇO: " & NÓS_SOMOS.Endereco & vbCrLf
        Dim PROVINCIA As String = "" & NÓS_SOMOS.Provincia & "-Angola"
        ' The header is five lines joined with CrLf and upper-cased as a whole: NIF, INSS,
        ' telephone, address, then the province followed by "-Angola".
        Vencimento.CabecalhoDoRelatorio = UCase(NIF & INSS & TEL & ENDERECO & PROVINCIA)
        ' The title uses the payroll month and year passed in. The month name comes from Soldevan.
        Vencimento.TituloDoRelatorio = UCase("FOLHA DE SALÁRIO REFERENTE AO MÊS DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Mes50) & " DE " & Ano50)
        ' The logo path is the company photo folder plus "/Logo.png".
        Vencimento.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"

        Dim DATAE As String
        DATAE = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Now.Day, 2)
        Vencimento.NomeDoChfeDoRH = UCase(NÓS_SOMOS.Gerente)
        ' The signature date uses today's date, not the payroll month: the city, ", AOS ", the day
        ' from DATAE, the current month's name and the current year.
        Vencimento.DataAssinatura = UCase(NÓS_SOMOS.City) & ", AOS " & DATAE & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Date.Year
        Return Vencimento
        Finally
        Conect.Close()
        End Try

    End Function

    ''' <summary>
    ''' Builds one employee's line without a stored run: it reads employee and bank data, then runs
    ''' CalculoSalarial for the given month and year and copies its results into the line.
    ''' </summary>
    Public Shared Function CRIAR_UM_TITULO_DE_VENCIMENTO_NAO_PROCESSADO(Id_Funcionario50 As String, Ano50 As Integer, Mes50 As Integer) As FolhaSalarialRELATORIO

        Dim FuncaoFunc As FuncaoFuncionario
        FuncaoFunc = New FuncaoFuncionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim FuncTransientes As Funcionario
        FuncTransientes = New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim CamposTXT, CamposTXT1 As String

        Dim ComandosTXT As String
        Dim Conect As OleDb.OleDbConnection
        Dim Comando As OleDb.OleDbCommand
        Dim CriterioSQLTXT As String
        Dim DataReader As OleDb.OleDbDataReader
        Dim SalContr As CalculoSalarial
        SalContr = New CalculoSalarial(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Conect = New OleDb.OleDbConnection
        Comando = New OleDb.OleDbCommand
        Conect.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        ' As in the other methods, the open comes before Try, and the Finally closes this
        ' connection on every exit after it.
        Conect.Open()
        Try
        CamposTXT = "F.CodigoFuncionario, F.Nome, F.CodigoFuncaoFuncionario, F.Escalao,"
        CamposTXT1 = "F.CodigoDoBanco, F.NumeroDeConta, F.Ibam, B.Designacao, B.Abreviatura"
        Dim Campos = CamposTXT + CamposTXT1
        ' This is a left join on the bank code. An employee without a bank or without a matching
        ' row in tb12Bancos still returns a row, with empty bank columns.
        CriterioSQLTXT = " WHERE F.CodigoFuncionario = ?"
        ComandosTXT = "SELECT " & Campos & " FROM tb02Funcionarios as F LEFT JOIN tb12Bancos as B ON F.CodigoDoBanco = B.CodigoDoBanco" & CriterioSQLTXT & ""

        Comando.CommandText = ComandosTXT
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conect
        Comando.Parameters.AddWithValue("@CodigoFuncionario", If(Id_Funcionario50, ""))

        DataReader = Comando.ExecuteReader

        ' Read is not tested, so the employee code must exist in tb02Funcionarios; otherwise the
        ' column reads below throw.
        DataReader.Read()
        Dim FuncId As String
        Dim FuncNome As String
        Dim FuncCodFuncao As String
        Dim FuncEscalao As Integer
        Dim FuncCodBanco As String
        Dim FuncNumConta As String
        Dim FuncIbam As String
        Dim FuncNomeBanco As String
        Dim FuncApelidoBanco As String

        ' GetString and GetInt32 throw on DBNull, and GetInt32 needs an integer column, so the
        ' first four columns must be filled. Empty bank, account and IBAN columns read as "".
        FuncId = DataReader.GetString(0)
        FuncNome = DataReader.GetString(1)
        FuncCodFuncao = DataReader.GetString(2)
        FuncEscalao = DataReader.GetInt32(3)
        FuncCodBanco = If(DataReader.IsDBNull(4), "", DataReader.GetString(4))
        FuncNumConta = If(DataReader.IsDBNull(5), "", DataReader.GetString(5))
        FuncIbam = If(DataReader.IsDBNull(6), "", DataReader.GetString(6))
        FuncNomeBanco = If(DataReader.IsDBNull(7), "", DataReader.GetString(7))
        FuncApelidoBanco = If(DataReader.IsDBNull(8), "", DataReader.GetString(8))


        Dim Vencimento As FolhaSalarialRELATORIO
        Vencimento = New FolhaSalarialRELATORIO
        Dim PROCESSAR As CalculoSalarial
        PROCESSAR = New CalculoSalarial(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' The INSS flag and the calculation type come from the global state, not from a parameter,
        ' unlike the processed path, which receives ColectarINSS50.
        PROCESSAR = SalContr.CRIAR_UM_CALCULO_SALARIAL1(FuncId, Mes50, Ano50, NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS, NÓS_GOSTAMOS.DE_ESTADO.A10_TipoCalculoSalarial)
        ' Bank name and short name come from the left join, and account and IBAN from the employee
        ' row; each is "" when its column is null.
        Vencimento.ApelidoDoBanco = FuncApelidoBanco
        Vencimento.NomeDoBanco = FuncNomeBanco
        Vencimento.NumeroDaContaBancaria = FuncNumConta
        Vencimento.NuemeroIban = FuncIbam

        Vencimento.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

        'INFO EMPRESA
        Vencimento.NomeDaEmpresa = NÓS_SOMOS.Designacao
        Vencimento.NomeDoDirectorGeral = NÓS_SOMOS.Gerente
        'INFO UTILIZADOR
        Vencimento.CodigoFuncionario = FuncId
        Vencimento.NomeCompleto = FuncNome
        ' Category and function names are fetched through two more helper objects, so each line
        ' makes extra lookups beyond this method's own query.
        Vencimento.NomeDaCategoria = FuncTransientes.BUSCAR_NOME_DA_CATEGORIA_DE_UM_FUNCIONARIO(FuncId)
        Vencimento.NomeDaFuncao = FuncaoFunc.BUSCAR_NOME_DE_UMA_FUNCAO(FuncCodFuncao)

        Vencimento.NomeDoUtilizador = Textos.Abreviar(EU2.NOME_COMPLETO, 25)
        ''''''''''''''''''----------------- SALARIOS---------------------------------------------'''''''''''''''''''''''''''''
        Vencimento.DescontoPorFaltas = PROCESSAR.DescontoPorFaltas
        Vencimento.DescontoTotal = PROCESSAR.DescontoTotal
        Vencimento.DescontoTotalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.DescontoTotal, False, "AOA", 2)
        Vencimento.NumeroDeDeslocacoes = PROCESSAR.Numero_de_Deslocacoes
        ' NumeroDeFaltas takes only the unjustified absences from the calculation.
        Vencimento.NumeroDeFaltas = PROCESSAR.FaltasInjustificadas
        Vencimento.HorasDeTrabalho = PROCESSAR.HorasTrabalhoDia
        Vencimento.SalarioDia = PROCESSAR.SalarioDIA

        ' Inss11 is summed from the two calculated parts before they are assigned separately
        ' below, for example 300 + 800 = 1100.
        Vencimento.Inss11 = PROCESSAR.INSS3 + PROCESSAR.INSS8
        Vencimento.InssTexto11 = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.Inss11, False, "AOA", 2)

        Vencimento.Inss3 = PROCESSAR.INSS3
        Vencimento.InssTexto3 = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.Inss3, False, "AOA", 2)
        Vencimento.Inss8 = PROCESSAR.INSS8
        Vencimento.InssTexto8 = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.Inss8, False, "AOA", 2)
        Vencimento.ValorIRT = PROCESSAR.IRT
        Vencimento.ValorIRTTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.ValorIRT, False, "AOA", 2)

        Vencimento.MateriaColectavel = PROCESSAR.MateriaColectavel

        Vencimento.NumeroDeHorasExtras = PROCESSAR.Numero_de_Horas_Extras
        ' Both gross and base salary are set to SalarioBaseReal on this path.
        Vencimento.SalarioBruto = PROCESSAR.SalarioBaseReal
        Vencimento.SalarioBase = PROCESSAR.SalarioBaseReal
        Vencimento.SalarioBaseTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.SalarioBase, False, "AOA", 2)
        Vencimento.ValorHora = PROCESSAR.Salario_por_Hora
        Vencimento.TaxaDeDHorasExtras = PROCESSAR.Taxa_De_hora_extra
        Vencimento.DiasTrabalhoMes = PROCESSAR.DiasTrabalhoMes
        Vencimento.ValorDaHorasExtra = PROCESSAR.Valor_por_Hora_Extra

        Rem Subssídios
        Vencimento.SubssidioDescontavel = PROCESSAR.Subssidio_Descontavel
        Vencimento.SubssidiosNaoDescontavel = PROCESSAR.SubssidioNaoDescontavel

        Vencimento.TotalSubssidios = PROCESSAR.TOTAL_SUBSSIDIOS
        Vencimento.TotalSubssidiosTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PROCESSAR.TOTAL_SUBSSIDIOS, False, "AOA", 2)


        Vencimento.SalarioDaFuncao = PROCESSAR.SalarioFuncao
        Vencimento.SalarioLiquido = PROCESSAR.SalarioLiquido
        Vencimento.SalarioLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Vencimento.SalarioLiquido, False, "AOA", 2)
        Vencimento.NumeroContribuinte = NÓS_SOMOS.Contribuinte
        Vencimento.NumeroInss = NÓS_SOMOS.NumeroINSS
        Dim NIF As String = ""
        ' The variable names do not follow their contents: the header reads address, NIF, INSS,
        ' telephone, then province with "-Angola", and NIF holds nothing.
        Dim INSS As String = NÓS_SOMOS.Endereco & vbCrLf & "NIF: " & NÓS_SOMOS.Contribuinte & vbCrLf
        Dim TEL As String = "INSS: " & NÓS_SOMOS.NumeroINSS & vbCrLf
        Dim PROVINCIA As String = "TEL: " & NÓS_SOMOS.Telefones & vbCrLf & NÓS_SOMOS.Provincia & "-Angola"
        Vencimento.CabecalhoDoRelatorio = UCase(NIF & INSS & TEL & PROVINCIA)
        Vencimento.TituloDoRelatorio = UCase("FOLHA DE SALÁRIO REFERENTE AO MÊS DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Mes50) & " DE " & Ano50)
        Vencimento.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"

        Dim DATAE As String
        DATAE = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Now.Day, 2)
        ' Here the HR-head name and the company name are not upper-cased, unlike in the processed
        ' builder.
        Vencimento.NomeDoChfeDoRH = NÓS_SOMOS.Gerente
        Vencimento.DataAssinatura = UCase(NÓS_SOMOS.City) & ", AOS " & DATAE & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Date.Year
        Return Vencimento
        Finally
        Conect.Close()
        End Try

    End Function


    ''' <summary>
    ''' Reads one employee's birth date and returns the age computed by Nvuo.Calcula_idade,
    ''' converted with CInt.
    ''' </summary>
    Private Shared Function BUSCAR_IDADE(CodigoFuncionario50 As String) As Integer
        Dim Conect As OleDb.OleDbConnection
        Dim Comando As OleDb.OleDbCommand
        Dim ComandosTXT As String

        Dim Reader As OleDb.OleDbDataReader
        Dim DataNascimento As Date
        Dim Idade As Integer
        Conect = New OleDb.OleDbConnection
        Comando = New OleDb.OleDbCommand
        Conect.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        Conect.Open()


        Dim CriterioSQLTXT = "CodigoFuncionario = ?"
        ComandosTXT = "SELECT DataNascimento FROM tb02Funcionarios WHERE " & CriterioSQLTXT & ""

        Comando.CommandText = ComandosTXT
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conect
        Comando.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))

        ' The Try starts after Open and the command setup, so the Finally closes the connection
        ' whether the read or the age calculation fails.
        Try
        Reader = Comando.ExecuteReader

        ' Read is not tested, so an unknown employee code makes the column access throw, and a
        ' null birth date fails conversion to Date.
        Reader.Read()
        DataNascimento = Reader(0)
        Idade = CInt(Nvuo.Calcula_idade(DataNascimento))

        Finally
        Conect.Close()
        End Try

        ' Idade is returned after the Finally, so the connection is already closed.
        Return Idade

    End Function

    ''' <summary>
    ''' Lists every employee who is not marked Excluido and whose EstadoSalarial is 'Regular' or
    ''' 'Normal', ordered by name. Each line is built by running the salary calculation for the
    ''' given year and month.
    ''' </summary>
    Public Shared Function CRIAR_LISTA_DA_FOLHA_NAO_PROCESSADA(Ano50 As Integer, Mes50 As Integer) As List(Of FolhaSalarialRELATORIO)

        Dim Conect As OleDb.OleDbConnection
        Dim Comando As OleDb.OleDbCommand
        Dim ComandosTXT As String
        Conect = New OleDb.OleDbConnection
        Comando = New OleDb.OleDbCommand
        Conect.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        Conect.Open()
        Try

        Dim CriterioSQLTXT As String
        Dim Alt As String

        Dim CampoFuncionarios As String
        ' The filter takes no parameters, so every qualifying employee appears regardless of the
        ' year and month passed in.
        CriterioSQLTXT = " WHERE Excluido = False and (EstadoSalarial = 'Regular' or EstadoSalarial = 'Normal')"
        CampoFuncionarios = "CodigoFuncionario, Nome, Genero"

        ComandosTXT = "SELECT " & CampoFuncionarios & " FROM tb02Funcionarios" & CriterioSQLTXT & " order by Nome asc"

        Comando.CommandText = ComandosTXT
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conect

        Dim DataReader As OleDb.OleDbDataReader

        ' This reader stays open while each per-employee call opens its own connections.
        DataReader = Comando.ExecuteReader

        Dim No_da_Ordem_dos_funcionarios As Integer
        Dim CodFunc As String
        Dim FolhaDeSalarioFUNC As FolhaSalarialRELATORIO
        Dim ListaDeFolhaDeSalario = New List(Of FolhaSalarialRELATORIO)

        Dim Genero As String
        Dim NumeroDeFeminino As Integer
        Dim NumeroDeMembrosFunc As Integer
        Dim NumeroDeMembrosMasc As Integer

        No_da_Ordem_dos_funcionarios = 0
        NumeroDeMembrosFunc = 0
        NumeroDeMembrosMasc = 0
        NumeroDeFeminino = 0
        Do While DataReader.Read

            CodFunc = DataReader.GetString(0)
            ' GetString throws on DBNull, so Nome and Genero must be filled for every listed
            ' employee.
            Alt = DataReader.GetString(1)

            Genero = DataReader.GetString(2)
            ' As in the processed list, both counters rise on every row, so GlobalFuncionarios
            ' equals the row position.
            NumeroDeMembrosFunc = NumeroDeMembrosFunc + 1
            NumeroDeMembrosMasc = NumeroDeMembrosMasc + 1

            ' As in the processed list, this comparison is upper-cased: "M", "Masculino" in any case
            ' or an empty value count as male, and everything else counts as female.
            If (UCase(Genero) = "M") Or (UCase(Genero) = "MASCULINO") Or (Genero = "") Then
                No_da_Ordem_dos_funcionarios = No_da_Ordem_dos_funcionarios + 1
            Else
                NumeroDeFeminino = NumeroDeFeminino + 1
            End If

            FolhaDeSalarioFUNC = New FolhaSalarialRELATORIO
            ' Each call queries the employee again and runs a full salary calculation, so the cost
            ' grows with the number of employees listed.
            FolhaDeSalarioFUNC = FolhaSalarialRELATORIO.CRIAR_UM_TITULO_DE_VENCIMENTO_NAO_PROCESSADO(CodFunc, Ano50, Mes50)
            ' Only the running counts are written here; the Global money fields are left at their
            ' default of zero on this path.
            FolhaDeSalarioFUNC.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroDeMembrosFunc, 2)
            FolhaDeSalarioFUNC.GlobalMasculino = No_da_Ordem_dos_funcionarios
            FolhaDeSalarioFUNC.GlobalFeminino = NumeroDeFeminino
            FolhaDeSalarioFUNC.GlobalFuncionarios = NumeroDeMembrosMasc
            ListaDeFolhaDeSalario.Add(FolhaDeSalarioFUNC)

        Loop

        Return ListaDeFolhaDeSalario
        Finally
        Conect.Close()
        End Try
    End Function


#Region "Elementos do Título do Vencimento"

    ''' <summary>
    ''' NumeroOrdem is the row position as text, set only by the list builders.
    ''' </summary>
    Public Property NumeroOrdem As String
    Public Property CodigoFuncionario As String
    Public Property NomeCompleto As String

    Public Property NomeDaCategoria As String
    Public Property NomeDaFuncao As String
    ''' <summary>
    ''' Each amount property is paired with a Texto property that holds the same value passed
    ''' through Converter.COLOCAR_NO_FORMATO_CLIENTE with "AOA" and 2.
    ''' </summary>
    Public Property ValorHora As Double

    Public Property ValorHoraTexto As String
    Public Property HorasDeTrabalho As Integer

    Public Property DiasTrabalhoMes As Integer
    Public Property Idade As Integer
    Public Property Genero As String


    Public Property CabecalhoDoRelatorio As String
    Public Property NumeroDeFaltas As Integer
    Public Property NumeroDeDeslocacoes As Integer
    Public Property DescontoPorFaltas As Double
    Public Property DescontoPorFaltasTexto As String
    Public Property DescontoTotal As Double
    Public Property DescontoTotalTexto As String

    Public Property NumeroDeHorasExtras As Integer
    Public Property ValorDaHorasExtra As Double
    Public Property ValorDaHorasExtraTexto As Double
    Public Property TaxaDeDHorasExtras As Double

    Public Property SalarioBruto As Double
    Public Property SalarioBrutoTexto As String
    Public Property SalarioBase As Double
    Public Property SalarioBaseTexto As String
    Public Property SalarioDia As Double
    Public Property SalarioDiaTexto As String
    Public Property SalarioLiquido As Double
    Public Property SalarioLiquidoTexto As String
    Public Property SalarioDaFuncao As Double
    Public Property SalarioDaFuncaoTexto As String

    Public Property ValorIRT As Double
    Public Property ValorIRTTexto As String

    ''' <summary>
    ''' Inss3 and Inss8 are the two INSS parts; Inss11 holds their sum.
    ''' </summary>
    Public Property Inss3 As Double
    Public Property InssTexto3 As String
    Public Property Inss8 As Double
    Public Property InssTexto8 As String

    Public Property Inss11 As Double
    Public Property InssTexto11 As String
    Public Property MateriaColectavel As Double
    Public Property MateriaColectavelTexto As String
    Public Property TotalSubssidios As Double
    Public Property TotalSubssidiosTexto As String
    Public Property SubssidioDescontavel As Double
    Public Property SubssidioDescontavelTexto As String
    Public Property SubssidiosNaoDescontavel As Double
    Public Property SubssidiosNaoDescontavelTexto As String


    ''' <summary>
    ''' The Global fields hold running values: on a list, each row carries the totals and counts up
    ''' to itself, so the last row holds the values for the whole sheet.
    ''' </summary>
    Public Property GlobalInss11 As Double
    Public Property GlobalInssTexto11 As String
    Public Property GlobalInss08 As Double
    Public Property GlobalInssTexto08 As String
    Public Property GlobalIinss03 As Double
    Public Property GlobalIinssTexto03 As String

    Public Property GlobalIRT As Double
    Public Property GlobalIRTTexto As String

    Public Property GlobalSalarioLiquido As Double
    Public Property GlobalSalarioLiquidoTexto As String

    ''' <summary>
    ''' GlobalMasculino counts male, "M" or empty Genero values; GlobalFeminino counts every other
    ''' value; GlobalFuncionarios counts all rows.
    ''' </summary>
    Public Property GlobalMasculino As Integer
    Public Property GlobalFuncionarios As Integer
    Public Property GlobalFeminino As Integer


    ''' <summary>
    ''' TituloDoRelatorio holds the upper-cased title built from the payroll month's name and the
    ''' year passed in.
    ''' </summary>
    Public Property TituloDoRelatorio As String
    Public Property NumeroContribuinte As String
    Public Property NumeroInss As String
    ''' <summary>
    ''' DataAssinatura holds the city and today's date, not the payroll period.
    ''' </summary>
    Public Property DataAssinatura As String

    Public Property NomeDoChfeDoRH As String
    Public Property NomeDoUtilizador As String
    Public Property NomeDaEmpresa As String
    Public Property NomeDoDirectorGeral As String
    ''' <summary>
    ''' FotoDados holds the logo file path, built from the company photo folder.
    ''' </summary>
    Public Property FotoDados As String
    ''' <summary>
    ''' The bank fields come from the payroll member row on the processed path and from the employee
    ''' and bank join on the unprocessed path.
    ''' </summary>
    Public Property ApelidoDoBanco As String
    Public Property NomeDoBanco As String
    Public Property NumeroDaContaBancaria As String
    Public Property NuemeroIban As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property RodapePublicidadeJALNEVANNOVA As String
    Public Property CodigoDoMes As Integer
    Public Property AnoFiscal As String
    Public Property AssinaturaDoChefeDoRH As String
    Public Property AssinaturaDoDG As String
#End Region
End Class
