''' <summary>
''' Monthly overtime allowance for one employee and month, computed in the constructor, with its
''' taxable split against the "HEX" category limit.
''' </summary>
Public Class SubssidioMensalDeHorasExtras

    Public Property Vaor_Total As Double
    Public Property Parte_Tributavel As Double
    Public Property Parte_Nao_Tributável As Double
    Public Property Numero_de_Horas_Extras As Integer
    Public Property Valor_por_Hora_Normal As Double
    Public Property Valor_por_Hora_Extra As Double
    Public Property Taxa_de_h_Extra80 As Double

    Public Property Lista As List(Of SubssidioMensalDeDHorasExtrasRESUMO)

    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao_local50 As String, Codigo_Funcionario50 As String, Mes50 As Integer, Ano50 As Integer)
        String_de_conexao_local80 = String_de_conexao_local50

        '....objectos
        Dim Horas As New HoraExtra(String_de_conexao_local80)
        Dim Funcionario As New Funcionario(String_de_conexao_local80)
        Dim CategoriaDeSubssidio As New CategoriaSubssidio(String_de_conexao_local80)


        'calcular numero de horas extras do funcionario de um mês e ano
        Numero_de_Horas_Extras = Horas.CONTA_HORAS_EXTRAS_DE_UM_MES(Codigo_Funcionario50, Mes50, Ano50)

        'calcular valor da hora normal
        Taxa_de_h_Extra80 = Funcionario.BUSCAR_taxa_da_HORA_EXTRA(Codigo_Funcionario50)
        Valor_por_Hora_Normal = Funcionario.BUSCAR_SALARIO_HORA_DE_UM_FUNCIONARIO(Codigo_Funcionario50)

        'aplicar a taxa nas horas extras

        Dim Valor_extra80 As Double
        ' The rate is a percentage on top of the normal hourly pay. For example, 500 per hour at a
        ' rate of 50 gives 250 extra, so 750 per overtime hour.
        Valor_extra80 = Valor_por_Hora_Normal * (Taxa_de_h_Extra80 / 100)
        Valor_por_Hora_Extra = Valor_por_Hora_Normal + Valor_extra80

        'valor a pagar
        Vaor_Total = Valor_por_Hora_Extra * Numero_de_Horas_Extras


        '########################################################################
        '.............calcular retencao de imposto

        Dim Categoria As New CategoriaSubssidio(String_de_conexao_local80)
        'retencao...:

        Categoria = CategoriaDeSubssidio.BUSCAR_UMA_CATEGORIA_DE_SUBSSIDIO("HEX")

        ' Only the amount above the limit is taxable, and the limit itself is exempt. For example,
        ' 7500 against a limit of 5000 gives 2500 taxable and 5000 exempt. A total at or below the
        ' limit is wholly exempt; a non-deductible total is wholly taxable.
        If Categoria.Descontavel = True And Vaor_Total > Categoria.Valor_Minimo Then
            Parte_Tributavel = Vaor_Total - Categoria.Valor_Minimo
            Parte_Nao_Tributável = Categoria.Valor_Minimo
        ElseIf Categoria.Descontavel = True Then
            Parte_Tributavel = 0
            Parte_Nao_Tributável = Vaor_Total
        Else
            Parte_Tributavel = Vaor_Total
            Parte_Nao_Tributável = 0
        End If


        ''''resumo geral
        Dim Resultados As New List(Of SubssidioMensalDeDHorasExtrasRESUMO)
        ' A single summary row, so this list always has exactly one entry.
        Dim R_Geral As New SubssidioMensalDeDHorasExtrasRESUMO

        R_Geral.V_Hora_Extra = Valor_por_Hora_Extra
        R_Geral.qtd = Numero_de_Horas_Extras
        R_Geral.Total = Vaor_Total
        R_Geral.Limite = Categoria.Valor_Minimo
        R_Geral.Tributável = Parte_Tributavel
        R_Geral.N_Tributável = Parte_Nao_Tributável

        Resultados.Add(R_Geral)

        Lista = Resultados
        '########################################

    End Sub

End Class


Public Class SubssidioMensalDeDHorasExtrasRESUMO
    ''' <summary>
    ''' Holds the integer hour count converted to text.
    ''' </summary>
    Public Property qtd As String
    Public Property V_Hora_Extra As Double
    Public Property Total As Double
    Public Property Limite As Double
    Public Property Tributável As Double
    Public Property N_Tributável As Double
End Class
