' Collects the bank accounts that are flagged to appear on invoices and are not marked Excluido,
' each joined with its bank's name and abbreviation. LISTAR_BANCOS returns one ContaBancariaINF
' per such account. buscar folds all of them into a single ContaBancariaINF whose DadosDasContas
' holds one line of text per account. Both methods open a connection from the string given to the
' constructor and close it in a Finally block, so they can be called in any order.
Imports System.Data.OleDb

Public Class ContaBancariaINF
    ''' <summary>
    ''' Filled only by buscar, with one line per account separated by vbNewLine.
    ''' </summary>
    Property DadosDasContas As String

    'ESTE OBJECTO VAI SER USADO PARA POPULAR muitos, 
    'Estas proterdades vao ser usada por assinantes

    Property Numero_de_Conta01 As String
    Property Nome_do_Banco01 As String
    Property Apelido_do_Banco01 As String
    Property IBAN01 As String


    ''' <summary>
    ''' Set by the constructor; each method opens its own connection with it and passes it on to the
    ''' objects it creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)

        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub


    ''' <summary>
    ''' The query has no ORDER BY, so accounts come back in whatever order the provider returns
    ''' them.
    ''' </summary>
    Function LISTAR_BANCOS() As List(Of ContaBancariaINF)
        Dim Con_5_ As New OleDbConnection
        Dim cmd5_ As New OleDbCommand

        'fazer liga
        Con_5_.ConnectionString = String_de_conexao_local80
        Con_5_.Open()

        'instruçao em OleDb

        'neste caso eu, só devo trazer aquele que já pus activos
        Try
        Dim Comando_FieldS As String = "CB.CodigoDoBanco, CB.NumeroDeConta, CB.Iban, CB.ApareceNaFactura, B.Designacao, B.Abreviatura"
        ' The join condition drops any account whose bank code has no row in tb12Bancos.
        Dim Condic55 As String = "CB.CodigoDoBanco = B.CodigoDoBanco and CB.ApareceNaFactura = True and CB.Excluido = False"
        Dim Comando55 As String = "SELECT " & Comando_FieldS & " FROM tb12ContasBancarias as CB,tb12Bancos B where " & Condic55 & ""
        cmd5_.CommandText = Comando55
        cmd5_.CommandType = CommandType.Text
        cmd5_.Connection = Con_5_
        Dim Bd_Cliente5 As OleDbDataReader = cmd5_.ExecuteReader

        Dim Contador_de_contas66 As Integer = 0


        Dim DadosDas_Contas88 As New List(Of ContaBancariaINF)

        While Bd_Cliente5.Read
            Dim Obj_model5 As New ContaBancariaINF(String_de_conexao_local80)

            Dim ID234567 As String
            Dim APARECER55 As Boolean

            Contador_de_contas66 = Contador_de_contas66 + 1

            ' The bank code at index 0 is read into ID234567 but is not stored on the object.
            ID234567 = Bd_Cliente5.GetString(0)
            Obj_model5.Numero_de_Conta01 = Bd_Cliente5.GetString(1)
            Obj_model5.IBAN01 = Bd_Cliente5.GetString(2)
            APARECER55 = Bd_Cliente5.GetBoolean(3)
            Obj_model5.Nome_do_Banco01 = Bd_Cliente5.GetString(4)
            Obj_model5.Apelido_do_Banco01 = Bd_Cliente5.GetString(5)
            ' The WHERE clause already requires ApareceNaFactura = True, so every row read here
            ' reaches this Add.
            If APARECER55 = True Then
                DadosDas_Contas88.Add(Obj_model5)
            End If
        End While

        'fecha conexão
        Return DadosDas_Contas88
        Finally
        ' Runs after the return value is set and also when a GetString throws, so the connection
        ' is closed either way.
        Con_5_.Close()
        End Try
        'fim

    End Function
    ''' <summary>
    ''' Builds one object that describes all invoice accounts together, for places that need a
    ''' single block of text.
    ''' </summary>
    Function buscar() As ContaBancariaINF
        Dim Con_5_ As New OleDbConnection
        Dim cmd5_ As New OleDbCommand

        'fazer liga
        Con_5_.ConnectionString = String_de_conexao_local80
        Con_5_.Open()

        'instruçao em OleDb

        'neste caso eu, só devo trazer aquele que já pus activos
        Try
        ' The trailing comma joins directly onto B.Designacao in Comando_FieldS2, which gives the
        ' same six columns as LISTAR_BANCOS.
        Dim Comando_FieldS1 As String = "CB.CodigoDoBanco, CB.NumeroDeConta, CB.Iban, CB.ApareceNaFactura,"
        Dim Comando_FieldS2 As String = "B.Designacao, B.Abreviatura"
        Dim Comando_FieldS As String = Comando_FieldS1 & Comando_FieldS2
        Dim Condic55 As String = "CB.CodigoDoBanco = B.CodigoDoBanco and CB.ApareceNaFactura = True and CB.Excluido = False"
        Dim Comando55 As String = "SELECT " & Comando_FieldS & " FROM tb12ContasBancarias as CB,tb12Bancos B where " & Condic55 & ""
        cmd5_.CommandText = Comando55
        cmd5_.CommandType = CommandType.Text
        cmd5_.Connection = Con_5_
        Dim Bd_Cliente5 As OleDbDataReader = cmd5_.ExecuteReader

        Dim Banco_string As String = ""
        Dim Contador_de_contas66 As Integer = 0

        Dim Obj_model5 As New ContaBancariaINF(String_de_conexao_local80)

        While Bd_Cliente5.Read

            Dim ID234567 As String
            Dim APARECER55 As Boolean

            Dim Banco_Codigo As String
            Dim Banco_conta As String
            Dim Banco_ibam As String
            Dim Banco_nome As String
            Dim Banco_abv As String

            Contador_de_contas66 = Contador_de_contas66 + 1
            Banco_Codigo = Bd_Cliente5.GetString(0)
            Banco_conta = Bd_Cliente5.GetString(1)
            Banco_ibam = Bd_Cliente5.GetString(2)
            APARECER55 = Bd_Cliente5.GetBoolean(3)
            Banco_nome = Bd_Cliente5.GetString(4)
            Banco_abv = Bd_Cliente5.GetString(5)
            If APARECER55 = True Then

                Dim quando_ouver_mais66 As String
                quando_ouver_mais66 = ""
                ' A newline goes before every entry except the first, so the text has no leading
                ' or trailing break. For example, two accounts give "AB - CONTA: 1   IBAN: X" &
                ' vbNewLine & "CD - CONTA: 2   IBAN: Y".
                If Banco_string <> "" Then
                    quando_ouver_mais66 = vbNewLine
                End If


                Dim BANCO_DADOS77 As String
                BANCO_DADOS77 = Banco_abv & " - CONTA: " & Banco_conta & "   IBAN: " & Banco_ibam

                Banco_string = Banco_string & quando_ouver_mais66 & BANCO_DADOS77

                ' These four fields are overwritten on each row, so after the loop they hold the
                ' last account read. With no rows they stay Nothing and DadosDasContas is "".
                Obj_model5.Nome_do_Banco01 = Banco_nome
                Obj_model5.Apelido_do_Banco01 = Banco_abv
                Obj_model5.Numero_de_Conta01 = Banco_conta
                Obj_model5.IBAN01 = Banco_ibam

            End If
        End While
        Obj_model5.DadosDasContas = Banco_string
        'fecha conexão
        Return Obj_model5
        Finally
        Con_5_.Close()
        End Try
        'fim

    End Function


End Class
