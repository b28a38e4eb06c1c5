' Stores and reads bank accounts in tb12ContasBancarias through OLE DB, and joins tb12Bancos to
' get the bank name and abbreviation when reading. An instance is built with a connection string.
' Each method opens its own connection from that string, runs one parameterised command and closes
' the connection again, so the methods can be called in any order. ADICIONAR and ACTUALIZAR report
' their outcome in a message box, and EXCLUIR1 returns it as a Boolean.
' BUSCAR_UMA_CONTA_BANCARIA_POR_CODIGO_CONTA maps one joined row into a new ContaBancaria, and
' LISTAR_TODAS_CONTAS_DESTA_EMPRESA calls it once for each account code it lists.
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Torvalor


''' <summary>
''' Each instance holds the data of one account and also runs the queries, so the objects it returns
''' carry the same connection string and can run queries too.
''' </summary>
Public Class ContaBancaria

    'ESTE OBJECTO VAI SER USADO PARA POPULAR muitos, jalnevans. 
    Property Numeracao As Integer

    'Estas proterdades vao ser usada por assinantes
    Property Nome_do_banco As String
    Property Codigo_do_banco As String
    Property Nome_do_banco_Abreviado As String

    Property Numero_de_Conta As String
    Property Codigo_Conta_Bancaria As String
    Property IBAN As String
    ''' <summary>
    ''' Holds the ApareceNaFactura flag as a Boolean, while Aparecer_na_FacturaPTBR holds the same
    ''' flag as the text "Sim" or "Não"; only BUSCAR_UMA_CONTA_BANCARIA_POR_CODIGO_CONTA fills both.
    ''' </summary>
    Property Aparecer_na_FacturaEN As Boolean

    Property Aparecer_na_FacturaPTBR As String

    ''' <summary>
    ''' Set once by the constructor and used by every method to open a new connection.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)

        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    ''' <summary>
    ''' The caller does not supply the account code: Numeracao comes from
    ''' Buscas.BUSCAR_NOVA_NUMERACAO, and CodigoContaBancaria gets that same number as text, so a
    ''' numbering of 7 gives the code "7".
    ''' </summary>
    Sub ADICIONAR(Codigo_Banco50 As String, Numero_de_Conta50 As String, Ibam50 As String, AparecerNaFActura50 As Boolean)
        'procura nova numeração e passa para outro
        Dim NovaNumeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb12ContasBancarias", "Numeracao")

        Dim NovaNumeracaoS As String
        NovaNumeracaoS = NovaNumeracao

        Dim Comando_de_bd_tb_pedidos_INSERT80 As String
        Dim Con_3_tb_pedidos As New OleDbConnection
        Dim cmd2 As New OleDbCommand

        'faz a conexão
        Con_3_tb_pedidos.ConnectionString = String_de_conexao_local80
        Con_3_tb_pedidos.Open()


        'comando no bdoleDBcOMMAD
        Dim Comando_Fields As String = "Numeracao, CodigoDoBanco, CodigoContaBancaria, NumeroDeConta, Iban, ApareceNaFactura"
        ' OLE DB binds ? placeholders by position, not by name, so the six AddWithValue calls
        ' below must follow the column order in Comando_Fields.
        Dim Comando_VALORES As String = "?, ?, ?, ?, ?, ?"
        Dim Comando_Inserir As String = Comando_VALORES
        Comando_de_bd_tb_pedidos_INSERT80 = "INSERT INTO tb12ContasBancarias (" & Comando_Fields & ") VALUES (" & Comando_Inserir & ")"

        'o comando
        cmd2.CommandText = Comando_de_bd_tb_pedidos_INSERT80
        cmd2.CommandType = CommandType.Text
        cmd2.Connection = Con_3_tb_pedidos
        cmd2.Parameters.AddWithValue("?", NovaNumeracao)
        ' If(..., "") turns a Nothing argument into an empty string, so these text columns receive
        ' "" and not a null.
        cmd2.Parameters.AddWithValue("?", If(Codigo_Banco50, ""))
        cmd2.Parameters.AddWithValue("?", NovaNumeracaoS)
        cmd2.Parameters.AddWithValue("?", If(Numero_de_Conta50, ""))
        cmd2.Parameters.AddWithValue("?", If(Ibam50, ""))
        cmd2.Parameters.AddWithValue("?", AparecerNaFActura50)
        ' If the insert raises an exception, the method leaves here and the confirmation message
        ' is not shown.
        Dim ReadBD As OleDbDataReader = cmd2.ExecuteReader()

        MessageBox.Show(
            "CONTA BANCÁRIA REGISTADA COM SUCESSO!",
            "Confirmação",
            MessageBoxButtons.OK,
            MessageBoxIcon.Information
        )

        'fecha conexão
        Con_3_tb_pedidos.Close()
    End Sub
    ''' <summary>
    ''' Changes the bank code, account number, IBAN and invoice flag of the row with the matching
    ''' CodigoContaBancaria; Numeracao and the code itself stay as they are.
    ''' </summary>
    Sub ACTUALIZAR(Codigo_Conta_Bancaria50 As String, Codigo_Banco50 As String, Num_Conta50 As String, IBan50 As String, Aparecer_na_Factura50 As Boolean)
        'actualiza os dados
        Dim Comando_de_bd_tb_pedidos_UPDATE80 As String
        Dim Con_3_tb_pedidos As New OleDbConnection
        Dim cmd2 As New OleDbCommand

        'faz a conexão
        Con_3_tb_pedidos.ConnectionString = String_de_conexao_local80
        Con_3_tb_pedidos.Open()

        'comando no bd
        Comando_de_bd_tb_pedidos_UPDATE80 = "UPDATE tb12ContasBancarias SET CodigoDoBanco = ?, NumeroDeConta = ?, Iban = ?, ApareceNaFactura = ? WHERE CodigoContaBancaria = ?"

        'o comando

        cmd2.CommandText = Comando_de_bd_tb_pedidos_UPDATE80
        cmd2.CommandType = CommandType.Text
        cmd2.Connection = Con_3_tb_pedidos
        cmd2.Parameters.AddWithValue("?", If(Codigo_Banco50, ""))
        cmd2.Parameters.AddWithValue("?", If(Num_Conta50, ""))
        cmd2.Parameters.AddWithValue("?", If(IBan50, ""))
        cmd2.Parameters.AddWithValue("?", Aparecer_na_Factura50)
        ' The code is added last because its ? sits in the WHERE clause, after the four SET
        ' placeholders.
        cmd2.Parameters.AddWithValue("?", If(Codigo_Conta_Bancaria50, ""))
        Dim ReadBD As OleDbDataReader = cmd2.ExecuteReader
        ' RecordsAffected gives the number of rows the UPDATE changed.
        Dim LinhasAfectadas As Integer = ReadBD.RecordsAffected

        ' Only exactly one changed row counts as success: an unknown code (0 rows) and a code
        ' shared by several rows (2 or more) both show the failure message.
        If LinhasAfectadas = 1 Then
            MessageBox.Show(
            "OS DADOS FORAM ACTUALIZADOS COM SUCESSO!",
            "Confirmação",
            MessageBoxButtons.OK,
            MessageBoxIcon.Information
        )
        Else
            MessageBox.Show(
            "NÃO FOI POSSÍVEL ACTUALIZAR OS DADOS!" & vbNewLine & "VERIFIQUE OS DADOS E TENTE NOVAMENTE",
            "Confirmação",
            MessageBoxButtons.OK,
            MessageBoxIcon.Exclamation
        )
        End If
        'fecha conex
        Con_3_tb_pedidos.Close()
    End Sub
    ''' <summary>
    ''' Deletes the row outright, unlike the Excluido flag that the listing queries filter on, and
    ''' returns True only when exactly one row was removed.
    ''' </summary>
    Function EXCLUIR1(Codigo_Conta_Bancaria50 As String) As Boolean
        Dim Comando_de_bd_tb_pedidos_delete As String
        Dim Con_3_tb_pedidos As New OleDbConnection
        Dim cmd2 As New OleDbCommand

        'faz a conexão
        Con_3_tb_pedidos.ConnectionString = String_de_conexao_local80
        Con_3_tb_pedidos.Open()

        'comando no bd
        Comando_de_bd_tb_pedidos_delete = "DELETE FROM tb12ContasBancarias WHERE CodigoContaBancaria = ?"

        'o comando
        cmd2.CommandText = Comando_de_bd_tb_pedidos_delete
        cmd2.CommandType = CommandType.Text
        cmd2.Connection = Con_3_tb_pedidos
        cmd2.Parameters.AddWithValue("?", If(Codigo_Conta_Bancaria50, ""))
        Dim ReadBD As OleDbDataReader = cmd2.ExecuteReader
        Dim LinhasAfectadas As Integer = ReadBD.RecordsAffected
        ' The reader and the connection are closed before the result is returned, so the caller
        ' only receives the Boolean.
        ReadBD.Close()
        Con_3_tb_pedidos.Close()

        If LinhasAfectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Does not check Excluido, so an account flagged as excluded can still be read by its code.
    ''' </summary>
    Function BUSCAR_UMA_CONTA_BANCARIA_POR_CODIGO_CONTA(CodigoContaBancaria50 As String) As ContaBancaria
        Dim Comando_de_bd_tb_pedidos_select As String
        Dim Con_3_tb_pedidos As New OleDbConnection
        Dim cmd2 As New OleDbCommand

        'faz a conexão
        Con_3_tb_pedidos.ConnectionString = String_de_conexao_local80
        Con_3_tb_pedidos.Open()

        'condição
        Dim CONDIC66 As String
        ' Because the join is made in the WHERE clause, an account whose CodigoDoBanco has no row
        ' in tb12Bancos is not found.
        CONDIC66 = "CB.CodigoDoBanco = B.CodigoDoBanco and CB.CodigoContaBancaria = ?"

        'Os fields
        Dim Comando_FieldS1 As String = "CB.CodigoDoBanco, CB.CodigoContaBancaria, CB.NumeroDeConta, CB.Iban, CB.ApareceNaFactura, " ' Tem este field 'ApareceNaFactura'
        Dim Comando_FieldS2 As String = "B.Designacao, B.Abreviatura"
        Dim Comando_FieldS As String = Comando_FieldS1 & Comando_FieldS2

        '######################################################

        Comando_de_bd_tb_pedidos_select = "SELECT " & Comando_FieldS & " FROM tb12ContasBancarias as CB,tb12Bancos as B WHERE " & CONDIC66 & ""
        'ler no bd
        cmd2.CommandText = Comando_de_bd_tb_pedidos_select
        cmd2.CommandType = CommandType.Text
        cmd2.Connection = Con_3_tb_pedidos
        cmd2.Parameters.AddWithValue("?", If(CodigoContaBancaria50, ""))
        Dim ReadBD As OleDbDataReader = cmd2.ExecuteReader

        Try
        ' Only the first matching row is used. If none matches, Read returns False and the next
        ' GetString raises an exception, while the Finally block still closes the connection.
        ReadBD.Read()

        Dim Objecto_Cliente As New ContaBancaria(String_de_conexao_local80)

        ' GetString and GetBoolean throw on a null column value, so every selected column must
        ' hold data for the mapping to succeed.
        Objecto_Cliente.Codigo_do_banco = ReadBD.GetString(0)
        Objecto_Cliente.Codigo_Conta_Bancaria = ReadBD.GetString(1)

        Objecto_Cliente.Numero_de_Conta = ReadBD.GetString(2)
        Objecto_Cliente.IBAN = ReadBD.GetString(3)
        Objecto_Cliente.Aparecer_na_FacturaEN = ReadBD.GetBoolean(4)

        Objecto_Cliente.Nome_do_banco = ReadBD.GetString(5)
        Objecto_Cliente.Nome_do_banco_Abreviado = ReadBD.GetString(6)

        ' Derives the text form of the flag: True becomes "Sim" and False becomes "Não".
        If Objecto_Cliente.Aparecer_na_FacturaEN = True Then
            Objecto_Cliente.Aparecer_na_FacturaPTBR = "Sim"
        Else
            Objecto_Cliente.Aparecer_na_FacturaPTBR = "Não"
        End If


            Return Objecto_Cliente
        Finally
            'fecha conexão
            Con_3_tb_pedidos.Close()
        End Try

    End Function


    ''' <summary>
    ''' Lists the accounts not marked Excluido, ordered by Numeracao. It reads only their codes and
    ''' then builds each full object through BUSCAR_UMA_CONTA_BANCARIA_POR_CODIGO_CONTA.
    ''' </summary>
    Function LISTAR_TODAS_CONTAS_DESTA_EMPRESA() As List(Of ContaBancaria)
        Dim Con_5 As New OleDbConnection
        Dim Cmd_5 As New OleDbCommand

        'fazer liga
        Con_5.ConnectionString = String_de_conexao_local80
        Con_5.Open()

        'instruçao em OleDb
        Dim Codigo_Conta_Cliente80 As String
        Cmd_5.CommandText = "SELECT CodigoContaBancaria FROM tb12ContasBancarias where Excluido = False ORDER BY Numeracao"
        Cmd_5.CommandType = CommandType.Text
        Cmd_5.Connection = Con_5
        Dim Bd_Cliente5 As OleDbDataReader = Cmd_5.ExecuteReader

        Dim DadosDas_Contas88 As New List(Of ContaBancaria)

        Dim Numeração81 As Integer = 1

        While Bd_Cliente5.Read
            Dim Obj_model5 As New ContaBancaria(String_de_conexao_local80)

            Codigo_Conta_Cliente80 = Bd_Cliente5.GetString(0)

            ' Each lookup opens a second connection while this reader is still open, so three
            ' accounts cost one listing query plus three lookups; the returned object replaces the
            ' one created just above.
            Obj_model5 = BUSCAR_UMA_CONTA_BANCARIA_POR_CODIGO_CONTA(Codigo_Conta_Cliente80)
            DadosDas_Contas88.Add(Obj_model5)

        End While


        Con_5.Close()


        ' The list keeps the Numeracao order of the codes; when there are no rows it is empty, not
        ' Nothing.
        Return DadosDas_Contas88
    End Function


End Class
