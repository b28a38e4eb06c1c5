' The constructor computes an employee's absence deduction for one month, using data the
' Funcionario, FuncionarioAssinante and CategoriaFuncionario lookups return. It reads the
' category's hours per day and the employee's hourly salary, then multiplies their product by the
' month's type-1 absence count. For example, 8 hours × 500 per hour × 2 absences = 8000.
Option Explicit On
Imports System.Data.OleDb
Imports System.Windows.Forms

Public Class DescontosNovos

    Public Property Desconto_por_faltas_Padrao As Double
    Public Property Numero_de_faltas_Nao_Justificadas As Integer
    Public Property Numero_de_faltas_Justificadas As Integer

    Private Property String_de_conexao_local80 As String

    Public Sub New(St50 As String, Idfunc50 As String, Mes50 As Integer, Ano50 As Integer)
        Me.String_de_conexao_local80 = St50

        Dim Cat, CatP As CategoriaFuncionario
        Dim obFunc As New Funcionario(String_de_conexao_local80)

        Dim ObFuncionarioFaltas As New FuncionarioAssinante(String_de_conexao_local80)
        Dim CategoriaFunc As New CategoriaFuncionario(String_de_conexao_local80)

        Dim CODIGO_CATEGORIA1, Cod As String


        Dim num_faltas_nao_justificadas As Integer
        Dim num_faltas_justificadas As Integer



        Dim Categ As CategoriaFuncionario
        Dim Horas_por_dia As Integer
        Dim Salario_hora As Double

        CODIGO_CATEGORIA1 = obFunc.BUSCAR_COIDGO_DA_CATEGORIA_DESTE_FUNCIONARIO1(Idfunc50)
        ' Absence type 1 is stored as unjustified and type 2 as justified. Only the type-1 count
        ' feeds the deduction.
        num_faltas_nao_justificadas = ObFuncionarioFaltas.CONTAR_FALTAS_DESTE_FUNCIONARIO_NESTE_MES(Idfunc50, Ano50, Mes50, 1)
        num_faltas_justificadas = ObFuncionarioFaltas.CONTAR_FALTAS_DESTE_FUNCIONARIO_NESTE_MES(Idfunc50, Ano50, Mes50, 2)
        Categ = New CategoriaFuncionario(String_de_conexao_local80)
        Categ = CategoriaFunc.BUSCAR_UMA_CATEGORIA_POR_CODIGO(CODIGO_CATEGORIA1)
        Salario_hora = obFunc.BUSCAR_SALARIO_HORA_DE_UM_FUNCIONARIO(Idfunc50)

        Horas_por_dia = Categ.HorasPorDia

        Dim Tarifa_por_hora As Double
        Numero_de_faltas_Justificadas = num_faltas_justificadas
        Numero_de_faltas_Nao_Justificadas = num_faltas_nao_justificadas

        ' Despite its name, this holds one day's pay: hours per day times hourly salary.
        Tarifa_por_hora = Horas_por_dia * Salario_hora
        Desconto_por_faltas_Padrao = Tarifa_por_hora * Numero_de_faltas_Nao_Justificadas
    End Sub
End Class
