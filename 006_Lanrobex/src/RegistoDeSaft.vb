' Reads and writes rows of the table tb100FicheiroDeAuditoriaFiscal through OleDb, using one
' connection string given at construction. Each method opens its own connection, runs one SQL
' command and closes it, so no connection or reader is shared between calls. ADICIONAR inserts a
' row whose Numeracao and CodigoSaft come from helper calls, and EXCLUIR marks a row deleted by
' setting Excluido instead of removing it. The list and lookup methods copy the eleven selected
' columns into new RegistoDeSaft objects by column position. BUSCAR_ULTIMA_DATA_DO_SAFT falls back
' to the sales data when no row is left that is not marked deleted.
Imports System.Data.OleDb
Public Class RegistoDeSaft
    ''' <summary>
    ''' The text, date and number properties below are filled by the read methods from the columns
    ''' in the same order as the SELECT lists; dates arrive here as text through implicit
    ''' conversion.
    ''' </summary>
    Public Property Codigo_Saft As String
    Public Property Numeracao As String
    Public Property DataInicio As String
    Public Property DataFim As String
    Public Property DataHoraRegisto As String
    Public Property DataRegisto As String
    ''' <summary>
    ''' Only the single-row readers set this, and only to fixed placeholder text; the Username
    ''' column goes into NomeDeUsuario.
    ''' </summary>
    Public Property NomeDoUsuario As String
    Public Property NomeDeUsuario As String
    Public Property Comentario As String
    Public Property Mes As Integer
    Public Property Ano As Integer
    Public Property Excluido As Boolean
    ''' <summary>
    ''' The connection string every method uses; objects built by the read methods are given the
    ''' same value, so they can run these methods too.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
#Region "Métodos_Construtores"
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
#End Region


