Imports System.Data.OleDb

''' <summary>
''' Deducts raw material from the lots of a single raw material and records each lot's consumption
''' against a package.
''' </summary>
Public Class EstoqueOperacoes
    Private Property String_de_conexao_local As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Records a consumption row for every lot read, including lots reached after the request is
    ''' already filled.
    ''' </summary>
    Public Sub DESCONTAR_MATERIA_PRIMA_NOS_LOTES_SEM_RETORNO(ByVal Id_da_Materia_Prima50 As String, ByVal Codigo_Pacote50 As String, ByVal Quantidade_por_descontar50 As Integer)
        '-------- INICIO DA FUNCAO----------
        'OLEDB- definindo a ligação
        Dim Minhaconexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        Try
        Dim Campos_a_pesquisar As String = "CodigoLoteMatPri, Existencia"
        ' The only parameter of this query. It is bound by position to the single placeholder.
        Dim Where As String = "Existencia > 0 and CodigoMateriaPrima = ?"
        MeuComando.Parameters.AddWithValue("@CodigoMateriaPrima", If(Id_da_Materia_Prima50, ""))
        Dim MeuReader As OleDbDataReader
        Dim Contador As Integer 'bjectivo de contar (Contador +=1)
        MeuComando.CommandText = "SELECT " & Campos_a_pesquisar & " FROM tb18LoteMateriaPrima where " & Where & ""
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        MeuReader = MeuComando.ExecuteReader
        '_________________________
        Dim Quantidade_por_descontar As Integer
        Quantidade_por_descontar = Quantidade_por_descontar50
        Dim Quantidade_a_Descontar As Integer

        Quantidade_a_Descontar = Quantidade_por_descontar50
        Dim Id_do_Lote_seleccionado As String
        Dim EXISTENCIA_DE_LOTE As Integer
        Dim Cont As Integer
        Cont = 0
        Contador = 0
        ' Declared as String, so the per-lot amounts pass through text. The arithmetic below
        ' relies on implicit conversion back to numbers.
        Dim Desconto_por_lote_temp As String
        'Resumo para um lote
        Dim todo_resumo As String
        Do While MeuReader.Read
            Id_do_Lote_seleccionado = MeuReader.GetString(0)
            EXISTENCIA_DE_LOTE = MeuReader.GetInt32(1) 'Existencia no lote 
            ' Reset for each lot so that once the request is filled, every later lot gets a
            ' deduction of 0.
            Desconto_por_lote_temp = 0
            If Quantidade_a_Descontar > 0 Then  ' se Quantidade_a_Descontar for maior do que 0 então executa as acções abaixo 
                If EXISTENCIA_DE_LOTE >= Quantidade_a_Descontar Then
                    'O lote contém a quantidade a descontar
                    Desconto_por_lote_temp = Quantidade_a_Descontar
                Else ' Se a Quantidade_a_Descontar for maior que a existencia no lote
                    Desconto_por_lote_temp = EXISTENCIA_DE_LOTE
                End If
            End If
            ' Runs for every lot read, even after the remaining amount reaches 0. In that case the
            ' UPDATE subtracts 0 and still shows its message box.
            DESCONTAR_QUANTIDADE_NUM_LOTE(Id_do_Lote_seleccionado, CInt(Desconto_por_lote_temp))
            ' Example: a request for 10 over lots of 4, 8 and 5 deducts 4, then 6, then 0. The
            ' remaining amount goes 6, 0, 0.
            Quantidade_a_Descontar = Quantidade_a_Descontar - Desconto_por_lote_temp 'vai decrementando
            Dim Resumo_linha_total_desconto, Resumo_linha_de_existencia, Resumo_linha_de_desconto_actual, Resumo_linha_faltante As String
            Resumo_linha_total_desconto = "Total à descontar: " & Quantidade_por_descontar & vbCrLf
            Resumo_linha_de_existencia = "Existência no lote: " & EXISTENCIA_DE_LOTE & vbCrLf
            Resumo_linha_de_desconto_actual = "Desconto actual: " & Desconto_por_lote_temp & vbCrLf
            Resumo_linha_faltante = "Falta: " & CStr(Quantidade_a_Descontar) & vbCrLf
            todo_resumo = Resumo_linha_total_desconto & Resumo_linha_de_existencia & Resumo_linha_de_desconto_actual & Resumo_linha_faltante
            'Adicinando um gasto neste lote em relacao ao resultado....
            Dim Adicionar_Gasto_de_materia_prima As New GastosDeMatPriDoPacote(Me.String_de_conexao_local)
            ' Adds one consumption row per lot for this package. This includes rows with quantity
            ' 0 for lots reached after the request was filled.
            Adicionar_Gasto_de_materia_prima.ADICIONAR(Id_do_Lote_seleccionado, Id_da_Materia_Prima50, Codigo_Pacote50, CInt(Desconto_por_lote_temp))
        Loop
        '--------- Fechar um após a utilização de qualquer evento ----
        Finally
        Minhaconexao.Close()
        End Try
        '_________________________________________________
    End Sub
    '_______________ COM RETORNO DE VALORES _______________________
    Public Function DESCONTAR_MATERIA_PRIMA_NOS_LOTES_com_RETORNO(ByVal Id_da_Materia_Prima50 As String, ByVal Codigo_Pacote50 As String, ByVal Quantidade_por_descontar50 As Integer) As Double
        '-------- INICIO DA FUNCAO----------
        'OLEDB- definindo a ligação
        Dim Minhaconexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        Try
        Dim Campos_a_pesquisar As String = "CodigoLoteMatPri, Existencia"
        Dim Where As String = "Existencia > 0 and CodigoMateriaPrima = ?"
        MeuComando.Parameters.AddWithValue("@CodigoMateriaPrima", If(Id_da_Materia_Prima50, ""))
        Dim MeuReader As OleDbDataReader
        Dim Contador As Integer 'bjectivo de contar (Contador +=1)
        MeuComando.CommandText = "SELECT " & Campos_a_pesquisar & " FROM tb18LoteMateriaPrima where " & Where & ""
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        MeuReader = MeuComando.ExecuteReader
        '_________________________
        Dim Quantidade_por_descontar As Integer
        Quantidade_por_descontar = Quantidade_por_descontar50
        Dim Quantidade_a_Descontar As Integer
        Quantidade_a_Descontar = Quantidade_por_descontar50
        Dim Id_do_Lote_seleccionado As String
        Dim EXISTENCIA_DE_LOTE As Integer
        Dim Cont As Integer
        Cont = 0
        Contador = 0
        Dim Desconto_por_lote_temp As String

        '_____________________ valor final a ser retornado 
        Dim Valor_final_do_Lote As Double = 0
        Dim Valor_final_do_soTemp As Double
        'Resumo para um lote
        Dim todo_resumo As String

        Do While MeuReader.Read
            Id_do_Lote_seleccionado = MeuReader.GetString(0)
            EXISTENCIA_DE_LOTE = MeuReader.GetInt32(1) 'Existencia no lote 
            Desconto_por_lote_temp = 0
            If Quantidade_a_Descontar > 0 Then  ' se Quantidade_a_Descontar for maior do que 0 então executa as acções abaixo 
                If EXISTENCIA_DE_LOTE >= Quantidade_a_Descontar Then
                    'O lote contém a quantidade a descontar
                    Desconto_por_lote_temp = Quantidade_a_Descontar
                Else ' Se a Quantidade_a_Descontar for maior que a existencia no lote
                    Desconto_por_lote_temp = EXISTENCIA_DE_LOTE
                End If
            End If
            DESCONTAR_QUANTIDADE_NUM_LOTE(Id_do_Lote_seleccionado, CInt(Desconto_por_lote_temp))
            ' CInt makes the integer-minus-string subtraction explicit. The value stays the same
            ' as in the version above.
            Quantidade_a_Descontar = CInt(Quantidade_a_Descontar - Desconto_por_lote_temp) 'vai decrementando
            Dim Resumo_linha_total_desconto, Resumo_linha_de_existencia, Resumo_linha_de_desconto_actual, Resumo_linha_faltante As String
            Resumo_linha_total_desconto = "Total à descontar: " & Quantidade_por_descontar & vbCrLf
            Resumo_linha_de_existencia = "Existência no lote: " & EXISTENCIA_DE_LOTE & vbCrLf
            Resumo_linha_de_desconto_actual = "Desconto actual: " & Desconto_por_lote_temp & vbCrLf
            Resumo_linha_faltante = "Falta: " & CStr(Quantidade_a_Descontar) & vbCrLf
            todo_resumo = Resumo_linha_total_desconto & Resumo_linha_de_existencia & Resumo_linha_de_desconto_actual & Resumo_linha_faltante
            'INICIANDO OBJECTO DE LOTE _ PARA PERMITIR AS BUSCAS 
            Dim Lote_do_estoque_de_materia_prima As New LoteMateriaPrima(Me.String_de_conexao_local)
            'Adicinando um gasto neste lote em relacao ao resultado....
            Dim Adicionar_Gasto_de_materia_prima As New GastosDeMatPriDoPacote(Me.String_de_conexao_local)
            '----- VALOR DO LOTE TEMPO ----
            'VALOR DO LOTE ACTUAL
            Valor_final_do_soTemp = Lote_do_estoque_de_materia_prima.BUSCAR_PRECO_DE_COMPRA_DO_PRODUTO_DEESTE_LOTE(Id_do_Lote_seleccionado) * CInt(Desconto_por_lote_temp)
            ' Example: 4 units at 2.5 plus 6 units at 3.0 gives 28.0. Lots with a deduction of 0
            ' add nothing.
            Valor_final_do_Lote += Valor_final_do_soTemp
            Adicionar_Gasto_de_materia_prima.ADICIONAR(Id_do_Lote_seleccionado, Id_da_Materia_Prima50, Codigo_Pacote50, CInt(Desconto_por_lote_temp))
        Loop
        '--------- Fechar um após a utilização de qualquer evento ----
        ' Returns 0 when no lot of this raw material has stock.
        Return Valor_final_do_Lote
        Finally
        Minhaconexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same relative UPDATE as in the class above. It uses its own connection while the caller's
    ''' reader stays open.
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
        ' Bound by position: the quantity must precede the lot code to match the placeholder
        ' order.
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
        '--------- Fechar um após a utilização de qualquer evento ----
        Finally
        Minhaconexao.Close()
        End Try

    End Sub

    '__________________________________________________________
End Class
