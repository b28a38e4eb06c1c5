' Reads and writes address rows for either clients or suppliers in an OLE DB database. The
' constructor picks the address table, parent table and key column names, and every query splices
' those names into its SQL. An instance is both the data access object and, through its
' properties, one address record; the lookups create fresh instances that carry the same
' connection string and entity name. Each database step opens its own connection, runs one
' statement whose ? placeholders are filled by position, and closes it. Deletion only sets the
' Excluido flag. A default address is marked by the Padrao flag: ADICIONAR inserts rows with
' Padrao False, PADRONIZAR clears every flag of the owner and then sets one, and the default
' lookups go ahead only when exactly one flagged row exists.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Torvalor.Buscas
Imports Torvalor.Calculo
Imports Torvalor.Converter
Public Class EnderecosDeCliente
    ''' <summary>
    ''' Position of the record in the list built by LISTAR_ENDERECOS, counted from 1;
    ''' BUSCAR_ENDERECO_PADRAO sets it to 0, and BUSCAR_UM_ENDERECO_POR_CODIGO leaves it at its
    ''' default of 0.
    ''' </summary>
    Public Property Numero As Integer
    Public Property CodigoEndereco As String
    ''' <summary>
    ''' Holds the owner key read from the parent-key column, which is CodigoCliente or
    ''' CodigoFornecedor depending on the entity chosen in the constructor.
    ''' </summary>
    Public Property Codigo_Cliente As String

    ''' <summary>
    ''' ISO country code as stored; NomePais is derived from it by lookup and is not read from the
    ''' database.
    ''' </summary>
    Public Property CodigoPais As String
    Public Property NomePais As String
    ''' <summary>
    ''' Filled from the CodigoProvincia column, so it holds the province code as stored, not a
    ''' separate name.
    ''' </summary>
    Public Property Provincia As String
    ''' <summary>
    ''' Mirrors the Excluido column, which EXCLUIR sets to True instead of removing the row.
    ''' </summary>
    Public Property Foi_Excluido As Boolean
    ''' <summary>
    ''' Mirrors the Padrao column; PADRONIZAR keeps at most one True per owner by clearing all of
    ''' them first.
    ''' </summary>
    Public Property Padrao As Boolean
    Public Property Cidade As String
    Public Property Rua As String
    Public Property Porta As String
    Public Property CodigoPostal As String
    Public Property PontoDeReferencia As String
    ''' <summary>
    ''' Built in BUSCAR_UM_ENDERECO_POR_CODIGO from door, street, city and reference point; it is
    ''' never written back to the table.
    ''' </summary>
    Public Property EnderecoCompletoCALCULADO As String
    ''' <summary>
    ''' Has no As clause, so it is typed Object; it holds the EnderecoXML column value, which may be
    ''' DBNull, or the text "Vazio" on the placeholder from BUSCAR_ENDERECO_VAZIO.
    ''' </summary>
    Public Property EnderecoXML
    ''' <summary>
    ''' Address table name spliced into every statement; with NOME_DA_TABELA_CATEGORIA it forms the
    ''' E and C aliases of the joined queries.
    ''' </summary>
    Public Property NOME_DA_TABELA_ENTIDADE As String
    Public Property NOME_DA_TABELA_CATEGORIA As String
    ''' <summary>
    ''' Column names for the address key and the owner key; they must exist in the address table,
    ''' and the owner key also in the parent table, because the joins compare E and C on it.
    ''' </summary>
    Public Property NOME_DO_CODIGO_DA_ENTIDADE As String
    Public Property NOME_DO_CODIGO_DA_CATEGORIA As String
    ''' <summary>
    ''' Text placed before the numbering to form a new address code in ADICIONAR.
    ''' </summary>
    Public Property NOME_PREFIXO As String
    Public Property NOME_DA_ENTIDADE As String
    ''' <summary>
    ''' Connection string passed to every connection this instance opens and to every instance it
    ''' creates, so those instances query the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Maps the entity name to table and column names. The comparison uses UCase, so "cliente" and
    ''' "Cliente" both select the client tables.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String, Nome_Tabela_Fornecedor_ou_Cliente50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
        NOME_DA_ENTIDADE = Nome_Tabela_Fornecedor_ou_Cliente50

        ' Client addresses use prefix "00" and supplier addresses use "Fnd", so codes from the two
        ' tables have different shapes.
        If UCase(Nome_Tabela_Fornecedor_ou_Cliente50) = "CLIENTE" Then
            NOME_DA_TABELA_ENTIDADE = "tb01EnderecosDeClientes"
            NOME_DO_CODIGO_DA_ENTIDADE = "CodigoEnderecoCliente"
            NOME_DA_TABELA_CATEGORIA = "tb01Clientes"
            NOME_DO_CODIGO_DA_CATEGORIA = "CodigoCliente"
            NOME_PREFIXO = "00"
        ElseIf UCase(Nome_Tabela_Fornecedor_ou_Cliente50) = "FORNECEDOR" Then
            NOME_DA_TABELA_ENTIDADE = "tb01EnderecosDeFornecedores"
            NOME_DO_CODIGO_DA_ENTIDADE = "CodigoEnderecoFornecedor"
            NOME_DA_TABELA_CATEGORIA = "tb01Fornecedores"
            NOME_DO_CODIGO_DA_CATEGORIA = "CodigoFornecedor"
            NOME_PREFIXO = "Fnd"
        Else
            ' For any other entity name only a message is shown; the table and column name
            ' properties stay Nothing, and the SQL built later contains no table or column names.
            Dim MSG As String = "== Endereços de clientes ==" & "Não seleccionou a tentidade correcta"
            MessageBox.Show(MSG)
        End If

    End Sub

    'FOCO NO CLIENTE
    Public Function ADICIONAR(Codigo_Categoria50 As String, CodigoPais50 As String, CodigoProvincia50 As String, Cidade50 As String, Rua50 As String, Porta50 As String, CodigoPostal50 As String, PontoDeReferencia50 As String) As String

        ' Inserts a new address for the owner Codigo_Categoria50 and returns the generated address
        ' code. Numbering and code are spliced into the SQL as literals, and the other values go
        ' in as parameters.
        Dim Tabela_Endereco10 As String = NOME_DA_TABELA_ENTIDADE
        Dim Codigo_Endereco10 As String
        Dim Campo_Codigo_Funcionario10 As String = NOME_DO_CODIGO_DA_CATEGORIA
        Dim Campo_Codigo_Endereco10 As String = NOME_DO_CODIGO_DA_ENTIDADE
        ' The number comes from BUSCAR_NOVA_NUMERACAO over the Numeracao column of the address
        ' table and becomes both the Numeracao value and part of the code, e.g. prefix "00" and
        ' number 17 give "0017", and prefix "Fnd" with 17 gives "Fnd17".
        Dim Nova_Numeracao10 As Integer = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, NOME_DA_TABELA_ENTIDADE, "Numeracao")
        Codigo_Endereco10 = NOME_PREFIXO & Nova_Numeracao10
        '=================================================================
        Dim Erro As Boolean = False
        Dim Conexao_Local10 As New OleDb.OleDbConnection
        Dim Comando_Local10 As New OleDb.OleDbCommand
        Dim Ordem_SQL As String
        Dim Texto_de_Comando As String
        Dim Campos_10 As String
        Dim Campos_20 As String
        Dim Valores_10 As String
        Dim Valores_20 As String
        Dim Valores_30 As String
        Dim Valores_40 As String
        Dim Leitura_DadosDoCliente10 As OleDbDataReader
        Dim Nome_Pais10 As String

        '=====Nome do pais===========================================
        Dim OBJECT_ENDERECO As String

        Conexao_Local10.ConnectionString = String_de_conexao_local80
        Conexao_Local10.Open()

        '=================================================================
        '   Montando-se, neste passo, os campos e valores da L.S.S.
        '------------------------------
        '   1 - Campos
        '------------------------------
        Campos_10 = "Numeracao, " & Campo_Codigo_Endereco10 & ", " & Campo_Codigo_Funcionario10 & ","
        ' The column order here must match the order of the value list built below, column for
        ' column.
        Campos_20 = "CodigoPais, CodigoProvincia, NomeCidade, NomeDaRua, NumeroDaPorta, CodigoPostal, PontoDeReferencia, Excluido, Padrao, EnderecoXML"
        ' The country name is looked up from the ISO code and used only inside the XML. The XML is
        ' then built from the same arguments, with Cidade50 passed in two positions and the fixed
        ' text "Desconhecido" in one.
        Nome_Pais10 = BUSCAR_NOME_DO_PAIS_PELO_CODIGO_ISO(CodigoPais50)
        'OBJETO XML DO JUNTOR DE TODAS INFORMACOES DO ENDERECOO
        OBJECT_ENDERECO = EnderecoAGT.CRIAR_ENDERECO_XML_A_PARTIR_DOS_ATRIBUTOS(Porta50, Rua50, Cidade50, CodigoPostal50, Cidade50, CodigoProvincia50, Nome_Pais10, "Desconhecido", PontoDeReferencia50)
        '------------------------------

        '------------------------------
        '   2 - Valores
        '------------------------------
        Valores_10 = "" & Nova_Numeracao10 & ", '" & Codigo_Endereco10 & "', ?,"
        ' Of the 13 values, Numeracao and the code are literals, Excluido and Padrao are the
        ' literals False, and nine are ? placeholders, so a new address never starts as deleted or
        ' default.
        Valores_20 = "?, ?, ?, ?,"
        Valores_30 = "?, ?, ?, False, False,"
        Valores_40 = "?"
        '------------------------------
        '   3 - Coosequencia dos campos e valores
        '------------------------------
        Campos_10 = Campos_10 & Campos_20
        ' This yields INSERT INTO table (Numeracao, code, owner, CodigoPais … EnderecoXML) VALUES
        ' (n, 'code', ?, ?, ?, ?, ?, ?, ?, ?, False, False, ?).
        Valores_10 = Valores_10 & Valores_20 & Valores_30 & Valores_40
        '------------------------------
        Ordem_SQL = "INSERT INTO " & Tabela_Endereco10 & " (" & Campos_10 & ") VALUES (" & Valores_10 & ")"
        '=================================================================
        Comando_Local10.CommandText = Ordem_SQL
        Comando_Local10.CommandType = CommandType.Text
        Comando_Local10.Connection = Conexao_Local10
        ' OLE DB ignores the "?" names and binds parameters by position, so these nine calls must
        ' stay in the order owner, country, province, city, street, door, postal code, reference,
        ' XML. Each If(x, "") sends an empty string instead of a null argument.
        Comando_Local10.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(CodigoPais50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(CodigoProvincia50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(Cidade50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(Rua50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(Porta50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(CodigoPostal50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(PontoDeReferencia50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(OBJECT_ENDERECO, ""))
        ' The statement runs through ExecuteReader and its row count is not checked, so the
        ' generated code is returned once execution completes without an exception.
        Leitura_DadosDoCliente10 = Comando_Local10.ExecuteReader
        Conexao_Local10.Close()
        Return Codigo_Endereco10

    End Function

    'FOCO NO CLIENTE
    Public Function ACTUALIZAR1(Codigo_Endereco50 As String, CodigoPais50 As String, CodigoProvincia50 As String, Cidade50 As String, Rua50 As String, Porta50 As String, CodigoPostal50 As String, PontoDeReferencia50 As String) As Boolean
        Dim Tabela_Endereco10 As String = NOME_DA_TABELA_ENTIDADE
        Dim Codigo_Endereco10 As String = NOME_DO_CODIGO_DA_ENTIDADE
        Dim Codigo_Categoria10 As String = NOME_DO_CODIGO_DA_CATEGORIA
        Dim Conexao_Local10 As New OleDb.OleDbConnection
        Dim Comando_Local10 As New OleDb.OleDbCommand
        Dim Ordem_SQL As String
        Dim Condicao As String
        Dim Condicao_10, Condicao_20, Condicao_30, Condicao_40, Condicao_50 As String
        Dim Leitura_DadosDoCliente10 As OleDbDataReader
        Dim Numero_De_Linhas_Afectadas As Integer

        '=================================================================
        Conexao_Local10.ConnectionString = String_de_conexao_local80
        Conexao_Local10.Open()
        Dim Nome_Pais10 As String = BUSCAR_NOME_DO_PAIS_PELO_CODIGO_ISO(CodigoPais50)
        'OBJETO XML DO JUNTOR DE TODAS INFORMACOES DO ENDERECOO
        Dim OBJECT_ENDERECO As String = EnderecoAGT.CRIAR_ENDERECO_XML_A_PARTIR_DOS_ATRIBUTOS(Porta50, Rua50, Cidade50, CodigoPostal50, Cidade50, CodigoProvincia50, Nome_Pais10, "Desconhecido", PontoDeReferencia50)
        Condicao_10 = "CodigoPais = ?,"
        ' Condicao_20 is empty, so the SET list has eight assignments and eight placeholders.
        Condicao_20 = ""
        Condicao_30 = "CodigoProvincia = ?, NomeCidade = ?,"
        Condicao_40 = "NomeDaRua = ?,NumeroDaPorta = ?, CodigoPostal = ?,"
        Condicao_50 = "PontoDeReferencia = ?, EnderecoXML = ?"
        Condicao = "" & Condicao_10 & Condicao_20 & Condicao_30 & Condicao_40 & Condicao_50
        Condicao = Condicao & ""
        ' The row is matched on the address code alone, with no owner key in the condition.
        Dim CAMPO_DE_FILTRO As String = "" & Codigo_Endereco10 & " = ?"
        '=================================================================
        Ordem_SQL = "UPDATE " & Tabela_Endereco10 & " SET " & Condicao & " WHERE " & CAMPO_DE_FILTRO & ""
        Comando_Local10.CommandText = Ordem_SQL
        Comando_Local10.CommandType = CommandType.Text
        Comando_Local10.Connection = Conexao_Local10
        ' Positional binding: the eight SET values come first and the address code last, because
        ' the WHERE placeholder is the last ? in the text.
        Comando_Local10.Parameters.AddWithValue("?", If(CodigoPais50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(CodigoProvincia50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(Cidade50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(Rua50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(Porta50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(CodigoPostal50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(PontoDeReferencia50, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(OBJECT_ENDERECO, ""))
        Comando_Local10.Parameters.AddWithValue("?", If(Codigo_Endereco50, ""))
        Leitura_DadosDoCliente10 = Comando_Local10.ExecuteReader
        ' For an UPDATE run through a reader, RecordsAffected gives the number of rows changed.
        Numero_De_Linhas_Afectadas = Leitura_DadosDoCliente10.RecordsAffected
        Conexao_Local10.Close()
        ' Any count other than 1, including 0 for a missing code, is reported as failure.
        If Numero_De_Linhas_Afectadas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Padroniza 
    ''' </summary>
    ''' <param name="Pais50"></param>
    ''' <param name="Provincia50"></param>
    ''' <param name="Municipio50"></param>
    ''' <param name="Cidade50"></param>
    ''' <param name="Rua50"></param>
    ''' <param name="Porta50"></param>
    ''' <param name="Postal50"></param>
    ''' <param name="CodigoCliente50"></param>
    ''' <param name="Codigo_Endereco50"></param>
    ''' <returns></returns>
    Public Function PADRONIZAR(Pais50 As String, Provincia50 As String, Municipio50 As String, Cidade50 As String, Rua50 As String, Porta50 As String, Postal50 As String, CodigoCliente50 As String, Codigo_Endereco50 As String) As Boolean
        ' The stored XML of the chosen address is read by address code; with no matching row this
        ' read throws before anything is changed.
        Dim XML_padrao10 As String = BUSCAR_XML_POR_CODIGO(Codigo_Endereco50)
        '-------CONTROLO DE ERRO-------------
        Dim XML_padronizado As Boolean
        ' The Cliente instance gets the same connection string and entity name; the Boolean it
        ' returns decides whether the flags in this table are touched at all.
        Dim Objeto_BaseDeDadosCliente10 As New Cliente(String_de_conexao_local80, NOME_DA_ENTIDADE)
        XML_padronizado = Objeto_BaseDeDadosCliente10.ACTUALIZAR_ENDERECO_XML_PADRAO1(Pais50, Provincia50, Municipio50, Cidade50, Rua50, Porta50, Postal50, CodigoCliente50, XML_padrao10)
        '------------------------------------

        If XML_padronizado = True Then
            'AGORA ACTUALZIAR A VERSAO DO PADRAO TAMBEM
            Dim Condicao_20, Condicao_30, Condicao_40 As String
            Dim Conexao_Local20 As New OleDb.OleDbConnection
            Dim Comando_Local20 As New OleDb.OleDbCommand
            Dim Ordem_SQL As String
            Dim Leitura_DadosDoCliente10 As OleDbDataReader
            Dim Numero_De_Linhas_Afectadas As Integer
            Dim Nome_Do_Campo_Codigo_Do_Cliente10, Nome_Do_Campo_Codigo_Do_Endereco10 As String


            '-------------------------------
            Nome_Do_Campo_Codigo_Do_Endereco10 = NOME_DO_CODIGO_DA_ENTIDADE
            Nome_Do_Campo_Codigo_Do_Cliente10 = NOME_DO_CODIGO_DA_CATEGORIA
            '-------------------------------
            'DESPADRONIZAR TODOS OS ENDEREÇOS E SOMENTE DEPOIS FAZER O 
            'POR DO ENDERECO QUE SE SELECCIONOU DE PADRAO
            '-------------------------------

            DESPADRONIZAR_TUDO(CodigoCliente50)

            '-------------------------------
            Conexao_Local20.ConnectionString = String_de_conexao_local80
            Conexao_Local20.Open()
            Condicao_20 = "" & Nome_Do_Campo_Codigo_Do_Cliente10 & " = ?"
            Condicao_30 = "" & Nome_Do_Campo_Codigo_Do_Endereco10 & " = ?"
            ' Both keys must match, so an address code that belongs to another owner updates 0
            ' rows and the method returns False, after this owner's flags were already cleared.
            Condicao_40 = Condicao_20 & " AND " & Condicao_30
            '-------------------------------
            Ordem_SQL = "UPDATE " & NOME_DA_TABELA_ENTIDADE & " SET Padrao = True WHERE " & Condicao_40 & ""
            Comando_Local20.CommandText = Ordem_SQL
            Comando_Local20.CommandType = CommandType.Text
            Comando_Local20.Connection = Conexao_Local20
            Comando_Local20.Parameters.AddWithValue("?", If(CodigoCliente50, ""))
            Comando_Local20.Parameters.AddWithValue("?", If(Codigo_Endereco50, ""))
            ' Exactly one row set to Padrao = True counts as success.
            Leitura_DadosDoCliente10 = Comando_Local20.ExecuteReader
            Numero_De_Linhas_Afectadas = Leitura_DadosDoCliente10.RecordsAffected
            Conexao_Local20.Close()
            '-------------------------------

            If Numero_De_Linhas_Afectadas = 1 Then
                Return True
            Else
                Return False
            End If
        Else
            ' When the Cliente update returns False, only a message box is shown and no flag in
            ' this table is changed.
            Dim MSH As String = "Não foi possível actualizar 1º o endereço na tabela cliente"
            MessageBox.Show(MSH, "For developer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Return False
        End If


    End Function
    ''' <summary>
    ''' Despadroniza tudo o que estiver padronizado, como padrao
    ''' </summary>
    ''' <param name="Codigo_Do_Cliente50"></param>
    ''' <returns></returns>
    Public Function DESPADRONIZAR_TUDO(Codigo_Do_Cliente50 As String) As Boolean
        ' Sets Padrao = False on every row of owner Codigo_Do_Cliente50, deleted rows included,
        ' since the condition does not look at Excluido.
        Dim Tabela10 As String = NOME_DA_TABELA_ENTIDADE
        Dim Condicao_20 As String
        Dim Conexao_Local20 As New OleDb.OleDbConnection
        Dim Comando_Local20 As New OleDb.OleDbCommand
        Dim Ordem_SQL As String
        Dim Leitura_DadosDoCliente10 As OleDbDataReader
        Dim Numero_De_Linhas_Afectadas As Integer
        Dim Nome_Do_Campo_Codigo_Do_Cliente10, Nome_Do_Campo_Codigo_Do_Endereco10 As String
        Nome_Do_Campo_Codigo_Do_Endereco10 = NOME_DO_CODIGO_DA_ENTIDADE
        Nome_Do_Campo_Codigo_Do_Cliente10 = NOME_DO_CODIGO_DA_CATEGORIA
        Conexao_Local20.ConnectionString = String_de_conexao_local80
        Conexao_Local20.Open()
        Condicao_20 = "" & Nome_Do_Campo_Codigo_Do_Cliente10 & " = ?"
        Ordem_SQL = "UPDATE " & Tabela10 & " SET Padrao = False WHERE " & Condicao_20 & ""
        Comando_Local20.CommandText = Ordem_SQL
        Comando_Local20.CommandType = CommandType.Text
        Comando_Local20.Connection = Conexao_Local20
        Comando_Local20.Parameters.AddWithValue("?", If(Codigo_Do_Cliente50, ""))
        Leitura_DadosDoCliente10 = Comando_Local20.ExecuteReader
        Numero_De_Linhas_Afectadas = Leitura_DadosDoCliente10.RecordsAffected
        Conexao_Local20.Close()
        '-------------------------------
        If Numero_De_Linhas_Afectadas = 1 Then
            Return True
        Else
            Return False
        End If


    End Function
    ''' <summary>
    ''' Flags one address as deleted by its address code; the owner key is not part of the
    ''' condition. Returns True only when exactly one row was changed.
    ''' </summary>
    Public Function EXCLUIR(Codigo_Endereco50 As String) As Boolean
        Dim Tabela10 As String = NOME_DA_TABELA_ENTIDADE
        Dim CampoPai10 As String
        Dim Condicao_20 As String
        Dim Conexao_Local20 As New OleDb.OleDbConnection
        Dim Comando_Local20 As New OleDb.OleDbCommand
        Dim Ordem_SQL As String
        Dim Leitura_DadosDoCliente10 As OleDbDataReader
        Dim Numero_De_Linhas_Afectadas As Integer
        CampoPai10 = NOME_DO_CODIGO_DA_ENTIDADE
        Conexao_Local20.ConnectionString = String_de_conexao_local80
        Conexao_Local20.Open()
        Condicao_20 = "" & CampoPai10 & " = ?"
        ' This is a soft delete: the row stays, Excluido is set and Padrao is cleared, so a
        ' deleted default no longer counts in EXISTE_UM_ENDERECO_PADRAO_DESTE_CLIENTE and
        ' BUSCAR_ENDERECO_PADRAO.
        Ordem_SQL = "UPDATE " & Tabela10 & " SET Excluido = True, Padrao = False WHERE " & Condicao_20 & ""
        Comando_Local20.CommandText = Ordem_SQL
        Comando_Local20.CommandType = CommandType.Text
        Comando_Local20.Connection = Conexao_Local20
        Comando_Local20.Parameters.AddWithValue("?", If(Codigo_Endereco50, ""))
        Leitura_DadosDoCliente10 = Comando_Local20.ExecuteReader
        Numero_De_Linhas_Afectadas = Leitura_DadosDoCliente10.RecordsAffected
        Conexao_Local20.Close()
        If Numero_De_Linhas_Afectadas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Counts the owner's rows whose Padrao is True and returns True only for a count of exactly 1;
    ''' 0 or 2 or more give False, which is what BUSCAR_XML_PADRAO and BUSCAR_ENDERECO_PADRAO rely
    ''' on before they read.
    ''' </summary>
    Public Function EXISTE_UM_ENDERECO_PADRAO_DESTE_CLIENTE(Codigo_Cliente50 As String) As Boolean
        Dim Tabela10 As String = NOME_DA_TABELA_ENTIDADE
        Dim CampoPai10 As String
        Dim CampoPadrao10 As String = "Padrao"
        Dim Condicao_20 As String
        Dim Conexao_Local20 As New OleDb.OleDbConnection
        Dim Comando_Local20 As New OleDb.OleDbCommand
        Dim Ordem_SQL As String
        Dim Leitura_DadosDoCliente10 As OleDbDataReader
        Dim Numero_De_Linhas_Afectadas As Integer
        CampoPai10 = NOME_DO_CODIGO_DA_CATEGORIA
        Conexao_Local20.ConnectionString = String_de_conexao_local80
        Conexao_Local20.Open()
        Condicao_20 = "" & CampoPadrao10 & " = True AND " & CampoPai10 & " = ?"
        ' Rows with Excluido = True are not excluded by this count, but EXCLUIR clears Padrao on
        ' them, so a deleted address does not add to it.
        Ordem_SQL = "SELECT COUNT (" & CampoPai10 & ") FROM " & Tabela10 & " WHERE " & Condicao_20 & ""
        Comando_Local20.CommandText = Ordem_SQL
        Comando_Local20.CommandType = CommandType.Text
        Comando_Local20.Connection = Conexao_Local20
        Comando_Local20.Parameters.AddWithValue("?", If(Codigo_Cliente50, ""))
        Leitura_DadosDoCliente10 = Comando_Local20.ExecuteReader
        ' An aggregate COUNT always returns one row, even when nothing matches, so this Read finds
        ' a row and column 0 holds the count.
        Leitura_DadosDoCliente10.Read()
        Numero_De_Linhas_Afectadas = CInt(Leitura_DadosDoCliente10(0))
        Conexao_Local20.Close()
        '-------------------------------
        If Numero_De_Linhas_Afectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Despite the parameter name, the argument is an address code. Returns a new instance filled
    ''' with that address; the query joins the parent table, so an address whose owner row is
    ''' missing is not found.
    ''' </summary>
    Public Function BUSCAR_UM_ENDERECO_POR_CODIGO(Codigo_dO_Cliente50 As String) As EnderecosDeCliente
        Dim Tabela_Endereco10 As String = NOME_DA_TABELA_ENTIDADE
        Dim Tabela_Fornecedor10 As String = NOME_DA_TABELA_CATEGORIA
        '-----------------------------
        Dim Campo_Codigo_Do_Endereco10 As String = NOME_DO_CODIGO_DA_ENTIDADE
        Dim Campo_Codigo_Fornecedor10 As String = NOME_DO_CODIGO_DA_CATEGORIA
        Dim Conexao_Local10 As New OleDb.OleDbConnection
        Dim Comando_Local10 As New OleDb.OleDbCommand
        Dim Leitura_Dados_Fornecedor10 As OleDbDataReader

        '-----------------------------
        Dim Ordem_SQL As String

        Dim Campos_10 As String
        Dim Campos_20 As String
        Dim Campos_30 As String
        Dim Campos_40 As String
        Dim Campos_70 As String
        Dim Campos_80 As String

        Dim Condicao_50 As String
        Dim Condicao_60 As String
        Dim Condicao_70 As String

        Dim Tabelas_10 As String
        '================================
        Dim ENDERECO_DO_CLIENTE_10 As EnderecosDeCliente
        '================================
        Conexao_Local10.ConnectionString = String_de_conexao_local80
        Conexao_Local10.Open()
        Try
        '================================
        '   Montando-se, neste passo, a Ordem de SQL
        '------------------------------
        '   1 - Campos
        '------------------------------
        Campos_10 = "E." & Campo_Codigo_Do_Endereco10 & ", E." & Campo_Codigo_Fornecedor10 & ","
        Campos_20 = "E.CodigoPais, E.CodigoProvincia, E.NomeCidade, E.NomeDaRua,"
        Campos_30 = "E.NumeroDaPorta, E.CodigoPostal, E.PontoDeReferencia, E.Excluido,"
        Campos_40 = "E.Padrao, E.EnderecoXML"
        '------------------------------
        Campos_70 = Campos_10 & Campos_20 & Campos_30 & Campos_40
        '------------------------------
        '   2 - Condicao
        '------------------------------
        Condicao_50 = "E." & Campo_Codigo_Fornecedor10 & " = C." & Campo_Codigo_Fornecedor10 & ""
        ' The first condition is the join between the address alias E and the parent alias C on
        ' the owner key; the second selects the single address by its code.
        Condicao_60 = " and E." & Campo_Codigo_Do_Endereco10 & " = ?"
        Condicao_70 = " WHERE " & Condicao_50 & "" & Condicao_60 & ""


        '------------------------------
        '   3 - Tabelas
        '------------------------------
        Tabelas_10 = "" & Tabela_Endereco10 & " as E, " & Tabela_Fornecedor10 & " as C"
        '------------------------------
        '------------------------------
        '   4 - Consequencica das condicoes
        '------------------------------
        Campos_80 = "SELECT " & Campos_70 & " FROM " & Tabelas_10 & "" & Condicao_70 & ""
        '=========================
        Ordem_SQL = Campos_80
        '================================================================================
        Comando_Local10.CommandText = Ordem_SQL
        Comando_Local10.CommandType = CommandType.Text
        Comando_Local10.Connection = Conexao_Local10
        Comando_Local10.Parameters.AddWithValue("?", If(Codigo_dO_Cliente50, ""))
        ' Twelve columns come back in the order given in the field list, and the assignments below
        ' read them by ordinal 0 to 11.
        Leitura_Dados_Fornecedor10 = Comando_Local10.ExecuteReader

        ' The result of Read is not checked; with no matching row, reading a column throws, and
        ' Finally still closes the connection.
        Leitura_Dados_Fornecedor10.Read()
        ' The result is a fresh instance with the same connection string and entity name, so it
        ' can run these methods itself.
        ENDERECO_DO_CLIENTE_10 = New EnderecosDeCliente(String_de_conexao_local80, NOME_DA_ENTIDADE)
        ENDERECO_DO_CLIENTE_10.CodigoEndereco = Leitura_Dados_Fornecedor10(0)
        ENDERECO_DO_CLIENTE_10.Codigo_Cliente = Leitura_Dados_Fornecedor10(1)
        ' Ordinals 0 to 2 are address code, owner key and country code; the country name is then
        ' filled by lookup from that code, not read from a column.
        ENDERECO_DO_CLIENTE_10.CodigoPais = Leitura_Dados_Fornecedor10(2)
        '============================================================
        '   Aqui é buscado rapidamente o nome do país,
        '   apartir de uma tabela local pitic e rapida
        '----------------------
        ENDERECO_DO_CLIENTE_10.NomePais = Torvalor.Converter.BUSCAR_NOME_DO_PAIS_PELO_CODIGO_ISO(ENDERECO_DO_CLIENTE_10.CodigoPais)
        '-------------------------------------------------
        '=================================================================

        ENDERECO_DO_CLIENTE_10.Provincia = Leitura_Dados_Fornecedor10(3)
        ENDERECO_DO_CLIENTE_10.Cidade = Leitura_Dados_Fornecedor10(4)
        ENDERECO_DO_CLIENTE_10.Rua = Leitura_Dados_Fornecedor10(5)
        ENDERECO_DO_CLIENTE_10.Porta = Leitura_Dados_Fornecedor10(6)
        ENDERECO_DO_CLIENTE_10.CodigoPostal = Leitura_Dados_Fornecedor10(7)
        ENDERECO_DO_CLIENTE_10.PontoDeReferencia = Leitura_Dados_Fornecedor10(8)
        ENDERECO_DO_CLIENTE_10.Foi_Excluido = Leitura_Dados_Fornecedor10(9)
        ENDERECO_DO_CLIENTE_10.Padrao = Leitura_Dados_Fornecedor10(10)
        ENDERECO_DO_CLIENTE_10.EnderecoXML = Leitura_Dados_Fornecedor10(11)
        ' The full address text is built from door, street, city and reference point only;
        ' province, postal code and country are not part of it.
        ENDERECO_DO_CLIENTE_10.EnderecoCompletoCALCULADO = EnderecoAGT.CRIAR_ENDERECO_DETALHADO(ENDERECO_DO_CLIENTE_10.Porta, ENDERECO_DO_CLIENTE_10.Rua, ENDERECO_DO_CLIENTE_10.Cidade, ENDERECO_DO_CLIENTE_10.PontoDeReferencia)

        Return ENDERECO_DO_CLIENTE_10
        Finally
            ' The connection is closed on every way out of the Try, including the Return above and
            ' any exception.
            Conexao_Local10.Close()
        End Try
    End Function
    'BUSCA O ENDERECO DO XML DO CLIENTE PEL CODIGO DA ENTIDADE(ENDERECO PADRAO)- VIA O CODIGO DO CLIENTE
    Public Function BUSCAR_XML_PADRAO(Codigo_da_Entidade50 As String) As Object

        ' Returns the EnderecoXML of the owner's default address, or the text "Vazio" when the
        ' owner does not have exactly one flagged address. The Object return type lets a DBNull
        ' column value pass through unchanged.
        Dim Tabela_Endereco10 As String = NOME_DA_TABELA_ENTIDADE
        Dim Tabela_Fornecedor10 As String = NOME_DA_TABELA_CATEGORIA
        '-----------------------------
        Dim Campo_Codigo_Do_Endereco10 As String = NOME_DO_CODIGO_DA_ENTIDADE
        Dim Campo_Codigo_Fornecedor10 As String = NOME_DO_CODIGO_DA_CATEGORIA
        Dim Leitura_Dados_Fornecedor10 As OleDbDataReader


        '-----------------------------
        Dim Campos_80 As String


        Dim Condicao_50 As String
        Dim Condicao_60 As String
        Dim Condicao_70 As String

        Dim Tabelas_10 As String

        'esta condicao é so para confirmar si ja existe ou nao um endereço padrao para o cliente
        Dim PODESE_SEGUIR_COM_ACONSULTA_DO_XML As Boolean = EXISTE_UM_ENDERECO_PADRAO_DESTE_CLIENTE(Codigo_da_Entidade50)

        ' The count check runs on its own connection first, so this query runs only when there is
        ' exactly one flagged row to read.
        If PODESE_SEGUIR_COM_ACONSULTA_DO_XML = True Then


            '================================
            '================================================================================
            Dim Conexao_Local20 As New OleDb.OleDbConnection
            Dim Comando_Local20 As New OleDb.OleDbCommand
            Dim Ordem_SQL20 As String
            Conexao_Local20.ConnectionString = String_de_conexao_local80
            Conexao_Local20.Open()


            Dim Campos_20 = "E.EnderecoXML"
            Condicao_50 = "E." & Campo_Codigo_Fornecedor10 & " = C." & Campo_Codigo_Fornecedor10 & ""
            ' Besides the join, the row must be flagged Padrao and belong to the given owner.
            Condicao_60 = " and E.Padrao = True and E." & Campo_Codigo_Fornecedor10 & " = ?"
            Condicao_70 = " WHERE " & Condicao_50 & "" & Condicao_60 & ""
            Tabelas_10 = "" & Tabela_Endereco10 & " as E, " & Tabela_Fornecedor10 & " as C"
            '------------------------------
            '------------------------------
            '   4 - Consequencica das condicoes
            '------------------------------
            Campos_80 = "SELECT " & Campos_20 & " FROM " & Tabelas_10 & "" & Condicao_70 & ""
            '=========================
            Ordem_SQL20 = Campos_80
            '================================================================================
            Comando_Local20.CommandText = Ordem_SQL20
            Comando_Local20.CommandType = CommandType.Text
            Comando_Local20.Connection = Conexao_Local20
            Comando_Local20.Parameters.AddWithValue("?", If(Codigo_da_Entidade50, ""))
            Leitura_Dados_Fornecedor10 = Comando_Local20.ExecuteReader
            Leitura_Dados_Fornecedor10.Read()
            ' Column 0 is the XML as an Object and may be DBNull if the column is empty.
            Dim XML_BUSCADO = Leitura_Dados_Fornecedor10(0)
            '---------------------------------------------
            Conexao_Local20.Close()
            Return XML_BUSCADO

        End If
        ' Reached when the owner has no default or has more than one; callers get the same "Vazio"
        ' text that BUSCAR_ENDERECO_VAZIO puts in EnderecoXML.
        Return "Vazio"

    End Function
    'BUSCA O ENDERECO DO XML DO CLIENTE PEL CODIGO DA ENTIDADE(ENDERECO PADRAO)- VIA O CODIGO DO CLIENTE
    Public Function BUSCAR_XML_POR_CODIGO(Codigo_do_Endereco50 As String) As Object

        ' Returns the EnderecoXML of one address looked up by its address code in the address
        ' table alone, without the join or any Padrao or Excluido filter.
        Dim Tabela_Fornecedor10 As String
        '-----------------------------
        Dim Tabela_Endereco10 As String = NOME_DA_TABELA_ENTIDADE
        '-----------------------------
        Dim Campo_Codigo_Do_Endereco10 As String = NOME_DO_CODIGO_DA_ENTIDADE

        Dim Conexao_Local10 As New OleDb.OleDbConnection
        Dim Comando_Local10 As New OleDb.OleDbCommand
        Dim Leitura_Dados_Fornecedor10 As OleDbDataReader

        '-----------------------------
        Dim Ordem_SQL As String

        Dim Campos_80, Condicao_70 As String

        Dim XML_BUSCADO As Object = "Vazio"

        '================================
        '================================================================================

        Conexao_Local10.ConnectionString = String_de_conexao_local80
        Conexao_Local10.Open()

        Dim Campos_20 = "E.EnderecoXML"
        ' The address key column is qualified with alias E, matching the alias given to the table
        ' below.
        Dim Campo_Condicao As String = "E." & Campo_Codigo_Do_Endereco10
        Condicao_70 = " WHERE " & Campo_Condicao & " = ?"
        Tabela_Fornecedor10 = "" & Tabela_Endereco10 & " as E"
        '------------------------------
        '------------------------------
        '   4 - Consequencica das condicoes
        '------------------------------
        Campos_80 = "SELECT " & Campos_20 & " FROM " & Tabela_Fornecedor10 & "" & Condicao_70 & ""
        '=========================
        Ordem_SQL = Campos_80
        '================================================================================
        Comando_Local10.CommandText = Ordem_SQL
        Comando_Local10.CommandType = CommandType.Text
        Comando_Local10.Connection = Conexao_Local10
        Comando_Local10.Parameters.AddWithValue("?", If(Codigo_do_Endereco50, ""))
        Leitura_Dados_Fornecedor10 = Comando_Local10.ExecuteReader
        ' The result of Read is not checked, so when no row has this code, reading column 0
        ' throws.
        Leitura_Dados_Fornecedor10.Read()

        '===========================================================================
        XML_BUSCADO = Leitura_Dados_Fornecedor10(0)
        '===========================================================================
        '---------------------------------------------
        Conexao_Local10.Close()
        ' The value is returned as stored, so it can be DBNull as well as text.
        Return XML_BUSCADO

    End Function
    'BUSCA O CODIGO DO ENDERECO PADRAO - VIA O CODIGO DO CLIENTE
    Public Function BUSCAR_CODIGO_DO_ENDERECO_PADRAO(Codigo_do_Cliente50 As String)
        ' Has no As clause, so it returns Object. Gives the code of the owner's address flagged
        ' Padrao, or an empty string when none is flagged.
        Dim Tabela_Endereco10 As String = NOME_DA_TABELA_ENTIDADE
        Dim Campo_Codigo_Do_Endereco10 As String = NOME_DO_CODIGO_DA_ENTIDADE
        Dim Campo_Codigo_Fornecedor10 As String = NOME_DO_CODIGO_DA_CATEGORIA
        '-----------------------------
        Dim Conexao_Local10 As New OleDb.OleDbConnection
        Dim Comando_Local10 As New OleDb.OleDbCommand
        Dim Leitura_Dados_Fornecedor10 As OleDbDataReader


        '-----------------------------
        Dim Ordem_SQL As String

        Dim Campos_10 As String
        Dim Campos_20 As String
        Dim Campos_80 As String


        Dim Condicao_60 As String

        Dim Tabelas_10 As String
        '================================
        Dim VAL As String
        '================================================================================
        Conexao_Local10.ConnectionString = String_de_conexao_local80
        Conexao_Local10.Open()


        '================================

        '------------------------------
        Condicao_60 = " WHERE E.Padrao = True AND E." & Campo_Codigo_Fornecedor10 & " = ?"


        '------------------------------
        '   3 - Tabelas
        '------------------------------
        Tabelas_10 = "" & Tabela_Endereco10 & " as E"
        '------------------------------
        '------------------------------
        '   4 - Consequencica das condicoes
        '------------------------------

        Campos_10 = "CodigoEnderecoCliente"
        '------------------------------
        Campos_20 = "E." & Campo_Codigo_Do_Endereco10
        '================================================

        Campos_80 = "SELECT " & Campos_20 & " FROM " & Tabelas_10 & "" & Condicao_60 & ""

        '=================================


        Ordem_SQL = Campos_80
        '================================================================================
        Comando_Local10.CommandText = Ordem_SQL
        Comando_Local10.CommandType = CommandType.Text
        Comando_Local10.Connection = Conexao_Local10
        ' The single placeholder is the owner key, filtered together with Padrao = True.
        Comando_Local10.Parameters.AddWithValue("?", If(Codigo_do_Cliente50, ""))
        Leitura_Dados_Fornecedor10 = Comando_Local10.ExecuteReader

        ' Only the first row is read; the query has no ORDER BY and skips the exactly-one check,
        ' so with two flagged rows either code may come back.
        If Leitura_Dados_Fornecedor10.Read() Then
            VAL = Leitura_Dados_Fornecedor10(0)
        Else
            VAL = ""
        End If
        Conexao_Local10.Close()

        ' An empty string here means the owner has no flagged address.
        Return VAL
    End Function
    ''' <summary>
    ''' Builds a placeholder record that needs no database access; it is returned by
    ''' BUSCAR_ENDERECO_PADRAO when the owner has no single default address.
    ''' </summary>
    Public Function BUSCAR_ENDERECO_VAZIO() As EnderecosDeCliente
        Dim ENDERECO_VAZIO_DO_CLIENTE10 As New EnderecosDeCliente(String_de_conexao_local80, NOME_DA_ENTIDADE)
        ENDERECO_VAZIO_DO_CLIENTE10.CodigoEndereco = ""
        ENDERECO_VAZIO_DO_CLIENTE10.Codigo_Cliente = ""
        ENDERECO_VAZIO_DO_CLIENTE10.CodigoPais = ""
        ' The country name is set to "AO" while the country code stays empty, so these two fields
        ' do not agree on this record.
        ENDERECO_VAZIO_DO_CLIENTE10.NomePais = "AO"
        ENDERECO_VAZIO_DO_CLIENTE10.Provincia = ""
        ENDERECO_VAZIO_DO_CLIENTE10.Cidade = ""
        ENDERECO_VAZIO_DO_CLIENTE10.Rua = ""
        ENDERECO_VAZIO_DO_CLIENTE10.Porta = ""
        ENDERECO_VAZIO_DO_CLIENTE10.CodigoPostal = ""
        ENDERECO_VAZIO_DO_CLIENTE10.PontoDeReferencia = ""
        ' The placeholder is flagged as deleted and not default.
        ENDERECO_VAZIO_DO_CLIENTE10.Foi_Excluido = True
        ENDERECO_VAZIO_DO_CLIENTE10.Padrao = False
        '=================================

        '=================================
        ENDERECO_VAZIO_DO_CLIENTE10.EnderecoXML = "Vazio"
        ' EnderecoXML is "Vazio", the same text BUSCAR_XML_PADRAO returns when there is no
        ' default.
        Return ENDERECO_VAZIO_DO_CLIENTE10
    End Function
    'FOCO EM ENDERECO 
    Public Function LISTAR_ENDERECOS(CODIGO_DO_cLIENTE50 As String) As List(Of EnderecosDeCliente)
        ' Returns all non-deleted addresses of one owner as full records, numbered from 1 in read
        ' order; an owner with none gives an empty list.
        Dim Tabela_Endereco10 As String = NOME_DA_TABELA_ENTIDADE
        Dim Tabela_Fornecedor10 As String = NOME_DA_TABELA_CATEGORIA
        '-----------------------------
        Dim Campo_Codigo_Do_Endereco10 As String = NOME_DO_CODIGO_DA_ENTIDADE
        Dim Campo_Codigo_Fornecedor10 As String = NOME_DO_CODIGO_DA_CATEGORIA
        Dim Conexao_Local10 As New OleDb.OleDbConnection
        Dim Comando_Local10 As New OleDb.OleDbCommand
        Dim Leitura_Dados_Fornecedor10 As OleDbDataReader

        '-----------------------------
        Dim Ordem_SQL As String

        Dim Campos_10 As String
        Dim Campos_80 As String

        Dim Condicao_50 As String
        Dim Condicao_60 As String
        Dim Condicao_70 As String

        Dim Tabelas_10 As String
        '================================
        Dim LISTA_DE_ENDERECOS_DO_CLIENTE_10 As List(Of EnderecosDeCliente)
        '================================
        '================================
        '   Montando-se, neste passo, a Ordem de SQL
        '------------------------------
        '   1 - Campos
        '------------------------------
        Campos_10 = "E." & Campo_Codigo_Do_Endereco10 & ", E." & Campo_Codigo_Fornecedor10 & ""
        '------------------------------
        '------------------------------
        '   2 - Condicao
        '------------------------------
        Condicao_60 = "E." & Campo_Codigo_Fornecedor10 & " = C." & Campo_Codigo_Fornecedor10 & ""
        ' Rows with Excluido = True are left out, so addresses deleted by EXCLUIR do not appear.
        Condicao_70 = " and E." & Campo_Codigo_Fornecedor10 & " = ? and E.Excluido = False"
        Condicao_50 = " WHERE " & Condicao_60 & "" & Condicao_70 & ""


        '------------------------------
        '   3 - Tabelas
        '------------------------------
        Tabelas_10 = "" & Tabela_Endereco10 & " as E, " & Tabela_Fornecedor10 & " as C"
        '------------------------------
        '------------------------------
        '   4 - Consequencica das condicoes
        '-------------------------------------------
        Campos_80 = "SELECT " & Campos_10 & " FROM " & Tabelas_10 & "" & Condicao_50 & ""
        Ordem_SQL = Campos_80
        '===================================================================================
        Conexao_Local10.ConnectionString = String_de_conexao_local80
        Conexao_Local10.Open()
        '--------------------------------------------
        Comando_Local10.CommandText = Ordem_SQL
        Comando_Local10.CommandType = CommandType.Text
        Comando_Local10.Connection = Conexao_Local10
        Comando_Local10.Parameters.AddWithValue("?", If(CODIGO_DO_cLIENTE50, ""))
        ' Only the address code and owner key are selected; the full record of each address is
        ' loaded separately inside the loop.
        Leitura_Dados_Fornecedor10 = Comando_Local10.ExecuteReader
        'CRIANDO A INSTANCIA DA LISTA DE ENDERECOS DO CLIENTE
        LISTA_DE_ENDERECOS_DO_CLIENTE_10 = New List(Of EnderecosDeCliente)
        '-------------------ENQUANTO QUE AS LINHAS DE COMANDO EXISTIR NA TABELA DE DADOS
        Dim Iterador = 0
        ' Rows come in whatever order the database returns them, since the query has no ORDER BY.
        Do While Leitura_Dados_Fornecedor10.Read
            ' The counter is raised before the record is added, so the first address gets Numero
            ' 1, the second 2, and so on.
            Iterador = Iterador + 1
            Dim ENDERECO_DO_CLIENTE_10 As New EnderecosDeCliente(String_de_conexao_local80, NOME_DA_ENTIDADE)
            ' Each row calls BUSCAR_UM_ENDERECO_POR_CODIGO, which opens its own connection while
            ' this reader is still open, so a list of n addresses costs n + 1 queries. GetString
            ' needs the code column to hold text.
            ENDERECO_DO_CLIENTE_10 = BUSCAR_UM_ENDERECO_POR_CODIGO(Leitura_Dados_Fornecedor10.GetString(0))
            '-----------------------------------------------------
            ENDERECO_DO_CLIENTE_10.Numero = Iterador
            LISTA_DE_ENDERECOS_DO_CLIENTE_10.Add(ENDERECO_DO_CLIENTE_10)
        Loop
        '--------------------------------------------
        Conexao_Local10.Close()
        '--------------------------------------------
        Return LISTA_DE_ENDERECOS_DO_CLIENTE_10
        '================================================================================

    End Function

    ''' <summary>
    ''' Returns the owner's default address as a full record, or the placeholder from
    ''' BUSCAR_ENDERECO_VAZIO when the count check does not find exactly one flagged row.
    ''' </summary>
    Public Function BUSCAR_ENDERECO_PADRAO(Entidade_Cliente50 As String) As EnderecosDeCliente
        Dim Tabela_Endereco10 As String = NOME_DA_TABELA_ENTIDADE
        Dim Tabela_Fornecedor10 As String = NOME_DA_TABELA_CATEGORIA
        '-----------------------------
        Dim Campo_Codigo_Do_Endereco10 As String = NOME_DO_CODIGO_DA_ENTIDADE
        Dim Campo_Codigo_Fornecedor10 As String = NOME_DO_CODIGO_DA_CATEGORIA
        Dim ENDERECO_DO_CLIENTE_10 As New EnderecosDeCliente(String_de_conexao_local80, NOME_DA_ENTIDADE)
        ' The count check decides between the two branches before any connection of this method is
        ' opened.
        Dim PODESE_SEGUIR_COM_ACONSULTA_DO_XML As Boolean = EXISTE_UM_ENDERECO_PADRAO_DESTE_CLIENTE(Entidade_Cliente50)

        If PODESE_SEGUIR_COM_ACONSULTA_DO_XML = True Then


            Dim Conexao_Local10 As New OleDb.OleDbConnection
            Dim Comando_Local10 As New OleDb.OleDbCommand
            Dim Leitura_Dados_Fornecedor10 As OleDbDataReader

            '-----------------------------
            Dim Ordem_SQL As String

            Dim Campos_10 As String
            Dim Campos_80 As String

            Dim Condicao_20 As String
            Dim Condicao_30 As String
            Dim Condicao_50 As String

            Dim Tabelas_10 As String
            '================================
            Dim LISTA_DE_ENDERECOS_DO_CLIENTE_10 As List(Of EnderecosDeCliente)

            '================================
            '================================================================================
            Conexao_Local10.ConnectionString = String_de_conexao_local80
            Conexao_Local10.Open()
            '================================

            '------------------------------
            '------------------------------
            '   1 - Campos
            '------------------------------
            Campos_10 = "E." & Campo_Codigo_Do_Endereco10 & ", E." & Campo_Codigo_Fornecedor10 & ""
            '------------------------------
            '------------------------------

            Condicao_20 = "E." & Campo_Codigo_Fornecedor10 & " = C." & Campo_Codigo_Fornecedor10 & ""

            ' Same filter as BUSCAR_XML_PADRAO: joined to the parent table, flagged Padrao and
            ' belonging to the owner.
            Condicao_30 = " and E.Padrao = True and E." & Campo_Codigo_Fornecedor10 & " = ?"


            '------------------------------
            '------------------------------
            '   2 - Condicao
            '------------------------------
            Condicao_50 = " WHERE " & Condicao_20 & "" & Condicao_30 & ""

            '------------------------------
            '------------------------------
            '------------------------------
            '------------------------------
            '   3 - Tabelas
            '------------------------------
            Tabelas_10 = "" & Tabela_Endereco10 & " as E, " & Tabela_Fornecedor10 & " as C"
            '------------------------------
            '------------------------------
            '   4 - Consequencica das condicoes
            '------------------------------
            Campos_80 = "SELECT " & Campos_10 & " FROM " & Tabelas_10 & "" & Condicao_50 & ""
            '=========================
            Ordem_SQL = Campos_80
            '================================================================================
            Comando_Local10.CommandText = Ordem_SQL
            Comando_Local10.CommandType = CommandType.Text
            Comando_Local10.Connection = Conexao_Local10
            Comando_Local10.Parameters.AddWithValue("?", If(Entidade_Cliente50, ""))
            Leitura_Dados_Fornecedor10 = Comando_Local10.ExecuteReader
            'CRIANDO A INSTANCIA DA LISTA DE ENDERECOS DO CLIENTE
            LISTA_DE_ENDERECOS_DO_CLIENTE_10 = New List(Of EnderecosDeCliente)
            '-------------------ENQUANTO QUE AS LINHAS DE COMANDO EXISTIR NA TABELA DE DADOS
            Dim Iterador = 0

            ' One row is expected because the count check found exactly one flagged address; its
            ' code is then loaded as a full record, and Numero is set to 0 since Iterador is never
            ' raised here.
            Leitura_Dados_Fornecedor10.Read()

            '------------------------------------------------------------------------------------------------------------------------
            ENDERECO_DO_CLIENTE_10 = BUSCAR_UM_ENDERECO_POR_CODIGO(Leitura_Dados_Fornecedor10.GetString(0))
            '---------------------------
            ENDERECO_DO_CLIENTE_10.Numero = Iterador
            Conexao_Local10.Close()

        Else
            ' The placeholder replaces the instance created at the start, so callers always
            ' receive an object and never Nothing.
            ENDERECO_DO_CLIENTE_10 = BUSCAR_ENDERECO_VAZIO()
        End If

        '--------------------------------------------
        Return ENDERECO_DO_CLIENTE_10

    End Function



End Class
