''' <summary>
''' The pay figures of one employee at one grade, read in the constructor from the employee's
''' category: hours a day, days a month, the monthly salary (grade rate × hours × days) and the
''' hourly rate it comes from.
''' </summary>
Public Class Informacao_Salarial
    Public Property Salario_por_Hora As Double
    Public Property Horas_de_Trabalho_por_Dia As Double
    Public Property Dias_de_Trabalho_Por_Mes As Double
    Public Property Salario_Mensal As Double

    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal IdFunc50 As String, ByVal Num_Escalao50 As Integer)
        Dim F As New Funcionario(String_de_conexao_local50)
        Dim Categoria As New CategoriaFuncionario(String_de_conexao_local50)
        Categoria = Categoria.BUSCAR_UMA_CATEGORIA_POR_CODIGO(F.BUSCAR_COIDGO_DA_CATEGORIA_DESTE_FUNCIONARIO1(IdFunc50))
        Horas_de_Trabalho_por_Dia = Categoria.HorasPorDia
        Dias_de_Trabalho_Por_Mes = Categoria.DiasPorMes
        Salario_Mensal = Categoria.BUSCAR_SALARIO_MENSAL_DE_UMA_CATEGORIA_POR_CODIGO_DO_FUNCIONARIO(IdFunc50, Num_Escalao50)
        If Horas_de_Trabalho_por_Dia * Dias_de_Trabalho_Por_Mes > 0 Then
            Salario_por_Hora = Salario_Mensal / (Horas_de_Trabalho_por_Dia * Dias_de_Trabalho_Por_Mes)
        End If
    End Sub
End Class
