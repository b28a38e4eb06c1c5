Imports System.Data.OleDb

Public Class TransferenciaAPLICACAO

    Public Property NomeDaTabela As String
    Public Property NumeroOrdem As String


    ''' <summary>
    ''' Verifica se já existe esse codigoModulo no destino antes de tentar transferir esse Data
    ''' </summary>
    ''' <param name="sTa50"></param>
    ''' <param name="CodigoModulo50"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function ESTE_MODULO_JA_EXISTE(ByVal sTa50 As String, ByVal CodigoModulo50 As String) As Boolean


        Dim Cn As New Data.OleDb.OleDbConnection
        Dim Cmd As New Data.OleDb.OleDbCommand
        Cn.ConnectionString = sTa50
        Cn.Open()

        Dim Condicao = "CodigoModulo = ?"
        Dim sql As String = "SELECT COUNT(CodigoModulo) FROM Tb00Modulos WHERE " & Condicao & ""

        Cmd.CommandText = sql
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cn
        Cmd.Parameters.AddWithValue("?", CodigoModulo50)
        Dim dr As Data.OleDb.OleDbDataReader
        dr = Cmd.ExecuteReader
        dr.Read()

        Dim numRegistosModulo As Integer
        numRegistosModulo = dr.GetInt32(0)

        ' True only when exactly one destination row has this code; a count of zero gives False.
        If numRegistosModulo = 1 Then
            ESTE_MODULO_JA_EXISTE = True
        Else
            ESTE_MODULO_JA_EXISTE = False
        End If

        Cn.Close()

    End Function

    ''' <summary>
    ''' Copies each Tb00Modulos row from sTa50 to sTb50 unless its CodigoModulo is already there;
    ''' existing rows are counted, not updated.
    ''' </summary>
    Public Shared Function B1_TRANSFERIR_BANCOS(ByVal sTa50 As String, ByVal sTb50 As String) As Boolean

        Dim Cn As New Data.OleDb.OleDbConnection
        Dim Cmd As New Data.OleDb.OleDbCommand
        Cn.ConnectionString = sTa50
        Cn.Open()

        Dim ColunasA, ColunasB, ColunasTodas, CondicaoExtra As String
        ' The trailing comma is needed because ColunasB is appended with no separator, giving
        ' "Numeracao, CodigoModulo, Designacao, Observacao,Apelido, Excluido".
        ColunasA = "Numeracao, CodigoModulo, Designacao, Observacao,"
        ColunasB = "Apelido, Excluido"
        CondicaoExtra = ""
        ColunasTodas = ColunasA & ColunasB

        Dim sql As String = "SELECT " & ColunasTodas & " FROM Tb00Modulos" & CondicaoExtra & ""

        Cmd.CommandText = sql
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cn
        Dim dr As OleDb.OleDbDataReader
        dr = Cmd.ExecuteReader

        'INSERCAO NO DESTINO
        Dim CountSemInserir As Integer = 0
        Dim CountInseridos As Integer = 0
        ' CountTotal counts rows read; each row also adds one to exactly one of CountInseridos or
        ' CountSemInserir.
        Dim CountTotal As Integer = 0

        Dim St_insert As String
        Dim Numeracao As Integer
        Dim numRegistros As Integer
        Dim CodigoModulo, Designacao, Observacao, Apelido As String
        Dim Excluido, EhJaExistente As Boolean

        While dr.Read

            ' The reads below follow the SELECT list, 0 Numeracao through 5 Excluido, so
            ' reordering ColunasA or ColunasB shifts them, and a NULL in any column makes its
            ' assignment throw.
            CountTotal = CountTotal + 1

            'EXTRAIR VALORES DE CADA LINHA 
            'Pegando a Fonte do SOURCE
            Numeracao = dr(0)
            CodigoModulo = dr(1)
            Designacao = dr(2)
            Observacao = dr(3)
            Apelido = dr(4)
            Excluido = dr(5)


            'VERIFICA SE JÁ EXISTE ESTE DOCUMENTO NO DESTINO
            EhJaExistente = ESTE_MODULO_JA_EXISTE(sTb50, CodigoModulo)

            ' The lookup opens a connection to sTb50 for every source row, and each insert opens
            ' another one.
            If EhJaExistente = False Then

                'INSERIR O VOU AO DESTINO O REGISTO QUE NÃO EXISTE ANTES.
                Dim Cn2 As New Data.OleDb.OleDbConnection
                Dim Cmd2 As New Data.OleDb.OleDbCommand
                Cn2.ConnectionString = sTb50
                Cn2.Open()

                Dim ColunasA2, ColunasB2, ColunasTodas2 As String
                ColunasA2 = "Numeracao, CodigoModulo, Designacao, Observacao,"
                ColunasB2 = "Apelido, Excluido"
                ColunasTodas2 = ColunasA2 & ColunasB2

                'UM PARAMETRO PARA CADA COLUNA
                St_insert = "?, ?, ?, ?, ?, ?"

                Dim sql2 As String = "INSERT INTO Tb00Modulos (" & ColunasTodas2 & ") VALUES (" & St_insert & ")"

                Cmd2.CommandText = sql2
                Cmd2.CommandType = CommandType.Text
                Cmd2.Connection = Cn2
                ' OleDb binds each "?" by position, so these six calls must stay in the same order
                ' as ColunasTodas2.
                Cmd2.Parameters.AddWithValue("?", Numeracao)
                Cmd2.Parameters.AddWithValue("?", CodigoModulo)
                Cmd2.Parameters.AddWithValue("?", Designacao)
                Cmd2.Parameters.AddWithValue("?", Observacao)
                Cmd2.Parameters.AddWithValue("?", Apelido)
                Cmd2.Parameters.AddWithValue("?", Excluido)
                Dim dr2 As OleDb.OleDbDataReader
                dr2 = Cmd2.ExecuteReader

                Cn2.Close()

                '___________________________________   
                'ADICIONAR A CONTAGEM E CONTAR INSERIDOS
                CountInseridos = CountInseridos + 1
                '___________________________________   

            Else 'Se existir o registo, então apenas conta como Ja existente
                CountSemInserir = CountSemInserir + 1
            End If 'VERIFICA SE JÁ EXISTE ESTE DOCUMENTO NO DESTINO
        End While

        Cn.Close()

        'VERIFICAR O NÚMERO DE DOCUMENTOS ADICIONADOS
        numRegistros = CountInseridos + CountSemInserir

        'SE O NÚMERO DE DOCUMENTOS TRATADOS FOR IGUAL AO NÚMERO DE REGISTOS LIDOS, ENTAO ESTÁ TUDO BEM.
        If numRegistros = CountTotal Then
            B1_TRANSFERIR_BANCOS = True
        Else
            B1_TRANSFERIR_BANCOS = False
        End If

    End Function

    Public Shared Function B1_TRANSFERIR_BANCOSXXXXX(ByVal sTa50 As String, ByVal sTb50 As String) As Boolean
        Return True
    End Function

    Public Shared Function TRANSFERIR_TUDO_INICIAL(ByVal St_Origem50 As String, ByVal St_Destino50 As String) As Boolean

        Dim b1 As Boolean = B1_TRANSFERIR_BANCOS(St_Origem50, St_Destino50)
        Dim b2 As Boolean = B1_TRANSFERIR_BANCOSXXXXX(St_Origem50, St_Destino50)

        ' Both transfers run before the results are combined, and the result is True only when
        ' each returns True.
        TRANSFERIR_TUDO_INICIAL = b1 And b2

    End Function

End Class
