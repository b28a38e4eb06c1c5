''' <summary>
''' Builds, for one worker, a list of subsidy lines, each with the category name, a Sim/Não taxable
''' flag, the amount and that amount split into taxable and non-taxable parts. Each row of
''' tb02Subssidios is matched to its category through CategoriaSubssidio. The amount is the stored
''' Valor, except for the codes DES and HEX, which are computed for the given month and year by
''' SubssidioMensalDeDeslocacoes and HoraExtra. Instances serve both as the loader and as the
''' returned rows.
''' </summary>
Public Class SubssidioDetalhado

    Public Property Codigo_Funcionario As String
    Public Property Designacao_do_Subssidio As String
    Public Property Valor_Total As Double
    Public Property Eh_Descontavel As String
    Public Property ValorMinimo As Double

    Public Property Valor_Descontavel As Double
    Public Property Valor_Não_Descontavel As Double
    Public Property Valor As Double

    Private Property String_de_conexao_local As String

    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local = String_de_conexao_local50
    End Sub
    Public Function LISTAR_SUBSSIDIOS_DE_UM_FUNCIONARIO _
  (ByVal CodigoFuncionario50 As String, ByVal Ano50 As Integer, ByVal Mes50 As Integer) As List(Of SubssidioDetalhado)
        Dim H As New HoraExtra(String_de_conexao_local)
        Dim C As New CategoriaSubssidio(String_de_conexao_local)
        Dim conexaobd As New System.Data.OleDb.OleDbConnection
        Dim comando As New System.Data.OleDb.OleDbCommand
        conexaobd.ConnectionString = String_de_conexao_local
        conexaobd.Open()
        'listar os campos ...'
        Dim CamposindivialAbreviado As String = "CodigoCategoriaSubssidio, Valor"
        Dim Comando2 As String = "SELECT " & CamposindivialAbreviado & " FROM tb02Subssidios" _
     & " WHERE CodigoFuncionario = ?"
        comando.CommandText = Comando2
        comando.CommandType = CommandType.Text
        comando.Connection = conexaobd
        comando.Parameters.AddWithValue("?", CodigoFuncionario50)
        Dim Leitor As System.Data.OleDb.OleDbDataReader = Nothing
        Try
        Leitor = comando.ExecuteReader()
        Dim todos_os_subssidio_deste_funcionario As New List(Of SubssidioDetalhado)
        While Leitor.Read()
            Dim Subss As New SubssidioDetalhado(String_de_conexao_local)
            Subss.Codigo_Funcionario = CodigoFuncionario50
            Dim Codigo_Categoria_de_Subssidio As String = Leitor.GetString(0)
            Dim Categoria_nesta_volta As New CategoriaSubssidio(String_de_conexao_local)
            ' Each row triggers its own category lookup, so a worker with k subsidies runs k extra
            ' queries while this reader stays open.
            Categoria_nesta_volta = C.BUSCAR_UMA_CATEGORIA_DE_SUBSSIDIO(Codigo_Categoria_de_Subssidio)
            Subss.Designacao_do_Subssidio = Categoria_nesta_volta.Designacao
            'if a categoria subssidio for descontavel 
            If Categoria_nesta_volta.Descontavel = True Then
                Subss.Eh_Descontavel = "Sim"
            Else
                Subss.Eh_Descontavel = "Não"
            End If
            Subss.ValorMinimo = Categoria_nesta_volta.Valor_Minimo
            'if the category is HEX or DES...'
            If Codigo_Categoria_de_Subssidio = "DES" Then
                Dim total_de_desoclacao As New SubssidioMensalDeDeslocacoes(String_de_conexao_local, CodigoFuncionario50, Mes50, Ano50)
                Subss.Valor = total_de_desoclacao.Vaor_Total
            ElseIf Codigo_Categoria_de_Subssidio = "HEX" Then
                Subss.Valor = H.BUSCAR_SUBSSIDIO_DE_HORAS_EXTRAS_DESTE_FUNCIONARIO_NESTE_MES(CodigoFuncionario50, Mes50, Ano50)
            Else
                'Pegar o valor 
                Subss.Valor = Leitor.GetDouble(1)
            End If
            'se o subssidio é tributavel
            If Categoria_nesta_volta.Descontavel = True Then
                'validar apenas para o que for tributavel'
                If Subss.Valor >= Subss.ValorMinimo Then
                    ' For example, Valor 1500 with ValorMinimo 1000 gives 500 taxable and 1000
                    ' not; at Valor 800 the else branch leaves all 800 non-taxable. A value equal
                    ' to the minimum lands here and yields 0 taxable.
                    Subss.Valor_Descontavel = Subss.Valor - Subss.ValorMinimo
                    Subss.Valor_Não_Descontavel = Subss.ValorMinimo
                Else
                    Subss.Valor_Descontavel = 0
                    Subss.Valor_Não_Descontavel = Subss.Valor
                End If
            Else
                ' Non-taxable categories put the whole amount in Valor_Não_Descontavel, whatever
                ' the minimum.
                Subss.Valor_Descontavel = 0
                Subss.Valor_Não_Descontavel = Subss.Valor
            End If


            'adicionar o resultado a lista de retorno'
            todos_os_subssidio_deste_funcionario.Add(Subss)
        End While

        Return todos_os_subssidio_deste_funcionario
        Finally
            ' Leitor starts as Nothing, so this check covers ExecuteReader throwing before any
            ' reader exists.
            If Leitor IsNot Nothing Then Leitor.Close()
            conexaobd.Close()
        End Try
    End Function

End Class
