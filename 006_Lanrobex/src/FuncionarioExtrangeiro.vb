''' <summary>
''' Computes one employee's monthly salary from the category that employee belongs to, using the
''' connection string given to the constructor. The hourly rate comes from a per-escalao column
''' chosen by number, and is multiplied by the category's hours per day and working days per month.
''' The connection is opened before the Try and closed by its Finally on both return and exception.
''' </summary>
Public Class FuncionarioExtrangeiro

    Private Property String_de_conexao_local80 As String 'string de conexao bd local

    Public Sub New(ByVal String_de_conexao_local50 As String) 'construtor
        String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    ''' <summary>
    ''' Only the first row returned by the join is read; the employee code must match an employee of
    ''' the given company for a value to be returned.
    ''' </summary>
    Public Function BUSCAR_SALARIO_MENSAL_DE_UMA_CATEGORIA_POR_CODIGO_DO_FUNCIONARIO(Codigo_Empresa50 As Integer, Codigo_Funcionario50 As String, EscalaoNumerico50 As Integer) As Double

        Dim objecto_de_conexao_local70 As New OleDb.OleDbConnection()
        Dim objecto_de_comando_local70 As New OleDb.OleDbCommand

        objecto_de_conexao_local70.ConnectionString = String_de_conexao_local80 'aponta para a base de dados local
        objecto_de_conexao_local70.Open()
        Try

        Dim str_coluna_primeira_parte As String
        ' The escalao number picks the column name, e.g. 2 selects C.SalarioHoraEscalao2, so that
        ' column must exist in tb02CategoriaFuncionario for the query to run.
        str_coluna_primeira_parte = "C.SalarioHoraEscalao" & EscalaoNumerico50
        Dim Condicao_Local_no_join As String 'estabelece o conjunto de dados que precisao de ser fundidos com base na condicao estabelecida na query
        Condicao_Local_no_join = "F.CodigoCategoriaFuncionario = C.CodigoCategoriaFuncionario"
        Dim str_data1 As String
        Dim str_data2 As String
        Dim str_data3 As String
        Dim str_todas_as_colunas_local80 As String

        str_data1 = str_coluna_primeira_parte & ", C.HorasDeTrabalhoDia, C.DiasDeTrabalhoPorMes, F.CodigoFuncionario"
        str_data2 = ""
        str_data3 = str_data1 & str_data2

        str_todas_as_colunas_local80 = str_data3

        Dim str_query_local80 As String


        ' Joins category and employee rows on both company code and category code; the company
        ' code is an Integer written into the text, while the employee code is the only bound
        ' parameter.
        str_query_local80 = "SELECT " & str_todas_as_colunas_local80 & " FROM tb02CategoriaFuncionario AS C, tb02Funcionarios as F WHERE F.CodigoEmpresa = C.CodigoEmpresa AND C.CodigoEmpresa = " & Codigo_Empresa50 & " AND " & Condicao_Local_no_join & " AND F.CodigoFuncionario = ?"
        str_query_local80 = str_query_local80

        objecto_de_comando_local70.CommandText = str_query_local80
        objecto_de_comando_local70.CommandType = CommandType.Text
        objecto_de_comando_local70.Connection = objecto_de_conexao_local70
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))
        Dim LeitorDeListas As OleDb.OleDbDataReader
        LeitorDeListas = objecto_de_comando_local70.ExecuteReader()

        LeitorDeListas.Read()
        Dim valor_do_salario_hora_com_escalao_local00 As Double
        Dim Horas_de_trabalho_por_dia_local00 As Double
        Dim dias_de_trabalho_por_mes_local00 As Double
        Dim valor_do_salario_mensal_calculado_local80 As Double

        valor_do_salario_hora_com_escalao_local00 = LeitorDeListas.GetDouble(0)
        ' Hours and days are read as Int32 and widened to Double so the product below is computed
        ' in Double.
        Horas_de_trabalho_por_dia_local00 = LeitorDeListas.GetInt32(1)
        dias_de_trabalho_por_mes_local00 = LeitorDeListas.GetInt32(2)

        ' Example: rate 500, 8 hours a day and 22 days a month give 500 × 8 × 22 = 88000.
        valor_do_salario_mensal_calculado_local80 = valor_do_salario_hora_com_escalao_local00 * Horas_de_trabalho_por_dia_local00 * dias_de_trabalho_por_mes_local00

        Return valor_do_salario_mensal_calculado_local80
        Finally
            objecto_de_conexao_local70.Close()
        End Try
    End Function


End Class
