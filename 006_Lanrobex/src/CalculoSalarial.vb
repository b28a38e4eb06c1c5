''' <summary>
''' Computes one employee's monthly payroll. The calculation method creates a separate
''' CalculoSalarial and fills it by querying helper objects in turn, all built with the connection
''' string stored at construction: attendance minutes, salary grade and rates, absences, monthly
''' allowances, and then IRT and INSS, with each stage using figures from earlier ones. The
''' calculation type decides whether pay is the fixed monthly salary less unworked hours, or the
''' hours actually worked.
''' </summary>
Public Class CalculoSalarial

    Property Numero As Integer
    Property FaltasJustificadas As Integer
    Property FaltasInjustificadas As Integer
    Property FaltasTotais1 As Integer
    Property Numero_de_Deslocacoes As Integer
    Property Numero_de_Horas_Extras As Integer
    Property HorasTrabalhoDia As Integer
    Property DiasTrabalhoMes As Integer

    Property Salario_por_Hora As Double
    Property Taxa_De_hora_extra As Double
    Property SalarioDIA As Integer

    Property SalarioBasePadrao As Double
    Property SalarioBaseReal As Double
    Property SalarioFuncao As Double
    Property Salario_Com_Aumentos_Descontaveis As Double

    Property SalarioFixoPadrao As Double
    Property SalarioFixoReal As Double
    Property DescontoPorFaltas As Double
    Property DescontoTotal As Double

    Property Subssidio_de_Horas_Extras As Double
    Property Subssidio_de_Deslocacao As Double
    Property Valor_por_Hora_Extra As Double

    Property Despesa_pelo_Funcionario As Double

    Property IRT As Double
    Property INSS3 As Double
    Property INSS8 As Double
    Property INSS11 As Double
    Property MateriaColectavel As Double

    Property TOTAL_SUBSSIDIOS As Double
    Property Subssidio_Descontavel As Double
    Property SubssidioNaoDescontavel As Double
    Property SalarioLiquido As Double

    Property MinutosTrabalhadosMES As Integer
    Property MinutosDisperdicadosMES As Integer
    Property MinutosDeTrabalhoPadraoMES As Integer
    Property HorasDeTrabalhadasMes As Double
    Property HorasnaoTrabalhadas As Double

    Property Parcela_Fixa As Double
    Property Taxa_Parcela_Fixa As Double
    Property Excesso As Double

    ''' <summary>
    ''' Kept so that each helper object created during a calculation reads from the same data
    ''' source.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns a new CalculoSalarial for the given employee, month and year instead of filling this
    ''' instance, which only supplies the connection string.
    ''' </summary>
    Function CRIAR_UM_CALCULO_SALARIAL1(ByVal IdFunc50 As String, ByVal Mes80 As Integer, ByVal Ano50 As Integer, ByVal INSS_eh_Coletavel50 As Boolean, ByVal TipoCalculoSalarial50 As String) As CalculoSalarial

        Dim DF As DescontosNovos

        Dim F As New Funcionario(String_de_conexao_local80)
        ' The grade is looked up first because Informacao_Salarial below is built from it.
        Dim Num_Escalao As Integer = F.BUSCAR_ESCALAO_DE_UM_FUNCIONARIO(IdFunc50)

        Dim CSA As New CalculoSalarial(String_de_conexao_local80)

        Dim FJ As New FuncionarioAssinante(String_de_conexao_local80)

        CSA.MinutosTrabalhadosMES = FJ.CONTAR_MINUTOS_TRABALHADAS(IdFunc50, Ano50, Mes80)
        CSA.MinutosDisperdicadosMES = FJ.CONTAR_MINUTOS_DISPERDISSADOS(IdFunc50, Ano50, Mes80)
        CSA.MinutosDeTrabalhoPadraoMES = FJ.CONTAR_MINUTOS_PADRAO(IdFunc50, Ano50, Mes80)
        ' Minutes become decimal hours, e.g. 9600 minutes worked gives 160 hours.
        CSA.HorasDeTrabalhadasMes = CSA.MinutosTrabalhadosMES / 60
        CSA.HorasnaoTrabalhadas = CSA.MinutosDisperdicadosMES / 60

        Dim ISS As New Informacao_Salarial(String_de_conexao_local80, IdFunc50, Num_Escalao)

        ' CInt rounds the daily pay to a whole number, e.g. 500 per hour over 8 hours gives 4000.
        CSA.SalarioDIA = CInt(ISS.Salario_por_Hora * ISS.Horas_de_Trabalho_por_Dia)
        CSA.HorasTrabalhoDia = CInt(ISS.Horas_de_Trabalho_por_Dia)
        CSA.DiasTrabalhoMes = CInt(ISS.Dias_de_Trabalho_Por_Mes)

        DF = New DescontosNovos(String_de_conexao_local80, IdFunc50, Mes80, Ano50)
        CSA.FaltasJustificadas = DF.Numero_de_faltas_Justificadas
        CSA.FaltasInjustificadas = DF.Numero_de_faltas_Nao_Justificadas
        CSA.FaltasTotais1 = (CSA.FaltasJustificadas + CSA.FaltasInjustificadas)

        CSA.SalarioFixoPadrao = ISS.Salario_Mensal
        ' Pay for hours actually worked, e.g. 160 hours at 500 gives 80000; fixed-salary
        ' calculations overwrite it below.
        CSA.SalarioFixoReal = CSA.HorasDeTrabalhadasMes * ISS.Salario_por_Hora

        Dim Tipo As String = UCase(TipoCalculoSalarial50)
        ' The type is upper-cased first, so any name containing FIXO in any case takes this
        ' branch. Fixed pay is the standard monthly salary, less unworked hours at the hourly
        ' rate, e.g. 12 hours at 500 deducts 6000.
        If Tipo = "SALÁRIO FIXO" Or Tipo.Contains("FIXO") Then
            CSA.DescontoPorFaltas = CSA.HorasnaoTrabalhadas * ISS.Salario_por_Hora
            CSA.SalarioFixoReal = CSA.SalarioFixoPadrao
        Else
            ' Hour-based pay already covers only the hours worked, so nothing more is deducted for
            ' absences.
            CSA.DescontoPorFaltas = 0
        End If

        Dim SMG As SubssidioMensalGeral = New SubssidioMensalGeral(String_de_conexao_local80, IdFunc50, Mes80, Ano50)
        CSA.SalarioFuncao = SMG.Salario_Da_funcao
        CSA.Numero_de_Horas_Extras = CInt(SMG.Numero_de_horas_Extras)

        CSA.Salario_por_Hora = ISS.Salario_por_Hora
        CSA.Taxa_De_hora_extra = SMG.Taxa_de_Hora_Extra
        CSA.Valor_por_Hora_Extra = SMG.Salario_por_hora_Extra
        CSA.Subssidio_de_Horas_Extras = SMG.Subssidio_De_horas_extras
        CSA.Subssidio_Descontavel = SMG.Parte_Descontavel
        CSA.SubssidioNaoDescontavel = SMG.Parte_Nao_Tributável
        CSA.TOTAL_SUBSSIDIOS = SMG.Subssidio_Total
        CSA.SalarioBasePadrao = CSA.SalarioFixoPadrao
        ' The taxable base is real fixed pay plus the deductible part of the allowances; the
        ' non-taxable part is added only after deductions.
        CSA.SalarioBaseReal = CSA.SalarioFixoReal + SMG.Parte_Descontavel

        Dim CalculoIRT As New IRT(String_de_conexao_local80, CSA.SalarioBaseReal, INSS_eh_Coletavel50)
        CSA.IRT = CalculoIRT.IRT
        CSA.INSS3 = CalculoIRT.INSS03
        CSA.INSS8 = CalculoIRT.INSS08
        CSA.INSS11 = CalculoIRT.INSS03 + CalculoIRT.INSS08
        CSA.MateriaColectavel = CalculoIRT.Materia_Colectavel
        ' Only IRT, INSS3 and the absence discount are subtracted from pay; INSS8 is recorded but
        ' not deducted here.
        CSA.DescontoTotal = CSA.IRT + CSA.INSS3 + CSA.DescontoPorFaltas
        CSA.SalarioLiquido = CSA.SalarioBaseReal - CSA.DescontoTotal + SMG.Parte_Nao_Tributável
        CSA.Despesa_pelo_Funcionario = CSA.SalarioLiquido + CSA.IRT + CSA.INSS3

        ' The bracket figures behind the IRT amount are copied over so they can be shown with the
        ' result.
        CSA.Parcela_Fixa = CalculoIRT.Parcela_Fixa
        CSA.Taxa_Parcela_Fixa = CalculoIRT.Taxa_Parcela_Fixa
        CSA.Excesso = CalculoIRT.Excesso

        Return CSA
    End Function
End Class
