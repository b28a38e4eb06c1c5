''' <summary>
''' Holds a raw-material lot's figures and lowers one lot's stock in tb18LoteMateriaPrima, opening a
''' connection from the string given to the constructor on each call and reporting the result in a
''' message box.
''' </summary>
Public Class LoteMateriaPrimaCORRECCAO
    Property Id_Lote As String
    Property Existencia_Inicial As Integer
    Property Existencia_Actual As Integer
    Property Preco_de_Compra As Double
    Property Data_Expiracao As Date
    Property Data_Compra As Date

    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)

        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    ''' <summary>
    ''' Runs one UPDATE that lowers Existencia by Quantidade50 for the matching CodigoLoteMatPri.
    ''' With stock 50 and quantity 8 the row ends at 42, and a negative quantity raises the stock
    ''' instead.
    ''' </summary>
    Public Sub DESCONTAR_QUANTIDADE_NUM_LOTE(Codigo_do_Lote50 As String, Quantidade50 As Integer)

        Dim Adaptador_String_de_conexao_local As New OleDb.OleDbConnection
        Dim Comando_String_de_conexao_local As New OleDb.OleDbCommand

        Adaptador_String_de_conexao_local.ConnectionString = Me.String_de_conexao_local80
        Adaptador_String_de_conexao_local.Open()

        'DEFINO AS COLUNAS PARA ACTUALIZAR
        Dim Colunas_A_atualizar As String = ("Existencia = Existencia - " & Quantidade50 & "")

        'DEFINO AS CONDICOES PARA ACTUALIZAR
        Dim Condicoes_para_Actualizar = ("CodigoLoteMatPri = ?")


        'DEFINO A STRING DA PESQUISA
        Dim String_de_pesquisa As String = "UPDATE tb18LoteMateriaPrima SET " & Colunas_A_atualizar & " WHERE " & Condicoes_para_Actualizar & ""

        Comando_String_de_conexao_local.CommandText = String_de_pesquisa
        Comando_String_de_conexao_local.CommandType = CommandType.Text
        ' A Nothing lot code is bound as an empty string, not as a database null.
        Comando_String_de_conexao_local.Parameters.AddWithValue("?", If(Codigo_do_Lote50, ""))

        Comando_String_de_conexao_local.Connection = Adaptador_String_de_conexao_local

        Dim LEITOR As OleDb.OleDbDataReader = Comando_String_de_conexao_local.ExecuteReader()
        ' ExecuteReader still runs the UPDATE, and RecordsAffected then holds the number of rows
        ' it changed.
        Dim numero_de_linhas = LEITOR.RecordsAffected()

        ' Only exactly one changed row counts as success. No match, or several rows sharing the
        ' code (all already decremented by this point), shows the failure text.
        If numero_de_linhas = 1 Then
            MessageBox.Show("ESTOQUE REDUZIDO COM SUCESSO!")

        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If


        Adaptador_String_de_conexao_local.Close()

    End Sub
End Class
