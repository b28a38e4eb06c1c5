' Registers and reads kilapi records in tb13KilapiRecebido. ADICIONAR_UM_KILAPI accepts only the
' activity types "Compra" and "PS" with a positive value. It numbers the new record from
' BUSCAR_NOVA_NUMERACAO, inserts it, and only then asks PrestacoesDePagamentosNossosKilapi to add
' all its instalments under the new code. BUSCAR_UM_KILAPI loads one record by code and resolves
' the counterpart's name through Cliente, choosing the Fornecedor or Cliente lookup from the
' category column. BUSCAR_TIPO_ACTIVIDADE_DESTE_KILAPI returns just the activity type. Each method
' opens and closes its own connection from the constructor's string.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Torvalor.Buscas

Public Class KilapiRecebidoxxxxxxxxxxxxxxxx

    Public Property Numero As Integer
    Public Property Codigo_Kilapi As String
    Public Property Codigo_Actividade As String
    Public Property Tipo_Actividade As String
    Public Property Codigo_Fornecedor As String
    Public Property Nome_Fornecedor As String
    ''' <summary>
    ''' Holds the debt value as text. BUSCAR_UM_KILAPI assigns a Double read from ValorKilapi, which
    ''' is converted to String on assignment.
    ''' </summary>
    Public Property Total_Divida As String
    Public Property Taxa_Juros As Double
    Public Property Prazo_em_Dias As Integer
    Public Property NumeroPrestacoes As Integer
    Public Property Data_Registo As DateTime
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Returns False after showing an error dialog when the activity type is unknown, and returns
    ''' False at once when the value is zero or less. It returns True once the insert and the
    ''' instalment creation have finished. An exception from the insert propagates after the Finally
    ''' block closes the connection.
    ''' </summary>
    Public Function ADICIONAR_UM_KILAPI(ByVal Ano_Economico50 As Integer, ByVal Historico50 As String, ByVal Tipo_Actividade50 As String, ByVal CodigoFornecedor50 As String, ByVal Valor_do_Kilapi50 As Double, ByVal Taxa_Juros50 As Double, ByVal Data_Registo50 As Date, ByVal Prazo_Pagamento50 As Integer, ByVal Numero_Prestacoes50 As Integer, ByVal Codigo_da_Actividade50 As String, ByVal Username50 As String) As Boolean

        ' Only these two activity types are accepted. Any other value, including Nothing, goes to
        ' the message-box branch.
        If Tipo_Actividade50 = "Compra" Or Tipo_Actividade50 = "PS" Then

            Dim ValidadoERegistoDeActividadeComVolumeEQtdeDeStockCompativel As Boolean = False
            If Valor_do_Kilapi50 <= 0 Then Return ValidadoERegistoDeActividadeComVolumeEQtdeDeStockCompativel

            'Actividade validada
            Dim Numeracao22222222 As Integer = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb13KilapiRecebido", "Numeracao")
            ' The code is "Kp00" followed by the new number with no padding, so 17 gives "Kp0017"
            ' and 123 gives "Kp00123".
            Dim KilapiRecebido0099 As String = "Kp00" & Numeracao22222222

            Dim Comando_Local As OleDbCommand = New OleDbCommand
            Dim Conexao_Local As OleDbConnection = New OleDbConnection
            Conexao_Local.ConnectionString = String_de_conexao_local80
            Conexao_Local.Open()
            Try


            Dim Nomes_De_Colunas_local1 As String = "Numeracao, AnoEconomico, CodigoKilapiRecebido, "
            Dim Coinas2 As String = "Historico, TipoActividade, CodigoFornecedor, ValorKilapi, TaxaJuros, PrazoEmDias, DataRegistoDiario, NumeroPrestacoes, CodigoDaActividade, Username"
            Dim valores_local1 As String = "" & Numeracao22222222 & ", " & Ano_Economico50 & ", '" & KilapiRecebido0099 & "', "
            Dim valores_local2 As String = "?, ?, ?,'" & Valor_do_Kilapi50 & "', '" & Taxa_Juros50 & "', '" & Prazo_Pagamento50 & "', "
            ' The date goes into the SQL as text wrapped in cdate(), so the database converts it
            ' back to a date from its string form.
            Dim valores_local3 As String = "cdate('" & Data_Registo50 & "'), " & Numero_Prestacoes50 & ",  ?, ?"
            Dim valores_local33 As String = ""
            Dim colunas_locais_insercao_local As String = Nomes_De_Colunas_local1 & Coinas2

            ' Numbers, the code, the value, the rate, the term and the date are embedded as
            ' literals. The five ? placeholders map in order to Historico, TipoActividade,
            ' CodigoFornecedor, CodigoDaActividade and Username, which is the order in which the
            ' parameters are added below.
            Dim valores_a_inserir_local As String = valores_local1 & valores_local2 & valores_local3 & valores_local33
            Dim Texto_de_insercao_local As String = "INSERT INTO tb13KilapiRecebido (" & colunas_locais_insercao_local & ") VALUES (" & valores_a_inserir_local & ")"
            Comando_Local.CommandText = Texto_de_insercao_local
            Comando_Local.CommandType = CommandType.Text
            Comando_Local.Connection = Conexao_Local
            Comando_Local.Parameters.AddWithValue("@Historico", If(Historico50, ""))
            Comando_Local.Parameters.AddWithValue("@TipoActividade", If(Tipo_Actividade50, ""))
            Comando_Local.Parameters.AddWithValue("@CodigoFornecedor", If(CodigoFornecedor50, ""))
            Comando_Local.Parameters.AddWithValue("@CodigoDaActividade", If(Codigo_da_Actividade50, ""))
            Comando_Local.Parameters.AddWithValue("@Username", If(Username50, ""))
            Dim Leitor_Local As OleDbDataReader = Comando_Local.ExecuteReader
            Finally
                Conexao_Local.Close()
            End Try


            Dim nova_prestaca As PrestacoesDePagamentosNossosKilapi = New PrestacoesDePagamentosNossosKilapi(String_de_conexao_local80)
            ' Instalments are created only after the insert has run and its connection has been
            ' closed, using the code generated above.
            nova_prestaca.ADICIONAR_TODAS_PRESTACOES(KilapiRecebido0099, Username50)

            ValidadoERegistoDeActividadeComVolumeEQtdeDeStockCompativel = True

            Return ValidadoERegistoDeActividadeComVolumeEQtdeDeStockCompativel
        Else
            MessageBox.Show("O JALNEVAN NÃO RECONHECE ESTA ACTIVIDADE" & vbCrLf & "Ou «Compra» ou «PS»", "Validação de actividade", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

    End Function
    ''' <summary>
    ''' Loads one record by code. When no row matches, Read returns False and the first GetString
    ''' call throws, but the Finally block still closes the connection.
    ''' </summary>
    Public Function BUSCAR_UM_KILAPI(ByVal Codigo_kILAPI50 As String) As KilapiRecebidoxxxxxxxxxxxxxxxx
        Dim Comando_Local As OleDbCommand = New OleDbCommand
        Dim Conexao_Local As OleDbConnection = New OleDbConnection
        Conexao_Local.ConnectionString = String_de_conexao_local80
        Conexao_Local.Open()
        Try
        Dim ytt As String = "CodigoKilapiRecebido, Historico, TipoActividade, CodigoFornecedor, ValorKilapi,"
        Dim NSS As String = "TaxaJuros, PrazoEmDias, DataRegistoDiario, NumeroPrestacoes, Codigocategoria, CodigoDaActividade"
        Dim coldetails As String = ytt & NSS
        Dim todos As String = "CodigoKilapiRecebido = ?"
        Dim texto_de_pesquisa_local As String = "SELECT " & coldetails & " FROM tb13KilapiRecebido WHERE " & todos & ""
        Comando_Local.CommandText = texto_de_pesquisa_local
        Comando_Local.CommandType = CommandType.Text
        Comando_Local.Connection = Conexao_Local
        Comando_Local.Parameters.AddWithValue("@CodigoKilapiRecebido", If(Codigo_kILAPI50, ""))
        Dim Leitor_Local As OleDbDataReader = Comando_Local.ExecuteReader
        Leitor_Local.Read()

        Dim kilapi22222 As KilapiRecebidoxxxxxxxxxxxxxxxx = New KilapiRecebidoxxxxxxxxxxxxxxxx(String_de_conexao_local80)
        kilapi22222.Numero = 0
        kilapi22222.Codigo_Kilapi = Leitor_Local.GetString(0)


        ' Ordinal 10 is CodigoDaActividade, which Codigo_Actividade receives.
        kilapi22222.Codigo_Actividade = Leitor_Local.GetString(10)
        kilapi22222.Tipo_Actividade = Leitor_Local.GetString(2)
        kilapi22222.Codigo_Fornecedor = Leitor_Local.GetString(3)
        kilapi22222.Total_Divida = Leitor_Local.GetDouble(4)
        kilapi22222.Taxa_Juros = Leitor_Local.GetDouble(5)
        kilapi22222.Prazo_em_Dias = Leitor_Local.GetInt32(6)
        kilapi22222.Data_Registo = Leitor_Local.GetDateTime(7)
        kilapi22222.NumeroPrestacoes = Leitor_Local.GetInt32(8)

        ' Ordinal 9 is Codigocategoria. It only decides which kind of Cliente lookup resolves the
        ' name.
        Dim codigo_categoria_cliente_empresa As String = Leitor_Local.GetString(9)


        ' Any category other than "NC" resolves the name as a Fornecedor, and "NC" resolves it as
        ' a Cliente. Both branches look up the same Codigo_Fornecedor, and in the "NC" case
        ' Nome_Fornecedor ends up holding a Cliente name.
        If codigo_categoria_cliente_empresa <> "NC" Then
            Dim novo_cliente_empresa As Cliente = New Cliente(String_de_conexao_local80, "Fornecedor")
            kilapi22222.Nome_Fornecedor = novo_cliente_empresa.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(kilapi22222.Codigo_Fornecedor)
        Else
            Dim novo_cliente_empresa As Cliente = New Cliente(String_de_conexao_local80, "Cliente")
            kilapi22222.Nome_Fornecedor = novo_cliente_empresa.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(kilapi22222.Codigo_Fornecedor)
        End If


        Return kilapi22222
        Finally
            Conexao_Local.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns "" when no record matches the code, because the value is read only if Read succeeds.
    ''' </summary>
    Public Function BUSCAR_TIPO_ACTIVIDADE_DESTE_KILAPI(ByVal Codigo_kILAPI50 As String) As String
        Dim Comando_Local As OleDbCommand = New OleDbCommand
        Dim Conexao_Local As OleDbConnection = New OleDbConnection
        Conexao_Local.ConnectionString = String_de_conexao_local80
        Conexao_Local.Open()
        Try
        Dim todos As String = "CodigoKilapiRecebido = ?"
        Dim texto_de_pesquisa_local As String = "SELECT TipoActividade FROM tb13KilapiRecebido WHERE " & todos & ""
        Comando_Local.CommandText = texto_de_pesquisa_local
        Comando_Local.CommandType = CommandType.Text
        Comando_Local.Connection = Conexao_Local
        Comando_Local.Parameters.AddWithValue("@CodigoKilapiRecebido", If(Codigo_kILAPI50, ""))
        Dim Leitor_Local As OleDbDataReader = Comando_Local.ExecuteReader
        Dim rgte As String = ""
        If Leitor_Local.Read() Then rgte = Leitor_Local.GetString(0)
        Return rgte
        Finally
            Conexao_Local.Close()
        End Try
    End Function

End Class
