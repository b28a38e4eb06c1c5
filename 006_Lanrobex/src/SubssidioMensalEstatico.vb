' Reads the employee's subsidy rows from tb02Subssidios, leaving out the HEX and DES categories,
' and builds one summary line per row plus a closing TOTAL line. For each row the category is
' looked up to get its designation, limit and whether it is deductible, and the value is split
' into a deductible part above the limit and a non-deductible part. The constructor does all the
' work, so Lista and the three public totals are filled once it returns. Each total is the sum of
' the matching column over the row lines.
Imports System
Imports System.Data.OleDb
Public Class SubssidioMensalEstatico

    Public Property Vaor_Total As Double
    Public Property Parte_Descontavel As Double
    Public Property Parte_Nao_Tributável As Double

    Public Property Lista As List(Of SubssidioMensalEstaticoRESUMO)

    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao_local50 As String, Codigo_Funcionario50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

        Dim Sqlconect As New OleDbConnection
        Dim Sqlcomando As New OleDbCommand
        Dim Sqldados As OleDbDataReader

        Dim Categoria As New CategoriaSubssidio(String_de_conexao_local80)

        'instruções para conecção com a nossa fonte de dados
        Sqlconect.ConnectionString = String_de_conexao_local80
        Sqlconect.Open()

        'Instruções para seleccionar registos na base de dados

        Dim Criterio80 As String
        ' HEX rows are left out because SubssidioMensalDeHorasExtras computes overtime separately,
        ' and SubssidioMensalGeral adds both results together. The single ? is positional and is
        ' filled by the one parameter added below.
        Criterio80 = "CodigoFuncionario = ? and CodigoCategoriaSubssidio <> 'HEX' and CodigoCategoriaSubssidio <> 'DES'"

        Sqlcomando.CommandText = "SELECT CodigoCategoriaSubssidio, Valor FROM tb02Subssidios WHERE " & Criterio80 & ""
        Sqlcomando.CommandType = CommandType.Text
        ' A Nothing employee code is sent as an empty string rather than as a null parameter.
        Sqlcomando.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))
        Sqlcomando.Connection = Sqlconect
        Sqldados = Sqlcomando.ExecuteReader()


        Dim Resultados As New List(Of SubssidioMensalEstaticoRESUMO)

        Dim i As Integer = 0
        Dim SemDefinicao80 As Double = 0
        Dim Valor_TOTAL As Double = 0
        Dim Categoria_BASICO As String

        Dim SemDefinicao_PARTE_NAO_DESCONTAVE80 As Double = 0


        Do While Sqldados.Read() = True
            'INICIALIZA REGISTO
            i = i + 1
            Dim R_Geral As New SubssidioMensalEstaticoRESUMO

            ' Detail lines are numbered from 1 in read order, and the TOTAL line leaves Nº unset.
            R_Geral.Nº = i
            Categoria_BASICO = Sqldados.GetString(0)
            R_Geral.Valor = Sqldados.GetDouble(1)

            'Obter designação
            Dim c As New CategoriaSubssidio(String_de_conexao_local80)
            c = Categoria.BUSCAR_UMA_CATEGORIA_DE_SUBSSIDIO(Categoria_BASICO)

            R_Geral.Designação = c.Designacao
            R_Geral.Limite = c.Valor_Minimo


            ' Overtime handles this case differently. Here a non-deductible category puts the
            ' whole value into N_Descontável. For example, 3000 against a deductible limit of 2000
            ' gives 1000 deductible and 2000 not, while 1500 against the same limit gives 0 and
            ' 1500.
            If c.Descontavel = True And R_Geral.Valor > c.Valor_Minimo Then
                R_Geral.Descontável = R_Geral.Valor - c.Valor_Minimo
                R_Geral.N_Descontável = c.Valor_Minimo
            Else
                R_Geral.Descontável = 0
                R_Geral.N_Descontável = R_Geral.Valor
            End If

            'CALCULA TOTAL
            SemDefinicao80 = SemDefinicao80 + R_Geral.Descontável
            SemDefinicao_PARTE_NAO_DESCONTAVE80 = SemDefinicao_PARTE_NAO_DESCONTAVE80 + R_Geral.N_Descontável
            Valor_TOTAL = Valor_TOTAL + R_Geral.Valor


            Resultados.Add(R_Geral)
        Loop

        ' The TOTAL line is appended after the loop, so it is always last. With no matching rows
        ' it is the only line and every sum is zero.
        Dim Resultado_Total20 As New SubssidioMensalEstaticoRESUMO
        Resultado_Total20.Designação = "TOTAL"
        Resultado_Total20.Descontável = SemDefinicao80
        Resultado_Total20.N_Descontável = SemDefinicao_PARTE_NAO_DESCONTAVE80
        Resultado_Total20.Valor = Valor_TOTAL
        Resultados.Add(Resultado_Total20)

        Sqlconect.Close()

        ' These properties carry the same sums as the TOTAL line, so callers can read them without
        ' searching Lista.
        Vaor_Total = Valor_TOTAL
        Parte_Descontavel = SemDefinicao80
        Parte_Nao_Tributável = SemDefinicao_PARTE_NAO_DESCONTAVE80
        Lista = Resultados


    End Sub

End Class
Public Class SubssidioMensalEstaticoRESUMO
    Public Property Nº As String
    Public Property Designação As String
    Public Property Valor As Double
    Public Property Limite As Double
    Public Property Descontável As Double
    Public Property N_Descontável As Double
End Class
