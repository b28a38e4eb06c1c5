''' <summary>
''' Keeps pro-forma sale records in the OleDb table tb03VendasMercadoriaProForma and also serves as
''' the data object for one such sale. ADICIONAR_VENDA_INICIALIZADA creates the row and returns its
''' generated CodigoVenda, and that code is the key that every later update, delete and lookup
''' filters on. The usual order is to create the sale, then change the client or set value, discount
''' and name, and only while ValorVenda is still 0 can it be deleted as unconfirmed. Each method
''' opens and closes its own connection from the string given to the constructor, which is the only
''' state the methods share.
''' </summary>
Public Class VendaProForma
    Property Numero_venda As Integer
    Property Codigo_Venda As String
    Property Codigo_Cliente As String
    Property Nome_Cliente As String
    Property DataVenda As Date
    Property Username As String
    Property Valor_da_Venda As Double
    ''' <summary>
    ''' Starts at 0 so a sale has no discount until BUSCAR_UMA_VENDA or a caller sets one.
    ''' </summary>
    Property Valor_do_Desconto As Double = 0
    Property Valor_Liquido As Double
    ''' <summary>
    ''' Connection string used to open a fresh OleDbConnection in every method, and passed on to
    ''' each VendaProForma this class creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Sub New(String_de_conexao_local50 As String)

        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Function ADICIONAR_VENDA_INICIALIZADA(CodigoCaixa50 As String, CodigoCliente50 As String, Nome_Cliente50 As String, DataVenda50 As Date, Username50 As String, UsuarioMesmo50 As String, Hora50 As Integer, Minuto50 As Integer, Ano50 As Integer) As String
        ' The returned number goes into Numeracao and also forms the tail of the sale code, so
        ' both columns stay matched.
        Dim nova_numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03VendasMercadoriaProForma", "Numeracao")
        ' The code is "FT PF", the year and the number joined by a slash, so Ano50 = 24 and
        ' numbering 7 give "FT PF24/7"; this string is the key the other methods search on.
        Dim Novo_codigo_de_venda As String = "FT PF" & Ano50 & "/" & nova_numeracao
        Dim Conn As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        ' Campos already ends in a comma, so Campos2 is appended without one; the ten column names
        ' must line up with the ten placeholders built below.
        Dim Campos As String = "Numeracao, CodigoVenda, CodigoCaixa, CodigoCliente, NomeCliente, DataRegistoDiario,"
        Dim Campos2 As String = "Username, Hora, Minuto, UsuarioMesmo"
        Dim Nova_venda As String = "?, ?, ?, "
        Dim Dados_do_Cliente As String = "?, ?, ?, "
        Dim Dados_do_Cliente2 As String = "?, ?, ?, ?"
        Dim Todos_campos As String = Campos & Campos2
        Dim Todos_dados_do_Cliente As String = Nova_venda & Dados_do_Cliente & Dados_do_Cliente2
        Dim Sql_insert_Cliente As String = "INSERT INTO tb03VendasMercadoriaProForma (" & Todos_campos & ") VALUES (" & Todos_dados_do_Cliente & ")"
        CMD.CommandText = Sql_insert_Cliente
        CMD.Parameters.AddWithValue("?", nova_numeracao)
        CMD.Parameters.AddWithValue("?", Novo_codigo_de_venda)
        ' Null strings are stored as empty text rather than passed as Nothing.
        CMD.Parameters.AddWithValue("?", If(CodigoCaixa50, ""))
        CMD.Parameters.AddWithValue("?", If(CodigoCliente50, ""))
        CMD.Parameters.AddWithValue("?", If(Nome_Cliente50, ""))
        ' The date is given an explicit OleDbType.Date instead of letting AddWithValue infer the
        ' type.
        CMD.Parameters.Add("?", OleDb.OleDbType.Date).Value = DataVenda50
        CMD.Parameters.AddWithValue("?", If(Username50, ""))
        CMD.Parameters.AddWithValue("?", Hora50)
        CMD.Parameters.AddWithValue("?", Minuto50)
        CMD.Parameters.AddWithValue("?", If(UsuarioMesmo50, ""))
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conn
        Dim dr As OleDb.OleDbDataReader = CMD.ExecuteReader()
        Conn.Close()
        ' The caller keeps this code to refer to the new sale afterwards.
        Return Novo_codigo_de_venda
    End Function
    ''' <summary>
    ''' Changes only NomeCliente on the sale whose CodigoVenda matches, leaving CodigoCliente as it
    ''' was.
    ''' </summary>
    Function ACTUALIZAR_SO_O_NOME_DO_CLIENTE(Codigo_Venda50 As String, Apelido_do_Cliente50 As String) As Boolean
        Dim Conn As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Dim Parte_2_do_codigo As String = "NomeCliente = ?"
        Dim Sql_update_Cliente As String = "UPDATE tb03VendasMercadoriaProForma SET " & Parte_2_do_codigo & " WHERE CodigoVenda = ?"
        CMD.CommandText = Sql_update_Cliente
        CMD.Parameters.AddWithValue("?", If(Apelido_do_Cliente50, ""))
        CMD.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conn
        Dim dr As OleDb.OleDbDataReader = CMD.ExecuteReader()
        ' RecordsAffected reports how many rows the UPDATE changed; a code that matches no row
        ' gives 0.
        Dim linhas_afectadas As Integer = dr.RecordsAffected
        Conn.Close()
        ' Success means exactly one row changed, so 0 or several matching rows both return False.
        If linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same pattern as the name-only update, but also replaces CodigoCliente; the three parameters
    ''' follow the SET list and then the WHERE key.
    ''' </summary>
    Function ACTUALIZAR_NOME_E_CODIGO_DO_CLIENTE(Codigo_Venda50 As String, Novo_codigo_do_Cliente50 As String, Apelido_do_Cliente50 As String) As Boolean
        Dim Conn As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Dim Parte_2_do_codigo As String = "CodigoCliente = ?, NomeCliente = ?"
        Dim Sql_update_Cliente As String = "UPDATE tb03VendasMercadoriaProForma SET " & Parte_2_do_codigo & " WHERE CodigoVenda = ?"
        CMD.CommandText = Sql_update_Cliente
        CMD.Parameters.AddWithValue("?", If(Novo_codigo_do_Cliente50, ""))
        CMD.Parameters.AddWithValue("?", If(Apelido_do_Cliente50, ""))
        CMD.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conn
        Dim dr As OleDb.OleDbDataReader = CMD.ExecuteReader()
        Dim linhas_afectadas As Integer = dr.RecordsAffected
        Conn.Close()
        If linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Records the final name, sale value and discount, which gives ValorVenda a value and thereby
    ''' decides whether the delete below can still match this sale.
    ''' </summary>
    Function ACTUALIZAR_DESCONTO_VALOR_VENDA_e_nome(Codigo_Venda_pRO_fORMA50 As String, Valor_Venda50 As Double, Desconto50 As Double, Nome50 As String) As Boolean
        Dim Objecto_da_venda_pro_forma As New VendaProForma(String_de_conexao_local80)
        Dim Conn As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Dim Parte_2_do_codigo As String = "NomeCliente = ?, ValorVenda = ?, Desconto = ?"
        Dim Sql_update_Cliente As String = "UPDATE tb03VendasMercadoriaProForma SET " & Parte_2_do_codigo & " WHERE CodigoVenda = ?"
        CMD.CommandText = Sql_update_Cliente
        CMD.Parameters.AddWithValue("?", If(Nome50, ""))
        CMD.Parameters.AddWithValue("?", Valor_Venda50)
        CMD.Parameters.AddWithValue("?", Desconto50)
        CMD.Parameters.AddWithValue("?", If(Codigo_Venda_pRO_fORMA50, ""))
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conn
        Dim dr As OleDb.OleDbDataReader = CMD.ExecuteReader()
        Dim linhas_afectadas As Integer = dr.RecordsAffected
        Conn.Close()
        ' The extra steps run only after exactly one row was updated.
        If linhas_afectadas = 1 Then

            'Parametros para adicionar movimento na conta
            Dim Venda_Atribuida As New VendaProForma(String_de_conexao_local80)
            ' Re-reads the saved row through a second instance, so the values below reflect the
            ' database rather than the arguments; if the lookup throws, the update above stays in
            ' place and the exception reaches the caller.
            Venda_Atribuida = Objecto_da_venda_pro_forma.BUSCAR_UMA_VENDA(Codigo_Venda_pRO_fORMA50)
            Dim t2_Descricao As String = "Venda de mercadoria"
            Dim t10_Tipo_de_Movimento As String = "Venda"
            Dim t11_Codigo_Referencia As String = Codigo_Venda_pRO_fORMA50
            Dim t15_user As String = Venda_Atribuida.Username
            Dim t16_codigo_Cliente As String = Venda_Atribuida.Codigo_Cliente
            Dim t17_AnoEconomico As Integer = Venda_Atribuida.DataVenda.Year
            Dim t18_DateRegDiario As Date = Now.Date.Date

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Removes a sale only while ValorVenda is 0, so a sale already valued through
    ''' ACTUALIZAR_DESCONTO_VALOR_VENDA_e_nome with a non-zero value is never removed here.
    ''' </summary>
    Public Sub EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(Codigo_Venda50 As String)
        Dim Conn As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim sql_delete_cliente As String = "DELETE FROM tb03VendasMercadoriaProForma WHERE CodigoVenda = ? and ValorVenda = 0"
        CMD.CommandText = sql_delete_cliente
        CMD.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conn
        Dim dr As OleDb.OleDbDataReader = CMD.ExecuteReader()
        Dim Total_Linhas_afectadas As Integer = dr.RecordsAffected
        ' The user sees the success message only when exactly one row was removed, and the failure
        ' message otherwise.
        If Total_Linhas_afectadas = 1 Then
            MessageBox.Show("A VENDA FOI CANCELADA!")
        Else
            MessageBox.Show("Falha ao tentar cancelar a venda!")
        End If

        Conn.Close()
    End Sub

    ''' <summary>
    ''' Returns a new VendaProForma filled from one row, and the connection is closed by the Finally
    ''' block even when reading fails.
    ''' </summary>
    Public Function BUSCAR_UMA_VENDA(CodigoVenda50 As String) As VendaProForma
        Dim Conn As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Try

        'CORPORAÇÃO DO SELECT PARA OS DADOS DO CLIENTE QUE EU QUERO MOSTRAR PARA O USER
        Dim Campos1 As String = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda,"
        Dim Campos2 As String = " Desconto, Username"
        Dim Campos1_mais_Campos2 As String = Campos1 & Campos2

        Dim sql_consulta_ficheiros As String = "SELECT " & Campos1_mais_Campos2 & " FROM tb03VendasMercadoriaProForma WHERE CodigoVenda = ?"
        CMD.CommandText = sql_consulta_ficheiros
        CMD.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conn

        Dim dr As OleDb.OleDbDataReader = CMD.ExecuteReader()
        ' The result of Read is not checked, so an unknown code makes the first GetString throw
        ' rather than returning Nothing, and a NULL in any selected column also throws.
        dr.Read()
        ' Only the six selected columns are copied; Numero_venda, DataVenda and Valor_Liquido keep
        ' their default values.
        Dim venda_consultado As New VendaProForma(String_de_conexao_local80)
        venda_consultado.Codigo_Venda = dr.GetString(0)
        venda_consultado.Codigo_Cliente = dr.GetString(1)
        venda_consultado.Nome_Cliente = dr.GetString(2)
        venda_consultado.Valor_da_Venda = dr.GetDouble(3)
        venda_consultado.Valor_do_Desconto = dr.GetDouble(4)
        venda_consultado.Username = dr.GetString(5)

        Return venda_consultado
        Finally
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the next invoice number for a year as one more than the largest Numeracao stored for
    ''' that AnoEconomico.
    ''' </summary>
    Function BUSCA_NUMERO_DA_FACTURA_DESTE_ANO(Ano_Economico50 As Integer) As Integer

        Dim Conn As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        ' The integer year is concatenated into the SQL text instead of being bound as a
        ' parameter.
        Dim Sql_de_Busca As String = "SELECT MAX(Numeracao) FROM tb03VendasMercadoriaProForma WHERE AnoEconomico = " & Ano_Economico50 & ""
        CMD.CommandText = Sql_de_Busca
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conn
        Dim dr As OleDb.OleDbDataReader = CMD.ExecuteReader()
        dr.Read()

        Dim numero_maximo As Integer
        ' MAX over no rows gives NULL, which makes GetInt32 throw, so the Catch falls back to 0
        ' and the first number of a year is 1; a stored maximum of 41 returns 42.
        Try
            numero_maximo = dr.GetInt32(0)
        Catch
            numero_maximo = 0
        End Try

        Conn.Close()
        Return (numero_maximo + 1)
    End Function
    ''' <summary>
    ''' Reads NomeCliente for one sale code and throws if the code is unknown or the name is NULL,
    ''' since Read is not checked.
    ''' </summary>
    Function BUSCA_NOME_APELIDO_DO_CLIENTE_DE_UMA_VENDA(Codigo_Venda50 As String) As String
        Dim Conn As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Try
        Dim Sql_consulta As String = "SELECT NomeCliente FROM tb03VendasMercadoriaProForma WHERE CodigoVenda = ?"
        CMD.CommandText = Sql_consulta
        CMD.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conn
        Dim dr As OleDb.OleDbDataReader = CMD.ExecuteReader()
        dr.Read()

        Dim Nome_consultado As String
        Nome_consultado = dr.GetString(0)
        Return Nome_consultado
        Finally
            Conn.Close()
        End Try

    End Function
    ''' <summary>
    ''' Returns ValorLiquidoEntregue as text, so the caller must parse it back to a number.
    ''' </summary>
    Function BUSCA_VALOR_ENTREGUE_NA_NA_VENDA(Codigo_Venda50 As String) As String
        Dim Conn As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Try
        Dim Sql_consulta As String = "SELECT ValorLiquidoEntregue FROM tb03VendasMercadoriaProForma WHERE CodigoVenda = ?"
        CMD.CommandText = Sql_consulta
        CMD.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conn
        Dim dr As OleDb.OleDbDataReader = CMD.ExecuteReader()
        dr.Read()

        Dim valor_recebido_na_venda As Double
        valor_recebido_na_venda = dr.GetDouble(0)
        ' CStr formats with the current culture, so 1500.5 may come back as "1500,5" under a
        ' culture that uses a comma as the decimal separator.
        Return CStr(valor_recebido_na_venda)
        Finally
            Conn.Close()
        End Try

    End Function

End Class
