' Builds the rows of a single employee's demonstration payslip report for a given month and year.
' The shared function first totals that employee's subsidies, then asks CalculoSalarial for the
' salary calculation and fills one header record with deductions, salaries, the personnel expense
' written in words, the title, the logo path and the signature line. It then turns each subsidy
' into its own row, and every row repeats all the header values beside that subsidy's details. If
' the employee has no subsidies, the header record alone is returned, so the report still has one
' row.
Imports Lanrobex
Imports VARIAVEIS_DE_CONEXAO
Imports Torvalor
Imports NAVEGANDO
Imports NAVEGANDO.NÓS_GOSTAMOS

''' <summary>
''' Each instance is one report row: the subsidy fields and Numero change from row to row, while
''' every other property carries the same employee-wide value.
''' </summary>
Public Class FolhaDeSalarioDemostracaoRELATORIO01
    Public Property Codigo_Funcionario As String
    Public Property NomeFuncionario As String
    Public Property Nome_Funcionario As String
    Public Property Numero As Integer
    Public Property NomeSubssidio As String
    Public Property ValorSubssidio As Double
    Public Property ValorSussidioDescontavel As Double
    Public Property ValorSussidioIndescontavel As Double
    Public Property ValorMinimoParaDesconto As Double
    Public Property Eh_Descontavel As String
    Public Property NumeroDeFaltas As Integer
    Public Property NumeroDeHorasExtras As Integer
    Public Property DescontoPorFaltas As Double
    Public Property IRT As Double
    Public Property INSS03 As Double
    Public Property INSS11 As Double
    Public Property INSS08 As Double
    Public Property TotalSubssidio As Double
    Public Property TotalSubssidioDescontavel As Double
    Public Property TotalSubssidioIndescontavel As Double
    Public Property SalarioDaFuncao As Double
    Public Property SalarioBase As Double
    Public Property SalarioFixo As Double
    Public Property SalarioLiquido As Double
    Public Property DespessaDoPessoal As Double
    Public Property DespessaDoPessoalExtenso As String
    Public Property MateriaColectavel As Double
    Public Property ParcelaFixa As Double
    Public Property Excesso As Double
    Public Property Taxa As Double
    Public Property TITULO_DO_RELATORIO As String
    Public Property DATA_ASSINATURA As String
    Public Property NOME_RESPONSAVEL As String
    Public Property NOME_DO_USUARIO As String
    Public Property DESIGNACAO_DA_EMPRESA As String
    Public Property GERENTE As String
    Public Property Foto As String
    Public Property RodapePublicidadeJALNEVAN As String


    ''' <summary>
    ''' The subsidy listing takes year before month, while CRIAR_UM_CALCULO_SALARIAL1 takes month
    ''' before year, so keep the argument order of each call as written.
    ''' </summary>
    Public Shared Function CRIAR_FOLHA_DE_SALARIO_INDIVIDUAL(Codigo_Funcionario50 As String, Ano50 As Integer, Mes50 As Integer) As List(Of FolhaDeSalarioDemostracaoRELATORIO01)
        Dim [SUB] As New SubssidioDetalhado(dalbenia.String_de_Conexao)
        Dim FUNCi As New Funcionario(dalbenia.String_de_Conexao)
        Dim _FSList As New List(Of FolhaDeSalarioDemostracaoRELATORIO01)
        Dim _FolhaSalarioDemo As FolhaDeSalarioDemostracaoRELATORIO01
        Dim TotalSubssidio As Double = 0
        Dim TotalSubssidioDescontavel As Double = 0
        Dim TotalSubssidioIndescontavel As Double = 0
        Dim ListaSubssidiosAFormatar As New List(Of SubssidioDetalhado)
        ' This first listing is used only to build the three totals; the rows themselves come from
        ' a second listing further down.
        ListaSubssidiosAFormatar = [SUB].LISTAR_SUBSSIDIOS_DE_UM_FUNCIONARIO(Codigo_Funcionario50, Ano50, Mes50)
        ' The totals are plain sums over all subsidies. For example, discountable values of 1000
        ' and 500 give TotalSubssidioDescontavel = 1500, and an empty list leaves all three totals
        ' at 0.
        For Each itemm As SubssidioDetalhado In ListaSubssidiosAFormatar
            TotalSubssidioDescontavel += itemm.Valor_Descontavel
            TotalSubssidioIndescontavel += itemm.Valor_Não_Descontavel
            TotalSubssidio += itemm.Valor_Total

        Next

        Dim _CSS As New CalculoSalarial(dalbenia.String_de_Conexao)
        _FolhaSalarioDemo = New FolhaDeSalarioDemostracaoRELATORIO01
        _FolhaSalarioDemo.Numero = 0
        _FolhaSalarioDemo.Codigo_Funcionario = Codigo_Funcionario50
        _FolhaSalarioDemo.Nome_Funcionario = FUNCi.BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(_FolhaSalarioDemo.Codigo_Funcionario)

        ' The instance created here is replaced by the object that _CSS returns, so only the
        ' returned calculation's values are read below.
        Dim CALC As New CalculoSalarial(dalbenia.String_de_Conexao)
        ' The INSS collection flag and the calculation type come from shared state in
        ' NÓS_GOSTAMOS.DE_ESTADO, so the result depends on how they are set when this runs.
        CALC = _CSS.CRIAR_UM_CALCULO_SALARIAL1(Codigo_Funcionario50, Mes50, Ano50, NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS, NÓS_GOSTAMOS.DE_ESTADO.A10_TipoCalculoSalarial)


        ' These placeholder subsidy values reach the report only in the fallback case where no
        ' subsidy rows are produced.
        _FolhaSalarioDemo.NomeSubssidio = "----"
        _FolhaSalarioDemo.ValorSubssidio = 0
        _FolhaSalarioDemo.ValorSussidioDescontavel = 0
        _FolhaSalarioDemo.ValorSussidioIndescontavel = 0

        _FolhaSalarioDemo.Eh_Descontavel = "---"

        _FolhaSalarioDemo.ValorMinimoParaDesconto = 0
        _FolhaSalarioDemo.NumeroDeHorasExtras = CALC.Numero_de_Horas_Extras
        _FolhaSalarioDemo.NumeroDeFaltas = CALC.FaltasTotais1
        _FolhaSalarioDemo.DescontoPorFaltas = CALC.DescontoPorFaltas
        _FolhaSalarioDemo.IRT = CALC.IRT
        _FolhaSalarioDemo.INSS03 = CALC.INSS3
        _FolhaSalarioDemo.INSS08 = CALC.INSS8
        _FolhaSalarioDemo.INSS11 = CALC.INSS11
        _FolhaSalarioDemo.SalarioDaFuncao = CALC.SalarioFuncao
        _FolhaSalarioDemo.SalarioBase = CALC.SalarioBaseReal
        ' SalarioBase and SalarioFixo both receive SalarioBaseReal, so the two fields always show
        ' the same amount.
        _FolhaSalarioDemo.SalarioFixo = CALC.SalarioBaseReal
        _FolhaSalarioDemo.SalarioLiquido = CALC.SalarioLiquido
        _FolhaSalarioDemo.MateriaColectavel = CALC.MateriaColectavel
        _FolhaSalarioDemo.ParcelaFixa = CALC.Parcela_Fixa
        _FolhaSalarioDemo.Taxa = CALC.Taxa_Parcela_Fixa
        _FolhaSalarioDemo.Excesso = CALC.Excesso
        ' The personnel expense is net salary plus INSS11 plus IRT; INSS03 and INSS08 are not
        ' added. For example, net 100000, INSS11 3000 and IRT 5000 give 108000.
        _FolhaSalarioDemo.DespessaDoPessoal = CALC.SalarioLiquido + CALC.INSS11 + CALC.IRT

        Dim n1 As New Torvalor.NumeroPorExtenso

        ' The Double is converted with CDec before it goes to the converter, which writes the
        ' amount in words.
        _FolhaSalarioDemo.DespessaDoPessoalExtenso = n1.CONVERTER_PARA_EXTENSO_AOA(CDec(_FolhaSalarioDemo.DespessaDoPessoal))

        _FolhaSalarioDemo.TotalSubssidioDescontavel = TotalSubssidioDescontavel
        _FolhaSalarioDemo.TotalSubssidioIndescontavel = TotalSubssidioIndescontavel
        _FolhaSalarioDemo.TotalSubssidio = TotalSubssidio
        ' The title takes the month name for Mes50 and the payroll year, then the whole text is
        ' upper-cased.
        _FolhaSalarioDemo.TITULO_DO_RELATORIO = UCase("TITULO DE VENCIMENTO PARA DEMONSTRAÇÃO " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Mes50) & " DE " & Ano50)

        _FolhaSalarioDemo.Foto = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
        _FolhaSalarioDemo.NOME_RESPONSAVEL = "----------------------"
        _FolhaSalarioDemo.DESIGNACAO_DA_EMPRESA = UCase(NÓS_SOMOS.Designacao)
        Dim Hoje03 As DateTime
        Hoje03 = Now
        Dim DIAA01 As String
        ' The current day is formatted as a string with a requested length of 2, for use in the
        ' signature line.
        DIAA01 = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Hoje03.Day, 2)
        ' The signature line uses today's date, not the payroll period. Its month and year come
        ' from a fresh read of Now rather than from Hoje03.
        _FolhaSalarioDemo.DATA_ASSINATURA = UCase(NÓS_SOMOS.City) & ", AOS " & DIAA01 & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(CInt(Now.Month)) & " DE " & CStr(Now.Year)
        _FolhaSalarioDemo.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
        Dim SDG As New SubssidioDetalhado(dalbenia.String_de_Conexao)
        Dim cpunt01 As Integer = 0
        ' A new SubssidioDetalhado queries the same employee, year and month again, and each
        ' subsidy it returns becomes one report row.
        For Each itmc000 As SubssidioDetalhado In SDG.LISTAR_SUBSSIDIOS_DE_UM_FUNCIONARIO(Codigo_Funcionario50, Ano50, Mes50)
            cpunt01 = cpunt01 + 1
            Dim _FolhaSalarioDemo0 As FolhaDeSalarioDemostracaoRELATORIO01
            _FolhaSalarioDemo0 = New FolhaDeSalarioDemostracaoRELATORIO01

            _FolhaSalarioDemo0.NomeSubssidio = itmc000.Designacao_do_Subssidio
            _FolhaSalarioDemo0.ValorSubssidio = itmc000.Valor
            _FolhaSalarioDemo0.ValorSussidioDescontavel = itmc000.Valor_Descontavel
            _FolhaSalarioDemo0.ValorSussidioIndescontavel = itmc000.Valor_Não_Descontavel
            _FolhaSalarioDemo0.Eh_Descontavel = itmc000.Eh_Descontavel
            _FolhaSalarioDemo0.ValorMinimoParaDesconto = itmc000.ValorMinimo
            ' Subsidy rows are numbered from 1 in list order, while the fallback header row keeps
            ' Numero 0.
            _FolhaSalarioDemo0.Numero = cpunt01

            ' Every employee-wide value is copied from the header record, so each row can be read
            ' on its own by the report.
            _FolhaSalarioDemo0.Codigo_Funcionario = _FolhaSalarioDemo.Codigo_Funcionario
            _FolhaSalarioDemo0.Nome_Funcionario = _FolhaSalarioDemo.Nome_Funcionario
            _FolhaSalarioDemo0.NumeroDeHorasExtras = _FolhaSalarioDemo.NumeroDeHorasExtras
            _FolhaSalarioDemo0.NumeroDeFaltas = _FolhaSalarioDemo.NumeroDeFaltas
            _FolhaSalarioDemo0.DescontoPorFaltas = _FolhaSalarioDemo.DescontoPorFaltas
            _FolhaSalarioDemo0.IRT = _FolhaSalarioDemo.IRT
            _FolhaSalarioDemo0.INSS03 = _FolhaSalarioDemo.INSS03
            _FolhaSalarioDemo0.INSS08 = _FolhaSalarioDemo.INSS08
            _FolhaSalarioDemo0.INSS11 = _FolhaSalarioDemo.INSS11
            _FolhaSalarioDemo0.TotalSubssidio = _FolhaSalarioDemo.TotalSubssidio
            _FolhaSalarioDemo0.TotalSubssidioDescontavel = _FolhaSalarioDemo.TotalSubssidioDescontavel
            _FolhaSalarioDemo0.TotalSubssidioIndescontavel = _FolhaSalarioDemo.TotalSubssidioIndescontavel
            _FolhaSalarioDemo0.SalarioDaFuncao = _FolhaSalarioDemo.SalarioDaFuncao
            _FolhaSalarioDemo0.SalarioBase = _FolhaSalarioDemo.SalarioBase
            _FolhaSalarioDemo0.SalarioFixo = _FolhaSalarioDemo.SalarioFixo
            _FolhaSalarioDemo0.SalarioLiquido = _FolhaSalarioDemo.SalarioLiquido
            _FolhaSalarioDemo0.MateriaColectavel = _FolhaSalarioDemo.MateriaColectavel
            _FolhaSalarioDemo0.ParcelaFixa = _FolhaSalarioDemo.ParcelaFixa
            _FolhaSalarioDemo0.Taxa = _FolhaSalarioDemo.Taxa
            _FolhaSalarioDemo0.Excesso = _FolhaSalarioDemo.Excesso
            _FolhaSalarioDemo0.DespessaDoPessoal = _FolhaSalarioDemo.DespessaDoPessoal
            _FolhaSalarioDemo0.DespessaDoPessoalExtenso = _FolhaSalarioDemo.DespessaDoPessoalExtenso

            _FolhaSalarioDemo0.TotalSubssidioDescontavel = _FolhaSalarioDemo.TotalSubssidioDescontavel
            _FolhaSalarioDemo0.TotalSubssidioIndescontavel = _FolhaSalarioDemo.TotalSubssidioIndescontavel
            _FolhaSalarioDemo0.TotalSubssidio = _FolhaSalarioDemo.TotalSubssidio


            ' The footer is read from the shared source again instead of from the header record,
            ' which was filled from the same property.
            _FolhaSalarioDemo0.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            _FolhaSalarioDemo0.TITULO_DO_RELATORIO = _FolhaSalarioDemo.TITULO_DO_RELATORIO

            _FolhaSalarioDemo0.Foto = _FolhaSalarioDemo.Foto
            _FolhaSalarioDemo0.NOME_RESPONSAVEL = _FolhaSalarioDemo.NOME_RESPONSAVEL
            _FolhaSalarioDemo0.DESIGNACAO_DA_EMPRESA = _FolhaSalarioDemo.DESIGNACAO_DA_EMPRESA
            _FolhaSalarioDemo0.DATA_ASSINATURA = _FolhaSalarioDemo.DATA_ASSINATURA

            _FSList.Add(_FolhaSalarioDemo0)
        Next

        ' The header record is added only when the subsidy loop produced no rows, so the returned
        ' list is never empty.
        If _FSList.Count < 1 Then
            _FSList.Add(_FolhaSalarioDemo)
        End If

        ' The caller receives either one row per subsidy or the single header row, never both.
        Return _FSList
    End Function


End Class
