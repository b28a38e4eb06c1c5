''' <summary>
''' Builds one employee's monthly pay picture by constructing the travel, overtime, static and
''' function calculators, each of which does its work in its constructor. The four lists are copied
''' into the public list properties, and the taxable, non-taxable and total amounts of all four are
''' added together. Overtime count, rate and hourly value come straight from the overtime
''' calculator. Month and year reach only the travel and overtime parts, while the static and
''' function parts depend on the employee alone.
''' </summary>
Public Class SubssidioMensalGeral

    Public Property Subssidio_Total As Double
    Public Property Parte_Descontavel As Double
    Public Property Parte_Nao_Tributável As Double

    Public Property Salario_Da_funcao As Double
    Public Property Numero_de_horas_Extras As Double
    Public Property Salario_por_hora_Extra As Double
    Public Property Taxa_de_Hora_Extra As Double
    Public Property Subssidio_De_horas_extras As Double
    Public Property Numero_de_Deslocacoes As Double

    Public Property Lista_Subssidios_Diversos As List(Of SubssidioMensalEstaticoRESUMO)
    Public Property Lista_Subssidios_de_Deslocacao As List(Of SubssidioMensalDeDeslocacoesRESUMO)
    Public Property Lista_Subssidios_de_Horas_Extras As List(Of SubssidioMensalDeDHorasExtrasRESUMO)
    Public Property Lista_Subssidios_da_Funcao As List(Of SubssidioMensalDaFuncaoRESUMO)

    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao50 As String, Codigo_Funcionario50 As String, Mes50 As Integer, Ano50 As Integer)

        String_de_conexao_local80 = String_de_conexao50

        Dim Deslocações As New SubssidioMensalDeDeslocacoes(String_de_conexao_local80, Codigo_Funcionario50, Mes50, Ano50)
        Dim Horas_extras As New SubssidioMensalDeHorasExtras(String_de_conexao_local80, Codigo_Funcionario50, Mes50, Ano50)
        Dim Estatico As New SubssidioMensalEstatico(String_de_conexao_local80, Codigo_Funcionario50)


        Dim Funcao_Ordinaria As New SubssidioMensalDaFuncao(String_de_conexao_local80, Codigo_Funcionario50)


        '############################################################
        'ORDEM AQUI É RELEVANTE, É O QUE DETERMINA A SEQUENCIA DOS RESUMOS 

        Salario_Da_funcao = Funcao_Ordinaria.Vaor_Total

        'numero de horas extra
        Numero_de_horas_Extras = Horas_extras.Numero_de_Horas_Extras
        Salario_por_hora_Extra = Horas_extras.Valor_por_Hora_Extra
        Subssidio_De_horas_extras = Horas_extras.Vaor_Total
        ' This is a percentage added to the normal hourly value. For example, 50 with a normal
        ' hour of 100 gives an overtime hour of 150.
        Taxa_de_Hora_Extra = Horas_extras.Taxa_de_h_Extra80

        'calcular valor total recebido em deslocações
        Lista_Subssidios_de_Deslocacao = Deslocações.Lista

        'calcular valor recebido nos estáticos e Subssidios Diversos
        Lista_Subssidios_Diversos = Estatico.Lista

        Lista_Subssidios_de_Horas_Extras = Horas_extras.Lista
        Lista_Subssidios_da_Funcao = Funcao_Ordinaria.Lista


        ' The static and travel Parte_Descontavel are summed with the overtime and function
        ' Parte_Tributavel as one taxable amount. For example, 2500 static plus 2500 overtime
        ' gives 5000.
        Parte_Descontavel = Estatico.Parte_Descontavel + Horas_extras.Parte_Tributavel + Deslocações.Parte_Descontavel + Funcao_Ordinaria.Parte_Tributavel
        Parte_Nao_Tributável = Estatico.Parte_Nao_Tributável + Horas_extras.Parte_Nao_Tributável + Deslocações.Parte_Nao_Tributável + Funcao_Ordinaria.Parte_Nao_Tributável
        ' The function's Vaor_Total is included here, and it is the same value already stored in
        ' Salario_Da_funcao.
        Subssidio_Total = Estatico.Vaor_Total + Horas_extras.Vaor_Total + Deslocações.Vaor_Total + Funcao_Ordinaria.Vaor_Total


        'DIFERENTES SUBTOTAIS


        Dim subtotal_1 As Double = Estatico.Vaor_Total + Horas_extras.Vaor_Total
        ' Each subtotal adds one more component in the order static, overtime, travel, function,
        ' so subtotal_3 equals Subssidio_Total.
        Dim subtotal_2 As Double = Estatico.Vaor_Total + Horas_extras.Vaor_Total + Deslocações.Vaor_Total
        Dim subtotal_3 As Double = Estatico.Vaor_Total + Horas_extras.Vaor_Total + Deslocações.Vaor_Total + Funcao_Ordinaria.Vaor_Total

    End Sub

End Class
