Imports System.Data.OleDb

''' <summary>
''' Deducts a requested quantity of one raw material from its lots in tb18LoteMateriaPrima. Lots
''' are taken in the order the reader returns them.
''' </summary>
Public Class EstoqueMateriPrimaExposicao
    '_______ ESTOQUE DE MATERIA PRIMIA ENCOMENDADO ___ POR UMA SAIDA __

    Private Property String_de_conexao_local As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local = String_de_conexao_local50
    End Sub
    '----- Metodo para SUBTRAIR PRODUTOS DO ESTOQUE -----'
    Public Sub DESCONTAR_MATERIA_PRIMA_NOS_LOTES(ByVal Id_da_Materia_Prima50 As String, ByVal Quantidade_que_eu_quero50 As Integer)
        '-------- INICIO DA FUNCAO----------
        'OLEDB- definindo a ligação
        Dim Minhaconexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        Try
        Dim Campos_a_pesquisar As String = "CodigoLoteMatPri, Existencia"
        ' Only the lots of this raw material with positive stock are drawn from. Empty lots are
        ' never read, so they never get an update.
        Dim Where As String = "Existencia > 0 and CodigoMateriaPrima = ?"
        MeuComando.Parameters.AddWithValue("@CodigoMateriaPrima", If(Id_da_Materia_Prima50, ""))
        Dim MeuReader As OleDbDataReader
        Dim Contador As Integer 'bjectivo de contar (Contador +=1)
        MeuComando.CommandText = "SELECT " & Campos_a_pesquisar & " FROM tb18LoteMateriaPrima where " & Where & ""
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        MeuReader = MeuComando.ExecuteReader
        '_________________________________
        Dim EXISTENCIA_DE_LOTE As Integer
        Dim Quantidade_por_descontar As Integer
        Quantidade_por_descontar = Quantidade_que_eu_quero50
        Dim Quantidade_a_Descontar As Integer
        Quantidade_a_Descontar = Quantidade_que_eu_quero50
        Dim Id_do_lOTE_seleccionado As String
        Dim Cont As Integer
        Cont = 0
        Contador = 0
        ' Example: a request for 10 against lots of 4 and 8 takes 4 from the first lot, leaving 6,
        ' then 6 from the second. Later lots are read but skipped. If total stock is below the
        ' request, the remainder is simply left over.
        Do While MeuReader.Read
            Id_do_lOTE_seleccionado = MeuReader.GetString(0)
            EXISTENCIA_DE_LOTE = MeuReader.GetInt32(1) 'Existencia no lote 
            If Quantidade_a_Descontar > 0 Then  ' se Quantidade_a_Descontar for maior do que 0 então executa as acções abaixo 
                If EXISTENCIA_DE_LOTE >= Quantidade_a_Descontar Then
                    'O lote contém a quantidade a descontar
                    DESCONTAR_QUANTIDADE_NUM_LOTE(Id_do_lOTE_seleccionado, Quantidade_a_Descontar) 'Qeu se deve descontar 
                    Quantidade_a_Descontar = 0
                Else ' Se a Quantidade_a_Descontar for maior que a quantidade existente no lote 
                    DESCONTAR_QUANTIDADE_NUM_LOTE(Id_do_lOTE_seleccionado, EXISTENCIA_DE_LOTE)
                    Quantidade_a_Descontar = Quantidade_a_Descontar - EXISTENCIA_DE_LOTE 'vai decrementando
                End If
            End If
            '------------------------------------------------------------------------------- 
        Loop
        Finally
        '--------- Fechar um após a utilização de qualquer evento ----
        Minhaconexao.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Subtracts inside the database (Existencia = Existencia - ?), so the result depends on the
    ''' stored value, not on the value the caller read. This opens its own connection while the
    ''' caller's reader is still open.
    ''' </summary>
    Private Sub DESCONTAR_QUANTIDADE_NUM_LOTE(ByVal Codigo_do_Lote50 As String, ByVal Quantidade50 As Integer)
        '_____ CONTAS OPERACIONAIS _____--- ACTUALIZAR CAMPO EXISTENCIA____

        '----- SQL Instruccao UPDADTE, no valor de existencia recendo existencia  subtraida desta Quantidade-----

        Dim Minhaconexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand

        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        Try

        Dim UrlData As String
        Dim UrlDataZ As String

        UrlDataZ = "Existencia = Existencia - ?"
        ' OLE DB binds ? by position, not by name, so the quantity must be added before the lot
        ' code.
        MeuComando.Parameters.AddWithValue("@Quantidade", Quantidade50)

        UrlData = UrlDataZ
        Dim Onde As String
        Onde = "CodigoLoteMatPri = ?"
        MeuComando.Parameters.AddWithValue("@CodigoLoteMatPri", If(Codigo_do_Lote50, ""))
        Dim MeuReader As OleDbDataReader
        Dim Linhas_afectadas As Integer
        MeuComando.CommandText = "UPDATE tb18LoteMateriaPrima SET " & UrlData & " WHERE " & Onde & ""
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        MeuReader = MeuComando.ExecuteReader
        'NÚMERO de registos que sofreram mudanças
        Linhas_afectadas = MeuReader.RecordsAffected
        '-----------------------------------------------------------
        If Linhas_afectadas = 1 Then
            MessageBox.Show("ESTOQUE REDUZIDO COM SUCESSO!")
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If
        Finally
        '--------- Fechar um após a utilização de qualquer evento ----
        Minhaconexao.Close()
        End Try

    End Sub
End Class
