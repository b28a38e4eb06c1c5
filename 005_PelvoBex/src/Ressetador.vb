' Inspects and empties the tables listed in tbConfResets, where each row names a table, its key
' column and whether it keeps a standard record. BUSCAR_UM_RESSET loads one such entry, counts its
' rows through the three counting functions and labels it Normal or Falha. LISTAR_TODOS_RESSET and
' ZERRAR_TODAS_TABELAS build their entries through it. ZERRAR_TABELA deletes rows according to the
' entry's flags, and ZERRAR_TODAS_TABELAS compares each deletion count with the count taken
' beforehand. Every method opens its own connection from
' VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, so nested calls run on separate connections.
Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Data.OleDb

''' <summary>
''' One tbConfResets entry plus the counts and verdict computed for it; filled instances come from
''' BUSCAR_UM_RESSET.
''' </summary>
Public Class Ressetador
    Public Property NumeroOrdem As Int32
    Public Property CodigoResset As String
    Public Property NomeTabela As String
    Public Property ChavePrimaria As String
    Public Property Descricao As String
    ''' <summary>
    ''' Set by BUSCAR_UM_RESSET to Normal or Falha, with MensagemDeErro giving the reason.
    ''' </summary>
    Public Property Estado As String
    ' PROPRIEDADES PERMANENTES
    Public Property TotalRegistosGeral1 As Int32
    Public Property TotalRegistosPadrao1 As Int32
    ''' <summary>
    ''' Rows with EhPadrao = True, but set to 1 for standard tables that are not standardizable and
    ''' to 0 for non-standard tables, so it is a real count only when both flags are set.
    ''' </summary>
    Public Property TotalRegistosPadronizados1 As Int32
    ''' <summary>
    ''' True when the table should hold exactly one standard record, the row whose key equals '0';
    ''' read from the Padrao column.
    ''' </summary>
    Public Property EhPadrao As Boolean
    Public Property MensagemDeErro As String
    ''' <summary>
    ''' True when the table has an EhPadrao column marking standardized rows; read from
    ''' Padronizavel, and only then is that column queried or used in the delete filter.
    ''' </summary>
    Public Property Padrinizavel As Boolean


    ''' <summary>
    ''' Loads the tbConfResets row whose CodigoRecet matches, fills the counts and decides Estado;
    ''' the code is bound to the ? placeholder by position, as OleDb ignores parameter names.
    ''' </summary>
    Public Shared Function BUSCAR_UM_RESSET(ByVal IdResset50 As String) As Ressetador
        Dim ConexaoOLEDB1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        ConexaoOLEDB1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ConexaoOLEDB1.Open()


        Try
        Dim Colunas1 As String = "Numeracao, CodigoRecet, TableName, PrimaryKeyName, Designacao, Padrao, Padronizavel"
        Dim Condicao1 As String = " WHERE CodigoRecet = ?"

        Comando1.CommandText = "SELECT " & Colunas1 & " FROM tbConfResets" & Condicao1 & ""
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = ConexaoOLEDB1
        Comando1.Parameters.AddWithValue("@CodigoRecet", IdResset50)
        Dim Leitor1 As OleDbDataReader = Comando1.ExecuteReader

        Dim ResetEscolhido1 As New Ressetador
        ' If no row matches, Read returns False and the next indexer access throws; the Finally
        ' block still closes the connection.
        Leitor1.Read()
        ResetEscolhido1.NumeroOrdem = Leitor1(0)
        ResetEscolhido1.CodigoResset = Leitor1(1)
        ResetEscolhido1.NomeTabela = Leitor1(2)
        ResetEscolhido1.ChavePrimaria = Leitor1(3)
        ResetEscolhido1.Descricao = Leitor1(4)
        ' Columns 5 and 6 are Padrao and Padronizavel, converted to Boolean implicitly.
        ResetEscolhido1.EhPadrao = Leitor1(5)
        ResetEscolhido1.Padrinizavel = Leitor1(6)
        ResetEscolhido1.TotalRegistosGeral1 = QUANTOS_REGISTOS_TEM(ResetEscolhido1.NomeTabela, ResetEscolhido1.ChavePrimaria)
        ResetEscolhido1.TotalRegistosPadrao1 = 0
        ' Standard tables must hold exactly one '0' row; when also standardizable, every row must
        ' carry EhPadrao = True as well.
        If ResetEscolhido1.EhPadrao = True Then
            ResetEscolhido1.TotalRegistosPadrao1 = QUANTOS_REGISTOS_PADRAO_TEM1(ResetEscolhido1.NomeTabela, ResetEscolhido1.ChavePrimaria)
            If ResetEscolhido1.Padrinizavel = True Then
                ResetEscolhido1.TotalRegistosPadronizados1 = QUANTOS_REGISTOS_PADRONIZADOS_TEM1(ResetEscolhido1.NomeTabela, ResetEscolhido1.ChavePrimaria)
            Else
                ResetEscolhido1.TotalRegistosPadronizados1 = 1
            End If
            If ResetEscolhido1.TotalRegistosPadrao1 = 1 Then
                If ResetEscolhido1.TotalRegistosGeral1 = 1 Then
                    ResetEscolhido1.Estado = "Normal"
                    ResetEscolhido1.MensagemDeErro = "Tudo em dia"
                Else
                    If ResetEscolhido1.Padrinizavel = True Then
                        ' Example: 4 rows, one keyed '0' and all 4 flagged EhPadrao, gives Normal;
                        ' with only 3 flagged it is Falha.
                        If ResetEscolhido1.TotalRegistosGeral1 = ResetEscolhido1.TotalRegistosPadronizados1 Then
                            ResetEscolhido1.Estado = "Normal"
                            ResetEscolhido1.MensagemDeErro = "Tudo em dia"
                        Else
                            ResetEscolhido1.Estado = "Falha"
                            ResetEscolhido1.MensagemDeErro = "É padronizável, e tem registos n/padronizados"
                        End If
                    Else
                        ResetEscolhido1.Estado = "Falha"
                        ResetEscolhido1.MensagemDeErro = "É padrão, e tem mais de 1 registo"
                    End If

                End If
            Else
                ' Zero '0' rows means the standard record is missing; two or more means it is
                ' duplicated.
                If ResetEscolhido1.TotalRegistosPadrao1 = 0 Then
                    ResetEscolhido1.Estado = "Falha"
                    ResetEscolhido1.MensagemDeErro = "Tabele padrã, mas não tem registo padrão"
                Else
                    ResetEscolhido1.Estado = "Falha"
                    ResetEscolhido1.MensagemDeErro = "É padrão, só que tem mais de um registo"
                End If
            End If
        Else
            ' Non-standard tables are Normal only when empty: 0 rows gives Normal, 3 rows gives
            ' Falha.
            ResetEscolhido1.TotalRegistosPadronizados1 = 0
            If ResetEscolhido1.TotalRegistosGeral1 = 0 Then
                ResetEscolhido1.Estado = "Normal"
                ResetEscolhido1.MensagemDeErro = "Está em dia"
            Else
                ResetEscolhido1.Estado = "Falha"
                ResetEscolhido1.MensagemDeErro = "Não é padrão, mas tem registos"
            End If
        End If
        Return ResetEscolhido1
        Finally
            ' Runs after the Return value is built, and also when a read or count throws.
            ConexaoOLEDB1.Close()
        End Try
    End Function

#Region "Ressetação"
    ''' <summary>
    ''' Deletes rows from the entry's table and returns how many went, taken from RecordsAffected on
    ''' the reader that ExecuteReader returns.
    ''' </summary>
    Public Shared Function ZERRAR_TABELA(ByVal Tabela_Modo_Resset50 As Ressetador) As Int32
        Dim ConexaoOLEDB1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Dim ResetEscolhido1 As New Ressetador
        ResetEscolhido1 = Tabela_Modo_Resset50


        Dim NomeTabela12 As String = ResetEscolhido1.NomeTabela
        Dim ChavePrimaria12 As String = ResetEscolhido1.ChavePrimaria
        Dim Resset1 As String = "0"
        ' The default filter keeps only the standard record: every row whose key, compared as
        ' text, differs from '0' is deleted.
        Dim SQL_Resset As String = " WHERE " & ChavePrimaria12 & " <> '" & Resset1 & "'"

        ' Standardizable tables also keep rows flagged EhPadrao, deleting only those with a key
        ' other than '0' and EhPadrao False.
        If ResetEscolhido1.Padrinizavel = True Then
            SQL_Resset = " WHERE " & ChavePrimaria12 & " <> '" & Resset1 & "' and EhPadrao = False"
        End If
        ' Checked last, so it overrides both filters and a non-standard table loses every row.
        ' Example: Padrao False with Padronizavel True still yields a bare DELETE FROM.
        If ResetEscolhido1.EhPadrao = False Then
            SQL_Resset = ""
        End If
        ConexaoOLEDB1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ConexaoOLEDB1.Open()

        Try
        Comando1.CommandText = "DELETE FROM " & NomeTabela12 & "" & SQL_Resset & ""
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = ConexaoOLEDB1

        Dim Leitor1 As OleDbDataReader
        Leitor1 = Comando1.ExecuteReader

        Return Leitor1.RecordsAffected
        Finally
            ConexaoOLEDB1.Close()
        End Try
    End Function ' Como está o outro é para tabelas normais
    ''' <summary>
    ''' Deletes every row of tb05Diario with no WHERE clause and returns the affected count; the
    ''' entry passed in does not change the statement.
    ''' </summary>
    Public Shared Function ZERRAR_TABELA_DIARIO(ByVal Tabela_Modo_Resset50 As Ressetador) As Int32
        Dim ResetEscolhido1 As New Ressetador
        ResetEscolhido1 = Tabela_Modo_Resset50

        Dim NomeTabela12 As String = ResetEscolhido1.NomeTabela
        Dim ChavePrimaria12 As String = ResetEscolhido1.ChavePrimaria
        Dim Resset1 As String = "0"
        Dim segundosql1 As String = " WHERE " & ChavePrimaria12 & " <> '" & Resset1 & "'"
        Dim segundosql2 As String = ""
        Dim Sql1 As String = ""

        Dim ConexaoOLEDB1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand
        ConexaoOLEDB1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ConexaoOLEDB1.Open()

        Comando1.CommandText = "DELETE FROM tb05Diario" & Sql1 & ""
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = ConexaoOLEDB1

        Dim Leitor1 As OleDbDataReader
        Leitor1 = Comando1.ExecuteReader

        Dim AffCount2 As Integer = Leitor1.RecordsAffected
        ConexaoOLEDB1.Close()
        Return AffCount2
    End Function ' Este já é para o situação especial
    ''' <summary>
    ''' Empties every table listed in tbConfResets in Numeracao order. It returns True only if each
    ''' table passed the count check below; failures are shown in message boxes but do not stop the
    ''' loop.
    ''' </summary>
    Public Shared Function ZERRAR_TODAS_TABELAS() As Boolean
        Dim ConexaoOLEDB1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        ConexaoOLEDB1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ConexaoOLEDB1.Open()

        Dim orderBy1 As String = " ORDER By Numeracao"
        Comando1.CommandText = "SELECT CodigoRecet FROM tbConfResets" & orderBy1 & ""
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = ConexaoOLEDB1
        Dim Leitor1 As OleDbDataReader = Comando1.ExecuteReader
        Dim Lista1 As New List(Of Ressetador)
        Dim CodigoResset10 As String
        Dim ResetEscolhido1 As Ressetador

        Dim ContadorTotalGeral As Integer = 0
        Dim ContadorTotal2 As Integer = 0

        Try
        While Leitor1.Read
            ContadorTotalGeral += 1
            CodigoResset10 = Leitor1(0)
            ResetEscolhido1 = New Ressetador
            ResetEscolhido1.NumeroOrdem = 1
            ' Opens a second connection for the entry's own queries while Leitor1 stays open on
            ' the first.
            ResetEscolhido1 = BUSCAR_UM_RESSET(CodigoResset10)


            ' The count taken before deletion is the baseline for judging how many rows
            ' ZERRAR_TABELA should remove.
            Dim HaviaQuantos1 As Integer = ResetEscolhido1.TotalRegistosGeral1
            Dim TotalZerrado As Integer = ZERRAR_TABELA(ResetEscolhido1)

            ' Tables with 0 or 1 rows count as passed without checking the delete result.
            If HaviaQuantos1 > 1 Then
                ' Comparisons bind tighter than And. Example: a standard table with 5 rows passes
                ' if 4 were deleted, a non-standard one needs all 5, and a standardizable one
                ' passes with any count under 5.
                Dim CasoNormal0 As Boolean = TotalZerrado = HaviaQuantos1 - 1 And ResetEscolhido1.EhPadrao = True
                Dim CasoSemChonguice0 As Boolean = TotalZerrado = HaviaQuantos1 And ResetEscolhido1.EhPadrao = False
                Dim CasoPadronizavel0 As Boolean = TotalZerrado < HaviaQuantos1 And ResetEscolhido1.Padrinizavel = True
                If CasoNormal0 Or CasoSemChonguice0 Or CasoPadronizavel0 = True Then

                    ContadorTotal2 += 1
                Else
                    Dim span0 As String = "======================================================="
                    Dim span1 As String = "    NESTA TABELA NÃO FORAM EXCLUÍDOS TODOS REGISTOS"
                    Dim span2 As String = "======================================================="
                    ' Shows four boxes in turn: the warning, the table code, the prior count and
                    ' the deleted count; each one waits for the user.
                    MessageBox.Show(span0 & vbNewLine & vbNewLine & span1 & vbNewLine & vbNewLine & span2, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    MessageBox.Show("====== Côdigo da tabela:  " & CodigoResset10)
                    MessageBox.Show("Total existente:  " & HaviaQuantos1)
                    MessageBox.Show("Total zerrado:  " & TotalZerrado)
                End If
            Else
                ContadorTotal2 += 1
            End If
        End While
        Finally
            Leitor1.Close()
            ConexaoOLEDB1.Close()
        End Try

        ' The two counters are equal only when every row read was counted as passed.
        If ContadorTotalGeral = ContadorTotal2 Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

    ''' <summary>
    ''' Builds a full entry for each tbConfResets row with Excluido = False, in whatever order the
    ''' provider returns them. Each entry costs its own connection and up to four queries.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_RESSET() As List(Of Ressetador)
        Dim ConexaoOLEDB1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        ConexaoOLEDB1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ConexaoOLEDB1.Open()

        Dim Coluna1 As String = "CodigoRecet"
        Dim Cond1 As String = " WHERE Excluido = False"

        Comando1.CommandText = "SELECT " & Coluna1 & " FROM tbConfResets" & Cond1 & ""
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = ConexaoOLEDB1
        Dim Leitor1 As OleDbDataReader = Comando1.ExecuteReader
        Dim Lista1 As New List(Of Ressetador)
        Dim CodigoResset10 As String
        Dim ResetEscolhido1 As Ressetador
        While Leitor1.Read
            CodigoResset10 = Leitor1(0)
            ResetEscolhido1 = New Ressetador
            ResetEscolhido1.NumeroOrdem = 1
            ResetEscolhido1 = BUSCAR_UM_RESSET(CodigoResset10)
            Lista1.Add(ResetEscolhido1)
        End While
        ConexaoOLEDB1.Close()
        Return Lista1
    End Function

    ''' <summary>
    ''' Counts rows with a non-null key, as COUNT(column) skips nulls; there is no filter, so the
    ''' '0' standard row is included.
    ''' </summary>
    Public Shared Function QUANTOS_REGISTOS_TEM(ByVal NomeTabela50 As String, ByVal ChavePrimaria50 As String) As Double

        Dim ConexaoOLEDB1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand
        ConexaoOLEDB1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ConexaoOLEDB1.Open()
        Dim Condicao1 As String = ""

        Comando1.CommandText = "SELECT COUNT(" & ChavePrimaria50 & ") FROM " & NomeTabela50 & "" & Condicao1 & ""
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = ConexaoOLEDB1

        Dim Leitor1 As OleDbDataReader
        Leitor1 = Comando1.ExecuteReader
        Leitor1.Read()
        Dim TotalRegistos1 As Int32
        TotalRegistos1 = Leitor1.Item(0)
        ConexaoOLEDB1.Close()
        Return TotalRegistos1
    End Function ' Conta todos
    ''' <summary>
    ''' Counts rows whose key equals the text '0', the standard record; BUSCAR_UM_RESSET expects
    ''' exactly 1.
    ''' </summary>
    Public Shared Function QUANTOS_REGISTOS_PADRAO_TEM1(ByVal NomeTabela50 As String, ByVal ChavePrimaria50 As String) As Int32

        Dim ConexaoOLEDB1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand
        ConexaoOLEDB1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ConexaoOLEDB1.Open()
        Dim Condicao1 As String = " WHERE " & ChavePrimaria50 & " = '0'"

        Comando1.CommandText = "SELECT COUNT(" & ChavePrimaria50 & ") FROM " & NomeTabela50 & "" & Condicao1 & ""
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = ConexaoOLEDB1

        Dim Leitor1 As OleDbDataReader
        Leitor1 = Comando1.ExecuteReader
        Leitor1.Read()
        Dim TotalRegistos1 As Int32
        TotalRegistos1 = Leitor1.Item(0)
        ConexaoOLEDB1.Close()
        Return TotalRegistos1
    End Function
    ''' <summary>
    ''' Counts rows flagged EhPadrao = True, which needs that column to exist, so BUSCAR_UM_RESSET
    ''' calls this only for standardizable entries.
    ''' </summary>
    Public Shared Function QUANTOS_REGISTOS_PADRONIZADOS_TEM1(ByVal NomeTabela50 As String, ByVal ChavePrimaria50 As String) As Int32

        Dim ConexaoOLEDB1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand
        ConexaoOLEDB1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ConexaoOLEDB1.Open()
        Dim Condicao1 As String = " WHERE EhPadrao = True"

        Comando1.CommandText = "SELECT COUNT(" & ChavePrimaria50 & ") FROM " & NomeTabela50 & "" & Condicao1 & ""
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = ConexaoOLEDB1

        Dim Leitor1 As OleDbDataReader
        Leitor1 = Comando1.ExecuteReader
        Leitor1.Read()
        Dim TotalRegistos1 As Int32
        TotalRegistos1 = Leitor1.Item(0)
        ConexaoOLEDB1.Close()
        Return TotalRegistos1
    End Function

End Class
Public Class RessetadorControlo


    ''' <summary>
    ''' Counts tb02Funcionarios rows other than the '0' standard record; GetInt32 does no
    ''' conversion, so the provider must return the count as a 32-bit integer.
    ''' </summary>
    Public Shared Function QUANTOS_FUNCIONARIOS_TEM() As Int32

        Dim ConexaoOLEDB1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand
        ConexaoOLEDB1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ConexaoOLEDB1.Open()
        Dim Condicao1 As String = " WHERE CodigoFuncionario <> '0'"

        Comando1.CommandText = "SELECT Count(CodigoFuncionario) FROM tb02Funcionarios" & Condicao1 & ""
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = ConexaoOLEDB1

        Dim Leitor1 As OleDbDataReader
        Leitor1 = Comando1.ExecuteReader
        Leitor1.Read()
        Dim TotalClientes As Int32
        TotalClientes = Leitor1.GetInt32(0)
        ConexaoOLEDB1.Close()
        Return TotalClientes
    End Function
End Class
