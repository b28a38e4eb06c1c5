''' <summary>
''' Builds the data for a one-employee payslip report, where each property is one field the report
''' reads. CRIAR_FOLHA_DE_SALARIO_INDIVIDUAL loads a salary processing run to get its fiscal year
''' and month code. It asks FolhaSalarialRELATORIO for that employee's computed payslip lines and
''' copies the amounts into a new instance. It then adds the employee's name, category and function,
''' the period texts, the company header, logo path, signature line and footer. The filled instance
''' is returned as the only item of a list.
''' </summary>
Public Class FolhaDeSalarioPessoalRELATORIO01
    Public Property Codigo_Funcionario As String
    Public Property Nome_Funcionario As String
    Public Property Funcao_Funcionario As String
    Public Property Categoria_Funcionario As String
    Public Property Mes_Actual As String
    Public Property Ano_Actual As Integer
    Public Property Periodo_Actual As String

    Public Property NumeroDeFaltas As Integer
    Public Property NumeroDeHorasExtras As Integer
    Public Property DescontoPorFaltas As Double
    Public Property CabecalhoDoRelatorio As String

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
    Public Property MateriaColectavel As Double
    Public Property TITULO_DO_RELATORIO As String
    Public Property DATA_ASSINATURA As String
    Public Property NOME_RESPONSAVEL As String
    Public Property NOME_DO_USUARIO As String
    Public Property DESIGNACAO_DA_EMPRESA As String
    Public Property GERENTE As String
    Public Property Foto As String
    Public Property RodapePublicidadeJALNEVAN As String

    ''' <summary>
    ''' IdFunc50 is the employee code used for every employee lookup, and IdProcessamento0 picks the
    ''' processing run. ColectarINSS50 is passed only to the processing lookup.
    ''' </summary>
    Public Shared Function CRIAR_FOLHA_DE_SALARIO_INDIVIDUAL(ByVal IdFunc50 As String,
                                                             ByVal IdProcessamento0 As String,
                                                             ByVal ColectarINSS50 As Boolean) As List(Of FolhaDeSalarioPessoalRELATORIO01)
        Dim ProcessamentoSalarial As New Lanrobex.ProcessamentoSalarial30(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim ProcessamentoSalarialTMP As New Lanrobex.ProcessamentoSalarial30(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The period used below comes only from this lookup's result, so the payslip lines are
        ' always read for the processing's own fiscal year and month.
        ProcessamentoSalarial = ProcessamentoSalarialTMP.BUSCAR_UM_PROCESSAMENTO_SALARIAL(IdProcessamento0, ColectarINSS50)

        Dim AnoFiscal As Integer = ProcessamentoSalarial.AnoFiscal
        Dim Mes As Integer = ProcessamentoSalarial.CodigoMes


        Dim LinhasFolhaSal As New FolhaSalarialRELATORIO
        ' The same employee, processing, year and month identify which computed payslip is loaded;
        ' every amount copied below comes from this one object.
        LinhasFolhaSal = FolhaSalarialRELATORIO.CRIAR_UM_TITULO_DE_VENCIMENTO_PROCESSADO(IdFunc50, IdProcessamento0, AnoFiscal, Mes)

        Dim F0 As New Lanrobex.Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim CS40 As New Lanrobex.CalculoSalarial(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim ObjectoDeRelatorio As New FolhaDeSalarioPessoalRELATORIO01
        ObjectoDeRelatorio.Codigo_Funcionario = IdFunc50
        ' The name, category and function are three separate lookups, all keyed by the employee
        ' code stored just above.
        ObjectoDeRelatorio.Nome_Funcionario = F0.BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(ObjectoDeRelatorio.Codigo_Funcionario)
        ObjectoDeRelatorio.Categoria_Funcionario = F0.BUSCAR_NOME_DA_CATEGORIA_DE_UM_FUNCIONARIO(ObjectoDeRelatorio.Codigo_Funcionario)
        ObjectoDeRelatorio.Funcao_Funcionario = F0.BUSCAR_NOME_DA_FUNCAO_DE_UM_FUNCIONARIO(ObjectoDeRelatorio.Codigo_Funcionario)

        ObjectoDeRelatorio.INSS03 = LinhasFolhaSal.Inss3
        ObjectoDeRelatorio.INSS08 = LinhasFolhaSal.Inss8
        ObjectoDeRelatorio.INSS11 = LinhasFolhaSal.Inss11
        ObjectoDeRelatorio.IRT = LinhasFolhaSal.ValorIRT
        ObjectoDeRelatorio.MateriaColectavel = LinhasFolhaSal.MateriaColectavel
        ObjectoDeRelatorio.NumeroDeFaltas = LinhasFolhaSal.NumeroDeFaltas
        ObjectoDeRelatorio.NumeroDeHorasExtras = LinhasFolhaSal.NumeroDeHorasExtras
        ObjectoDeRelatorio.SalarioBase = LinhasFolhaSal.SalarioBase
        ObjectoDeRelatorio.SalarioDaFuncao = LinhasFolhaSal.SalarioDaFuncao
        ' SalarioFixo is filled from the gross salary field, not from a field of the same name.
        ObjectoDeRelatorio.SalarioFixo = LinhasFolhaSal.SalarioBruto
        ObjectoDeRelatorio.SalarioLiquido = LinhasFolhaSal.SalarioLiquido
        ObjectoDeRelatorio.TotalSubssidio = LinhasFolhaSal.TotalSubssidios
        ObjectoDeRelatorio.TotalSubssidioDescontavel = LinhasFolhaSal.SubssidioDescontavel
        ObjectoDeRelatorio.TotalSubssidioIndescontavel = LinhasFolhaSal.SubssidiosNaoDescontavel
        ObjectoDeRelatorio.DescontoPorFaltas = LinhasFolhaSal.DescontoPorFaltas

        ObjectoDeRelatorio.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

        ' Mes_Actual is a String, so the integer month is converted implicitly; month 3 is stored
        ' as "3", not as a month name.
        ObjectoDeRelatorio.Mes_Actual = Mes
        ObjectoDeRelatorio.Ano_Actual = AnoFiscal
        ' Because + binds tighter than &, the month name and " DE " are joined first, then the
        ' year is appended: month 3 gives the name for 3, then " DE ", then the fiscal year.
        ObjectoDeRelatorio.Periodo_Actual = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Mes) + " DE " & AnoFiscal

        ' Holds the same period text as Periodo_Actual with a fixed prefix, all upper-cased.
        ObjectoDeRelatorio.TITULO_DO_RELATORIO = UCase("TITULO DE VENCIMENTO - " + Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Mes) + " DE " & AnoFiscal)
        ObjectoDeRelatorio.Foto = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
        ' A fixed line of dashes is printed in place of a responsible person's name.
        ObjectoDeRelatorio.NOME_RESPONSAVEL = "----------------------"
        ObjectoDeRelatorio.DESIGNACAO_DA_EMPRESA = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)

        '-------------------
        Dim DIA_DO_RELATORIO As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Now.Day, 2)
        ' The signature date uses the current system date, not the processing period, so a payslip
        ' reprinted later shows the reprint day. The day is requested with length 2, while the
        ' month is shown by name.
        ObjectoDeRelatorio.DATA_ASSINATURA = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " &
                               DIA_DO_RELATORIO & " DE " &
                               Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " &
                               Now.Year
        '------------------------
        Dim Nif As String = "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbNewLine
        Dim Endereco As String = "ENDEREÇO: " & NAVEGANDO.NÓS_SOMOS.Endereco & vbNewLine
        Dim Email As String = "EMAIL: " & NAVEGANDO.NÓS_SOMOS.Email & vbNewLine
        Dim Telefones As String = "TELEFONE: " & NAVEGANDO.NÓS_SOMOS.Telefones

        ' Only the first three parts end in vbNewLine, so the header has four lines with no
        ' trailing break after the phone numbers.
        ObjectoDeRelatorio.CabecalhoDoRelatorio = Nif & Endereco & Email & Telefones

        Dim Relatorio As New List(Of FolhaDeSalarioPessoalRELATORIO01)
        ' The list always holds exactly one item, giving the report a single row for this
        ' employee.
        Relatorio.Add(ObjectoDeRelatorio)

        Return Relatorio
    End Function


End Class
