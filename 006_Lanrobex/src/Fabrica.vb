' Stores and reads factory records in tb18Fabricas over OleDb, each linked to a product code that
' the listing and name queries match against tb03Produtos. Every method opens its own connection
' from the string given to the constructor, runs one command with "?" placeholders bound by
' position, and closes that connection, so no connection is shared between calls. ADICIONAR
' derives the numbering and the factory code. The other methods update, delete, look up or list
' rows by CodigoFabrica, Designacao or CodigoProduto. Buscar and LISTAR return Fabrica objects
' built with the same connection string, so those objects can issue further queries of their own.
Imports System.Data.OleDb
Imports System.Management
Imports System.Management.ManagementObjectSearcher
Imports System.IO  '  <= INPUT AND OUTPUT 
Imports System.Environment
Imports Torvalor

Public Class Fabrica
    ''' <summary>
    ''' ADICIONAR writes Numeracao to the table, but neither Buscar nor LISTAR fills it, so on
    ''' loaded objects it stays 0.
    ''' </summary>
    Public Property Numeracao As Integer
    Public Property Codigo_Fabrica As String
    Public Property Designacao As String
    ''' <summary>
    ''' Holds the Conta column, which is read back as a 32-bit integer.
    ''' </summary>
    Public Property conta_ As Integer
    Public Property SubContaPai As String
    Public Property Codigo_Produto As String
    ''' <summary>
    ''' Not a tb18Fabricas column: Buscar fills it through a Produto lookup, and LISTAR fills it
    ''' from the joined tb03Produtos.Designacao.
    ''' </summary>
    Public Property Nome_Produto As String
    Public Property Observacao As String
    '_________________ CONECSSA PARA O DESENVOLVIMENTO _________________
    Private Property String_de_conexao_local As String
    ''' <summary>
    ''' The string is kept and used to open a fresh connection in every method.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' The numbering comes from Buscas.BUSCAR_NOVA_NUMERACAO for the Numeracao column of
    ''' tb18Fabricas, and the factory code is built from it. Returns True whenever the INSERT runs
    ''' without throwing, because the number of affected rows is not checked.
    ''' </summary>
    Public Function ADICIONAR(ByVal Codigo_Produto50 As String, ByVal Designacao50 As String, ByVal Observação50 As String, ByVal Conta50 As Integer, ByVal Sub_Conta_Pai50 As String) As Boolean
        Dim Campos As String
        Dim Valores As String
        Dim Sql As String
        'Definindo a conexao _____________________
        Dim Minhaconexao As OleDbConnection
        Dim MeuComando As OleDbCommand
        Dim MeuReader As OleDbDataReader
        '__ Buscando o numeração 
        '_____ efectuar o cálculo da numeração 
        Dim Numeracao_Seq As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local, "tb18Fabricas", "Numeracao")
        '__ Juntando a Sua Sigla com o Novo Número
        Dim Novo_Codigo_Venda_com_LETRA As String = "fbc0" & Numeracao_Seq
        Minhaconexao = New OleDbConnection
        MeuComando = New OleDbCommand
        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        '--------------------- ADICIONAR DADOS --------------------------
        Campos = "Numeracao, CodigoFabrica, Designacao, Conta, SubContaPai, Observacao, CodigoProduto"
        ' OleDb binds "?" markers by position, not by name, so the AddWithValue calls below must
        ' follow the column order in Campos exactly; the @ names are only labels.
        Valores = "?, ?, ?, ?, ?, ?, ?"
        MeuComando.Parameters.AddWithValue("@Numeracao", Numeracao_Seq)
        ' The prefix and the number are joined as text with no padding: 7 gives "fbc07" and 12
        ' gives "fbc012".
        MeuComando.Parameters.AddWithValue("@CodigoFabrica", If(Novo_Codigo_Venda_com_LETRA, ""))
        ' If(x, "") turns a Nothing argument into an empty string, so these text columns get a
        ' value instead of a missing parameter.
        MeuComando.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        MeuComando.Parameters.AddWithValue("@Conta", Conta50)
        MeuComando.Parameters.AddWithValue("@SubContaPai", If(Sub_Conta_Pai50, ""))
        MeuComando.Parameters.AddWithValue("@Observacao", If(Observação50, ""))
        MeuComando.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        Sql = "INSERT INTO tb18Fabricas (" & Campos & ") VALUES (" & Valores & ")"
        MeuComando.CommandText = Sql
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        ' ExecuteReader runs the INSERT here; the returned reader is never read.
        MeuReader = MeuComando.ExecuteReader
        Minhaconexao.Close()
        Return True
    End Function

    ''' <summary>
    ''' Changes only Observacao and CodigoProduto. Designacao, Conta and SubContaPai keep their
    ''' stored values.
    ''' </summary>
    Public Function EDITAR_SO_obesrvacao_e_produto(ByVal Codigo_Fabrica50 As String, ByVal Codigo_Produto50 As String, ByVal Observacao50 As String) As Boolean
        Dim Sql As String
        Dim Minhaconexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        Dim Onde As String
        Dim MeuReader As OleDbDataReader
        Dim Linhas_afectadas As Integer
        Dim ActualizarDados As String
        ActualizarDados = "Observacao = ?, " & _
                          "CodigoProduto = ?"
        MeuComando.Parameters.AddWithValue("@Observacao", If(Observacao50, ""))
        MeuComando.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        ' The key parameter is added last because its "?" comes after the two SET placeholders in
        ' the final SQL text.
        Onde = "CodigoFabrica = ?"
        MeuComando.Parameters.AddWithValue("@CodigoFabrica", If(Codigo_Fabrica50, ""))
        Sql = "UPDATE tb18Fabricas SET " & ActualizarDados & " WHERE " & Onde & ""
        MeuComando.CommandText = Sql
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        MeuReader = MeuComando.ExecuteReader
        ' For an UPDATE run through ExecuteReader, RecordsAffected gives the number of rows
        ' changed.
        Linhas_afectadas = MeuReader.RecordsAffected
        Minhaconexao.Close()
        'When the category Update takes Success 
        If Linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If
        '________________________________________________________________________
    End Function

    ''' <summary>
    ''' Reports the outcome only through a message box, never to the caller. A result of 1 shows
    ''' success; 0 for an unknown code, or more than 1, shows the failure message even when rows
    ''' were removed.
    ''' </summary>
    Public Sub Eliminar(ByVal Codigo50 As String)
        Dim MinhaConexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        Dim MeuReader As OleDbDataReader
        MinhaConexao.ConnectionString = String_de_conexao_local
        MinhaConexao.Open()
        MeuComando.CommandText = "DELETE FROM tb18Fabricas WHERE CodigoFabrica = ?"
        MeuComando.Parameters.AddWithValue("@CodigoFabrica", If(Codigo50, ""))
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = MinhaConexao
        MeuReader = MeuComando.ExecuteReader
        'NÚMERO de registos que sofreram mudanças
        Dim Linhas_afectadas As Integer
        Linhas_afectadas = MeuReader.RecordsAffected
        If Linhas_afectadas = 1 Then
            MessageBox.Show("EXCUÍDO COM SUCESSO!")
        Else
            MessageBox.Show("Falha ao tentar excluir!")
        End If
        '--------- Fechar um após a utilização de qualquer evento ----
        MinhaConexao.Close()
    End Sub

    ''' <summary>
    ''' Builds a new Fabrica from the first row with this code and then resolves the product name
    ''' with a second lookup.
    ''' </summary>
    Public Function Buscar(ByVal Codigo_Fabrica50 As String) As Fabrica
        Dim Produto_Buscar As New Produto(Me.String_de_conexao_local)
        Dim Minhaconexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        Dim CamposAPesquisar As String = "CodigoFabrica, Designacao, Conta, SubContaPai, Observacao, CodigoProduto"
        Dim Onde As String = "CodigoFabrica = ?"
        MeuComando.Parameters.AddWithValue("@CodigoFabrica", If(Codigo_Fabrica50, ""))
        MeuComando.CommandText = "SELECT " & CamposAPesquisar & " FROM tb18Fabricas WHERE " & Onde & ""
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        Dim MeuReader As OleDbDataReader
        Try
            MeuReader = MeuComando.ExecuteReader
            ' The result of Read is not checked, so the code must exist. With no row, the
            ' GetString calls below throw, and the Finally block still closes the connection. A
            ' NULL in any read column also makes GetString throw.
            MeuReader.Read()
            Dim Um_item_de_Fabrica As New Fabrica(Me.String_de_conexao_local)
            ' Ordinals 0 to 5 follow the order of CamposAPesquisar. Reordering that string means
            ' changing these indexes too.
            Um_item_de_Fabrica.Codigo_Fabrica = MeuReader.GetString(0)
            Um_item_de_Fabrica.Designacao = MeuReader.GetString(1)
            Um_item_de_Fabrica.conta_ = MeuReader.GetInt32(2)
            Um_item_de_Fabrica.SubContaPai = MeuReader.GetString(3)
            Um_item_de_Fabrica.Observacao = MeuReader.GetString(4)
            Um_item_de_Fabrica.Codigo_Produto = MeuReader.GetString(5)
            ' This lookup runs through Produto while this method's own connection is still open.
            Um_item_de_Fabrica.Nome_Produto = Produto_Buscar.BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO_OU_BARCODE(Um_item_de_Fabrica.Codigo_Produto)
            '-------------------------------------------------------
            Return Um_item_de_Fabrica
        Finally
            Minhaconexao.Close()
        End Try
        '---------------------------------------------
        '_____________________ Contendo só um item_________
    End Function
    ''' <summary>
    ''' The Boolean result is converted to the declared String return type. A count of 0 gives
    ''' Not(False), which returns "True"; a count of 1 or 3 returns "False".
    ''' </summary>
    Public Function AINDA_NAO_EXISTE_FABRICA_DESTE_PRODUTO(ByVal Codigo_do_Produto50 As String) As String
        Dim Sql As String
        Dim Minhaconexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        Sql = "SELECT COUNT(CodigoFabrica) FROM tb18Fabricas WHERE CodigoProduto = ?"
        MeuComando.Parameters.AddWithValue("@CodigoProduto", If(Codigo_do_Produto50, ""))
        MeuComando.CommandText = Sql
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        Dim MeuReader As OleDbDataReader
        MeuReader = MeuComando.ExecuteReader
        MeuReader.Read()
        Dim Qt As Integer
        Qt = MeuReader.GetInt32(0)
        Minhaconexao.Close()
        Return Not (Qt >= 1)
    End Function

    ''' <summary>
    ''' Returns SubContaPai of the first row with this code. It relies on the same rule as Buscar:
    ''' an unmatched code makes GetString throw before Finally closes the connection.
    ''' </summary>
    Public Function BUSCAR_sub_conta_de_registo(ByVal Codigo_da_Fabrica50 As String) As String
        Dim Minhaconexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        Dim Sql As String
        Sql = "SELECT SubContaPai FROM tb18Fabricas WHERE CodigoFabrica = ?"
        MeuComando.Parameters.AddWithValue("@CodigoFabrica", If(Codigo_da_Fabrica50, ""))
        MeuComando.CommandText = Sql
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        Dim MeuReader As OleDbDataReader
        Try
            MeuReader = MeuComando.ExecuteReader
            MeuReader.Read()
            Dim Codigo_da_Fabrica As String
            Codigo_da_Fabrica = MeuReader.GetString(0)
            Return Codigo_da_Fabrica
        Finally
            Minhaconexao.Close()
        End Try
    End Function
    '____ Retorna apenas o que for para edição 
    Public Function BUSCAR_CODIGO(ByVal Designacao50 As String) As String
        ' Looks up by Designacao. If more than one row has that designation, only the code of the
        ' first row the reader returns is used.
        Dim Minhaconexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        Dim Sql As String
        Sql = "SELECT CodigoFabrica FROM tb18Fabricas WHERE Designacao= ?"
        MeuComando.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        MeuComando.CommandText = Sql
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        Dim MeuReader As OleDbDataReader
        Try
            MeuReader = MeuComando.ExecuteReader
            MeuReader.Read()
            Dim CFabrica As String
            CFabrica = MeuReader.GetString(0)
            Return CFabrica
        Finally
            Minhaconexao.Close()
        End Try
    End Function
    '________ Retornando o nome do produto em tb03Produtos______
    Public Function BUSCAR_NOME_DO_PRODUTO_AQUI_FEITO(ByVal Codigo_da_Fabrica50 As String) As String
        Dim Minhaconexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        Dim Sql As String
        ' The inner SELECT resolves the factory's CodigoProduto, and the outer query reads that
        ' product's Designacao from tb03Produtos. Because the comparison uses "=", the inner query
        ' has to yield a single row.
        Sql = "SELECT Designacao from tb03Produtos where CodigoProduto = (sELECT CodigoProduto FROM tb18Fabricas WHERE CodigoFabrica = ?)"
        MeuComando.Parameters.AddWithValue("@CodigoFabrica", If(Codigo_da_Fabrica50, ""))
        MeuComando.CommandText = Sql
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        Dim MeuReader As OleDbDataReader
        Try
            MeuReader = MeuComando.ExecuteReader
            MeuReader.Read()
            Dim Codigo_Produto_aqui_feito As String
            Codigo_Produto_aqui_feito = MeuReader.GetString(0)
            Return Codigo_Produto_aqui_feito
        Finally
            Minhaconexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as the product-name query above, but it stops at tb18Fabricas and returns the
    ''' stored product code itself.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DO_PRODUTO_AQUI_FEITO(ByVal Codigo_da_Fabrica50 As String) As String
        Dim Minhaconexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        Dim Sql As String
        Sql = "SELECT CodigoProduto FROM tb18Fabricas WHERE CodigoFabrica = ?"
        MeuComando.Parameters.AddWithValue("@CodigoFabrica", If(Codigo_da_Fabrica50, ""))
        MeuComando.CommandText = Sql
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        Dim MeuReader As OleDbDataReader
        Try
            MeuReader = MeuComando.ExecuteReader
            MeuReader.Read()
            Dim Codigo_Produto_aqui_feito As String
            Codigo_Produto_aqui_feito = MeuReader.GetString(0)
            Return Codigo_Produto_aqui_feito
        Finally
            Minhaconexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' The argument is matched against CodigoFabrica, and the factory's own Designacao is returned.
    ''' </summary>
    Public Function BUSCAR_NOME(ByVal Codigo_da_Categoria50 As String) As String
        Dim Minhaconexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        Dim Sql As String
        Sql = "SELECT Designacao FROM tb18Fabricas WHERE CodigoFabrica= ?"
        MeuComando.Parameters.AddWithValue("@CodigoFabrica", If(Codigo_da_Categoria50, ""))
        MeuComando.CommandText = Sql
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        Dim MeuReader As OleDbDataReader
        Try
            MeuReader = MeuComando.ExecuteReader
            MeuReader.Read()
            Dim NFabrica As String
            NFabrica = MeuReader.GetString(0)
            Return NFabrica
        Finally
            Minhaconexao.Close()
        End Try
    End Function
    ' Retorna a Lista de Codigos de Produtos ja Existentes no sistema 
    Public Function LISTAR_NOMES() As List(Of String)
        ' Collects every Designacao in the order the reader returns them. There is no ORDER BY, so
        ' that order is not fixed, and an empty table gives an empty list.
        Dim Minhaconexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        Dim CamposAPesquisar As String
        CamposAPesquisar = "Designacao"
        MeuComando.CommandText = "SELECT " & CamposAPesquisar & " FROM tb18Fabricas"
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        Dim MeuReader As OleDbDataReader
        MeuReader = MeuComando.ExecuteReader
        Dim Lista_de_itens As New List(Of String)
        Dim Contador As Integer = 0
        While MeuReader.Read
            Lista_de_itens.Add(MeuReader.GetString(0))
        End While
        Minhaconexao.Close()
        Return Lista_de_itens
    End Function

    Public Function LISTAR() As List(Of Fabrica)
        Dim Minhaconexao As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        Minhaconexao.ConnectionString = String_de_conexao_local
        Minhaconexao.Open()
        Dim CamposAPesquisar As String
        Dim CamposAPesquisar2 As String
        Dim CamposAPesquisar3 As String
        ' The trailing comma in this first piece is what separates SubContaPai from F.Observacao
        ' once the two pieces are joined.
        CamposAPesquisar = "F.CodigoFabrica, F.Designacao, F.Conta, F.SubContaPai,"
        CamposAPesquisar2 = "F.Observacao, F.CodigoProduto, P.Designacao"
        CamposAPesquisar3 = CamposAPesquisar & CamposAPesquisar2
        ' Listing both tables with a WHERE equality acts as an inner join. A factory whose
        ' CodigoProduto has no row in tb03Produtos is left out of the result.
        Dim Tabelas As String = "tb18Fabricas as F, tb03Produtos as P"
        ' The leading space matters because the FROM concatenation below inserts nothing between
        ' the table list and WHERE.
        Dim Onde As String = " WHERE F.CodigoProduto = P.CodigoProduto"
        MeuComando.CommandText = "SELECT " & CamposAPesquisar3 & " FROM " & Tabelas & "" & Onde & ""
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = Minhaconexao
        Dim MeuReader As OleDbDataReader
        MeuReader = MeuComando.ExecuteReader
        Dim MundoCategorias As New List(Of Fabrica)
        Dim Contador As Integer = 0
        While MeuReader.Read
            '-------------------InÍCIO do adicionamento do Array -------
            Dim UmaCategoria As New Fabrica(Me.String_de_conexao_local)
            UmaCategoria.Codigo_Fabrica = MeuReader.GetString(0)
            UmaCategoria.Designacao = MeuReader.GetString(1)
            UmaCategoria.conta_ = MeuReader.GetInt32(2)
            UmaCategoria.SubContaPai = MeuReader.GetString(3)
            UmaCategoria.Observacao = MeuReader.GetString(4)
            UmaCategoria.Codigo_Produto = MeuReader.GetString(5)
            ' P.Designacao at ordinal 6 fills Nome_Produto, the same value that Buscar gets
            ' through its separate Produto lookup.
            UmaCategoria.Nome_Produto = MeuReader.GetString(6)

            MundoCategorias.Add(UmaCategoria)
            'End line___________ Codigo para adicionar Items-------------
            Contador += 1
        End While
        Minhaconexao.Close()
        '----------- Fim -------------
        Return MundoCategorias
    End Function
End Class
