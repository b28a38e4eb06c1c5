''' <summary>
''' Builds an employee's monthly travel subsidy summary. The constructor reads that month's rows
''' from tb02Deslocacoes, prices each one by the unit value of its travel category and sums the
''' totals. It then splits the sum against the Valor_Minimo of the DES subsidy category and appends
''' a Total line holding that split. All the work happens in the constructor, so the properties are
''' ready once it returns.
''' </summary>
Public Class SubssidioMensalDeDeslocacoes

#Region "PROPRIEDADES"

    Public Property Vaor_Total As Double
    Public Property Parte_Descontavel As Double
    Public Property Parte_Nao_Tributável As Double

    Public Property Lista As List(Of SubssidioMensalDeDeslocacoesRESUMO)

    Private Property String_de_conexao_local80 As String

#End Region

#Region "CONSTRUTOR"

    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_Funcionario50 As String, ByVal MesNumerico50 As Integer, ByVal Ano50 As Integer)

        String_de_conexao_local80 = String_de_conexao_local50

        Dim Condicao As String
        Dim Condicao30_1 As String
        Dim Campos31 As String

        'subssidio de deslocação
        Dim Classe25 As New CategoriaDeslocacao(String_de_conexao_local80)
        Dim Cat44 As New CategoriaSubssidio(String_de_conexao_local80)
        'obter lista de deslocações para a parte descontavel

        'condicoes
        Condicao30_1 = "CodigoFuncionario = ?" & " AND month(DataTrabalho) = " & MesNumerico50 & " and year(DataTrabalho) = " & Ano50 & ""
        Condicao = Condicao30_1
        Campos31 = "DataTrabalho, Quantidade, CodigoCategoriaDeslocacao"
        Dim sql As String = "SELECT " & Campos31 & " FROM tb02Deslocacoes WHERE " & Condicao & ""
        'obter subssidios
        Dim OleDbConnection1 As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand1 As New System.Data.OleDb.OleDbCommand
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()
        'ler da base de dados
        OleDbCommand1.CommandText = sql
        OleDbCommand1.Parameters.AddWithValue("CodigoFuncionario", If(Codigo_Funcionario50, ""))
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        Dim dr As OleDb.OleDbDataReader
        dr = OleDbCommand1.ExecuteReader

        Dim Lista As New List(Of SubssidioMensalDeDeslocacoesRESUMO)
        Dim Soma As Double = 0
        Dim ss1 As SubssidioMensalDeDeslocacoesRESUMO
        Dim N_Categoria_de_subsssidio As String
        Dim Classe27 As CategoriaDeslocacao

        Do While dr.Read

            'buscar designação e valor da categoria de subsssidio
            ss1 = New SubssidioMensalDeDeslocacoesRESUMO
            ss1.qtd = dr.GetInt32(1)
            N_Categoria_de_subsssidio = dr.GetString(2)
            Classe27 = New CategoriaDeslocacao(String_de_conexao_local80)
            Classe27 = Classe25.Busca_uma_Categoria(N_Categoria_de_subsssidio)
            ss1.Designação = Classe27.Designacao
            ss1.Valor = Classe27.Valor
            ' Each trip line costs quantity times the category's unit value: 3 trips at 2500 give
            ' 7500, which is also added to Soma.
            ss1.Total = ss1.Valor * ss1.qtd
            Lista.Add(ss1)
            Soma = Soma + ss1.Total

        Loop
        ' INICIALIZAR AS PROPRIEDADE
        OleDbConnection1.Close()
        Me.Lista = Lista
        Me.Vaor_Total = Soma

        'verificar se é descontavel portanto bucar o limite de descontavalidade presente
        Dim Classe31 As New CategoriaSubssidio(String_de_conexao_local80)
        Classe31 = Cat44.BUSCAR_UMA_CATEGORIA_DE_SUBSSIDIO("DES")

        ' The sum above the minimum counts as deductible only when the DES category is marked
        ' Descontavel. With Soma at 12000 and a minimum of 10000, that gives 2000 deductible and
        ' 10000 non-taxable. A category not marked Descontavel, or a sum at or under the minimum,
        ' leaves the whole sum non-taxable.
        If Classe31.Descontavel = True And Soma > Classe31.Valor_Minimo Then
            'a parte possivel de desconto
            Me.Parte_Descontavel = Soma - Classe31.Valor_Minimo
            'a parte que não é desconavel 
            Me.Parte_Nao_Tributável = Classe31.Valor_Minimo
        Else
            'o todo é considerado parte descontavel
            Me.Parte_Descontavel = 0
            'a parte que não é desconavel 
            Me.Parte_Nao_Tributável = Soma
        End If


        'Preencher a linha TOTAL
        Dim SUB111 As New SubssidioMensalDeDeslocacoesRESUMO
        ' Me.Lista refers to this same list, so the Total line appended after that assignment
        ' still appears there as the last entry. Only this line carries Limite, Tributável and
        ' N_Tributável; those stay 0 on the trip lines.
        SUB111.qtd = 0
        SUB111.Designação = "Total"
        SUB111.Valor = 0
        SUB111.Total = Soma
        SUB111.Limite = Classe31.Valor_Minimo
        SUB111.Tributável = Parte_Descontavel 'a parte possivel de desconto
        SUB111.N_Tributável = Parte_Nao_Tributável 'a parte que não é desconavel 
        Lista.Add(SUB111)

    End Sub

#End Region

End Class

Public Class SubssidioMensalDeDeslocacoesRESUMO

#Region "PROPRIEDADES"
    Public Property Designação As String
    Public Property Valor As Double
    Public Property qtd As Integer
    Public Property Total As Double
    Public Property Limite As Double
    Public Property Tributável As Double
    Public Property N_Tributável As Double
#End Region

End Class
