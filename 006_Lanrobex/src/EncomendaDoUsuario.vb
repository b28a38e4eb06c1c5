Imports System.Data.OleDb
Public Class EncomendaDoUsuario

    Public Property TOTAL_BANCO As Double
    Public Property TOTAL_CAIXA As Double
    Public Property TOTAL_CLIENTE As Double
    Public Property TOTAL_VENDA As Double
    Public Property TOTAL_DESCONTO As Double
    Private Property String_de_conexao_local80 As String


    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    Public Function BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO(Data_Inicio50 As DateTime, Data_Fim50 As DateTime, Username50 As String) As EncomendaDoUsuario

        Dim registo As OleDbDataReader
        Dim conexao1 As New OleDbConnection
        Dim comando1 As New OleDbCommand
        conexao1.ConnectionString = Me.String_de_conexao_local80
        conexao1.Open()
        Try
        Dim condicao_username As String

        If Username50 = "Todos" Then
            ' Both dates go in as strings through CStr, and CDATE turns them and the stored
            ' DataRegistoDiario back into dates; BETWEEN keeps both ends of the range.
            condicao_username = "CDATE(DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?)"
            ' The parameters must be added in the order of the ? marks, since OleDb binds by
            ' position.
            comando1.Parameters.AddWithValue("@DataInicio", CStr(Data_Inicio50))
            comando1.Parameters.AddWithValue("@DataFim", CStr(Data_Fim50))
        Else
            condicao_username = "CDATE(DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?) AND Username = ?"
            comando1.Parameters.AddWithValue("@DataInicio", CStr(Data_Inicio50))
            comando1.Parameters.AddWithValue("@DataFim", CStr(Data_Fim50))
            comando1.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If

        Dim campos As String
        campos = "ValorVenda, ValorCliente, ValorCaixa, ValorBanco, DescontoFinanceiro"

        Dim sql As String
        sql = "SELECT " & campos & " FROM tb03Encomendas WHERE " & condicao_username & ""

        comando1.CommandText = sql
        comando1.CommandType = CommandType.Text
        comando1.Connection = conexao1
        registo = comando1.ExecuteReader()
        Dim VB, VC, VCa, VBa, VD As Double
        VBa = 0
        VCa = 0
        VC = 0
        VB = 0
        VD = 0
        Dim contador As Integer
        Dim Total_valor_venda, Total_valor_cliente, Total_valor_caixa, Total_valor_banco, Total_valor_desconto As Double
        Dim objecto2 As EncomendaDoUsuario
        objecto2 = New EncomendaDoUsuario(String_de_conexao_local80)
        contador = 0
        ' Each row adds to the running sums VB, VC, VCa, VBa and VD. For example, two rows with
        ' ValorVenda 50 and 70 give TOTAL_VENDA 120, and no rows leave every total at 0.
        While (registo.Read())
            ' GetDouble requires Double columns, and a Null value in any of them throws.
            Total_valor_venda = registo.GetDouble(0)
            Total_valor_cliente = registo.GetDouble(1)
            Total_valor_caixa = registo.GetDouble(2)
            Total_valor_banco = registo.GetDouble(3)
            Total_valor_desconto = registo.GetDouble(4)
            VB = VB + Total_valor_venda
            VC = VC + Total_valor_cliente
            VCa = VCa + Total_valor_caixa
            VBa = VBa + Total_valor_banco
            VD = VD + Total_valor_desconto
        End While
        objecto2.TOTAL_VENDA = VB
        objecto2.TOTAL_CLIENTE = VC
        objecto2.TOTAL_CAIXA = VCa
        objecto2.TOTAL_BANCO = VBa
        objecto2.TOTAL_DESCONTO = VD
        Return objecto2
        Finally
            ' Once the connection is opened, this closes it after the Return or after any
            ' exception.
            conexao1.Close()
        End Try

    End Function


End Class
