' Each method builds an SQL string for tb17ServicosDoQuarto, binds its values through OleDb
' positional "?" parameters, and reads the result with a data reader on a connection that Using or
' Finally closes. Full-record reads join the table with tb17CategoriaQuartos and tb011Servicos, so
' a returned record carries the category and general-service names beside its own codes. New rows
' take a number from Buscas.BUSCAR_NOVA_NUMERACAO, which also forms their "SQT" code. Rows can be
' flagged through the Excluido column or deleted outright. The bulk deletes first call the
' counting methods and compare that count with the rows actually removed.
Imports Torvalor
Imports System.Data.OleDb
''' <summary>
''' Data access for tb17ServicosDoQuarto; the same class holds one record's fields and runs the
''' queries. Every method opens its own connection from the constructor's string.
''' </summary>
Public Class ServicosDoQuarto
    ''' <summary>
    ''' Of these fields, BUSCAR_UM_SERVICO_DO_QUARTO_POR_CODIGO fills eight; no method here assigns
    ''' NumeroOrdem, Comentario or FoiExcluido, so they keep 0, Nothing and False.
    ''' </summary>
    Public Property NumeroOrdem As Integer
    Public Property CodigoCategoria As String
    Public Property CodigoServicoGeral As String
    Public Property CodigoServicoQuarto As String
    Public Property NomServicoDoQuarto As String
    Public Property NomeCategoria As String
    Public Property NomServicoGeral As String
    Public Property Comentario As String
    ''' <summary>
    ''' Holds the PrecoDeVendaSemIva column, the price as stored without tax.
    ''' </summary>
    Public Property PrecoDeVenda As Double
    Public Property TempoEmHoras As Double
    Public Property FoiExcluido As Boolean

    ''' <summary>
    ''' The connection string is set once by the constructor and passed on to every ServicosDoQuarto
    ''' or Servico instance the methods create, so helper lookups reach the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns a new instance filled from the single row whose CodigoServicoDoQuarto equals the
    ''' argument, with the category and general-service names joined in.
    ''' </summary>
    Public Function BUSCAR_UM_SERVICO_DO_QUARTO_POR_CODIGO(ByVal IdServQuarto50 As String) As ServicosDoQuarto
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection = New OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand = New OleDbCommand
        Dim Ligacao_com_Bando_de_dados As OleDbDataReader
        Dim SqlString_para_ser_executado As String
        Dim Comando_SQL_a_ser_usado As String

        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        ' The connection is opened before the Try, so a failure in Open leaves the Finally
        ' unreached, with nothing yet to close.
        Conexao_Com_Banco_De_Dados.Open()

        Dim CamposAextrair1, CamposAextrair2, CamposAextrair3, CamposAextrair4 As String

        CamposAextrair1 = "S.CodigoCategoriaQuarto, S.CodigoServico, S.CodigoServicoDoQuarto, S.DesignacaoDoServico,"
        CamposAextrair2 = "S.PrecoDeVendaSemIva, TempoEmHoras,"
        CamposAextrair3 = "C.Designacao,"
        CamposAextrair4 = "D.Designacao"
        ' The pieces join into one list of eight columns,
        ' "…S.DesignacaoDoServico,S.PrecoDeVendaSemIva, TempoEmHoras,C.Designacao,D.Designacao".
        ' The trailing comma on every piece but the last keeps the list valid, and the reads below
        ' depend on this exact order for indexes 0 to 7.
        Dim Campos_a_extrair = CamposAextrair1 + CamposAextrair2 + CamposAextrair3 + CamposAextrair4
        ' This is an inner join written in the WHERE clause. A service row comes back only when
        ' both its category and its general service exist in their tables, and the single "?" is
        ' the code being looked up.
        Dim SeleccaoRelacional1 = "S.CodigoCategoriaQuarto = C.CodigoCategoriaQuarto AND S.CodigoServico = D.CodigoServico and S.CodigoServicoDoQuarto = ?"


        Comando_SQL_a_ser_usado = "SELECT " + Campos_a_extrair + " FROM tb17ServicosDoQuarto AS S, tb17CategoriaQuartos AS C, tb011Servicos AS D where " + SeleccaoRelacional1 + ""

        SqlString_para_ser_executado = Comando_SQL_a_ser_usado
        Comando_a_ser_executado.CommandText = SqlString_para_ser_executado
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        ' OleDb matches "?" placeholders by the order parameters are added, not by name; this
        ' query has one, the room-service code.
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdServQuarto50, ""))

        ' Try/Finally closes the connection on every path, both after the Return and when a read
        ' throws.
        Try
        Ligacao_com_Bando_de_dados = Comando_a_ser_executado.ExecuteReader()
        ' The result of Read is not checked. When no row matches, the reads that follow have no
        ' current row and throw, and that exception leaves the method after the connection closes.
        Ligacao_com_Bando_de_dados.Read()

        Dim servico_do_quarto1 As ServicosDoQuarto = New ServicosDoQuarto(String_de_conexao_local80)

        ' Item returns Object, and implicit conversion turns each value into the String or Double
        ' property it is assigned to.
        servico_do_quarto1.CodigoCategoria = Ligacao_com_Bando_de_dados.Item(0)
        servico_do_quarto1.CodigoServicoGeral = Ligacao_com_Bando_de_dados.Item(1)
        servico_do_quarto1.CodigoServicoQuarto = Ligacao_com_Bando_de_dados.Item(2)
        servico_do_quarto1.NomServicoDoQuarto = Ligacao_com_Bando_de_dados.Item(3)

        servico_do_quarto1.PrecoDeVenda = Ligacao_com_Bando_de_dados.Item(4)
        servico_do_quarto1.TempoEmHoras = Ligacao_com_Bando_de_dados.Item(5)

        ' Index 6 is C.Designacao, the category name, and index 7 is D.Designacao, the
        ' general-service name. Both columns are called Designacao, so only their position tells
        ' them apart.
        servico_do_quarto1.NomeCategoria = Ligacao_com_Bando_de_dados.Item(6)
        servico_do_quarto1.NomServicoGeral = Ligacao_com_Bando_de_dados.Item(7)

        Return servico_do_quarto1
        Finally
        Conexao_Com_Banco_De_Dados.Close()
        End Try

    End Function


    ''' <summary>
    ''' Inserts a new row, not flagged as excluded, and returns its generated code. It does not read
    ''' RecordsAffected, so the code is returned whenever the statement runs without throwing.
    ''' </summary>
    Public Function ADICIONAR_UM_SERVICO(ByVal IdCategoriaQuarto50 As String, ByVal IdServico50 As String, ByVal NomeServico50 As String, ByVal PrecoServico50 As Double, ByVal TempoEmHoras50 As Integer) As String
        Dim servico1 As Servico = New Servico(String_de_conexao_local80)
        Dim servicoverificar As Servico = New Servico(String_de_conexao_local80)
        Dim sqlstring As String
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim storno As String

        servicoverificar = servico1.BUSCAR_UM_SERVICO_POR_CODIGO(IdServico50)
        ' The number goes into the Numeracao column and also becomes the suffix of the new code,
        ' so both stay tied to the same value.
        Dim numeracao1 As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb17ServicosDoQuarto", "Numeracao")
        ' For example, a numeracao1 of 12 gives the code "SQT12".
        Dim CodigoCU As String = "SQT" & numeracao1
        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()
        Dim CgsSTRING As Integer = 1
        Dim data_de_hoje1 As Date = Now.Date
        Dim CGSstring20, CGSstring2, CGSstring3, CGSstring4 As String  'comulativo

        CGSstring20 = "Numeracao, CodigoCategoriaQuarto, CodigoServico, CodigoServicoDoQuarto,"
        CGSstring2 = "DesignacaoDoServico, PrecoDeVendaSemIva, TempoEmHoras,"
        CGSstring3 = "Excluido"
        CGSstring4 = CGSstring20 + CGSstring2 + CGSstring3
        Dim quarto1 As String

        ' The number, the code and the hours are written into the SQL as literals, while the
        ' category, service, name and price stay as placeholders. With a number of 12 and 3 hours,
        ' quarto2 becomes "12, ?, ?, 'SQT12',?, ?, 3,False", which matches the eight columns in
        ' CGSstring4 one for one.
        storno = "" & numeracao1 & ", " & "?, " & "?, " & "'" & CodigoCU & "',"
        quarto1 = "?, " & "?, " & TempoEmHoras50 & ","

        Dim storno3, quarto2 As String
        storno3 = "False"
        quarto2 = storno + quarto1 + storno3

        sqlstring = "INSERT INTO tb17ServicosDoQuarto (" + CGSstring4 + ") VALUES (" + quarto2 + ")"
        Comando_a_ser_executado.CommandText = sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        ' There are four placeholders, filled in order: category, general service, name and then
        ' price, which is the order they appear in the VALUES list. A Nothing string is sent as an
        ' empty string.
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdCategoriaQuarto50, ""))
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdServico50, ""))
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(NomeServico50, ""))
        Comando_a_ser_executado.Parameters.AddWithValue("?", PrecoServico50)
        Dim leitor As OleDbDataReader

        ' ExecuteReader runs the INSERT, and the row is written once it returns.
        leitor = Comando_a_ser_executado.ExecuteReader()
        Conexao_Com_Banco_De_Dados.Close()
        Return CodigoCU
        End Using
    End Function

    ''' <summary>
    ''' Overwrites category, general service, name, price and hours of the row with the given code.
    ''' Returns True only when exactly one row changed, so an unknown code (0 rows) or a code shared
    ''' by several rows both give False.
    ''' </summary>
    Public Function ACTUALIZAR_UM_SERVICO_DO_QUARTO(ByVal IdServQuarto50 As String, ByVal IdCategoriaQuarto50 As String, ByVal IdServico50 As String, ByVal NomeServico50 As String, ByVal PrecoServico50 As Double, ByVal TempoEmHoras50 As Integer) As Boolean
        Dim servico1 As Servico = New Servico(String_de_conexao_local80)
        Dim servicoverificar As Servico = New Servico(String_de_conexao_local80)
        Dim sqlstring, Quarto_1, Quarto_2, Quarto_3, quarto_a As String
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor As OleDbDataReader
        Dim storno As Integer


        servicoverificar = servico1.BUSCAR_UM_SERVICO_POR_CODIGO(IdServico50)
        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()

        Quarto_1 = "CodigoCategoriaQuarto = ?, CodigoServico = ?,"
        Quarto_2 = "DesignacaoDoServico = ?, PrecoDeVendaSemIva = ?,"
        ' Hours are written as a literal. For example, 4 hours make the SET list end in
        ' "PrecoDeVendaSemIva = ?,TempoEmHoras = 4".
        Quarto_3 = "TempoEmHoras = " & TempoEmHoras50 & ""

        quarto_a = ""
        Dim DADOSAcomulados As String

        DADOSAcomulados = Quarto_1 + Quarto_2 + Quarto_3 + quarto_a
        sqlstring = "UPDATE tb17ServicosDoQuarto SET " + DADOSAcomulados + " WHERE CodigoServicoDoQuarto = ?"

        Comando_a_ser_executado.CommandText = sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        ' There are five placeholders, bound in order: the four SET values and then the code for
        ' the WHERE clause. Swapping any two Add calls would write values into the wrong columns.
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdCategoriaQuarto50, ""))
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdServico50, ""))
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(NomeServico50, ""))
        Comando_a_ser_executado.Parameters.AddWithValue("?", PrecoServico50)
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdServQuarto50, ""))
        leitor = Comando_a_ser_executado.ExecuteReader()
        ' For an UPDATE, RecordsAffected on the reader gives the number of rows changed.
        storno = leitor.RecordsAffected
        Conexao_Com_Banco_De_Dados.Close()

        If storno = 1 Then Return True Else Return False
        End Using
    End Function

    ''' <summary>
    ''' Flags one row with Excluido = True and leaves it in the table. Such rows are counted by
    ''' QUANTOS_autocarros_EXISTEM_NA_RECICLAGEM and removed by
    ''' EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem. Returns True only when exactly one
    ''' row matched the code.
    ''' </summary>
    Public Function EXCLUIR_PARA_RECICLAGEM(ByVal IdAutocarro50 As String) As Boolean
        Dim sqlstring As String
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor As OleDbDataReader
        Dim storno As Integer
        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()
        sqlstring = "UPDATE tb17ServicosDoQuarto SET Excluido = True WHERE CodigoServicoDoQuarto = ?"

        Comando_a_ser_executado.CommandText = sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdAutocarro50, ""))
        leitor = Comando_a_ser_executado.ExecuteReader()
        storno = leitor.RecordsAffected
        Conexao_Com_Banco_De_Dados.Close()

        If storno = 1 Then Return True Else Return False
        End Using
    End Function

    ''' <summary>
    ''' Deletes the row with the given code, whatever its Excluido flag, and returns True only when
    ''' exactly one row went.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_POR_CODIGO(ByVal IdAutocarro50 As String) As Boolean
        Dim sqlstring As String
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor As OleDbDataReader
        Dim storno As Integer
        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()
        sqlstring = "DELETE FROM tb17ServicosDoQuarto WHERE CodigoServicoDoQuarto = ?"

        Comando_a_ser_executado.CommandText = sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdAutocarro50, ""))
        leitor = Comando_a_ser_executado.ExecuteReader()
        storno = leitor.RecordsAffected
        Conexao_Com_Banco_De_Dados.Close()
        If storno = 1 Then Return True Else Return False
        End Using
    End Function
    ''' <summary>
    ''' Deletes every row, flagged or not. Returns True when the rows deleted equal the count taken
    ''' just before.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_TODOS() As Boolean
        Dim sqlstring As String
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor1 As OleDbDataReader
        Dim storno As Integer
        Dim Total As Integer

        ' Passing -1 makes the count include flagged rows, as the DELETE does. That count uses
        ' COUNT(CodigoCategoriaQuarto), which skips rows where that column is Null. Such rows, or
        ' any row added or removed between the two statements, make the numbers differ and the
        ' method return False. For example, with 7 rows, 2 of them flagged, the count is 7, and
        ' deleting all 7 returns True.
        Total = QUANTOS_autocarros_EXISTEM(-1)
        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()
        sqlstring = "DELETE FROM tb17ServicosDoQuarto"
        Comando_a_ser_executado.CommandText = sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados

        leitor1 = Comando_a_ser_executado.ExecuteReader()
        storno = leitor1.RecordsAffected
        Conexao_Com_Banco_De_Dados.Close()

        If storno = Total Then Return True Else Return False
        End Using
    End Function

    ''' <summary>
    ''' Removes only the rows flagged as excluded and returns True when as many were deleted as
    ''' QUANTOS_autocarros_EXISTEM_NA_RECICLAGEM counted just before.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem() As Boolean
        Dim sqlstring As String
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor1 As OleDbDataReader
        Dim storno As Integer
        Dim Total As Integer

        Total = QUANTOS_autocarros_EXISTEM_NA_RECICLAGEM()
        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()
        sqlstring = "DELETE FROM tb17ServicosDoQuarto WHERE Excluido = True"
        Comando_a_ser_executado.CommandText = sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados

        leitor1 = Comando_a_ser_executado.ExecuteReader()
        storno = leitor1.RecordsAffected
        Conexao_Com_Banco_De_Dados.Close()

        If storno = Total Then Return True Else Return False
        End Using
    End Function

    ''' <summary>
    ''' Counts rows whose CodigoDeBarras equals the second argument while CodigoQuarto differs from
    ''' the first, and reports whether any exist.
    ''' </summary>
    Public Function EXISTE_UM_AUTOCARRO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE(ByVal CodigoProduto50 As String, Codigo_de_Barras50 As String) As Boolean
        Dim sqlstring As String
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor As OleDbDataReader
        Dim storno As Integer
        Dim Condicao1 As String
        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand

        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()
        Condicao1 = " WHERE CodigoDeBarras = ? AND CodigoQuarto <> ?"
        sqlstring = "SELECT COUNT(CodigoServico) FROM tb17ServicosDoQuarto" + Condicao1 + ""
        Comando_a_ser_executado.CommandText = sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        ' The barcode is bound first, although it is the second argument, because its placeholder
        ' comes first in the WHERE clause.
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(Codigo_de_Barras50, ""))
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(CodigoProduto50, ""))

        leitor = Comando_a_ser_executado.ExecuteReader()
        leitor.Read()
        storno = leitor.GetInt32(0)

        Conexao_Com_Banco_De_Dados.Close()
        Dim ja_existe As Boolean

        If storno > 0 Then ja_existe = True Else ja_existe = False

        Return ja_existe
        End Using
    End Function

    ''' <summary>
    ''' Checks whether any row, flagged or not, has exactly this DesignacaoDoServico.
    ''' </summary>
    Public Function JA_EXISTE_UM_AUTOCARRO_COM_ESTE_nome_Realmente1(ByVal NomeAutocarro50 As String) As String
        Dim sqlstring As String
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor As OleDbDataReader
        Dim storno As Integer
        Dim Filtro As String
        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()
        Filtro = " WHERE DesignacaoDoServico = ?"
        sqlstring = "SELECT COUNT(CodigoServicoDoQuarto) FROM tb17ServicosDoQuarto" + Filtro + ""

        Comando_a_ser_executado.CommandText = sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(NomeAutocarro50, ""))
        leitor = Comando_a_ser_executado.ExecuteReader()
        leitor.Read()
        storno = leitor.GetInt32(0)
        Conexao_Com_Banco_De_Dados.Close()
        ' The function is declared As String, so this Boolean reaches callers converted to the
        ' text "True" or "False".
        Return storno > 0
        End Using
    End Function

    ''' <summary>
    ''' Counts every row of the given category, including rows flagged as excluded.
    ''' </summary>
    Public Function QUANTOS_SERVICOS_TEM_ESTA_CATEGORIA(ByVal IdCategoria50 As String) As Integer
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor As OleDbDataReader
        Dim S As Integer
        Dim Sqlstring As String
        Dim STemEstaCategoria As String

        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()


        STemEstaCategoria = " where CodigoCategoriaQuarto = ?"

        Sqlstring = "SELECT Count(CodigoServicoDoQuarto) FROM tb17ServicosDoQuarto" + STemEstaCategoria + ""


        Sqlstring = Sqlstring
        Comando_a_ser_executado.CommandText = Sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdCategoria50, ""))
        leitor = Comando_a_ser_executado.ExecuteReader()
        leitor.Read()
        S = leitor.GetInt32(0)

        Conexao_Com_Banco_De_Dados.Close()
        Return S

        End Using
    End Function

    ''' <summary>
    ''' Returns the CodigoServicoDoQuarto of the first row whose name and category match. When
    ''' several match, the database's row order decides which one; when none match, GetString has no
    ''' current row and throws.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DO_SERVICO_DO_QUARTO_POR_NOME_E_categoria(ByVal IdCategoria50 As String, ByVal NomeServicoDoQuarto50 As String) As String
        Dim sqlstring, FiltrarCategoria As String
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor As OleDbDataReader
        Dim NomeAExtrair As String

        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()

        ' The name appears twice in the filter, so three placeholders need three parameters. The
        ' name is bound twice below, and then the category.
        FiltrarCategoria = " WHERE DesignacaoDoServico = ? AND DesignacaoDoServico = ? AND CodigoCategoriaQuarto = ?"

        sqlstring = "SELECT CodigoServicoDoQuarto FROM tb17ServicosDoQuarto" + FiltrarCategoria + ""

        Comando_a_ser_executado.CommandText = sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(NomeServicoDoQuarto50, ""))
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(NomeServicoDoQuarto50, ""))
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdCategoria50, ""))
        leitor = Comando_a_ser_executado.ExecuteReader()
        leitor.Read()

        NomeAExtrair = leitor.GetString(0)
        Conexao_Com_Banco_De_Dados.Close()

        Return NomeAExtrair
        End Using
    End Function

    ''' <summary>
    ''' Takes a room-service code and returns that row's CodigoServico, the general-service code. If
    ''' no row has the code, the read throws.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DO_SERVICO_DO_QUARTO_POR_NOME(ByVal CodigoServicoDoQuarto50 As String) As String
        Dim sqlstring As String
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor As OleDbDataReader
        Dim NomeAExtrair As String

        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()

        sqlstring = "SELECT CodigoServico FROM tb17ServicosDoQuarto WHERE CodigoServicoDoQuarto = ?"
        Comando_a_ser_executado.CommandText = sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(CodigoServicoDoQuarto50, ""))
        leitor = Comando_a_ser_executado.ExecuteReader()
        leitor.Read()

        NomeAExtrair = leitor.GetString(0)
        Conexao_Com_Banco_De_Dados.Close()

        Return NomeAExtrair
        End Using
    End Function

    Public Function LISTAR_TODOS_NOMES_DO_SERVICOS_DESTA_CATEGORIA(ByVal IdcatQuarto50 As String) As List(Of String)
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim Filtrar As String
        Dim Ligacao_com_Bando_de_dados As OleDbDataReader
        Dim Nomes As List(Of String)
        Dim G = 1
        Dim StringAExtrair As String
        Dim ExistePedidoDeFiltro1 As Boolean

        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()
        Filtrar = ""
        ExistePedidoDeFiltro1 = UCase(IdcatQuarto50) <> "TODOS" And UCase(IdcatQuarto50) <> "TODAS"
        If ExistePedidoDeFiltro1 = True Then Filtrar = " WHERE CodigoCategoriaServico = ?"

        ' Names come from tb011Servicos, of the category asked or of all of them for "TODOS" or
        ' "TODAS", one entry per row, in the order the database returns them.
        Comando_a_ser_executado.CommandText = "SELECT Designacao FROM tb011Servicos" & Filtrar
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        If ExistePedidoDeFiltro1 = True Then Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdcatQuarto50, ""))
        Ligacao_com_Bando_de_dados = Comando_a_ser_executado.ExecuteReader()
        Nomes = New List(Of String)
        While (Ligacao_com_Bando_de_dados.Read())

            StringAExtrair = Ligacao_com_Bando_de_dados.GetString(0)
            Nomes.Add(StringAExtrair)
        End While
        Conexao_Com_Banco_De_Dados.Close()
        Return Nomes
        End Using
    End Function

    Public Function LISTAR_TODOS_SERVICOS_DO_QUARTO(ByVal IdcatQuarto50 As String) As List(Of ServicosDoQuarto)
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim Filtrar, Campo_a_extrair1 As String
        Dim Ligacao_com_Bando_de_dados As OleDbDataReader
        Dim Servicos_do_quarto As List(Of ServicosDoQuarto)
        Dim CodigoAextrair As String
        Dim ExistePedidoDeFiltro1 As Boolean

        Dim Servicos_do_quarto1 As ServicosDoQuarto

        Filtrar = ""
        ExistePedidoDeFiltro1 = UCase(IdcatQuarto50) <> "TODOS" And UCase(IdcatQuarto50) <> "TODAS"

        If ExistePedidoDeFiltro1 = True Then
            ' Joining with tb17CategoriaQuartos leaves out any service whose category is missing
            ' from that table. The same happens in the unfiltered branch.
            Filtrar = " WHERE S.CodigoCategoriaQuarto = C.CodigoCategoriaQuarto AND S.CodigoCategoriaQuarto = ?"
        Else
            Filtrar = " WHERE S.CodigoCategoriaQuarto = C.CodigoCategoriaQuarto"
        End If

        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()

        Campo_a_extrair1 = "S.CodigoServicoDoQuarto"
        Dim SQLstring0 = "SELECT " + Campo_a_extrair1 + " FROM tb17ServicosDoQuarto AS S, tb17CategoriaQuartos AS C " + Filtrar + ""
        Comando_a_ser_executado.CommandText = SQLstring0
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        If ExistePedidoDeFiltro1 = True Then Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdcatQuarto50, ""))
        Ligacao_com_Bando_de_dados = Comando_a_ser_executado.ExecuteReader()

        Servicos_do_quarto = New List(Of ServicosDoQuarto)
        Dim I = 1
        ' This single instance only serves as the object whose lookup method is called for each
        ' code; the records added to the list are the new instances that lookup returns.
        Servicos_do_quarto1 = New ServicosDoQuarto(String_de_conexao_local80)

        While (Ligacao_com_Bando_de_dados.Read())
            Dim un_servico_do_quarto As ServicosDoQuarto = New ServicosDoQuarto(String_de_conexao_local80)

            CodigoAextrair = Ligacao_com_Bando_de_dados.GetString(0)
            ' Each row opens a second connection inside the lookup while this reader is still
            ' open, so N codes cost N + 1 queries; 5 services mean 6. A code whose general service
            ' has no row in tb011Servicos makes the lookup read from an empty result and throw,
            ' which ends the whole listing.
            un_servico_do_quarto = Servicos_do_quarto1.BUSCAR_UM_SERVICO_DO_QUARTO_POR_CODIGO(CodigoAextrair)
            Servicos_do_quarto.Add(un_servico_do_quarto)

        End While
        Conexao_Com_Banco_De_Dados.Close()
        Return Servicos_do_quarto
        End Using
    End Function

    ''' <summary>
    ''' Finds the first row whose NumeroDeAssentos equals the argument and returns its CodigoQuarto,
    ''' turned into an Integer by implicit conversion. If no row matches, the read throws.
    ''' </summary>
    Public Function BUSCAR_lotacao_DE_UM_autocarro(ByVal IdAutocarro50 As String) As Integer
        Dim sqlstring As String
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor As OleDbDataReader
        Dim Lotacao As Integer

        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()
        sqlstring = "SELECT CodigoQuarto FROM tb17ServicosDoQuarto WHERE NumeroDeAssentos = ?"
        Comando_a_ser_executado.CommandText = sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdAutocarro50, ""))
        leitor = Comando_a_ser_executado.ExecuteReader()
        leitor.Read()
        Lotacao = leitor.Item(0)
        Conexao_Com_Banco_De_Dados.Close()
        Return Lotacao
        End Using
    End Function


    ''' <summary>
    ''' Counts the rows, including flagged ones when the argument is -1. Any other value, such as 0
    ''' or 1, counts only rows with Excluido = False. COUNT over CodigoCategoriaQuarto leaves out
    ''' rows where that column is Null.
    ''' </summary>
    Public Function QUANTOS_autocarros_EXISTEM(ByVal IncluindoExcluidos50 As Integer) As Integer

        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor As OleDbDataReader
        Dim Numero_de_autocarros As Integer
        Dim Sqlstring As String
        Dim autocarrosIcluidos As String

        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()

        autocarrosIcluidos = " where Excluido = False"
        If IncluindoExcluidos50 = -1 Then autocarrosIcluidos = ""
        Sqlstring = "SELECT Count(CodigoCategoriaQuarto) FROM tb17ServicosDoQuarto" + autocarrosIcluidos + ""


        Sqlstring = Sqlstring
        Comando_a_ser_executado.CommandText = Sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        leitor = Comando_a_ser_executado.ExecuteReader()
        leitor.Read()
        Numero_de_autocarros = leitor.GetInt32(0)

        Conexao_Com_Banco_De_Dados.Close()
        Return Numero_de_autocarros
        End Using
    End Function

    ''' <summary>
    ''' Counts the rows flagged as excluded. This count is compared against the rows removed by
    ''' EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem.
    ''' </summary>
    Public Function QUANTOS_autocarros_EXISTEM_NA_RECICLAGEM() As Integer
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor As OleDbDataReader
        Dim Numero_de_autocarros As Integer
        Dim Sqlstring As String
        Dim autocarrosIcluidos As String

        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()

        autocarrosIcluidos = " where Excluido = True"
        Sqlstring = "SELECT Count(CodigoServicoDoQuarto) FROM tb17ServicosDoQuarto" + autocarrosIcluidos + ""


        Sqlstring = Sqlstring
        Comando_a_ser_executado.CommandText = Sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        leitor = Comando_a_ser_executado.ExecuteReader()
        leitor.Read()
        Numero_de_autocarros = leitor.GetInt32(0)

        Conexao_Com_Banco_De_Dados.Close()
        Return Numero_de_autocarros
        End Using
    End Function
    ''' <summary>
    ''' Reports whether another row, with a different CodigoServicoDoQuarto, already uses this name.
    ''' A row is never counted against itself, so the check can run while the row is being edited.
    ''' Flagged rows count too.
    ''' </summary>
    Public Function EXISTE_UM_autocarro_COM_ESTE_NOME_ALEM_DESTE(ByVal NomeAutocarro50 As String, ByVal IdAutocarro50 As String) As Boolean
        Dim sqlstring As String
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor As OleDbDataReader
        Dim qualquercoisa As Integer
        Dim Condicao1 As String
        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()
        Condicao1 = " WHERE DesignacaoDoServico = ? AND CodigoServicoDoQuarto <> ?"
        sqlstring = "SELECT COUNT(CodigoServicoDoQuarto) FROM tb17ServicosDoQuarto" + Condicao1 + ""
        Comando_a_ser_executado.CommandText = sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        ' The name is bound first and the code to exclude second, matching the order of the
        ' placeholders.
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(NomeAutocarro50, ""))
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdAutocarro50, ""))
        leitor = Comando_a_ser_executado.ExecuteReader()
        leitor.Read()
        qualquercoisa = leitor.GetInt32(0)
        Conexao_Com_Banco_De_Dados.Close()
        Return qualquercoisa > 0
        End Using
    End Function

    Public Function EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE(ByVal NomeAutocarro50 As String, ByVal IdAutocarro50 As String, ByVal IdCategoria50 As String) As Boolean
        Return False
    End Function
    ''' <summary>
    ''' Returns the DesignacaoDoServico of the row with the given code; an unknown code makes the
    ''' read throw.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_autocarro(ByVal Codigo_Servico50 As String) As String
        Dim sqlstring As String
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim leitor As OleDbDataReader
        Dim Nome_do_autocar As String

        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()
        sqlstring = "SELECT DesignacaoDoServico FROM tb17ServicosDoQuarto WHERE CodigoServicoDoQuarto = ?"
        Comando_a_ser_executado.CommandText = sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(Codigo_Servico50, ""))
        leitor = Comando_a_ser_executado.ExecuteReader()
        leitor.Read()
        Nome_do_autocar = leitor.GetString(0)
        Conexao_Com_Banco_De_Dados.Close()
        Return Nome_do_autocar
        End Using
    End Function

    ''' <summary>
    ''' Returns the name of every row, in database order, with flagged rows and repeated names
    ''' included.
    ''' </summary>
    Public Function LISTAR_TODOS_NOMES_DE_SERVICOS_DO_QUARTO() As List(Of String)
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim Ligacao_com_Bando_de_dados As OleDbDataReader
        Dim autocarroS As List(Of String)
        Dim G = 1
        Dim StringAExtrair As String

        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()

        Comando_a_ser_executado.CommandText = "SELECT DesignacaoDoServico FROM tb17ServicosDoQuarto"
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        Ligacao_com_Bando_de_dados = Comando_a_ser_executado.ExecuteReader()
        autocarroS = New List(Of String)
        While (Ligacao_com_Bando_de_dados.Read())

            StringAExtrair = Ligacao_com_Bando_de_dados.GetString(0)
            autocarroS.Add(StringAExtrair)
        End While
        Conexao_Com_Banco_De_Dados.Close()
        Return autocarroS
        End Using
    End Function

    Public Function LISTAR_TODOS_NOMES_DE_SERVICOS_DO_QUARTO_DESTA_CATEGORIA(ByVal IdCategoria50 As String) As List(Of String)
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim sqlstring As String
        Dim Ligacao_com_Bando_de_dados As OleDbDataReader
        Dim autocarroS As List(Of String)
        Dim G = 1
        Dim StringAExtrair As String

        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()

        sqlstring = "SELECT DesignacaoDoServico FROM tb17ServicosDoQuarto WHERE CodigoCategoriaQuarto = ?"
        Comando_a_ser_executado.CommandText = sqlstring
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado.Parameters.AddWithValue("?", If(IdCategoria50, ""))
        Ligacao_com_Bando_de_dados = Comando_a_ser_executado.ExecuteReader()
        autocarroS = New List(Of String)
        While (Ligacao_com_Bando_de_dados.Read())

            StringAExtrair = Ligacao_com_Bando_de_dados.GetString(0)
            autocarroS.Add(StringAExtrair)
        End While
        Conexao_Com_Banco_De_Dados.Close()
        Return autocarroS
        End Using
    End Function

    ''' <summary>
    ''' Returns every CodigoServicoDoQuarto in the table, flagged rows included, in the order the
    ''' database reads them.
    ''' </summary>
    Public Function LISTAR_TODOS_CODIGOS_DOS_autocarro() As List(Of String)
        Dim Conexao_Com_Banco_De_Dados As OleDbConnection
        Dim Comando_a_ser_executado As OleDbCommand
        Dim Ligacao_com_Bando_de_dados As OleDbDataReader
        Dim autocarroS As List(Of String)
        Dim G = 1
        Dim StringAExtrair As String

        Conexao_Com_Banco_De_Dados = New OleDbConnection
        Using Conexao_Com_Banco_De_Dados
        Comando_a_ser_executado = New OleDbCommand
        Conexao_Com_Banco_De_Dados.ConnectionString = String_de_conexao_local80
        Conexao_Com_Banco_De_Dados.Open()
        Comando_a_ser_executado.CommandText = "SELECT CodigoServicoDoQuarto FROM tb17ServicosDoQuarto"
        Comando_a_ser_executado.CommandType = CommandType.Text
        Comando_a_ser_executado.Connection = Conexao_Com_Banco_De_Dados
        Ligacao_com_Bando_de_dados = Comando_a_ser_executado.ExecuteReader()
        autocarroS = New List(Of String)
        While (Ligacao_com_Bando_de_dados.Read())

            StringAExtrair = Ligacao_com_Bando_de_dados.GetString(0)
            autocarroS.Add(StringAExtrair)
        End While
        Conexao_Com_Banco_De_Dados.Close()
        Return autocarroS
        End Using
    End Function


End Class