#Region "Métodos_Públicos"
    Public Function ADICIONAR(ByVal Comentario50 As String,
                           ByVal DataInicio50 As Date,
                           ByVal DataFim50 As Date,
                           ByVal Mes50 As Integer,
                           ByVal Ano50 As Integer,
                           ByVal User50 As String) As String
        ' The Numeracao value is whatever this helper returns for the table and column named; the
        ' three-argument call below derives CodigoSaft from it with a length argument of 3, so
        ' both values come from one number.
        Dim Numeracao_Saft50 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb100FicheiroDeAuditoriaFiscal", "Numeracao")
        Dim Codigo_Saft50 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numeracao_Saft50, 3)

        ' Now.Date already drops the time, so the second .Date changes nothing; Data50 is today at
        ' midnight and DataHora50 keeps the full time.
        Dim Data50 As Date = Now.Date.Date
        Dim DataHora50 As Date = Now

        'proceddimento na base de dados
        '{----------------------------------------------------------------------------------------------------------------------
        Dim oledbconexao As New OleDbConnection
        Dim oledbcomando As New OleDbCommand

        oledbconexao.ConnectionString = String_de_conexao_local80
        oledbconexao.Open()

        Dim ColunasNaBase As String
        Dim ColunasNaBase1, ColunasNaBase2 As String

        '-----------------------------------------------------------------------------------------
        ColunasNaBase1 = "Numeracao, CodigoSaft, DataRegistoDiario, DataHoraRegistoDiario,"
        ColunasNaBase2 = "DataInicio, DataFim, Username, Descricao, Mes, AnoFiscal, Excluido"

        ColunasNaBase = ColunasNaBase1 & ColunasNaBase2

        'VALORES ASSOCIADOS
        Dim Valores As String
        Dim Valores1, Valores2 As String

        '-----------------------------------------------------------------------------------------
        '---------------------------------------------------------------
        Valores1 = "" & Numeracao_Saft50 & ", '" & Codigo_Saft50 & "', '" & Data50 & "', '" & DataHora50 & "', '" & DataInicio50 & "',"

        ' The two ? markers stand for Username and Descricao; the Boolean False is concatenated as
        ' the text False, so each new row starts not deleted.
        Valores2 = "'" & DataFim50 & "', ?, ?, " & Mes50 & ", " & Ano50 & ", " & False & ""

        Valores = Valores1 & Valores2

        Dim sql As String = "INSERT INTO tb100FicheiroDeAuditoriaFiscal (" & ColunasNaBase & ") VALUES (" & Valores & ")"

        oledbcomando.CommandText = sql
        oledbcomando.CommandType = CommandType.Text
        oledbcomando.Connection = oledbconexao
        ' OleDb binds ? markers by position, not by name, so the user parameter must be added
        ' before the comment parameter; a Nothing value is sent as an empty string.
        oledbcomando.Parameters.AddWithValue("@Username", If(User50, ""))
        oledbcomando.Parameters.AddWithValue("@Descricao", If(Comentario50, ""))

        Dim oledbreader As OleDbDataReader = oledbcomando.ExecuteReader()

        oledbconexao.Close()
        '-----------------------------------------------------------------------------------------------------------------------}

        Return Codigo_Saft50
    End Function
    ''' <summary>
    ''' Returns every row of the table, including rows marked deleted, because Condicao is left
    ''' empty; an empty table gives an empty list.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS1() As List(Of RegistoDeSaft)
        'conectar no local 1
        'proceddimento na base de dados
        '{----------------------------------------------------------------------------------------------------------------------
        Dim oledbconexao As New OleDbConnection
        Dim oledbcomando As New OleDbCommand

        oledbconexao.ConnectionString = String_de_conexao_local80
        oledbconexao.Open()

        Dim Condicao As String
        Dim ColunasDaBaseDeDados As String
        Dim ColunasNaBase1, ColunasNaBase2 As String

        '-----------------------------------------------------------------------------------------
        Condicao = ""
        ColunasNaBase1 = "Numeracao, CodigoSaft, DataRegistoDiario, DataHoraRegistoDiario,"
        ColunasNaBase2 = "DataInicio, DataFim, Username, Descricao,  Mes, AnoFiscal, Excluido"

        ColunasDaBaseDeDados = ColunasNaBase1 & ColunasNaBase2

        Dim NomeTabela As String = "tb100FicheiroDeAuditoriaFiscal"

        Dim sql As String = "SELECT " & ColunasDaBaseDeDados & " FROM " & NomeTabela & "" & Condicao & ""

        oledbcomando.CommandText = sql
        oledbcomando.CommandType = CommandType.Text
        oledbcomando.Connection = oledbconexao

        Dim oledbreader As OleDbDataReader = oledbcomando.ExecuteReader()
        'cria uma lista de produtos vazio
        Dim lista_de_produtos As New List(Of RegistoDeSaft)
        Dim quantidade As Integer = 0
        While oledbreader.Read

            Dim produto As New RegistoDeSaft(String_de_conexao_local80) '#new class
            ' The reader indexes 0 to 10 follow the SELECT column order; a reordered column list
            ' would put values into the wrong properties. Assignments from a NULL column would
            ' fail the conversion.
            produto.Numeracao = oledbreader(0)
            produto.Codigo_Saft = oledbreader(1)
            produto.DataRegisto = oledbreader(2)
            produto.DataHoraRegisto = oledbreader(3)
            produto.DataInicio = oledbreader(4)
            produto.DataFim = oledbreader(5)
            produto.NomeDeUsuario = oledbreader(6)
            produto.Comentario = oledbreader(7)
            produto.Mes = oledbreader(8)
            produto.Ano = oledbreader(9)
            produto.Excluido = oledbreader(10)
            '-------------------------------------------
            '-------------------------------------------
            lista_de_produtos.Add(produto)
        End While

        oledbconexao.Close()
        '-----------------------------------------------------------------------------------------------------------------------}
        'DESCONECTAR DO LOCAL 1
        'retorna a lista
        Return lista_de_produtos
    End Function
    ''' <summary>
    ''' Returns the row whose CodigoSaft equals the given code, whether or not it is marked deleted;
    ''' Nothing is searched as an empty string.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS1(ByVal Codigo50 As String) As RegistoDeSaft
        'conectar no local 1
        'proceddimento na base de dados
        '{----------------------------------------------------------------------------------------------------------------------
        Dim oledbconexao As New OleDbConnection
        Dim oledbcomando As New OleDbCommand

        oledbconexao.ConnectionString = String_de_conexao_local80
        oledbconexao.Open()

        Dim Condicao As String
        Dim ColunasNaBase1, ColunasNaBase2 As String

        '-----------------------------------------------------------------------------------------
        Condicao = " WHERE CodigoSaft = ?"
        ColunasNaBase1 = "Numeracao, CodigoSaft, DataRegistoDiario, DataHoraRegistoDiario,"
        ColunasNaBase2 = "DataInicio, DataFim, Username, Descricao,  Mes, AnoFiscal, Excluido"

        Dim NomeTabela As String = "tb100FicheiroDeAuditoriaFiscal"

        Dim sql As String = "SELECT " & ColunasNaBase1 & ColunasNaBase2 & " FROM " & NomeTabela & "" & Condicao & ""

        oledbcomando.CommandText = sql
        oledbcomando.CommandType = CommandType.Text
        oledbcomando.Connection = oledbconexao
        oledbcomando.Parameters.AddWithValue("@CodigoSaft", If(Codigo50, ""))

        Try
        Dim oledbreader As OleDbDataReader = oledbcomando.ExecuteReader()

        ' The result of Read is not checked, so when no row matches, the first column access
        ' throws; the Finally block still closes the connection on that path and on success.
        oledbreader.Read()
        Dim produto As New RegistoDeSaft(String_de_conexao_local80) '#new class

        produto.Numeracao = oledbreader(0)
        produto.Codigo_Saft = oledbreader(1)
        produto.DataRegisto = oledbreader(2)
        produto.DataHoraRegisto = oledbreader(3)
        produto.DataInicio = oledbreader(4)
        produto.DataFim = oledbreader(5)
        produto.NomeDeUsuario = oledbreader(6)
        ' NomeDoUsuario is given a fixed dash placeholder rather than a value from the table.
        produto.NomeDoUsuario = "-----------"
        produto.Comentario = oledbreader(7)
        produto.Mes = oledbreader(8)
        produto.Ano = oledbreader(9)
        produto.Excluido = oledbreader(10)

        Return produto
        Finally
            oledbconexao.Close()
        End Try
        '-----------------------------------------------------------------------------------------------------------------------}
        'DESCONECTAR DO LOCAL 1
    End Function
    ''' <summary>
    ''' Returns the row with the highest Numeracao, with no filter on Excluido, so a deleted row can
    ''' be returned.
    ''' </summary>
    Public Function BUSCAR_ULTIMO_REGISTO() As RegistoDeSaft
        'conectar no local 1
        'proceddimento na base de dados
        '{----------------------------------------------------------------------------------------------------------------------
        Dim oledbconexao As New OleDbConnection
        Dim oledbcomando As New OleDbCommand

        oledbconexao.ConnectionString = String_de_conexao_local80
        oledbconexao.Open()

        Dim ColunasDaBaseDeDados As String
        Dim ColunasNaBase1, ColunasNaBase2 As String

        '-----------------------------------------------------------------------------------------
        ColunasNaBase1 = "Numeracao, CodigoSaft, DataRegistoDiario, DataHoraRegistoDiario,"
        ColunasNaBase2 = "DataInicio, DataFim, Username, Descricao,  Mes, AnoFiscal, Excluido"

        ColunasDaBaseDeDados = ColunasNaBase1 & ColunasNaBase2

        Dim NomeTabela As String = "tb100FicheiroDeAuditoriaFiscal"

        ' Sorting descending and reading only the first row picks the largest Numeracao; with an
        ' empty table Read finds nothing and the column access throws.
        Dim sql As String = "SELECT " & ColunasDaBaseDeDados & " FROM " & NomeTabela & " ORDER bY Numeracao DESC"

        oledbcomando.CommandText = sql
        oledbcomando.CommandType = CommandType.Text
        oledbcomando.Connection = oledbconexao

        Dim oledbreader As OleDbDataReader = oledbcomando.ExecuteReader()

        oledbreader.Read()
        Dim produto As New RegistoDeSaft(String_de_conexao_local80) '#new class

        produto.Numeracao = oledbreader(0)
        produto.Codigo_Saft = oledbreader(1)
        produto.DataRegisto = oledbreader(2)
        produto.DataHoraRegisto = oledbreader(3)
        produto.DataInicio = oledbreader(4)
        produto.DataFim = oledbreader(5)
        produto.NomeDeUsuario = oledbreader(6)
        ' NomeDoUsuario gets a fixed placeholder of x characters here.
        produto.NomeDoUsuario = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
        produto.Comentario = oledbreader(7)
        produto.Mes = oledbreader(8)
        produto.Ano = oledbreader(9)
        produto.Excluido = oledbreader(10)

        oledbconexao.Close()
        '-----------------------------------------------------------------------------------------------------------------------}
        'DESCONECTAR DO LOCAL 1
        Return produto
    End Function
    ''' <summary>
    ''' Soft delete: sets Excluido to True for every row with the given code and returns True only
    ''' when exactly one row was changed.
    ''' </summary>
    Public Function EXCLUIR(ByVal Codigo_Saft50 As String) As Boolean
        'conectar no local 1
        'proceddimento na base de dados
        '{----------------------------------------------------------------------------------------------------------------------
        Dim oledbconexao As New OleDbConnection
        Dim oledbcomando As New OleDbCommand

        oledbconexao.ConnectionString = String_de_conexao_local80
        oledbconexao.Open()
        '-----------------------------------------------------------------------------------------
        Dim sql As String = "UPDATE tb100FicheiroDeAuditoriaFiscal SET Excluido = True"
        sql = sql & " WHERE CodigoSaft = ?"

        oledbcomando.CommandText = sql
        oledbcomando.CommandType = CommandType.Text
        oledbcomando.Connection = oledbconexao
        oledbcomando.Parameters.AddWithValue("@CodigoSaft", If(Codigo_Saft50, ""))

        Dim oledbreader As OleDbDataReader = oledbcomando.ExecuteReader()

        ' RecordsAffected carries the count of updated rows; 0 (unknown code) and 2 or more
        ' (duplicate codes) both yield False, although duplicates are still all updated.
        Dim NumeroDeRegistosAfectados As Integer = oledbreader.RecordsAffected

        oledbconexao.Close()
        '-----------------------------------------------------------------------------------------------------------------------}
        'DESCONECTAR DO LOCAL 1

        If NumeroDeRegistosAfectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns the Designacao text of the first row whose CodigoSaft matches the code.
    ''' </summary>
    Public Function buscar_descricao_por_codigo(ByVal Codigo50 As String) As String
        Dim Descricao50 As String

        Dim oledbconexao As New OleDbConnection
        Dim oledbcomando As New OleDbCommand
        oledbconexao.ConnectionString = String_de_conexao_local80
        oledbconexao.Open()

        Dim sql As String = "SELECT Designacao FROM tb100FicheiroDeAuditoriaFiscal WHERE CodigoSaft = ?"
        oledbcomando.CommandText = sql
        oledbcomando.CommandType = CommandType.Text
        oledbcomando.Connection = oledbconexao
        oledbcomando.Parameters.AddWithValue("@CodigoSaft", If(Codigo50, ""))

        Try
            Dim oledbreader As OleDbDataReader = oledbcomando.ExecuteReader()

            ' The result of Read is not checked, so a missing code or a NULL value makes GetString
            ' throw; the Finally block closes the connection either way.
            oledbreader.Read()

            Descricao50 = oledbreader.GetString(0)
        Finally
            oledbconexao.Close()
        End Try


        Return Descricao50

    End Function
    ''' <summary>
    ''' Returns the DataFim of the newest row not marked deleted, or, if there is none, the date
    ''' from Venda.BUSCAR_DATA_DA_PRIMEIRA_VENDA. Example: row 1 has DataFim 31 Jan and row 2,
    ''' marked deleted, has DataFim 28 Feb; the result is 31 Jan.
    ''' </summary>
    Public Function BUSCAR_ULTIMA_DATA_DO_SAFT() As Date

        Dim Obj_SAFT As New RegistoDeSaft(String_de_conexao_local80)
        Dim Obj_Venda As New Venda(String_de_conexao_local80)
        ' The existence check runs on a separate object with its own connection, and it is done
        ' first, so the query below finds at least one row.
        If Obj_SAFT.EXISTE_REGISTO_DE_SAFT() = True Then

            Dim Data_Fim As Date

            'proceddimento na base de dados
            '{----------------------------------------------------------------------------------------------------------------------
            Dim oledbconexao As New OleDbConnection
            Dim oledbcomando As New OleDbCommand

            oledbconexao.ConnectionString = String_de_conexao_local80
            oledbconexao.Open()

            Dim Condicao As String
            Dim ColunaPrincipal As String
            Dim sql As String

            Condicao = " Order BY Numeracao DESC"
            ColunaPrincipal = "DataFim"

            ' Deleted rows are filtered out before sorting, so a deleted newer row never supplies
            ' the date; Condicao and ColunaPrincipal only add the ORDER BY text or go unused.
            sql = "SELECT DataFim FROM tb100FicheiroDeAuditoriaFiscal WHERE Excluido = False" & Condicao

            oledbcomando.CommandText = sql
            oledbcomando.CommandType = CommandType.Text
            oledbcomando.Connection = oledbconexao

            Dim oledbreader As OleDbDataReader = oledbcomando.ExecuteReader()

            oledbreader.Read()
            Data_Fim = oledbreader(0)


            oledbconexao.Close()
            Return Data_Fim

        Else
            ' Used only when every row is marked deleted or the table is empty.
            Dim Data_Inicio As Date = Obj_Venda.BUSCAR_DATA_DA_PRIMEIRA_VENDA()
            Return Data_Inicio
        End If
    End Function
    ''' <summary>
    ''' Counts rows not marked deleted and returns True when the count is above zero;
    ''' BUSCAR_ULTIMA_DATA_DO_SAFT relies on it before reading DataFim.
    ''' </summary>
    Public Function EXISTE_REGISTO_DE_SAFT() As Boolean
        Dim Condicao As String

        '-----------------------------------------------------------------------------------------
        'proceddimento na base de dados
        '{----------------------------------------------------------------------------------------------------------------------
        Dim oledbconexao As New OleDbConnection
        Dim oledbcomando As New OleDbCommand

        oledbconexao.ConnectionString = String_de_conexao_local80
        oledbconexao.Open()

        Condicao = "SELECT COUNT(CodigoSaft) FROM tb100FicheiroDeAuditoriaFiscal WHERE Excluido = False"

        oledbcomando.CommandText = Condicao
        oledbcomando.CommandType = CommandType.Text
        oledbcomando.Connection = oledbconexao

        Dim oledbreader As OleDbDataReader = oledbcomando.ExecuteReader()

        oledbreader.Read()
        ' GetInt32 reads the COUNT value directly, so the provider must return it as a 32-bit
        ' integer for this call to succeed.
        Dim QuantidadeDeCodigosExistentes As Integer = oledbreader.GetInt32(0)

        oledbconexao.Close()
        '-----------------------------------------------------------------------------------------------------------------------}
        'DESCONECTAR DO LOCAL 1
        Return QuantidadeDeCodigosExistentes > 0
    End Function
    ''' <summary>
    ''' Counts rows with the given code, deleted ones included, and returns the Boolean "count &lt;=
    ''' 0" converted to the String "True" or "False". It is "True" when the code is not in the
    ''' table. Example: one matching row gives count 1 and the result "False".
    ''' </summary>
    Public Function ESTE_REGISTO_EXISTE(ByVal Codigo50 As String) As String
        Dim Condicao As String
        Dim political As String

        Dim oledbconexao As New OleDbConnection
        Dim oledbcomando As New OleDbCommand

        oledbconexao.ConnectionString = String_de_conexao_local80
        oledbconexao.Open()

        ' The variable political only holds the WHERE clause with its ? marker, which is bound to
        ' the code added below.
        political = " WHERE CodigoSaft = ?"
        Condicao = "SELECT COUNT(CodigoSaft) FROM tb100FicheiroDeAuditoriaFiscal" & political & ""

        oledbcomando.CommandText = Condicao
        oledbcomando.CommandType = CommandType.Text
        oledbcomando.Connection = oledbconexao
        oledbcomando.Parameters.AddWithValue("@CodigoSaft", If(Codigo50, ""))

        Dim oledbreader As OleDbDataReader = oledbcomando.ExecuteReader()

        oledbreader.Read()
        Dim QuantidadeDeCodigosExistentes As Integer = oledbreader.GetInt32(0)

        oledbconexao.Close()
        Return QuantidadeDeCodigosExistentes <= 0
    End Function
#End Region


End Class
