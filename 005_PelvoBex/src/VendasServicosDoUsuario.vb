Imports System.Data.OleDb

Public Class VendasServicosDoUsuario
    Public Property TOTAL_BANCO As Double
    Public Property TOTAL_CAIXA As Double
    Public Property TOTAL_CLIENTE As Double
    Public Property TOTAL_VENDA As Double


    Shared Function BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, Username50 As String) As VendasServicosDoUsuario

        'Instanciar as Variaveis
        Dim ObjetoDaConexao As OleDbConnection = New OleDbConnection
        Dim ComandoDeBusca As OleDbCommand = New OleDbCommand

        'Definir a String de Conexão
        ObjetoDaConexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        'Abrir a Conexão e Prosseguir
        Try
        ObjetoDaConexao.Open()

        'Defenir a Query

        Dim CamposQueRetorno As String


        'BUscar o Numero DE Vendas
        Dim FILTROS As String
        Dim query As String
        ' BETWEEN is inclusive, so rows dated on either end date are counted.
        If Username50 = "Todos" Then
            FILTROS = "CDATE(DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?)"
        Else
            FILTROS = "CDATE(DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?) AND Username = ?"
        End If

        'Preparar a Informaçao a Ser rEtornadapor esta Query

        CamposQueRetorno = "ValorVendaServico" & ", " & "ValorCliente" & ", " & "ValorCaixa" & ", " & "ValorBanco"
        query = "SELECT " & CamposQueRetorno & " FROM tb07VendasServicos WHERE " & FILTROS & ""



        'Definir o Tipo de Comando da Query
        ComandoDeBusca.CommandText = query
        ComandoDeBusca.CommandType = CommandType.Text
        ComandoDeBusca.Connection = ObjetoDaConexao
        ' OleDb binds ? by position, so these Adds must keep the placeholder order: start, end,
        ' then username. The dates travel as CStr text and are converted back by CDATE in the
        ' query.
        ComandoDeBusca.Parameters.Add("@DataInicio", OleDbType.VarWChar).Value = CStr(Data_Inicio50)
        ComandoDeBusca.Parameters.Add("@DataFim", OleDbType.VarWChar).Value = CStr(Data_Fim50)
        If Username50 <> "Todos" Then
            ComandoDeBusca.Parameters.Add("@Username", OleDbType.VarWChar).Value = If(Username50, String.Empty)
        End If

        Dim Leitor As OleDbDataReader

        'Executar a Query  
        Leitor = ComandoDeBusca.ExecuteReader


        Dim TOTAL_BANCO12 As Double = 0
        Dim TOTAL_CAIXA12 As Double = 0
        Dim TOTAL_CLIENTE12 As Double = 0
        Dim TOTAL_VENDA12 As Double = 0
        Dim AuxVenda1 As Double
        Dim AuxCliente1 As Double
        Dim AuxCaixa1 As Double
        Dim AuxBanco1 As Double

        Dim ObjDoUsuario As VendasServicosDoUsuario = New VendasServicosDoUsuario
        Dim COntador As Integer
        COntador = 0
        ' For example, two rows with ValorVendaServico 100 and 50 give TOTAL_VENDA 150, and when
        ' no rows match every total stays 0.
        While Leitor.Read


            'Processar em Caso de Encontrar
            AuxVenda1 = Leitor.GetDouble(0)
            AuxCliente1 = Leitor.GetDouble(1)
            AuxCaixa1 = Leitor.GetDouble(2)
            AuxBanco1 = Leitor.GetDouble(3)


            TOTAL_VENDA12 = TOTAL_VENDA12 + AuxVenda1
            TOTAL_CLIENTE12 = TOTAL_CLIENTE12 + AuxCliente1
            TOTAL_CAIXA12 = TOTAL_CAIXA12 + AuxCaixa1
            TOTAL_BANCO12 = TOTAL_BANCO12 + AuxBanco1
        End While

        'Calcular Totais
        ObjDoUsuario.TOTAL_VENDA = TOTAL_VENDA12
        ObjDoUsuario.TOTAL_CLIENTE = TOTAL_CLIENTE12
        ObjDoUsuario.TOTAL_CAIXA = TOTAL_CAIXA12
        ObjDoUsuario.TOTAL_BANCO = TOTAL_BANCO12

        'Encerrar Conexao
        ObjetoDaConexao.Close()

        'Retornar o Caixa
        Return ObjDoUsuario
        Finally
            ' There is no Catch, so any failure reaches the caller after the connection closes. A
            ' second Close after the normal one has no effect.
            ObjetoDaConexao.Close()
        End Try
    End Function

End Class
