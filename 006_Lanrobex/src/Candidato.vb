''' <summary>
''' Manages candidate records in the tb02Candidatos table through OleDb, with a connection string
''' given to the constructor and reused by every method, each of which opens its own connection and
''' closes it before returning. Writes (insert, update, state change, delete) and reads (by code,
''' full lists, filtered lists, counts, duplicate checks) all use positional "?" placeholders, so
''' the order in which parameters are added must match their order in the SQL text. Category codes
''' stored in the table are turned into category names through CategoriaFuncionario when reading.
''' CONTRATAR combines a read, a Funcionario insert and a state update to turn a candidate into an
''' employee.
''' </summary>
Public Class Candidato

#Region "PROPRIEDADES"

    ''' <summary>
    ''' Filled from the CodigoCandidato column when reading, so it holds the candidate code and not
    ''' an employee code.
    ''' </summary>
    Public Property Codigo_Funcionario As String
    ''' <summary>
    ''' Set only by Listar_Candidatos_por_Atributo_estatico, where it is the 1-based position of the
    ''' row in that result and not the stored Numeracao column.
    ''' </summary>
    Public Property NumeracaoCandidato As String
    Public Property Nome As String
    Public Property Nome_Pai As String
    Public Property Nome_Mae As String
    Public Property Genero As String
    Public Property Estado_Civil As String
    Public Property Data_Nascimento As Date
    Public Property CodigoFuncao As String
    Public Property NomeFuncao As String
    Public Property BI As String
    Public Property Data_Bi As Date
    Public Property Local_Bi As String
    Public Property Naturalidade As String
    Public Property Nacionalidade As String
    Public Property Municipio As String
    Public Property Provincia As String
    Public Property Area_Formacao As String
    Public Property Nivel_Academico As String
    Public Property Outra_Ocupacao As String
    Public Property Data_Ingresso As Date
    Public Property Username As String
    Public Property Observacao As String
    ''' <summary>
    ''' Holds the category name looked up from CodigoCategoriaFuncionario, not the code itself;
    ''' CONTRATAR converts it back to a code by name.
    ''' </summary>
    Public Property CATEGORIA As String
    Public Property Telefone As String
    Public Property Morada As String
    Public Property Email As String
    ''' <summary>
    ''' Set to 'Normal' by the insert in ADICIONAR1 and to "Contratado" by CONTRATAR through
    ''' ACTUALIZAR_ESTADO.
    ''' </summary>
    Public Property Estado As String
    ''' <summary>
    ''' Never read from the table; Busca_um_Candidato_por_Codigo sets it to 0.
    ''' </summary>
    Public Property Salario As Double
    ''' <summary>
    ''' Derived from Data_Nascimento by Nvuo.Calcula_idade whenever a candidate is read, not stored
    ''' in the table.
    ''' </summary>
    Public Property Idade As Integer
    ''' <summary>
    ''' Every method builds its own OleDbConnection from this string, and every Candidato or helper
    ''' object created inside a method receives the same string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

#End Region

#Region "CONSTRUTOR"

    ''' <summary>
    ''' Only stores the connection string; no database access happens until a method is called.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#End Region

#Region "METODOS"


    ''' <summary>
    ''' Inserts a new candidate and returns its generated code; the Numeracao value and the code are
    ''' both derived from one sequence number, and Estado is fixed to 'Normal' in the SQL rather
    ''' than passed as a parameter.
    ''' </summary>
    Public Function ADICIONAR1(Nome50 As String, Pai50 As String, Mae50 As String, Genero50 As String, EstCivil50 As String,
                               DataNascimento50 As Date, Bi50 As String, DataBi50 As Date, LocalBi50 As String, Naturalidade50 As String,
                               Municipio50 As String, Provincia50 As String, AreaFormacao50 As String, NivelAcademico50 As String,
                               OutraOcupacao50 As String, DataIngresso50 As Date, Username50 As String, UsuarioMesmo50 As String,
                               Observacao50 As String, CodigoCategoriaFuncionario50 As String, Morada50 As String, Telefone50 As String,
                               Email50 As String) As String

        Dim Numero_sequencial_dos_candidatos33 As Integer
        Dim NovoNumeroCandidato50 As String

        ' The next sequence number is read from the Numeracao column before the insert, so two
        ' inserts running at the same moment could read the same value.
        Numero_sequencial_dos_candidatos33 = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02Candidatos", "Numeracao")

        ' The same number is turned into the text code stored in CodigoCandidato, with 4 passed as
        ' the length argument; this text is also the return value.
        NovoNumeroCandidato50 = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero_sequencial_dos_candidatos33, 4)

        Dim Conexao6 As New OleDb.OleDbConnection
        Dim Comando6 As New OleDb.OleDbCommand

        Conexao6.ConnectionString = String_de_conexao_local80
        Conexao6.Open()

        'Declaro os CAMPOS
        Dim CAMPOS50 = ""
        Dim VALORES50 = ""

        'CONSTRUIR OS CAMPOS
        Dim campo6 As String = "Numeracao, CodigoCandidato, Nome,"
        Dim campo7 As String = "NomePai, NomeMae, Genero, EstadoCivil, DataNascimento,"
        Dim campo8 As String = "Bi,DataBi, LocalBi, Naturalidade, Municipio, "
        Dim campo9 As String = "Provincia, AreaFormacao, NivelAcademico, OutraOcupacao, DataInscricao, "
        Dim campo10 As String = "Username, Observacao, CodigoCategoriaFuncionario,"
        Dim campo11 As String = "Morada, Telefone, Email, Estado, UsuarioMesmo"
        Dim campo12 As String = ""
        Dim campo13 As String = ""

        ' 26 column names result; the chunk boundaries do not line up with the value chunks below,
        ' so only the overall order of names matters.
        CAMPOS50 = campo6 & campo7 & campo8 & campo9 & campo10 & campo11 & campo12 & campo13

        'CONSTRUIR OS VALORES
        Dim valor6, valor7, valor8, valor9, valor10, valor11, valor12, valor13 As String
        Dim valor14 As String

        ' The value chunks together hold 25 placeholders plus the literal 'Normal', giving 26
        ' values that match the 26 columns, with 'Normal' landing in the Estado position.
        valor6 = "?, ?, ?, ?,"
        valor7 = "?, ?, ?, ?, ?,"
        valor8 = " ?, ?, ?, ?, ?,"
        valor9 = "?, ?, ?, ?,"
        valor10 = "?, ?, ?,"
        valor11 = "?, ?, ?, 'Normal', ?"
        valor12 = ""
        valor13 = ""

        valor14 = ""


        VALORES50 = valor6 & valor7 & valor8 & valor9 & valor10 & valor11 & valor12 & valor13 & valor14

        Dim sql6 As String = "INSERT INTO tb02Candidatos (" & CAMPOS50 & ") VALUES (" & VALORES50 & ")"

        Comando6.CommandText = sql6
        Comando6.CommandType = CommandType.Text
        Comando6.Connection = Conexao6

        ' Added directly as an Integer rather than through AdicionarParametro, which only takes
        ' strings, so Numeracao receives a numeric value.
        Comando6.Parameters.AddWithValue("?", Numero_sequencial_dos_candidatos33)
        ' The remaining 24 parameters follow the column order exactly; moving one call, or a
        ' column name, silently shifts every later value into the wrong column.
        AdicionarParametro(Comando6, NovoNumeroCandidato50)
        AdicionarParametro(Comando6, Nome50)
        AdicionarParametro(Comando6, Pai50)
        AdicionarParametro(Comando6, Mae50)
        AdicionarParametro(Comando6, Genero50)
        AdicionarParametro(Comando6, EstCivil50)
        ' Dates go through AdicionarParametroData so they are sent as typed dates instead of
        ' culture-formatted text.
        AdicionarParametroData(Comando6, DataNascimento50)
        AdicionarParametro(Comando6, Bi50)
        AdicionarParametroData(Comando6, DataBi50)
        AdicionarParametro(Comando6, LocalBi50)
        AdicionarParametro(Comando6, Naturalidade50)
        AdicionarParametro(Comando6, Municipio50)
        AdicionarParametro(Comando6, Provincia50)
        AdicionarParametro(Comando6, AreaFormacao50)
        AdicionarParametro(Comando6, NivelAcademico50)
        AdicionarParametro(Comando6, OutraOcupacao50)
        AdicionarParametroData(Comando6, DataIngresso50)
        AdicionarParametro(Comando6, Username50)
        AdicionarParametro(Comando6, Observacao50)
        AdicionarParametro(Comando6, CodigoCategoriaFuncionario50)
        AdicionarParametro(Comando6, Morada50)
        AdicionarParametro(Comando6, Telefone50)
        ' UsuarioMesmo is the last column, after Estado; Estado is skipped here because its value
        ' is the literal in the SQL.
        AdicionarParametro(Comando6, Email50)
        AdicionarParametro(Comando6, UsuarioMesmo50)

        ' The INSERT is run through ExecuteReader; no rows are read from it before the connection
        ' is closed.
        Dim LINHAS As OleDb.OleDbDataReader = Comando6.ExecuteReader
        Conexao6.Close()

        Return NovoNumeroCandidato50

    End Function
    ''' <summary>
    ''' Updates the editable fields of one candidate identified by code and returns True only if
    ''' exactly one row changed; Numeracao, Username, Estado and UsuarioMesmo are not touched.
    ''' </summary>
    Public Function EDITAR1(CodigoFuncionario50 As String, Nome50 As String, Pai50 As String, Mae50 As String,
                            Genero50 As String, EstadCivil50 As String, DataNascimento50 As Date, Bi50 As String,
                           DataBi50 As Date, LocalBi50 As String, Naturalidade50 As String, Municipio50 As String,
                             Provincia50 As String, AreaFormacao50 As String, NivelAcademico50 As String, OutraOcupacao50 As String,
                             DataIngresso50 As Date, Observacao50 As String, CodigoCategoria50 As String, Morada50 As String,
                             Telefone50 As String, Email50 As String) As Boolean


        Dim Conexao6 As New OleDb.OleDbConnection
        Dim Comando6 As New OleDb.OleDbCommand

        Conexao6.ConnectionString = String_de_conexao_local80
        Conexao6.Open()

        'Declaro os CAMPOS
        Dim CAMPOS50 = ""
        Dim VALORES50 = ""


        'CONSTRUIR OS CAMPOS
        Dim campo6 As String = "Nome = ?, NomePai = ?, NomeMae = ?, Genero = ?, EstadoCivil = ?, DataNascimento = ?,"
        Dim campo7 As String = " Bi = ?,DataBi = ?, LocalBi = ?, Naturalidade = ?, Municipio = ?, Provincia = ?, AreaFormacao = ?, NivelAcademico = ?, OutraOcupacao = ?,"
        Dim campo8 As String = "DataInscricao = ?, Observacao = ?, CodigoCategoriaFuncionario = ?, Morada = ?, Telefone = ?, Email = ?"
        Dim campo9 As String = ""
        Dim campo10 As String = ""

        ' 21 "column = ?" pairs are produced; the WHERE placeholder below becomes the 22nd
        ' parameter.
        CAMPOS50 = campo6 & campo7 & campo8 & campo9 & campo10

        Dim CONDICAO3 = "CodigoCandidato=?"

        'Declaro o SQL
        Dim sql6 As String = "UPDATE tb02Candidatos SET " & CAMPOS50 & " WHERE " & CONDICAO3 & ""

        Comando6.CommandText = sql6
        Comando6.CommandType = CommandType.Text
        Comando6.Connection = Conexao6

        AdicionarParametro(Comando6, Nome50)
        AdicionarParametro(Comando6, Pai50)
        AdicionarParametro(Comando6, Mae50)
        AdicionarParametro(Comando6, Genero50)
        AdicionarParametro(Comando6, EstadCivil50)
        AdicionarParametroData(Comando6, DataNascimento50)
        AdicionarParametro(Comando6, Bi50)
        AdicionarParametroData(Comando6, DataBi50)
        AdicionarParametro(Comando6, LocalBi50)
        AdicionarParametro(Comando6, Naturalidade50)
        AdicionarParametro(Comando6, Municipio50)
        AdicionarParametro(Comando6, Provincia50)
        AdicionarParametro(Comando6, AreaFormacao50)
        AdicionarParametro(Comando6, NivelAcademico50)
        AdicionarParametro(Comando6, OutraOcupacao50)
        AdicionarParametroData(Comando6, DataIngresso50)
        AdicionarParametro(Comando6, Observacao50)
        AdicionarParametro(Comando6, CodigoCategoria50)
        AdicionarParametro(Comando6, Morada50)
        AdicionarParametro(Comando6, Telefone50)
        AdicionarParametro(Comando6, Email50)
        ' Added last because its placeholder is in the WHERE clause, after all SET placeholders.
        AdicionarParametro(Comando6, CodigoFuncionario50)

        Dim linhas6 As OleDb.OleDbDataReader = Comando6.ExecuteReader
        ' RecordsAffected holds the number of rows the UPDATE changed; an unknown code gives 0.
        Dim numeroDElinhas6 As Integer = linhas6.RecordsAffected

        Conexao6.Close()

        ' Any count other than 1 returns False, for example 0 when the code matches no row.
        If numeroDElinhas6 = 1 Then
        Else
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Turns a stored candidate into an employee: reads the candidate, makes sure a default
    ''' function exists, resolves the category code, inserts through Funcionario.ADICIONAR and then
    ''' sets the candidate state to "Contratado". Its only return statement returns True; failures
    ''' surface as exceptions.
    ''' </summary>
    Public Function CONTRATAR(Codigo_Candidato50 As String, Observacao50 As String, User50 As String) As Boolean

        Dim CandidatoSelecionado66 As New Candidato(String_de_conexao_local80)
        ' The first instance only serves to call the lookup; the variable is then replaced by the
        ' candidate read from the database.
        CandidatoSelecionado66 = CandidatoSelecionado66.Busca_um_Candidato_por_Codigo(Codigo_Candidato50)

        Dim CategoriaManipulada_77 As New CategoriaFuncionario(String_de_conexao_local80)

        ' Assigning a Date to a String uses the current culture's date format, so the text handed
        ' to Funcionario.ADICIONAR depends on machine settings.
        Dim DataNas As String = CandidatoSelecionado66.Data_Nascimento
        Dim DataBI As String = CandidatoSelecionado66.Data_Bi

        Dim CodCat As String

        Dim Usuario_Mesmo_Como_Responsavel_Pelo_Registro As String = User50

        ' Stays "0" when the default function already exists; otherwise it is replaced by what
        ' ADICIONAR_FUNCAO_PADRAO returns.
        Dim NumAleatorio33 As String = "0"

        Dim ClnFtFunci As New FuncaoFuncionario(String_de_conexao_local80)
        Dim YESorNOr As Boolean = ClnFtFunci.EXISTE_A_FUNCAO_PADRAO()


        If YESorNOr = False Then
            NumAleatorio33 = ClnFtFunci.ADICIONAR_FUNCAO_PADRAO()
        End If

        ' CATEGORIA holds a name (see Busca_um_Candidato_por_Codigo), so the code is recovered by
        ' searching for that name.
        CodCat = CategoriaManipulada_77.BUSCAR_CODIGO_DE_UMA_CATEGORIA_POR_NOME(CandidatoSelecionado66.CATEGORIA)

        ' Today's date without the time part, converted to text in the same culture-dependent way
        ' as the dates above.
        Dim DataHoje As String = Now.Date.Date


        Dim RESULTADO44 As String
        Dim ClienteAdicionado55 As New Funcionario(String_de_conexao_local80)

        ' Arguments are positional; their order must match the signature of Funcionario.ADICIONAR,
        ' which decides what each literal such as "1", "0" or "Vazio" means there.
        RESULTADO44 = ClienteAdicionado55.ADICIONAR(CandidatoSelecionado66.Nome,
                                            CandidatoSelecionado66.Nome_Pai,
                                            CandidatoSelecionado66.Nome_Mae,
                                            CandidatoSelecionado66.Genero,
                                            CandidatoSelecionado66.Estado_Civil,
                                            DataNas,
                                            CandidatoSelecionado66.BI,
                                            DataBI,
                                            CandidatoSelecionado66.Local_Bi,
                                            CandidatoSelecionado66.Naturalidade,
                                            CandidatoSelecionado66.Municipio,
                                            CandidatoSelecionado66.Provincia,
                                            CandidatoSelecionado66.Area_Formacao,
                                            CandidatoSelecionado66.Nivel_Academico,
                                            CandidatoSelecionado66.Outra_Ocupacao,
                                            DataHoje,
                                            Usuario_Mesmo_Como_Responsavel_Pelo_Registro,
                                            Observacao50,
                                            CodCat,
                                            NumAleatorio33,
                                            "1",
                                            CandidatoSelecionado66.Morada,
                                            CandidatoSelecionado66.Telefone,
                                            CandidatoSelecionado66.Email,
                                            CandidatoSelecionado66.Nacionalidade,
                                            "0",
                                            "Vazio",
                                            "Vazio")

        ' Runs after the insert, so if the insert throws the candidate keeps its previous state.
        CandidatoSelecionado66.ACTUALIZAR_ESTADO(Codigo_Candidato50, Estado50:="Contratado")

        Return True

    End Function


    ''' <summary>
    ''' Sets the Estado column of one candidate; the number of rows changed is not checked, so an
    ''' unknown code has no effect and no error.
    ''' </summary>
    Public Sub ACTUALIZAR_ESTADO(Codigo_Candidato50 As String, Estado50 As String)

        Dim Conexao6 As New OleDb.OleDbConnection
        Dim Comando6 As New OleDb.OleDbCommand

        Conexao6.ConnectionString = String_de_conexao_local80
        Conexao6.Open()

        Dim sql6 As String = "UPDATE tb02Candidatos SET Estado = ? WHERE CodigoCandidato=?"

        Comando6.CommandText = sql6
        Comando6.CommandType = CommandType.Text
        Comando6.Connection = Conexao6

        ' Estado comes first because its placeholder precedes the one in the WHERE clause.
        AdicionarParametro(Comando6, Estado50)
        AdicionarParametro(Comando6, Codigo_Candidato50)

        Dim linhas6 As OleDb.OleDbDataReader = Comando6.ExecuteReader
        Conexao6.Close()

    End Sub
    ''' <summary>
    ''' Physically removes the candidate row and returns True only when exactly one row was deleted;
    ''' other methods filter rows with Excluido = False instead of deleting.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE(CodigoFuncionario50 As String) As Boolean

        Dim Conexao6 As New OleDb.OleDbConnection
        Dim Comando6 As New OleDb.OleDbCommand

        Conexao6.ConnectionString = String_de_conexao_local80
        Conexao6.Open()

        Dim CONDICAO3 = "CodigoCandidato=?"
        Dim sql6 As String = "DELETE FROM tb02Candidatos WHERE " & CONDICAO3 & ""

        Comando6.CommandText = sql6
        Comando6.CommandType = CommandType.Text
        Comando6.Connection = Conexao6

        AdicionarParametro(Comando6, CodigoFuncionario50)

        Dim linhas6 As OleDb.OleDbDataReader = Comando6.ExecuteReader
        Dim numerodelinhas As Integer = linhas6.RecordsAffected

        Conexao6.Close()


        If numerodelinhas = 1 Then
            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Reads one candidate by code into a new Candidato, resolving the category name and age; the
    ''' reader indices below follow the column order of the SELECT.
    ''' </summary>
    Public Function Busca_um_Candidato_por_Codigo(Codigo_do_Funcionario50 As String) As Candidato
        Dim Conexao6 As New OleDb.OleDbConnection
        Dim Comando6 As New OleDb.OleDbCommand

        Conexao6.ConnectionString = String_de_conexao_local80
        Conexao6.Open()

        'Definir sql
        Dim f0, f1, f2, f3, f4, f5, f6, f7, fTODOS As String
        Dim CONDICAO2 As String
        Dim sql6 As String

        'costruir os campos a serem buscados  nas tabelas
        f0 = "CodigoCandidato, Nome, NomePai, NomeMae, Genero,"
        f1 = " EstadoCivil, DataNascimento, Bi, DataBi, LocalBi, "
        f2 = "Naturalidade, Municipio, Provincia, AreaFormacao, NivelAcademico, "
        f3 = "OutraOcupacao, DataInscricao, Username, Observacao,CodigoCategoriaFuncionario, "
        f4 = "Morada, Telefone, Email, Estado"
        f5 = ""
        f6 = ""
        f7 = ""

        ' Column positions: 0 code, 1 to 5 names and civil data, 6 birth date, 7 to 9 identity
        ' data, 10 to 15 place and education, 16 DataInscricao, 17 Username, 18 Observacao, 19
        ' category code, 20 to 23 contact data and Estado.
        fTODOS = f0 & f1 & f2 & f3 & f4 & f5 & f6 & f7


        CONDICAO2 = "CodigoCandidato = ?"

        sql6 = "SELECT " & fTODOS & " FROM tb02Candidatos WHERE " & CONDICAO2 & ""


        Comando6.CommandText = sql6
        Comando6.CommandType = CommandType.Text
        Comando6.Connection = Conexao6

        AdicionarParametro(Comando6, Codigo_do_Funcionario50)

        ' The Finally block closes the connection whether the read succeeds or throws, for example
        ' when no row matches or a column is NULL and GetString fails.
        Dim linhas6 As OleDb.OleDbDataReader = Comando6.ExecuteReader
        Try
        ' When the code matches no row, Read returns False and the first GetString call throws, so
        ' the caller gets an exception rather than Nothing.
        linhas6.Read()

        Dim Func As New Candidato(String_de_conexao_local80)

        Func.Codigo_Funcionario = linhas6.GetString(0)
        Func.Nome = linhas6.GetString(1)
        Func.Nome_Pai = linhas6.GetString(2)
        Func.Nome_Mae = linhas6.GetString(3)
        Func.Genero = linhas6.GetString(4)
        Func.Estado_Civil = linhas6.GetString(5)
        Func.Data_Nascimento = linhas6.GetDateTime(6)
        Func.Idade = Nvuo.Calcula_idade(Func.Data_Nascimento)
        Func.BI = linhas6.GetString(7)
        Func.Data_Bi = linhas6.GetDateTime(8)
        Func.Local_Bi = linhas6.GetString(9)
        Func.Naturalidade = linhas6.GetString(10)
        Func.Municipio = linhas6.GetString(11)
        Func.Provincia = linhas6.GetString(12)
        Func.Area_Formacao = linhas6.GetString(13)
        Func.Nivel_Academico = linhas6.GetString(14)
        Func.Outra_Ocupacao = linhas6.GetString(15)
        ' DataInscricao is stored in Data_Ingresso, the same column ADICIONAR1 and EDITAR1 write
        ' from DataIngresso50.
        Func.Data_Ingresso = linhas6.GetDateTime(16)
        Func.Username = linhas6.GetString(17)
        Func.Observacao = linhas6.GetString(18)

        Dim coCat33 As String
        coCat33 = linhas6.GetString(19)


        Dim CATEGORIA33 As New CategoriaFuncionario(String_de_conexao_local80)
        ' A separate lookup through CategoriaFuncionario turns the stored code into the name kept
        ' in CATEGORIA.
        Func.CATEGORIA = CATEGORIA33.BUSCAR_NOME_DE_UMA_CATEGORIA_POR_CODIGO(coCat33)

        Func.Morada = linhas6.GetString(20)
        Func.Telefone = linhas6.GetString(21)
        Func.Email = linhas6.GetString(22)
        Func.Estado = linhas6.GetString(23)

        Func.Salario = 0

        Return Func
        Finally
        Conexao6.Close()
        End Try
    End Function
    Public Function LISTAR_TODOS_CANDIDATO_COM_TODOS_ATRIBUTOS(Optional Nome50 As String = "Todos") As List(Of Candidato)
        '#2 Quando nome50 não for passado, então o valor defeito será Todos. E quando for Todos então, listar todos contribuintes sem verificação alguma de nome;
        Dim CONDICAO As String = " WHERE Excluido = False and Nome Like ?"

        If (Nome50 = "Todos") Then
            CONDICAO = " WHERE Excluido = False"
        End If


        Dim Conexao6 As New OleDb.OleDbConnection
        Dim Comando6 As New OleDb.OleDbCommand

        Conexao6.ConnectionString = String_de_conexao_local80
        Conexao6.Open()


        Dim CAMPO8, CAMPO7, CAMPO6, CAMPO9, CAMPO10, CAMPOS50, sql6 As String

        CAMPO6 = "CodigoCandidato, Nome, NomePai, NomeMae, Genero,"
        CAMPO7 = "EstadoCivil, DataNascimento, Bi, LocalBi, DataBi,"
        CAMPO8 = "Naturalidade, Municipio, Provincia, AreaFormacao, NivelAcademico,"
        CAMPO9 = "OutraOcupacao, DataInscricao, Username, Observacao, CodigoCategoriaFuncionario,"
        ' This SELECT differs from Busca_um_Candidato_por_Codigo: LocalBi comes before DataBi and
        ' Escalao sits at position 20, so Local_Bi is 8, Data_Bi is 9 and Morada to Estado shift
        ' to 21 to 24.
        CAMPO10 = "Escalao, Morada, Telefone, Email, Estado"


        CAMPOS50 = CAMPO6 & CAMPO7 & CAMPO8 & CAMPO9 & CAMPO10

        sql6 = "SELECT " & CAMPOS50 & " FROM tb02Candidatos " & CONDICAO & " ORDER BY Nome ASC"

        Comando6.CommandText = sql6
        Comando6.CommandType = Data.CommandType.Text
        Comando6.Connection = Conexao6

        ' The parameter is added only when the LIKE placeholder exists; for example "Ana" becomes
        ' "%Ana%" and matches any name containing Ana.
        If Nome50 <> "Todos" Then
            AdicionarParametro(Comando6, "%" & Nome50 & "%")
        End If

        Dim linhas6 As OleDb.OleDbDataReader = Comando6.ExecuteReader

        Dim lista As New List(Of Candidato)

        'para cada linha
        While linhas6.Read()
            'CRIA UM OBJETO CANDIDATO para armazenar os dados
            Dim CONTR As New Candidato(String_de_conexao_local80)

            'configurar as propriedades do objecto pessoa com os dados da tabela
            CONTR.Codigo_Funcionario = linhas6.GetString(0)
            CONTR.Nome = linhas6.GetString(1)
            CONTR.Nome_Pai = linhas6.GetString(2)
            CONTR.Nome_Mae = linhas6.GetString(3)
            CONTR.Genero = linhas6.GetString(4)
            CONTR.Estado_Civil = linhas6.GetString(5)
            CONTR.Data_Nascimento = linhas6.GetDateTime(6)
            ' Each row also triggers a category-name lookup below through a new
            ' CategoriaFuncionario, so a long list means one extra lookup per candidate.
            CONTR.Idade = Nvuo.Calcula_idade(CONTR.Data_Nascimento)
            CONTR.BI = linhas6.GetString(7)
            CONTR.Local_Bi = linhas6.GetString(8)
            CONTR.Data_Bi = linhas6.GetDateTime(9)
            CONTR.Naturalidade = linhas6.GetString(10)
            CONTR.Municipio = linhas6.GetString(11)
            CONTR.Provincia = linhas6.GetString(12)
            CONTR.Area_Formacao = linhas6.GetString(13)
            CONTR.Nivel_Academico = linhas6.GetString(14)
            CONTR.Outra_Ocupacao = linhas6.GetString(15)
            CONTR.Data_Ingresso = linhas6.GetDateTime(16)
            CONTR.Username = linhas6.GetString(17)
            CONTR.Observacao = linhas6.GetString(18)


            Dim coCat33 As String
            coCat33 = linhas6.GetString(19)

            Dim escalao33 As Integer
            ' Read through the default indexer and converted to Integer; the value is not stored
            ' in the returned object.
            escalao33 = linhas6(20)

            Dim CATEGORIA33 As New CategoriaFuncionario(String_de_conexao_local80)
            CONTR.CATEGORIA = CATEGORIA33.BUSCAR_NOME_DE_UMA_CATEGORIA_POR_CODIGO(coCat33)

            CONTR.Morada = linhas6.GetString(21)
            CONTR.Telefone = linhas6.GetString(22)
            CONTR.Email = linhas6.GetString(23)
            CONTR.Estado = linhas6.GetString(24)


            lista.Add(CONTR)
        End While


        Conexao6.Close()

        Return lista

    End Function
    ''' <summary>
    ''' Returns the Designacao of a candidate's category in one query, with the candidate's code
    ''' filling the placeholder inside the subquery.
    ''' </summary>
    Public Function BUSCAR_NOME_DA_CATEGORIA_DE_UM_CANDIDATO(CodigoFuncionario50 As String) As String


        Dim Conexao6 As New OleDb.OleDbConnection
        Dim Comando6 As New OleDb.OleDbCommand

        Conexao6.ConnectionString = String_de_conexao_local80
        Conexao6.Open()


        Dim SUB_SELECT44 As String
        Dim CAMPOS As String

        SUB_SELECT44 = "SELECT CodigoCategoriaFuncionario FROM tb02Candidatos WHERE CodigoCandidato = ?"
        CAMPOS = "SELECT Designacao FROM tb02CategoriaFuncionario where CodigoCategoriaFuncionario = (" & SUB_SELECT44 & ")"

        Comando6.CommandText = CAMPOS
        Comando6.CommandType = CommandType.Text
        Comando6.Connection = Conexao6

        AdicionarParametro(Comando6, CodigoFuncionario50)

        Dim Linhas As OleDb.OleDbDataReader = Comando6.ExecuteReader
        ' With no matching candidate or category the reader has no row, and GetString throws.
        Linhas.Read()

        Dim nomeDaCatDoFunc As String
        nomeDaCatDoFunc = Linhas.GetString(0)


        Conexao6.Close()

        Return nomeDaCatDoFunc

    End Function
    ''' <summary>
    ''' Returns the Escalao column of one candidate; GetInt32 requires the column to hold a 32-bit
    ''' integer and throws when no row matches.
    ''' </summary>
    Public Function BUSCAR_ESCALAO_DE_UM_CANDIDATO(CodigoFuncionario50 As String) As Integer
        Dim Conexao6 As New OleDb.OleDbConnection
        Dim Comando6 As New OleDb.OleDbCommand

        Conexao6.ConnectionString = String_de_conexao_local80
        Conexao6.Open()


        Dim SUB_SELECT44 As String
        Dim CAMPOS As String

        SUB_SELECT44 = "SELECT Escalao FROM tb02Candidatos where CodigoCandidato =?"
        CAMPOS = SUB_SELECT44

        Comando6.CommandText = CAMPOS
        Comando6.CommandType = CommandType.Text
        Comando6.Connection = Conexao6

        AdicionarParametro(Comando6, CodigoFuncionario50)

        Dim Linhas As OleDb.OleDbDataReader = Comando6.ExecuteReader
        Linhas.Read()

        Dim escalao As Integer = Linhas.GetInt32(0)

        Conexao6.Close()

        Return escalao

    End Function
    ''' <summary>
    ''' Counts only candidates not marked as excluded; physically deleted rows are simply gone from
    ''' the count.
    ''' </summary>
    Public Function CONTAR_CANDIDATOS() As Integer


        Dim Conexao6 As New OleDb.OleDbConnection
        Dim Comando6 As New OleDb.OleDbCommand

        Conexao6.ConnectionString = String_de_conexao_local80
        Conexao6.Open()

        Comando6.CommandText = "SELECT COUNT(*) FROM tb02Candidatos where Excluido = False"
        Comando6.CommandType = CommandType.Text
        Comando6.Connection = Conexao6

        Dim DR As OleDb.OleDbDataReader = Comando6.ExecuteReader

        DR.Read()
        Dim QQ As Integer = DR.GetInt32(0)

        Conexao6.Close()

        Return QQ

    End Function
    ''' <summary>
    ''' Checks whether another non-excluded candidate already uses this exact name, ignoring the
    ''' candidate whose code is passed so that saving an edit does not match itself.
    ''' </summary>
    Public Function EXISTE_ALGUEM_COM_ESTE_NOME_ALEM_DESTE(iDcAND50 As String, Nome50 As String) As Boolean
        Dim Conexao5 As New OleDb.OleDbConnection
        Dim Comando5 As New OleDb.OleDbCommand

        Conexao5.ConnectionString = String_de_conexao_local80
        Conexao5.Open()

        Dim CONDICAO55 As String
        CONDICAO55 = " WHERE Nome = ? AND CodigoCandidato <> ? AND Excluido = False"

        Dim campos77 As String
        campos77 = "SELECT COUNT(*) FROM tb02Candidatos" & CONDICAO55 & ""

        Comando5.CommandText = campos77
        Comando5.CommandType = CommandType.Text
        Comando5.Connection = Conexao5

        ' Name first, then code, matching the placeholder order in the WHERE clause.
        AdicionarParametro(Comando5, Nome50)
        AdicionarParametro(Comando5, iDcAND50)

        Dim DR As OleDb.OleDbDataReader = Comando5.ExecuteReader

        DR.Read()
        Dim Quantidade33 As Integer = DR.GetInt32(0)

        Conexao5.Close()

        Return Quantidade33 > 0
    End Function
    ''' <summary>
    ''' Same check as the name version but on the Bi column; passing a code that matches no row, for
    ''' example for a new candidate, checks against every non-excluded candidate.
    ''' </summary>
    Public Function EXISTE_ALGUEM_COM_ESTE_BI_ALEM_DESTE(iDcAND50 As String, Bi50 As String) As Boolean
        Dim Conexao5 As New OleDb.OleDbConnection
        Dim Comando5 As New OleDb.OleDbCommand

        Conexao5.ConnectionString = String_de_conexao_local80
        Conexao5.Open()

        Dim CONDICAO55 As String
        CONDICAO55 = " WHERE Bi = ? AND CodigoCandidato <> ? AND Excluido = False"

        Dim campos77 As String
        campos77 = "SELECT COUNT(*) FROM tb02Candidatos" & CONDICAO55 & ""

        Comando5.CommandText = campos77
        Comando5.CommandType = CommandType.Text
        Comando5.Connection = Conexao5

        AdicionarParametro(Comando5, Bi50)
        AdicionarParametro(Comando5, iDcAND50)

        Dim DR As OleDb.OleDbDataReader = Comando5.ExecuteReader

        DR.Read()
        Dim Quantidade33 As Integer = DR.GetInt32(0)

        Conexao5.Close()

        Return Quantidade33 > 0
    End Function
    ''' <summary>
    ''' Returns the name of one candidate; an unknown code leaves the reader without a row and
    ''' GetString throws.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_CANDIDATO_POR_CODIGO(CodigoFuncionario50 As String) As String

        Dim Conexao6 As New OleDb.OleDbConnection
        Dim Comando6 As New OleDb.OleDbCommand

        Conexao6.ConnectionString = String_de_conexao_local80
        Conexao6.Open()


        Dim CAMPOS As String
        CAMPOS = "SELECT Nome FROM tb02Candidatos WHERE CodigoCandidato = ?"

        Comando6.CommandText = CAMPOS
        Comando6.CommandType = CommandType.Text
        Comando6.Connection = Conexao6

        AdicionarParametro(Comando6, CodigoFuncionario50)

        Dim Linhas As OleDb.OleDbDataReader = Comando6.ExecuteReader
        Linhas.Read()

        Dim nome As String = Linhas.GetString(0)

        Conexao6.Close()

        Return nome

    End Function

    ''' <summary>
    ''' Returns the codes of non-excluded candidates in the order of their Numeracao sequence
    ''' numbers, not sorted by code text.
    ''' </summary>
    Public Function LISTA_DE_CODIGOS_DE_TODOS_CANDIDATOS() As List(Of String)

        Dim conexao5 As New OleDb.OleDbConnection
        Dim comando5 As New OleDb.OleDbCommand

        conexao5.ConnectionString = String_de_conexao_local80
        conexao5.Open()

        comando5.CommandText = "SELECT CodigoCandidato FROM tb02Candidatos where Excluido = False order by Numeracao"
        comando5.CommandType = Data.CommandType.Text
        comando5.Connection = conexao5

        Dim DR As OleDb.OleDbDataReader = comando5.ExecuteReader

        Dim LISTA As New List(Of String)
        While DR.Read()

            LISTA.Add(DR.GetString(0))

        End While


        conexao5.Close()

        Return LISTA
    End Function
    ''' <summary>
    ''' Lists non-excluded candidates whose given column equals the value, with a reduced set of
    ''' fields; the column name is checked against the table schema because it is placed into the
    ''' SQL text, while the value goes in as a parameter.
    ''' </summary>
    Public Function Listar_Candidatos_por_Atributo_estatico(Atributo50 As String, Valor50 As String) As List(Of Candidato)


        Dim Conexao5 As New OleDb.OleDbConnection
        Dim Comando5 As New OleDb.OleDbCommand

        Conexao5.ConnectionString = String_de_conexao_local80
        Conexao5.Open()

        Dim CAMPOS77 As String
        Dim Campos1, Campos2 As String
        Campos1 = "CodigoCandidato, Nome, Genero, CodigoCategoriaFuncionario, Morada, Telefone, Email, Estado"
        'CONSTRUIR A CONDICAO
        Dim CONDICAO66 As String
        ' NomeDeColunaDaTabela throws ArgumentException before any query runs when Atributo50 is
        ' not a column of tb02Candidatos.
        CONDICAO66 = "Excluido = False and " & NomeDeColunaDaTabela(Conexao5, "tb02Candidatos", Atributo50) & " = ?"

        Campos2 = "SELECT " & Campos1 & " FROM tb02Candidatos WHERE " & CONDICAO66 & " order by Nome"

        CAMPOS77 = Campos2

        Comando5.CommandText = CAMPOS77
        Comando5.CommandType = CommandType.Text
        Comando5.Connection = Conexao5

        AdicionarParametro(Comando5, Valor50)

        Dim linhas33 As OleDb.OleDbDataReader = Comando5.ExecuteReader

        Dim listaDeFunci As New List(Of Candidato)


        'CICLO 2 - Transformar cada linha na tabela em Um Objecto Candidato
        Dim contado33 As Integer = 0

        While linhas33.Read()

            'CRIAR O OBJETO CANDIDATO CLI
            Dim CLI As New Candidato(String_de_conexao_local80)

            contado33 = contado33 + 1
            'transformar a linha em um Candidato
            CLI.NumeracaoCandidato = contado33
            CLI.Codigo_Funcionario = linhas33.GetString(0)
            CLI.Nome = linhas33.GetString(1)

            Dim categori As New CategoriaFuncionario(String_de_conexao_local80)
            ' Column 3 is the category code, converted to a name as in the other read methods; the
            ' remaining fields are read by index out of textual order but match Campos1.
            CLI.CATEGORIA = categori.BUSCAR_NOME_DE_UMA_CATEGORIA_POR_CODIGO(linhas33.GetString(3))
            CLI.Telefone = linhas33.GetString(5)
            CLI.Morada = linhas33.GetString(4)
            CLI.Email = linhas33.GetString(6)
            CLI.Estado = linhas33.GetString(7)

            CLI.Genero = linhas33.GetString(2)
            'adicionar a lista de candidatos
            listaDeFunci.Add(CLI)
        End While

        Conexao5.Close()

        Return listaDeFunci
    End Function

    ''' <summary>
    ''' A Nothing string becomes an empty string, so the column receives "" instead of NULL; every
    ''' parameter added here is positional and named "?".
    ''' </summary>
    Private Shared Sub AdicionarParametro(Comando50 As OleDb.OleDbCommand, Valor50 As String)
        Comando50.Parameters.AddWithValue("?", If(Valor50, ""))
    End Sub

    ''' <summary>
    ''' Resolves a caller-supplied column name to the exact name stored in the table schema, wrapped
    ''' in brackets so it can be placed into SQL text.
    ''' </summary>
    Private Shared Function NomeDeColunaDaTabela(Conexao50 As OleDb.OleDbConnection, Tabela50 As String, Coluna50 As String) As String
        ' The restriction array follows OLE DB schema order (catalog, schema, table, column); only
        ' the table is restricted, so all of its columns are returned.
        Dim colunas As DataTable = Conexao50.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, Tabela50, Nothing})
        If colunas IsNot Nothing AndAlso Coluna50 IsNot Nothing Then
            For Each linha As DataRow In colunas.Rows
                Dim nome As String = Convert.ToString(linha("COLUMN_NAME"))
                ' The match ignores case and surrounding spaces, so " nome " returns "[Nome]" with
                ' the spelling taken from the schema.
                If String.Equals(nome, Coluna50.Trim(), StringComparison.OrdinalIgnoreCase) Then
                    Return "[" & nome & "]"
                End If
            Next
        End If
        ' Reached when the column is not found, when Coluna50 is Nothing or when no schema table
        ' is returned.
        Throw New ArgumentException("Coluna inexistente na tabela " & Tabela50 & ".", "Coluna50")
    End Function

    ''' <summary>
    ''' Typing the parameter as OleDbType.Date sends the value as a date, avoiding conversion to
    ''' culture-dependent text.
    ''' </summary>
    Private Shared Sub AdicionarParametroData(Comando50 As OleDb.OleDbCommand, Valor50 As Date)
        Comando50.Parameters.Add("?", OleDb.OleDbType.Date).Value = Valor50
    End Sub
#End Region


End Class
