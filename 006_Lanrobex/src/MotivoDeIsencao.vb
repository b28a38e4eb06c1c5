Imports System.Data.OleDb
''' <summary>
''' Each instance is both a row of tb100MotivosDeIsencao and the means to query it. Every method
''' opens its own connection from the string given to the constructor and closes it before
''' returning.
''' </summary>
Public Class MotivoDeIsencao

    'Essa classe liga a tabela Motivos da isencao da base de dados do sgenatico com o VB
    'Os campos da tabela no Access são estes: (CODIGO, CODIGO motivo, designacao, descricao,codigo da taxa,numero de operacao))

    Public Property NumeroGrupo As Integer
    Public Property CodigoCategoriaImposto As String

    Public Property Codigo_motivo As String 'Este é o código da Categoria de Documento
    Public Property Designacao1 As String
    Public Property DescricaoCompleta As String

    Public Property Nome_da_Categoria As String 'O codigo de categoria de Categoria por exemplo econimico ou Cafectividade

    Public Property LeiConcernente As String

    Public Property RegimeDoIva As String
    Public Property NomeSigenatico As String
    Public Property Excluido As Boolean
    Public Property Estado1 As String
    Public Property Esta_Activo As Boolean

    Private Property String_de_conexao_local80 As String

    'Construtor
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns active and inactive rows alike, ordered by Numeracao. Excluido is loaded but does
    ''' not filter.
    ''' </summary>
    Public Function LISTAR_TODOS() As List(Of MotivoDeIsencao) 'Para para pupular a DataGridView
        'criar a conexao com a base de dados
        Dim conex As OleDbConnection = New OleDbConnection()
        'string de conexao

        conex.ConnectionString = String_de_conexao_local80
        'Abrir ligacao
        conex.Open()

        'criar comando
        Dim comm As OleDbCommand = New OleDbCommand()

        'Preparar o coamndo
        Dim select1 As String = "NumeracaoDoGrupo, CodigoCategoriaImposto, CodigoMotivo, Designacao, DescricaoAGT, RegimeDoIVA,"
        Dim select2 As String = "DescricaoSigenatica, Lei, Excluido, Activo"
        Dim join As String = select1 & select2


        ' Rows with EhParanada = True are left out of this list, and those are exactly the rows
        ' BUSCAR_MOTIVO_PADRAO_DA_CATEGORIA looks for. The leading space keeps the clause apart
        ' from the table name.
        Dim where3 As String = " where EhParanada = False" 'Torná-los diferentes é apercebermos as suas existência e fazer a diferença entre eles
        Dim sql3 As String = "SELECT " & join & " FROM tb100MotivosDeIsencao" & where3 & " ORDER BY Numeracao"

        comm.CommandText = sql3
        comm.CommandType = CommandType.Text

        comm.Connection = conex

        'Ler o resultado
        Dim leitor As OleDbDataReader = comm.ExecuteReader()

        Dim lista As List(Of MotivoDeIsencao) = New List(Of MotivoDeIsencao)

        While leitor.Read()
            ' Each row object gets the same connection string, so it can run further queries
            ' itself.
            Dim obj As MotivoDeIsencao = New MotivoDeIsencao(Me.String_de_conexao_local80)

            ' Each index follows the column order of select1 & select2, so adding or moving a
            ' column shifts every index after it. CInt, CStr and CBool throw on a NULL field, so
            ' every selected column needs a value.
            obj.NumeroGrupo = CInt(leitor.Item(0))
            obj.CodigoCategoriaImposto = CStr(leitor.Item(1))
            obj.Codigo_motivo = CStr(leitor.Item(2))
            obj.Designacao1 = CStr(leitor.Item(3))
            obj.DescricaoCompleta = CStr(leitor.Item(4))
            obj.RegimeDoIva = CStr(leitor.Item(5))
            obj.NomeSigenatico = CStr(leitor.Item(6))
            obj.LeiConcernente = CStr(leitor.Item(7))
            obj.Excluido = CBool(leitor.Item(8))
            obj.Esta_Activo = CBool(leitor.Item(9))

            ' Estado1 is display text: True gives "Activado" and False gives "Desactivado".
            If obj.Esta_Activo = True Then
                obj.Estado1 = "Activado"
            Else
                obj.Estado1 = "Desactivado"
            End If

            lista.Add(obj)
        End While

        conex.Close()
        Return lista
        'Fim do select
    End Function

    ''' <summary>
    ''' Loads one reason together with its category name. When no row matches, Read returns False
    ''' and the field reads below throw instead of returning Nothing.
    ''' </summary>
    Public Function BUSCAR_UM_MOTIVO_POR_CODIGO(ByVal Codigo_do_Motivo50 As String) As MotivoDeIsencao
        'Criar a conexao com a base de dadoa
        Dim conex As OleDbConnection = New OleDbConnection

        'Strng de conexao
        conex.ConnectionString = String_de_conexao_local80

        'Abrir a conexao
        conex.Open()


        'Criar o comando
        Dim comm As OleDbCommand = New OleDbCommand

        'Preparar o coamndo
        Dim atributos As String = "M.CodigoCategoriaImposto, M.CodigoMotivo,"
        Dim atributos2 As String = "M.Designacao, M.DescricaoAGT, M.Lei, M.Activo,"
        Dim atributos3 As String = "C.Designacao"
        Dim join As String = atributos & atributos2 & atributos3

        Dim tabelas As String = "tb100MotivosDeIsencao as M, tb100CategoriaImpostos as C"
        ' This inner join is written in the WHERE. A reason whose category code has no row in
        ' tb100CategoriaImpostos returns nothing, and the lookup then throws.
        Dim Where1 As String = " where M.CodigoCategoriaImposto = C.CodigoCategoriaImposto"
        Dim Where2 As String = " And M.CodigoMotivo = ?"
        Dim Where3 As String = ""

        Dim where As String = Where1 & Where2 & Where3
        Dim sql As String = "SELECT " & join & " FROM " & tabelas & "" & where & ""

        comm.CommandText = sql
        comm.CommandType = CommandType.Text
        ' If turns Nothing into "", so a null code searches for an empty code instead of sending a
        ' null parameter.
        comm.Parameters.AddWithValue("@CodigoMotivo", If(Codigo_do_Motivo50, ""))

        comm.Connection = conex

        Try
            'Ferificar se eistem resposta
            Dim leitor As OleDbDataReader = comm.ExecuteReader()

            'Se existia alguma detalhe
            leitor.Read()

            'Se o motivoexistir ir ser a partir deste que vamos devolver a resposta
            Dim motivo As MotivoDeIsencao = New MotivoDeIsencao(String_de_conexao_local80)

            '0-CodigoCategoria; 1-CodigoMotivo; 2-Designacao; 3-DescricaoSaft; 4-Lei; 5-Estado 6-na da categoria 
            motivo.CodigoCategoriaImposto = CStr(leitor.Item(0))
            motivo.Codigo_motivo = CStr(leitor.Item(1))
            motivo.Designacao1 = CStr(leitor.Item(2))
            motivo.DescricaoCompleta = CStr(leitor.Item(3))
            motivo.LeiConcernente = CStr(leitor.Item(4))
            motivo.Esta_Activo = CBool(leitor.Item(5))
            ' Column 6 is C.Designacao, the name from the category table.
            motivo.Nome_da_Categoria = CStr(leitor.Item(6))

            'Devolver o resultado
            Return motivo
        Finally
            'fechar a ligacao
            conex.Close()
        End Try
    End Function


    Public Shared Function ADICIONAR(ByVal Designacao50 As String, ByVal Descricao50 As String, ByVal CodigoMotivo50 As String) As String

        MessageBox.Show("Nesta versão não é possível adicionar novo")
        Return "Vazio"


    End Function


    ''' <summary>
    ''' Overwrites Designacao, DescricaoAGT and Activo on every row with this code. Null text
    ''' arguments are written as "".
    ''' </summary>
    Public Function Actualiar(ByVal CodigoMotivo50 As String, ByVal Designacao50 As String, ByVal Descricao50 As String, ByVal Activo50 As Boolean) As Boolean
        'Criar a conexao com a base de dadoa
        Dim conex As OleDbConnection = New OleDbConnection

        'Strng de conexao
        conex.ConnectionString = String_de_conexao_local80

        'Abrir a conexao
        conex.Open()

        'Criar o comando
        Dim comm As OleDbCommand = New OleDbCommand

        'Preparar o coamndo
        Dim a1 As String = "Designacao = ?, DescricaoAGT = ?, Activo = ?"
        Dim a2 As String = ""
        Dim atributos As String = a1 & a2
        Dim sql As String = "UPDATE tb100MotivosDeIsencao SET " & atributos & " WHERE CodigoMotivo = ?"

        comm.CommandText = sql
        comm.CommandType = CommandType.Text
        ' OLE DB ignores parameter names and binds by position, so these four must stay in the
        ' order of the ? marks: the three SET values first, then the WHERE code.
        comm.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        comm.Parameters.AddWithValue("@DescricaoAGT", If(Descricao50, ""))
        comm.Parameters.AddWithValue("@Activo", Activo50)
        comm.Parameters.AddWithValue("@CodigoMotivo", If(CodigoMotivo50, ""))

        comm.Connection = conex

        'Ferificar se eistem resposta
        Dim leitor As OleDbDataReader = comm.ExecuteReader()

        ' For an UPDATE, RecordsAffected holds the changed row count once ExecuteReader has run
        ' the statement.
        Dim linhas As Integer = leitor.RecordsAffected

        'fechar a ligacao
        conex.Close()

        'Devolver o resultado
        If linhas = 1 Then
            Return True
        Else
            Return False
        End If


    End Function


    ''' <summary>
    ''' Changes only Activo and leaves every other field of the row as it was.
    ''' </summary>
    Public Function ACTUALIZAR_OU_DESACTIVAR(ByVal CodigoMotivo50 As String, ByVal Activo50 As Boolean) As Boolean

        'Se quispermos mudAR O nome do motivo 
        'Criar a conexao com a base de dadoa
        Dim conex As OleDbConnection = New OleDbConnection

        'Strng de conexao
        conex.ConnectionString = String_de_conexao_local80

        'Abrir a conexao
        conex.Open()

        'Criar o comando
        Dim comm As OleDbCommand = New OleDbCommand

        'Preparar o coamndo
        Dim atributos As String = "Activo = ?"
        Dim sql As String = "UPDATE tb100MotivosDeIsencao SET " & atributos & " WHERE CodigoMotivo = ?"

        comm.CommandText = sql
        comm.CommandType = CommandType.Text
        ' Parameters bind by position: Activo fills the first ?, the code the second, so these two
        ' lines must not swap.
        comm.Parameters.AddWithValue("@Activo", Activo50)
        comm.Parameters.AddWithValue("@CodigoMotivo", If(CodigoMotivo50, ""))

        comm.Connection = conex

        'Ferificar se eistem resposta
        Dim leitor As OleDbDataReader = comm.ExecuteReader()

        Dim linhas As Integer = leitor.RecordsAffected

        'fechar a ligacao
        conex.Close()

        'Devolver o resultado
        If linhas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Returns CodigoMotivo for a Designacao. Only the first matching row is used. With no match,
    ''' or a non-text value, GetString throws.
    ''' </summary>
    Public Function BUSCAR_CODIGO_POR_NOME(ByVal Nome_do_motivo50 As String) As String
        'Esta função serve para devolver o codigo do motivo partindo do nome do motivo e usa se na criação de documentos

        Dim conex As OleDbConnection = New OleDbConnection

        'Strng de conexao
        conex.ConnectionString = String_de_conexao_local80

        'Abrir a conexao
        conex.Open()

        'Criar o comando
        Dim comm As OleDbCommand = New OleDbCommand

        'Preparar o coamndo
        Dim sql As String = "SELECT CodigoMotivo FROM tb100MotivosDeIsencao WHERE Designacao = ?"

        comm.CommandText = sql
        comm.CommandType = CommandType.Text
        comm.Parameters.AddWithValue("@Designacao", If(Nome_do_motivo50, ""))

        comm.Connection = conex

        Try
            'Ferificar se eistem resposta
            Dim leitor As OleDbDataReader = comm.ExecuteReader()

            'Se existia alguma detalhe
            leitor.Read()

            'Se o motivo existir ir ser a partir deste que vamos devolvero codigo do motivo
            Dim codigo As String = leitor.GetString(0)

            'Devolver o resultado
            Return codigo
        Finally
            'fechar a ligacao
            conex.Close()
        End Try
    End Function


    ''' <summary>
    ''' Returns Designacao for a code. GetString throws when no row matches or the field is NULL.
    ''' </summary>
    Public Function BUSCAR_NOME_POR_CODIGO(ByVal Id_mOTIVO50 As String) As String
        'Esta função serve para devolver o nome do motivo partindo do codigo do motivo

        Dim conex As OleDbConnection = New OleDbConnection

        'Strng de conexao
        conex.ConnectionString = String_de_conexao_local80

        'Abrir a conexao
        conex.Open()

        'Criar o comando
        Dim comm As OleDbCommand = New OleDbCommand

        'Preparar o coamndo
        Dim sql As String = "SELECT Designacao FROM tb100MotivosDeIsencao WHERE CodigoMotivo = ?"

        comm.CommandText = sql
        comm.CommandType = CommandType.Text
        comm.Parameters.AddWithValue("@CodigoMotivo", If(Id_mOTIVO50, ""))

        comm.Connection = conex

        Try
            'Ferificar se eistem resposta
            Dim leitor As OleDbDataReader = comm.ExecuteReader()

            'Se existia alguma detalhe
            leitor.Read()

            'Se o motivo existir ir ser a partir deste que vamos devolvero codigo do motivo
            Dim codigo As String = leitor.GetString(0)

            'Devolver o resultado
            Return codigo
            'Isto supoe que o codigo seja unico o que é verdade
        Finally
            'fechar a ligacao
            conex.Close()
        End Try
    End Function


    Public Function BUSCAR_MOTIVO_PADRAO_DA_CATEGORIA(ByVal Id_Categoria50 As String) As String
        'Esta função serve para devolver o primeiro motivo de uma categoria que sempre se usa para o iva
        '«nem se eu fosse o ultimo homem no planeta ia usar IVA Suspenso» - «Slogan de Empresaria de sucesso :-)»
        'Esta funcao é essencial para a actualizaçao nacional porque ira ser usado em varias situações

        Dim conex As OleDbConnection = New OleDbConnection

        'Strng de conexao
        conex.ConnectionString = String_de_conexao_local80

        'Abrir a conexao
        conex.Open()

        'Criar o comando
        Dim comm As OleDbCommand = New OleDbCommand

        'Preparar o coamndo
        Dim ON1 As String = " WHERE CodigoCategoriaImposto = ? and EhParanada = True"
        Dim sql As String = "SELECT Designacao FROM tb100MotivosDeIsencao" & ON1

        comm.CommandText = sql
        comm.CommandType = CommandType.Text
        comm.Parameters.AddWithValue("@CodigoCategoriaImposto", If(Id_Categoria50, ""))

        comm.Connection = conex

        Try
            'Ferificar se eistem resposta
            Dim leitor As OleDbDataReader = comm.ExecuteReader()

            'Se existia alguma detalhe
            leitor.Read()

            'Se o motivo existir ir ser a partir deste que vamos devolvero codigo do motivo
            Dim codigo As String = leitor.GetString(0)

            'Devolver oresultado
            Return codigo
        Finally
            'fechar a ligacao
            conex.Close()
        End Try
    End Function


    ''' <summary>
    ''' Fixed to the row whose CodigoMotivo is 'IVA'. Esta_Activo is not read here and keeps its
    ''' default of False.
    ''' </summary>
    Public Function BUSCAR_MOTIVO_PADRAO_do_iva() As MotivoDeIsencao 'Esta funcao devole o modelo padrao de motivo que é o do iva
        'Esta funcao serve para devolver o primeiro motivo de uma categoria que sempre se usa para o iva
        '«nem se eu fosse o ultimo homem no planeta ia usar IVA Suspenso» - «Slogan de Empresaria de sucesso :-)»
        'Esta funcao é essencial para a actualizaçao nacional porque ira ser usado em varias situações

        Dim conex As OleDbConnection = New OleDbConnection

        'Strng de conexao
        conex.ConnectionString = String_de_conexao_local80


        'Abrir a conexao
        conex.Open()

        'Criar o comando
        Dim comm As OleDbCommand = New OleDbCommand

        'Preparar o coamndo
        Dim atributos As String = "M.CodigoCategoriaImposto, M.CodigoMotivo, M.Designacao, M.DescricaoAGT, M.Lei, C.Designacao"
        Dim sql As String = "SELECT " & atributos & " FROM tb100MotivosDeIsencao as M, tb100CategoriaImpostos as C where M.CodigoCategoriaImposto = C.CodigoCategoriaImposto And M.CodigoMotivo = 'IVA'"

        comm.CommandText = sql
        comm.CommandType = CommandType.Text

        comm.Connection = conex

        'Ferificar se eistem resposta
        Dim leitor As OleDbDataReader = comm.ExecuteReader()

        'Se existia alguma detalhe
        leitor.Read()

        'Se o motivo existir ir ser a partir deste que vamos devolvero codigo do motivo
        Dim motivo As MotivoDeIsencao = New MotivoDeIsencao(String_de_conexao_local80)
        motivo.CodigoCategoriaImposto = CStr(leitor.Item(0))
        motivo.Codigo_motivo = CStr(leitor.Item(1))
        motivo.Designacao1 = CStr(leitor.Item(2))
        motivo.DescricaoCompleta = CStr(leitor.Item(3))
        motivo.LeiConcernente = CStr(leitor.Item(4))
        motivo.Nome_da_Categoria = CStr(leitor.Item(5))

        'fechar a ligacao
        conex.Close()

        'Devolver o resultado
        Return motivo
    End Function


    ''' <summary>
    ''' Matches on DescricaoAGT, the same column that
    ''' LISTAR_DESCRICOES_COMPLETAS_DOS_MOTIVOS_DE_ISENCAO returns, so a string from that list finds
    ''' its row. With no match, or a NULL field, the reads below throw.
    ''' </summary>
    Public Function BUSCAR_UM_MOTIVO_POR_NOME(ByVal Nome_do_motivo50 As String) As MotivoDeIsencao
        'Criar a conexao com a base de dadoa
        Dim conex As OleDbConnection = New OleDbConnection

        'Strng de conexao
        conex.ConnectionString = String_de_conexao_local80


        'Abrir a conexao
        conex.Open()

        'Criar o comando
        Dim comm As OleDbCommand = New OleDbCommand

        'Preparar o coamndo
        Dim atributos As String = "CodigoCategoriaImposto, CodigoMotivo,"
        Dim atributos2 As String = "Designacao, DescricaoAGT, Lei,"
        Dim atributos3 As String = "DescricaoSigenatica"
        Dim join As String = atributos & atributos2 & atributos3

        Dim sql As String = "SELECT " & join & " FROM tb100MotivosDeIsencao where DescricaoAGT = ?"

        comm.CommandText = sql
        comm.CommandType = CommandType.Text
        comm.Parameters.AddWithValue("@DescricaoAGT", If(Nome_do_motivo50, ""))

        comm.Connection = conex

        Try
            'Ferificar se eistem resposta
            Dim leitor As OleDbDataReader = comm.ExecuteReader()

            'Se existia alguma detalhe
            leitor.Read()

            'Se o motivoexistir ir ser a partir deste que vamos devolver a resposta
            Dim motivo As MotivoDeIsencao = New MotivoDeIsencao(String_de_conexao_local80)
            '0-CodigoCategoria; 1-CodigoMotivo; 2-Designacao; 3-DescricaoSaft; 4-Lei; 5-naCategoria

            motivo.CodigoCategoriaImposto = CStr(leitor.Item(0))
            motivo.Codigo_motivo = CStr(leitor.Item(1))
            motivo.Designacao1 = CStr(leitor.Item(2))
            motivo.DescricaoCompleta = CStr(leitor.Item(3))
            motivo.LeiConcernente = CStr(leitor.Item(4))
            ' Column 5 here is DescricaoSigenatica, so Nome_da_Categoria holds that text rather than a
            ' category name.
            motivo.Nome_da_Categoria = CStr(leitor.Item(5))

            'Devolver o resultado
            Return motivo
        Finally
            'fechar a ligacao
            conex.Close()
        End Try
    End Function


    ''' <summary>
    ''' Lists every code, including inactive, excluded and EhParanada rows, in no fixed order.
    ''' </summary>
    Public Function LISTAR_TODOS_CODIGOS_AGT() As List(Of String)
        Dim conex As OleDbConnection = New OleDbConnection

        'Strng de conexao
        conex.ConnectionString = String_de_conexao_local80
        'Abrir a conexao
        conex.Open()

        'Criar o comando
        Dim comm As OleDbCommand = New OleDbCommand

        'Preparar o coamndo
        Dim sql As String = "SELECT CodigoMotivo FROM tb100MotivosDeIsencao"

        comm.CommandText = sql
        comm.CommandType = CommandType.Text

        comm.Connection = conex

        'Ferificar se eistem resposta
        Dim leitor As OleDbDataReader = comm.ExecuteReader()


        Dim lista As List(Of String) = New List(Of String)

        While leitor.Read()
            Dim codigo As String = leitor.GetString(0)
            lista.Add(codigo)
        End While

        conex.Close()
        Return lista
    End Function


    Public Function LISTAR_DESCRICOES_COMPLETAS_DOS_MOTIVOS_DE_ISENCAO() As List(Of String)
        Dim conex As OleDbConnection = New OleDbConnection

        'Strng de conexao
        conex.ConnectionString = String_de_conexao_local80
        'Abrir a conexao
        conex.Open()

        'Criar o comando
        Dim comm As OleDbCommand = New OleDbCommand

        'Preparar o coamndo
        Dim on1 As String = " where Excluido = False AND Activo = True"

        ' Only active, non-excluded rows, in Numeracao order. EhParanada rows are not filtered out
        ' here.
        Dim sql As String = "SELECT DescricaoAGT FROM tb100MotivosDeIsencao" & on1 & " ORDER BY Numeracao"

        comm.CommandText = sql
        comm.CommandType = CommandType.Text

        comm.Connection = conex

        'Ferificar se eistem resposta
        Dim leitor As OleDbDataReader = comm.ExecuteReader()


        Dim lista As List(Of String) = New List(Of String)

        While leitor.Read()
            Dim codigo As String = leitor.GetString(0)
            lista.Add(codigo)
        End While

        conex.Close()
        Return lista
    End Function

End Class
