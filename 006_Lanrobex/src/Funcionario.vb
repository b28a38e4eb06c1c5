' Reads and writes employee rows of tb02Funcionarios through OLE DB, and the same class carries
' one employee's data back to callers. Each method opens its own connection from the constructor's
' connection string, fills the SQL's ? placeholders through Adicionar_Parametro strictly in call
' order, runs one command and closes. Busca_um_Funcionario_por_Codigo1 is the central loader: the
' name search and the full listing call it once per code, and it calls the category, function,
' bank and salary classes itself. EXCLUIR only sets Excluido, which the listing and counting
' methods filter on, while the row with code '0' gets special handling in three methods.
Imports System.Data.OleDb
Imports System.Windows.Forms

''' <summary>
''' An instance plays two roles: it runs the queries below, and when one is returned by a lookup it
''' also holds that employee's columns plus names resolved from other tables. The lookup methods
''' build and fill a new instance rather than filling the one they are called on, so the caller's
''' instance keeps its own property values.
''' </summary>
Public Class Funcionario

    ''' <summary>
    ''' The connection string is the only state the methods share. Every method opens a new
    ''' OleDbConnection from it, and the helper classes built inside the loaders (category,
    ''' function, bank, salary calculation, subsidy) receive the same string, so they all read the
    ''' same database.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Codes created here are "F" followed by the helper's text for the new numbering (ADICIONAR)
    ''' or "F0" followed by the plain number (ADICIONAR_RESUMIDAMENTE). Code '0' is the standard row
    ''' that PADRONIZAR_OS_DADOS_DO_FUNCIONARIO_PADRAO rewrites and Esvaziar_Tabela keeps.
    ''' </summary>
    Public Property Codigo_Funcionario As String
    Public Property Nome As String
    Public Property Nome_Pai As String
    Public Property Nome_Mae As String
    Public Property Genero As String
    Public Property Estado_Civil As String
    ''' <summary>
    ''' Besides being stored, this value is passed to Nvuo.Calcula_idade during loading, and the
    ''' result goes into Idade.
    ''' </summary>
    Public Property Data_Nascimento As Date
    Public Property BI As String
    Public Property Data_Bi As Date
    ''' <summary>
    ''' CodigoCategoria and CodigoFuncao hold the stored codes, while CATEGORIA and FUNCAO hold the
    ''' names looked up from those codes when an employee is loaded.
    ''' </summary>
    Public Property CodigoCategoria As String
    Public Property CodigoFuncao As String
    Public Property Local_Bi As String
    Public Property Naturalidade As String
    Public Property Nacionalidade As String
    Public Property Municipio As String
    Public Property Provincia As String
    ''' <summary>
    ''' After loading, this holds the designation found in tb02AreasDeFormacao for the stored
    ''' AreaFormacao code, or "Não definido" if that lookup throws. It does not hold the code, even
    ''' though ADICIONAR and EDITAR write a code into the same column.
    ''' </summary>
    Public Property Area_Formacao As String
    Public Property Nivel_Academico As String
    Public Property Outra_Ocupacao As String
    Public Property Data_Ingresso As Date
    Public Property Username As String
    Public Property Observacao As String
    ''' <summary>
    ''' These two are filled only by Busca_um_Funcionario_por_Codigo1, through CategoriaFuncionario
    ''' and FuncaoFuncionario lookups; nothing in this class writes them back to the table.
    ''' </summary>
    Public Property CATEGORIA As String
    Public Property FUNCAO As String
    ''' <summary>
    ''' The escalão number picks which SalarioHoraEscalaoN column of tb02CategoriaFuncionario the
    ''' salary methods read, e.g. 2 reads SalarioHoraEscalao2.
    ''' </summary>
    Public Property Escalao As Integer
    Public Property Telefone As String
    Public Property Morada As String
    Public Property Email As String
    ''' <summary>
    ''' The list methods compare this text with 'Normal', 'Regular' and 'Activo'. ADICIONAR stores
    ''' 'Normal', while ADICIONAR_RESUMIDAMENTE and the standard-row reset store 'Regular'.
    ''' </summary>
    Public Property EstadoSalarial As String
    ''' <summary>
    ''' Not a table column: it is taken from a CalculoSalarial built for the current month and year
    ''' at load time, so two loads in different months can give different values.
    ''' </summary>
    Public Property SalarioLiquido As Double
    ''' <summary>
    ''' Computed at load time from Data_Nascimento; it is not read from the table.
    ''' </summary>
    Public Property Idade As Integer
    ''' <summary>
    ''' Nome_do_Banco and Apelido_do_Banco come from the Banco object found by Codigo_do_Banco (its
    ''' Designacao and Abreviatura), not from tb02Funcionarios.
    ''' </summary>
    Public Property Nome_do_Banco As String
    Public Property Apelido_do_Banco As String
    Public Property Codigo_do_Banco As String
    Public Property NumeroDeContaBancaria As String
    ''' <summary>
    ''' Loaded from the Ibam column.
    ''' </summary>
    Public Property IBAN1 As String
    ''' <summary>
    ''' Loaded from CodigoDeAssinatura. New rows start with the employee's own code here, and the
    ''' two signature-code update methods replace it.
    ''' </summary>
    Public Property CODIGO_DE_ASSINATURA As String
    ''' <summary>
    ''' Set only by the constructor; it is private so callers cannot swap databases on an existing
    ''' instance.
    ''' </summary>
    Private Property String_de_conexao_local As String

    ''' <summary>
    ''' Loads one employee by code into a new Funcionario. The method reads 31 columns, resolves
    ''' names for area, category, function and bank, then asks CalculoSalarial for this month's net
    ''' salary, passing Colectar_INSS50 and TipoDeCalculoSalarial50 through unchanged. The
    ''' connection and reader stay open while those helpers run.
    ''' </summary>
    Public Function Busca_um_Funcionario_por_Codigo1(Codigo_do_Funcionario50 As String, Colectar_INSS50 As Boolean, TipoDeCalculoSalarial50 As String) As Funcionario
        Dim Conexao As New OleDbConnection
        Dim TabelaFuncionarios As New System.Data.OleDb.OleDbCommand
        Dim campo_id_Funcionario, campo_Nome, campo_Nome_Pai, campo_Nome_Mae, campo_Genero, campo_Estado_Civil,
            campo_Data_Nascimento, campo_Bi, campo_Data_Bi, campo_Local_Bi, campo_Naturalidade,
            campo_Municipio, campo_Provincia, campo_Area_Formacao, campo_Nivel_Academico, campo_Outra_Ocupacao,
            campo_Data_Ingresso, campo_Username, campo_Observacao, campo_Codigo_Categoria, campo_Codigo_Funcao,
            campo_Escalao, campo_Telefone, campo_Morada, campo_Email, campo_EstadoSalarial, campo_Nacionalidade,
            campo_Codigo_do_Banco, campo_NumeroDaContaBancaria, campo_IBAM, CODIGO_DE_ASSINATURA, tabelas, Campos, CONDIÇÕES, SQL, GrupoDeCondiçoes As String
        Dim Categoria_Funcionario As CategoriaFuncionario
        Dim Banco_Funcionario As Banco
        Dim func_Funcionario As FuncaoFuncionario
        Dim Funcionario As Funcionario
        Dim Nome_De_Categoria_deste_Porfissional As String
        Dim AreaFormacao As String
        Dim resultados As System.Data.OleDb.OleDbDataReader
        Dim Banco As Banco
        Dim OBJ_Calc_salarial As CalculoSalarial
        Dim Calculo_do_Mes As CalculoSalarial
        Dim Salario_Base As Double

        Conexao.ConnectionString = Me.String_de_conexao_local
        ' The connection is opened before the Try, so an exception from Open leaves the method
        ' before the Finally block exists.
        Conexao.Open()
        Try


        ' The six fragments are concatenated in this order to give 31 columns, and the GetXxx
        ' indices below depend on that order: 0 CodigoFuncionario through 4 Genero, 5 EstadoCivil
        ' through 9 LocalBi, 10 Naturalidade through 14 NivelAcademico, 15 OutraOcupacao through
        ' 19 CodigoCategoriaFuncionario, 20 CodigoFuncaoFuncionario through 26 Nacionalidade, and
        ' 27 CodigoDoBanco through 30 CodigoDeAssinatura. Inserting a column anywhere shifts every
        ' later index.
        campo_id_Funcionario = "CodigoFuncionario, Nome, NomePai, NomeMae, Genero,"
        campo_Estado_Civil = " EstadoCivil, DataNascimento, Bi, DataBi, LocalBi, "
        campo_Naturalidade = "Naturalidade, Municipio, Provincia, AreaFormacao, NivelAcademico, "
        campo_Outra_Ocupacao = "OutraOcupacao, DataIngresso, Username, Observacao,CodigoCategoriaFuncionario, "
        campo_Codigo_Funcao = "CodigoFuncaoFuncionario, Escalao, Morada, Telefone, Email, EstadoSalarial, Nacionalidade, "
        campo_Codigo_do_Banco = "CodigoDoBanco, NumeroDeConta, Ibam, CodigoDeAssinatura"


        tabelas = ""


        GrupoDeCondiçoes = ""
        ' tabelas and GrupoDeCondiçoes are both assigned "" just above, so they add nothing to the
        ' column list.
        Campos = campo_id_Funcionario & campo_Estado_Civil & campo_Naturalidade & campo_Outra_Ocupacao & campo_Codigo_Funcao & campo_Codigo_do_Banco & tabelas & GrupoDeCondiçoes
        CONDIÇÕES = "CodigoFuncionario = ?"
        SQL = "SELECT " & Campos & " FROM tb02Funcionarios" & " WHERE " & CONDIÇÕES & ""
        TabelaFuncionarios.CommandText = SQL

        TabelaFuncionarios.CommandType = System.Data.CommandType.Text
        TabelaFuncionarios.Connection = Conexao
        ' This binds the single ? in CONDIÇÕES; the code is compared by exact equality.
        Adicionar_Parametro(TabelaFuncionarios, Codigo_do_Funcionario50)

        resultados = TabelaFuncionarios.ExecuteReader


        ' If no row has that code, Read returns False and GetString(0) on the next lines throws
        ' InvalidOperationException. The Finally block still closes the connection, and the
        ' exception reaches the caller. A NULL in any column read with GetString or GetDateTime
        ' also throws.
        resultados.Read()

        ' The result is a separate instance carrying the same connection string, so the object
        ' this method was called on is left untouched.
        Funcionario = New Funcionario(String_de_conexao_local)
        Funcionario.Codigo_Funcionario = resultados.GetString(0)
        Funcionario.Nome = resultados.GetString(1)
        Funcionario.Nome_Pai = resultados.GetString(2)
        Funcionario.Nome_Mae = resultados.GetString(3)
        Funcionario.Genero = resultados.GetString(4)
        Funcionario.Estado_Civil = resultados.GetString(5)
        Funcionario.Data_Nascimento = resultados.GetDateTime(6)
        ' The age is computed right after the birth date is read, from that value only.
        Funcionario.Idade = Nvuo.Calcula_idade(Funcionario.Data_Nascimento)
        Funcionario.BI = resultados.GetString(7)
        Funcionario.Data_Bi = resultados.GetDateTime(8)
        Funcionario.Local_Bi = resultados.GetString(9)
        Funcionario.Naturalidade = resultados.GetString(10)
        Funcionario.Municipio = resultados.GetString(11)
        Funcionario.Provincia = resultados.GetString(12)
        ' The raw AreaFormacao code is kept in a local variable so it can be resolved to a
        ' designation before being stored.
        AreaFormacao = resultados.GetString(13)
        ' Any exception from the designation lookup, whatever its cause, is swallowed and replaced
        ' by the fixed text "Não definido", so a bad area code never stops the load.
        Try
            Funcionario.Area_Formacao = Torvalor.UniversalForms.TabelaUniversalmente.BUSCAR_DESIGNACAO_POR_CODIGO(String_de_conexao_local, "tb02AreasDeFormacao", AreaFormacao)
        Catch erro As Exception
            Funcionario.Area_Formacao = "Não definido"
        End Try
        Funcionario.Nivel_Academico = resultados.GetString(14)
        Funcionario.Outra_Ocupacao = resultados.GetString(15)
        Funcionario.Data_Ingresso = resultados.GetDateTime(16)
        Funcionario.Username = resultados.GetString(17)
        Funcionario.Observacao = resultados.GetString(18)
        Funcionario.CodigoCategoria = resultados.GetString(19)
        Funcionario.CodigoFuncao = resultados.GetString(20)
        ' Each helper object gets the same connection string. The category and function names are
        ' looked up from the codes just read at indices 19 and 20.
        Categoria_Funcionario = New CategoriaFuncionario(String_de_conexao_local)
        func_Funcionario = New FuncaoFuncionario(String_de_conexao_local)
        OBJ_Calc_salarial = New CalculoSalarial(String_de_conexao_local)
        Funcionario.CATEGORIA = Categoria_Funcionario.BUSCAR_NOME_DE_UMA_CATEGORIA_POR_CODIGO(Funcionario.CodigoCategoria)
        Funcionario.FUNCAO = func_Funcionario.BUSCAR_NOME_DE_UMA_FUNCAO(Funcionario.CodigoFuncao)
        ' GetInt32 requires Escalao to be an integer column; a different numeric type in the table
        ' throws InvalidCastException here.
        Funcionario.Escalao = resultados.GetInt32(21)
        Funcionario.Morada = resultados.GetString(22)
        Funcionario.Telefone = resultados.GetString(23)
        Funcionario.Email = resultados.GetString(24)
        Funcionario.EstadoSalarial = resultados.GetString(25)
        Funcionario.Nacionalidade = resultados.GetString(26)
        Funcionario.Codigo_do_Banco = resultados.GetString(27)
        Funcionario.NumeroDeContaBancaria = resultados.GetString(28)
        Funcionario.IBAN1 = resultados.GetString(29)
        Funcionario.CODIGO_DE_ASSINATURA = resultados.GetString(30)
        Banco_Funcionario = New Banco(String_de_conexao_local)
        Banco = New Banco(String_de_conexao_local)
        ' The bank is found by the code read at index 27, and only its Designacao and Abreviatura
        ' are copied onto the employee.
        Banco = Banco_Funcionario.Busca_um_Banco(Funcionario.Codigo_do_Banco)
        Funcionario.Nome_do_Banco = Banco.Designacao
        Funcionario.Apelido_do_Banco = Banco.Abreviatura
        Calculo_do_Mes = New CalculoSalarial(String_de_conexao_local)
        ' The salary is calculated for Now.Month and Now.Year, so the result depends on the clock
        ' at the moment of loading; only its SalarioLiquido is kept.
        Calculo_do_Mes = OBJ_Calc_salarial.CRIAR_UM_CALCULO_SALARIAL1(Funcionario.Codigo_Funcionario, Now.Month, Now.Year, Colectar_INSS50, TipoDeCalculoSalarial50)
        Funcionario.SalarioLiquido = Calculo_do_Mes.SalarioLiquido

        Finally
            ' The connection closes whether the load succeeded or threw, and any exception still
            ' propagates after this.
            Conexao.Close()
        End Try


        ' This line is reached only when the Try block finished without an exception.
        Return Funcionario
    End Function

    ''' <summary>
    ''' Inserts a new employee and returns the generated code. The steps are: take the next
    ''' numbering from tb02Funcionarios, build the code, insert 35 columns in one statement, then
    ''' create two subsidy records for the new code. The returned code is the one later passed to
    ''' Busca_um_Funcionario_por_Codigo1 and EDITAR.
    ''' </summary>
    Public Function ADICIONAR(Nome50 As String,
                              Pai50 As String,
                              Mae50 As String,
                              Genero50 As String,
                              EstCivil50 As String,
                              DataNascimento50 As Date,
                              Bi50 As String,
                              DataBi50 As Date,
                              LocalBi50 As String,
                              Naturalidade50 As String,
                              Municipio50 As String,
                              Provincia50 As String,
                              AreaFormacao50 As String,
                              NivelAcademico50 As String,
                              OutraOcupacao50 As String,
                              DataIngresso50 As Date,
                              Username50 As String,
                              Observacao50 As String,
                              CodigoCategoriaFuncionario50 As String,
                              CodigoFuncao50 As String,
                              Escalao50 As Integer,
                              Morada50 As String,
                              Telefone50 As String,
                              Email50 As String,
                              Nacionalidade50 As String,
                              Codigo_do_Banco50 As String,
                              Num_Conta50 As String,
                              Num_IBAM50 As String) As String

        Dim SubssidioGestao As New SubssidioGestao(String_de_conexao_local)
        ' BUSCAR_NOVA_NUMERACAO is given the table and the Numeracao column, and the value it
        ' returns is stored in Numeracao and also used to build the code.
        Dim Novo_Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local,
                                                                           "tb02Funcionarios",
                                                                           "Numeracao")
        ' The helper is called with the new number and 3, and its text follows "F" in the code.
        Dim Codigo_do_Funcionario As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Novo_Numeracao, 3)
        Dim Codigo_da_Funcionario As String = "F" & Codigo_do_Funcionario
        Dim Conexao As New OleDbConnection
        Dim TabelaFuncionarios As New System.Data.OleDb.OleDbCommand
        Dim campo_id_Pessoa, campo_Numeracao, campo_Nome, CampoPai, campo_Mae, campo_Genero, campo_EstCivil,
            campo_DataNascimento, campo_Bi, campo_DataBi, campo_LocalBi, campo_Naturalidade, campo_Municipio,
            campo_Provincia, campo_AreaFormacao, campo_NivelAcademico, campo_OutraOcupacao, campo_DataIngresso,
            campo_Username, campo_Observacao, campo_Cat, campo_Funcao, campo_Esc, campo_Morada, campo_Tel, campo_Email,
            campo_EstadoSalarial, campo_Nacionalidade, campo_Codigo_do_Banco, campo_NumeroDaContaBancaria, campo_Ibam,
            campos_Válido_Com_login_de_Assinatura, tabelas, campos, valores As String
        Dim O_Resultado As System.Data.OleDb.OleDbDataReader

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()
        ' Every employee added through this method starts with EstadoSalarial 'Normal', which
        ' LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS_ASSALARIADOS and the active list both accept.
        Dim Estado_Salarial_do_Funcionario As String = "Normal"

        'Definir os campos----------------------------------------------------------
        campo_Numeracao = "Numeracao, CodigoFuncionario, Nome,"
        ' These fragments name 35 columns, from Numeracao to CodigoFuncionarioMesmo, and the
        ' VALUES list below must give exactly one value per column in the same order.
        CampoPai = "NomePai, NomeMae, Genero, EstadoCivil, DataNascimento,"
        campo_Bi = "Bi,DataBi, LocalBi, Naturalidade, Municipio, "
        campo_Provincia = "Provincia, AreaFormacao, NivelAcademico, OutraOcupacao, DataIngresso, "
        campo_Username = "Username, Observacao,CodigoCategoriaFuncionario, CodigoFuncaoFuncionario,"
        campo_Esc = " Escalao, Morada, Telefone, Email, EstadoSalarial, Nacionalidade, CodigoDoBanco, NumeroDeConta, Ibam,"
        campos_Válido_Com_login_de_Assinatura = "Excluido, CodigoDeAssinatura, UsuarioMesmo, CodigoFuncionarioMesmo"


        Dim tabela1 As String = ""

        ' tabela1 is "" and contributes nothing to the column list.
        campos = campo_Numeracao & CampoPai & campo_Bi & campo_Provincia & campo_Username & campo_Esc & campos_Válido_Com_login_de_Assinatura & tabela1
        '-------------------------------------------------------------------------------




        valores = "" & Novo_Numeracao & ", '" & Codigo_da_Funcionario & "', ?, ?,"
        ' Counting from the start of the list, the ? marks map to Nome and NomePai (first line),
        ' then NomeMae through Bi, DataBi through Provincia, AreaFormacao through DataIngresso,
        ' and Username through CodigoFuncaoFuncionario.
        valores = valores & "?, ?, ?, ?, ?,"
        valores = valores & " ?, ?, ?, ?, ?,"
        valores = valores & "?, ?, ?, ?,"
        valores = valores & "?, ?, ?, ?,"
        ' Escalao is written as the Integer's digits rather than as a parameter, Morada, Telefone
        ' and Email are placeholders, EstadoSalarial is the fixed 'Normal', and Nacionalidade is a
        ' placeholder. The three ? marks on the next line are CodigoDoBanco, NumeroDeConta and
        ' Ibam.
        valores = valores & "" & Escalao50 & ", ?, ?, ?, '" & Estado_Salarial_do_Funcionario & "', ?, "
        valores = valores & "?, ?, ?,"
        ' Excluido starts False, CodigoDeAssinatura and CodigoFuncionarioMesmo both receive the
        ' new employee code as literals, and the one ? left is UsuarioMesmo.
        valores = valores & "False, '" & Codigo_da_Funcionario & "', ?, '" & Codigo_da_Funcionario & "'"
        Dim VALORES_FIXADOS_DO_FUNCIONARIO_PADRAO As String = ""
        Dim O_Cod_do_Funcionario_padrao As String = ""


        ' This gives 28 ? placeholders in total. OLE DB ignores the "?" parameter names and binds
        ' strictly by position, so the 28 Adicionar_Parametro calls below must follow the
        ' placeholder order exactly.
        Dim comando As String = "INSERT INTO tb02Funcionarios (" & campos & ") VALUES" & " (" & valores & ")"
        TabelaFuncionarios.CommandText = comando

        TabelaFuncionarios.CommandType = System.Data.CommandType.Text
        TabelaFuncionarios.Connection = Conexao
        ' The binding order follows the placeholders. The three Date arguments use the Date
        ' overload and the rest use the String overload, which turns Nothing into "" so no NULL is
        ' written through these parameters.
        Adicionar_Parametro(TabelaFuncionarios, Nome50)
        Adicionar_Parametro(TabelaFuncionarios, Pai50)
        Adicionar_Parametro(TabelaFuncionarios, Mae50)
        Adicionar_Parametro(TabelaFuncionarios, Genero50)
        Adicionar_Parametro(TabelaFuncionarios, EstCivil50)
        Adicionar_Parametro(TabelaFuncionarios, DataNascimento50)
        Adicionar_Parametro(TabelaFuncionarios, Bi50)
        Adicionar_Parametro(TabelaFuncionarios, DataBi50)
        Adicionar_Parametro(TabelaFuncionarios, LocalBi50)
        Adicionar_Parametro(TabelaFuncionarios, Naturalidade50)
        Adicionar_Parametro(TabelaFuncionarios, Municipio50)
        Adicionar_Parametro(TabelaFuncionarios, Provincia50)
        Adicionar_Parametro(TabelaFuncionarios, AreaFormacao50)
        Adicionar_Parametro(TabelaFuncionarios, NivelAcademico50)
        Adicionar_Parametro(TabelaFuncionarios, OutraOcupacao50)
        Adicionar_Parametro(TabelaFuncionarios, DataIngresso50)
        Adicionar_Parametro(TabelaFuncionarios, Username50)
        Adicionar_Parametro(TabelaFuncionarios, Observacao50)
        Adicionar_Parametro(TabelaFuncionarios, CodigoCategoriaFuncionario50)
        Adicionar_Parametro(TabelaFuncionarios, CodigoFuncao50)
        Adicionar_Parametro(TabelaFuncionarios, Morada50)
        Adicionar_Parametro(TabelaFuncionarios, Telefone50)
        Adicionar_Parametro(TabelaFuncionarios, Email50)
        Adicionar_Parametro(TabelaFuncionarios, Nacionalidade50)
        Adicionar_Parametro(TabelaFuncionarios, Codigo_do_Banco50)
        Adicionar_Parametro(TabelaFuncionarios, Num_Conta50)
        Adicionar_Parametro(TabelaFuncionarios, Num_IBAM50)
        ' Username50 is bound a second time because the last placeholder is the UsuarioMesmo
        ' column, so UsuarioMesmo and Username start out equal.
        Adicionar_Parametro(TabelaFuncionarios, Username50)

        ' ExecuteReader runs the INSERT; no rows come back, and the reader is used only to run it.
        O_Resultado = TabelaFuncionarios.ExecuteReader

        ' The insert is complete when the connection closes. The subsidy calls below run
        ' afterwards, outside any transaction, so if they throw the employee row stays in the
        ' table.
        Conexao.Close()

        SubssidioGestao.ADICIONAR("DES", Codigo_da_Funcionario, 0, "Padrão para todos", False)
        SubssidioGestao.ADICIONAR("HEX", Codigo_da_Funcionario, 0, "Padrão para todos", False)

        ' The caller gets the code that was inserted, for example to load or edit the new
        ' employee.
        Return Codigo_da_Funcionario
    End Function

    ''' <summary>
    ''' Inserts an employee from only a name, gender, username and phone, filling every other column
    ''' with fixed defaults, then adds the same two subsidy records as ADICIONAR. The code is built
    ''' differently from ADICIONAR: "F0" plus the number with no padding helper.
    ''' </summary>
    Public Function ADICIONAR_RESUMIDAMENTE(Nome50 As String, Genero50 As String, Username50 As String, UsuarioMesmo50 As String, Telefone50 As String) As String 'o usuario mesmo é o mesmo login que o funcionário tem

        Dim SubssidioGestao As New SubssidioGestao(String_de_conexao_local)
        Dim Novo_Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local, "tb02Funcionarios", "Numeracao")
        ' For example, a new numbering of 7 gives "F07" and 123 gives "F0123".
        Dim Codigo_da_Funcionario As String = "F0" & Novo_Numeracao
        Dim Codigo_do_Funcionario As String = Codigo_da_Funcionario
        Dim Conexao As New OleDbConnection
        Dim TabelaFuncionarios As New System.Data.OleDb.OleDbCommand
        Dim campo_id_Pessoa, campo_Numeracao, campo_Nome, CampoPai, campo_Mae, campo_Genero, campo_EstCivil,
            campo_DataNascimento, campo_Bi, campo_DataBi, campo_LocalBi, campo_Naturalidade, campo_Municipio,
            campo_Provincia, campo_AreaFormacao, campo_NivelAcademico, campo_OutraOcupacao, campo_DataIngresso,
            campo_Username, campo_Observacao, campo_Cat, campo_Funcao, campo_Esc, campo_Morada, campo_Tel, campo_Email,
            campo_EstadoSalarial, campo_Nacionalidade, campo_Codigo_do_Banco, campo_NumeroDaContaBancaria, campo_Ibam,
            campos_Válido_Com_login_de_Assinatura, tabelas, campos, valores As String
        Dim O_Resultado As System.Data.OleDb.OleDbDataReader

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        'Definir os campos----------------------------------------------------------
        campo_Numeracao = "Numeracao, CodigoFuncionario, Nome,"
        ' The column list is the same 35 columns as in ADICIONAR, so the defaults below line up
        ' with the same positions.
        CampoPai = "NomePai, NomeMae, Genero, EstadoCivil, DataNascimento,"
        campo_Bi = "Bi,DataBi, LocalBi, Naturalidade, Municipio, "
        campo_Provincia = "Provincia, AreaFormacao, NivelAcademico, OutraOcupacao, DataIngresso, "
        campo_Username = "Username, Observacao, CodigoCategoriaFuncionario, CodigoFuncaoFuncionario,"
        campo_Esc = " Escalao, Morada, Telefone, Email, EstadoSalarial, Nacionalidade, CodigoDoBanco, NumeroDeConta, Ibam,"
        campos_Válido_Com_login_de_Assinatura = "Excluido, CodigoDeAssinatura, UsuarioMesmo, CodigoFuncionarioMesmo"


        Dim tabela1 As String = ""

        campos = campo_Numeracao & CampoPai & campo_Bi & campo_Provincia & campo_Username & campo_Esc & campos_Válido_Com_login_de_Assinatura & tabela1
        '-------------------------------------------------------------------------------



        valores = "" & Novo_Numeracao & ", '" & Codigo_da_Funcionario & "', ?, 'Não Informado',"
        ' Defaults by position: NomeMae 'Não Informado', Genero a placeholder, EstadoCivil
        ' 'Solteiro', DataNascimento today's date, and Bi the new employee code. Because of that
        ' last one, every row made here has a distinct Bi, which
        ' EXISTE_UM_FUNCIONARIO_COM_ESTE_BILHETE compares.
        valores = valores & "'Não Informado', ?, '" & "Solteiro" & "', '" & Now.Date & "', '" & Codigo_da_Funcionario & "',"
        ' DataBi (and DataIngresso on the next line) take Now.Date converted to text in the
        ' current culture's format and placed inside quotes, so the database must parse that text
        ' as a date.
        valores = valores & " '" & Now.Date & "', 'Não Informado', 'Não Informado', 'Não Informado', 'Não Informado',"
        valores = valores & "'Não Informado', 'Não Informado', 'Não Informada', '" & Now.Date & "',"
        ' Username is a placeholder, Observacao gets fixed text, and both
        ' CodigoCategoriaFuncionario and CodigoFuncaoFuncionario are set to '0'.
        valores = valores & "?, 'Não Informada', '0', '0',"
        ' Escalao starts at 1, Telefone is a placeholder, and EstadoSalarial is 'Regular', which
        ' keeps the employee in the paid and active lists.
        valores = valores & "1, 'Não Informado', ?, 'Não Informado', 'Regular', 'Não Informado', "
        ' CodigoDoBanco, NumeroDeConta and Ibam get fixed placeholder texts, Excluido is False,
        ' and CodigoDeAssinatura and CodigoFuncionarioMesmo both take the employee code; the ? is
        ' UsuarioMesmo.
        valores = valores & "'0', '0000000000', '0000.0000.00000.0000.0000.0', False, '" & Codigo_da_Funcionario & "', ?, '" & Codigo_da_Funcionario & "'"

        Dim VALORES_FIXADOS_DO_FUNCIONARIO_PADRAO As String = ""
        Dim O_Cod_do_Funcionario_padrao As String = ""


        Dim comando As String = "INSERT INTO tb02Funcionarios (" & campos & ") VALUES" & " (" & valores & ")"
        TabelaFuncionarios.CommandText = comando

        TabelaFuncionarios.CommandType = System.Data.CommandType.Text
        TabelaFuncionarios.Connection = Conexao
        ' Five placeholders are bound in order: Nome, Genero, Username, Telefone, and finally
        ' UsuarioMesmo, which receives Username50.
        Adicionar_Parametro(TabelaFuncionarios, Nome50)
        Adicionar_Parametro(TabelaFuncionarios, Genero50)
        Adicionar_Parametro(TabelaFuncionarios, Username50)
        Adicionar_Parametro(TabelaFuncionarios, Telefone50)
        Adicionar_Parametro(TabelaFuncionarios, Username50)

        O_Resultado = TabelaFuncionarios.ExecuteReader

        Conexao.Close()

        ' As in ADICIONAR, the subsidy rows are written after the employee row is committed, with
        ' the same codes and values.
        SubssidioGestao.ADICIONAR("DES", Codigo_da_Funcionario, 0, "Padrão para todos", False)
        SubssidioGestao.ADICIONAR("HEX", Codigo_da_Funcionario, 0, "Padrão para todos", False)

        Return Codigo_da_Funcionario
    End Function

    ''' <summary>
    ''' Overwrites 28 columns of one employee and returns True only when exactly one row changed.
    ''' Excluido, CodigoDeAssinatura, UsuarioMesmo, Numeracao and the code itself are not touched.
    ''' </summary>
    Public Function EDITAR(CodigoFuncionario50 As String,
                           Nome50 As String,
                           Pai50 As String,
                           Mae50 As String,
                           Genero50 As String,
                           EstadCivil50 As String,
                           DataNascimento50 As Date,
                           Bi50 As String,
                           DataBi50 As Date,
                           LocalBi50 As String,
                           Naturalidade50 As String,
                           Municipio50 As String,
                           Provincia50 As String,
                           AreaFormacao50 As String,
                           NivelAcademico50 As String,
                           OutraOcupacao50 As String,
                           DataIngresso50 As Date,
                           Username50 As String,
                           Observacao50 As String,
                           CodigoCategoria50 As String,
                           Codigo_Funcao50 As String,
                           Escalao50 As Integer,
                           Morada50 As String,
                           Telefone50 As String,
                           Email50 As String,
                           Nacionalidade50 As String,
                           Codigo_do_Banco50 As String,
                           Num_Conta50 As String,
                           Num_IBAM50 As String,
                           EstadoSalarial50 As String) As Boolean

        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim Parte1, Parte2, Parte3, Parte4, Parte5, campos, Condições, SQL As String
        Dim Resultado As System.Data.OleDb.OleDbDataReader
        Dim Numreo_Registos_afectos As Integer

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        ' There are 6 placeholders here and 9 in Parte2; together with Parte3 to Parte5 and the
        ' WHERE clause the statement holds 29.
        Parte1 = "Nome = ?, NomePai = ?, NomeMae = ?, Genero = ?, EstadoCivil = ?, DataNascimento = ?,"
        Parte2 = " Bi = ?,DataBi = ?, LocalBi = ?, Naturalidade = ?, Municipio = ?, Provincia = ?, AreaFormacao = ?, NivelAcademico = ?, OutraOcupacao = ?,"
        ' Escalao is written as the Integer's digits, so it uses no placeholder. After Email,
        ' EstadoSalarial comes before Nacionalidade, and the bindings below follow that order.
        Parte3 = "DataIngresso = ?, Username = ?, Observacao = ?, CodigoCategoriaFuncionario = ?, CodigoFuncaoFuncionario = ?, Escalao = " & Escalao50 & ", Morada = ?, Telefone = ?, Email = ?, EstadoSalarial = ?, Nacionalidade = ?,"
        Parte4 = "CodigoDoBanco = ?, NumeroDeConta = ?,"
        Parte5 = "Ibam = ?"

        campos = Parte1 & Parte2 & Parte3 & Parte4 & Parte5
        Condições = "CodigoFuncionario=?"


        SQL = "UPDATE tb02Funcionarios SET " & campos & " WHERE " & Condições & ""

        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        ' Positional binding: the calls follow the SET order exactly and end with the employee
        ' code for the WHERE clause. Moving one call shifts every later value into the wrong
        ' column.
        Adicionar_Parametro(Tabela_Funcionario, Nome50)
        Adicionar_Parametro(Tabela_Funcionario, Pai50)
        Adicionar_Parametro(Tabela_Funcionario, Mae50)
        Adicionar_Parametro(Tabela_Funcionario, Genero50)
        Adicionar_Parametro(Tabela_Funcionario, EstadCivil50)
        Adicionar_Parametro(Tabela_Funcionario, DataNascimento50)
        Adicionar_Parametro(Tabela_Funcionario, Bi50)
        Adicionar_Parametro(Tabela_Funcionario, DataBi50)
        Adicionar_Parametro(Tabela_Funcionario, LocalBi50)
        Adicionar_Parametro(Tabela_Funcionario, Naturalidade50)
        Adicionar_Parametro(Tabela_Funcionario, Municipio50)
        Adicionar_Parametro(Tabela_Funcionario, Provincia50)
        Adicionar_Parametro(Tabela_Funcionario, AreaFormacao50)
        Adicionar_Parametro(Tabela_Funcionario, NivelAcademico50)
        Adicionar_Parametro(Tabela_Funcionario, OutraOcupacao50)
        Adicionar_Parametro(Tabela_Funcionario, DataIngresso50)
        Adicionar_Parametro(Tabela_Funcionario, Username50)
        Adicionar_Parametro(Tabela_Funcionario, Observacao50)
        Adicionar_Parametro(Tabela_Funcionario, CodigoCategoria50)
        Adicionar_Parametro(Tabela_Funcionario, Codigo_Funcao50)
        Adicionar_Parametro(Tabela_Funcionario, Morada50)
        Adicionar_Parametro(Tabela_Funcionario, Telefone50)
        Adicionar_Parametro(Tabela_Funcionario, Email50)
        Adicionar_Parametro(Tabela_Funcionario, EstadoSalarial50)
        Adicionar_Parametro(Tabela_Funcionario, Nacionalidade50)
        Adicionar_Parametro(Tabela_Funcionario, Codigo_do_Banco50)
        Adicionar_Parametro(Tabela_Funcionario, Num_Conta50)
        Adicionar_Parametro(Tabela_Funcionario, Num_IBAM50)
        ' The last parameter belongs to the WHERE clause, because it is the last ? in the text.
        Adicionar_Parametro(Tabela_Funcionario, CodigoFuncionario50)
        Resultado = Tabela_Funcionario.ExecuteReader
        ' For an UPDATE run through ExecuteReader, RecordsAffected gives the number of rows
        ' changed.
        Numreo_Registos_afectos = Resultado.RecordsAffected

        Conexao.Close()

        ' An unknown code gives 0 and False. If several rows shared the code, all of them would
        ' already be updated and the method would still return False.
        If Numreo_Registos_afectos = 1 Then
            Return True

        Else : Return False

        End If

    End Function

    ''' <summary>
    ''' Resets the row with CodigoFuncionario '0' to fixed values: Nome 'Administrador', Genero 'M',
    ''' category, function, area, bank and Ibam '0', EstadoSalarial 'Regular', today's date for the
    ''' three dates, and Dados_Padrao for the other text columns. It returns True only if that one
    ''' row was updated, so it returns False when no such row exists.
    ''' </summary>
    Public Function PADRONIZAR_OS_DADOS_DO_FUNCIONARIO_PADRAO() As Boolean

        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        Dim condições As String 'As condições são o mais importante, pois definem quais os dados do banco serão afectados ou alterados
        Dim campos As String 'Os campos são os atributos que existem em uma tabela. Estão organizados conforme a ordem que que obtemos através das condiõções
        Dim SQL As String 'SQL é a sentença completa e final que se deve executar
        Dim Resultado As System.Data.OleDb.OleDbDataReader
        Dim Numreo_Registos_afectos As Integer
        Dim Dados_Padrao As String = ""
        ' Only the standard row is targeted; the value is fixed in the SQL text, so no parameters
        ' are bound.
        condições = "CodigoFuncionario = '0'"

        Dim Parte1 As String = "Nome = 'Administrador', NomePai = '" & Dados_Padrao & "', NomeMae = '" & Dados_Padrao & "',"
        ' The three dates come from Now.Date converted to text in the current culture's format, so
        ' the database must accept that format as a date literal.
        Dim Parte2 As String = "Genero = 'M', EstadoCivil = '" & Dados_Padrao & "', " & "DataNascimento = '" & Now.Date.Date & "',"
        Dim Parte3 As String = "Bi = '" & Dados_Padrao & "', LocalBi = '" & Dados_Padrao & "', " & "DataBi = '" & Now.Date & "',"
        Dim Parte4 As String = "Naturalidade = '" & Dados_Padrao & "', Municipio = '" & Dados_Padrao & "', " & "Provincia = '" & Dados_Padrao & "',"
        Dim Parte5 As String = "AreaFormacao = '0', NivelAcademico = '" & Dados_Padrao & "', " & "DataIngresso = '" & Now.Date & "',"
        Dim Parte6 As String = "CodigoCategoriaFuncionario = '0', CodigoFuncaoFuncionario = '0',"
        Dim Parte7 As String = "Morada = '" & Dados_Padrao & "', Telefone = '" & Dados_Padrao & "', EstadoSalarial = 'Regular',"
        Dim Parte8 As String = "Nacionalidade = '" & Dados_Padrao & "', CodigoDoBanco = '0', NumeroDeConta = '" & Dados_Padrao & "',"
        Dim Parte9 As String = "Ibam = '0'"

        ' Nine fragments make one SET list; each fragment ends with a comma except Parte9, which
        ' closes the list before WHERE.
        campos = Parte1 & Parte2 & Parte3 & Parte4 & Parte5 & Parte6 & Parte7 & Parte8 & Parte9


        SQL = "UPDATE tb02Funcionarios SET " & campos & " WHERE " & condições & ""
        Tabela_Funcionario.CommandText = SQL


        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao


        ' The UPDATE runs through ExecuteReader so that RecordsAffected can be read from the
        ' reader.
        Resultado = Tabela_Funcionario.ExecuteReader
        Numreo_Registos_afectos = Resultado.RecordsAffected


        Conexao.Close()


        If Numreo_Registos_afectos = 1 Then
            Return True

        Else : Return False

        End If


    End Function

    ''' <summary>
    ''' Changes only the Nome column of one employee and returns True when exactly one row was
    ''' updated.
    ''' </summary>
    Public Function EDITAR_SO_O_NOME(CodigoFuncionario50 As String, Nome50 As String) As Boolean

        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim campos, Condições, SQL As String
        Dim Resultado As System.Data.OleDb.OleDbDataReader
        Dim Numreo_Registos_afectos As Integer

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        Condições = "CodigoFuncionario=?"

        SQL = "UPDATE tb02Funcionarios SET " & "Nome = ?" & " WHERE " & Condições & ""

        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        ' The name is bound first and the code second, matching the ? order in SET and WHERE.
        Adicionar_Parametro(Tabela_Funcionario, Nome50)
        Adicionar_Parametro(Tabela_Funcionario, CodigoFuncionario50)
        Resultado = Tabela_Funcionario.ExecuteReader
        Numreo_Registos_afectos = Resultado.RecordsAffected


        Conexao.Close()


        If Numreo_Registos_afectos = 1 Then
            Return True

        Else : Return False

        End If
    End Function

    ''' <summary>
    ''' Changes Nome and Telefone together in one UPDATE, so either both change or neither does, and
    ''' returns True when exactly one row was updated.
    ''' </summary>
    Public Function EDITAR_SO_O_NOME_E_TELEFONE(CodigoFuncionario50 As String, Nome50 As String, Telefone50 As String) As Boolean

        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim campos, Condições, SQL As String
        Dim Resultado As System.Data.OleDb.OleDbDataReader
        Dim Numreo_Registos_afectos As Integer

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        Condições = "CodigoFuncionario=?"

        SQL = "UPDATE tb02Funcionarios SET " & "Nome = ?, Telefone = ? WHERE " & Condições & ""

        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        ' The binding order Nome, Telefone, code matches the three placeholders.
        Adicionar_Parametro(Tabela_Funcionario, Nome50)
        Adicionar_Parametro(Tabela_Funcionario, Telefone50)
        Adicionar_Parametro(Tabela_Funcionario, CodigoFuncionario50)
        Resultado = Tabela_Funcionario.ExecuteReader
        Numreo_Registos_afectos = Resultado.RecordsAffected


        Conexao.Close()


        If Numreo_Registos_afectos = 1 Then
            Return True

        Else : Return False

        End If
    End Function

    ''' <summary>
    ''' Returns True when tb02Ferias has at least one non-suspended period covering the given date
    ''' for an employee. The first argument is compared with the CodigoFuncionario column, whatever
    ''' its name suggests.
    ''' </summary>
    Public Function ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(Codigo_Funcao_Funcionario50 As String, Data_Actual50 As Date) As Boolean

        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionarios As New System.Data.OleDb.OleDbCommand
        Dim Condições, SQL As String
        Dim Resultado As System.Data.OleDb.OleDbDataReader
        Dim Numero_de_feriados As Integer

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        ' Both ends are inclusive, and CDATE converts each side before comparing. For a period
        ' from 1 to 10 March, a date of 10 March at midnight counts, while a date of 11 March does
        ' not. Any time part of Data_Actual50 is part of the comparison.
        Condições = "CDATE(DataInicio) <= CDATE(?) and CDATE(DataFim) >= CDATE(?) and Suspensa = False and CodigoFuncionario = ?"
        SQL = "SELECT COUNT(CodigoFeria) FROM tb02Ferias WHERE " & Condições & ""
        SQL = SQL


        Tabela_Funcionarios.CommandText = SQL
        Tabela_Funcionarios.CommandType = System.Data.CommandType.Text
        Tabela_Funcionarios.Connection = Conexao
        ' The same date is bound twice because OLE DB placeholders are positional, and the
        ' condition uses it once against DataInicio and once against DataFim.
        Adicionar_Parametro(Tabela_Funcionarios, Data_Actual50)
        Adicionar_Parametro(Tabela_Funcionarios, Data_Actual50)
        Adicionar_Parametro(Tabela_Funcionarios, Codigo_Funcao_Funcionario50)
        Resultado = Tabela_Funcionarios.ExecuteReader
        Resultado.Read()
        ' COUNT always returns exactly one row, so Read succeeds even when nothing matches, and
        ' the count is then 0.
        Numero_de_feriados = Resultado.GetInt32(0)

        Conexao.Close()


        ' Overlapping periods give a count above 1, which still means True.
        Return Numero_de_feriados >= 1

    End Function

    ''' <summary>
    ''' Replaces the signature code of one employee and returns True when exactly one row was
    ''' updated. ACTUALIZAR_CODIGO_DE_ASSINATURA runs the same UPDATE.
    ''' </summary>
    Public Function EDITAR_SO_O_CODIGO_DE_ASSINATURA(CodigoFuncionario50 As String, Codigo_de_assinatura50 As String) As Boolean


        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim campos, Condições, SQL As String
        Dim Resultado As System.Data.OleDb.OleDbDataReader
        Dim Numreo_Registos_afectos As Integer

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        Condições = "CodigoFuncionario=?"

        SQL = "UPDATE tb02Funcionarios SET CodigoDeAssinatura = ? WHERE " & Condições & ""

        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        ' The new signature code is bound first for SET and the employee code second for WHERE.
        Adicionar_Parametro(Tabela_Funcionario, Codigo_de_assinatura50)
        Adicionar_Parametro(Tabela_Funcionario, CodigoFuncionario50)
        Resultado = Tabela_Funcionario.ExecuteReader
        Numreo_Registos_afectos = Resultado.RecordsAffected


        Conexao.Close()


        If Numreo_Registos_afectos = 1 Then
            Return True

        Else : Return False

        End If

    End Function

    ''' <summary>
    ''' Finds a code by exact name match. Rows with Excluido True are included. When several
    ''' employees share the name, the first row the reader returns is used, and the query sets no
    ''' order.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UM_FUNCIONARIO1(Nome_Funcionario50 As String) As String 'usamos este método quando temos ainda o nome do funcionário. Consiste em já retornarmos o seu código
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Nome_Retornado As String
        Dim Codigo_Retornado As String

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        SQL = "SELECT CodigoFuncionario FROM tb02Funcionarios WHERE Nome = ?"
        SQL = SQL


        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionario, Nome_Funcionario50)
        ' If no employee has that name, Read returns False and GetString throws; Finally still
        ' closes the connection before the exception propagates.
        Try
            Leitor = Tabela_Funcionario.ExecuteReader
            Leitor.Read()
            Codigo_Retornado = Leitor.GetString(0)
        Finally
            Conexao.Close()
        End Try


        Return Codigo_Retornado
    End Function

    ''' <summary>
    ''' Returns the Nome of the employee with the given code. An unknown code makes GetString throw
    ''' after Read returns False, and the connection is then left unclosed by this method.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_FUNCIONARIO_POR_CODIGO(Codigo_Funcionario50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Nome_Retornado As String

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        SQL = "SELECT Nome FROM tb02Funcionarios WHERE CodigoFuncionario = ?"
        SQL = SQL


        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionario, Codigo_Funcionario50)
        Leitor = Tabela_Funcionario.ExecuteReader
        Leitor.Read()
        Nome_Retornado = Leitor.GetString(0)

        Conexao.Close()


        Return Nome_Retornado
    End Function

    ''' <summary>
    ''' Writes a new value into CodigoDeAssinatura for one employee and returns True when exactly
    ''' one row changed. The SQL and binding order are the same as in
    ''' EDITAR_SO_O_CODIGO_DE_ASSINATURA.
    ''' </summary>
    Public Function ACTUALIZAR_CODIGO_DE_ASSINATURA(Codigo_Funcionario50 As String, NovaSenha50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim Campos_A_Actualizar, Condição_de_Escolha, Registros_a_alterar As String
        Dim Resultado As System.Data.OleDb.OleDbDataReader
        Dim Numero_de_registros_afetados As Integer


        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        Condição_de_Escolha = " WHERE CodigoFuncionario = ?"

        Campos_A_Actualizar = "CodigoDeAssinatura = ?"
        ' The pieces join into "UPDATE tb02Funcionarios SET CodigoDeAssinatura = ? WHERE
        ' CodigoFuncionario = ?", and the parameters below are bound in that order.
        Registros_a_alterar = "UPDATE tb02Funcionarios SET " & Campos_A_Actualizar & "" & Condição_de_Escolha & ""

        Tabela_Funcionario.CommandText = Registros_a_alterar
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionario, NovaSenha50)
        Adicionar_Parametro(Tabela_Funcionario, Codigo_Funcionario50)
        Resultado = Tabela_Funcionario.ExecuteReader()
        Numero_de_registros_afetados = Resultado.RecordsAffected


        Conexao.Close()


        If Numero_de_registros_afetados = 1 Then
            Return True

        Else : Return False

        End If
    End Function

    ''' <summary>
    ''' Returns True when any row, including rows marked Excluido, has this signature code.
    ''' ESTE_ASSINATE_EXISTE runs the same count.
    ''' </summary>
    Public Function EXISTE_UM_FUNCIONARIO_COM_ESTE_CODIGO_DE_ASSINATURA(Codigo_de_assinatura50 As String) As Boolean

        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Resultado As Integer

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        SQL = "SELECT COUNT(*) FROM tb02Funcionarios WHERE CodigoDeAssinatura = ?"

        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionario, Codigo_de_assinatura50)
        Leitor = Tabela_Funcionario.ExecuteReader
        Leitor.Read()
        Resultado = Leitor.GetInt32(0)
        Conexao.Close()


        Return Resultado > 0
    End Function

    ''' <summary>
    ''' Returns the codes of all employees not marked Excluido, in whatever order the reader yields
    ''' them, or an empty list when none qualify.
    ''' </summary>
    Public Function LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS() As List(Of String)
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        Tabela_Funcionario.CommandText = "SELECT CodigoFuncionario FROM tb02Funcionarios where Excluido = False"
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Leitor = Tabela_Funcionario.ExecuteReader
        Dim List As New List(Of String)

        ' Each code is read as a string, so a NULL CodigoFuncionario throws here.
        Do While Leitor.Read
            List.Add(Leitor.GetString(0))
        Loop

        Conexao.Close()
        Return List
    End Function

    ''' <summary>
    ''' Marks one employee as deleted by setting Excluido to True instead of removing the row.
    ''' Lookups by code still find that row, while the list, count and birthday methods that filter
    ''' on Excluido no longer include it. Returns True only when exactly one row changed.
    ''' </summary>
    Public Function EXCLUIR(Codigo_Funcionario50 As String) As Boolean

        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Numero_de_Registos_afectdos As Integer

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        SQL = "UPDATE tb02Funcionarios SET Excluido = True WHERE CodigoFuncionario = ?"
        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionario, Codigo_Funcionario50)
        Leitor = Tabela_Funcionario.ExecuteReader
        Numero_de_Registos_afectdos = Leitor.RecordsAffected

        Conexao.Close()

        ' An unknown code gives 0 rows and False; calling it again on an already-excluded code
        ' still updates that row and returns True.
        If Numero_de_Registos_afectdos = 1 Then
            Return True

        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Physically deletes every employee row except the one with code '0' and reports the outcome
    ''' in a message box, so it needs a Windows Forms context.
    ''' </summary>
    Public Sub Esvaziar_Tabela()

        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim Leitor_do_numero_de_registos_afectos As System.Data.OleDb.OleDbDataReader
        Dim Numero_de_Registos_afectados As Integer

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        ' The standard row '0' is kept so that PADRONIZAR_OS_DADOS_DO_FUNCIONARIO_PADRAO still has
        ' a row to update afterwards.
        SQL = "DELETE FROM tb02Funcionarios WHERE CodigoFuncionario <> '0'"
        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Leitor_do_numero_de_registos_afectos = Tabela_Funcionario.ExecuteReader
        Conexao.Close()
        Numero_de_Registos_afectados = Leitor_do_numero_de_registos_afectos.RecordsAffected
        ' The success message appears only when at least one row was deleted; a table that already
        ' held only row '0' shows the error message even though nothing failed.
        If Numero_de_Registos_afectados >= 1 Then

            MessageBox.Show("A TABELA FUNCIONÁRIOS FOR ESVAZIADA COM SUCESSO!", "Inicialização de tabelas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else : MessageBox.Show("NÃO FOI POSSÍVEL ESVAZIAR A TABELA!.", "Inicialização de tabelas", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Returns the overtime rate of the employee's category: the subquery finds the employee's
    ''' category code, and the outer query reads TaxaDaHoraExtra from tb02CategoriaFuncionario.
    ''' </summary>
    Public Function BUSCAR_taxa_da_HORA_EXTRA(Id_Funcionario50 As String) As Double
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim SQL, Campos, CONDIÇÕES As String
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Resultado As String

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        Campos = "TaxaDaHoraExtra"
        ' Using = with a subquery needs the inner SELECT to return at most one row, so the
        ' employee code must be unique.
        CONDIÇÕES = Campos & " FROM tb02CategoriaFuncionario WHERE CodigoCategoriaFuncionario = (SELECT CodigoCategoriaFuncionario from tb02Funcionarios where CodigoFuncionario = ?)"

        SQL = "SELECT " & CONDIÇÕES
        SQL = SQL

        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionario, Id_Funcionario50)
        Try
            Leitor = Tabela_Funcionario.ExecuteReader
            Leitor.Read()
            ' The Double is stored in the String Resultado and converted back to Double on return,
            ' through VB implicit conversions with the current culture.
            Resultado = Leitor.GetDouble(0)
        Finally
            Conexao.Close()
        End Try

        Return Resultado

    End Function

    ''' <summary>
    ''' Finds an employee whose name contains the given text and loads the full record through
    ''' Busca_um_Funcionario_por_Codigo1, with the same INSS flag and calculation type. Rows marked
    ''' Excluido are searched too.
    ''' </summary>
    Public Function Busca_um_Funcionario_por_Nome(Nome_do_Funcionario50 As String, Colectar_INSS50 As Boolean, TipoDeCalculoSalarial50 As String) As Funcionario
        Dim Funcionario As New Funcionario(String_de_conexao_local)
        Dim Conexao As OleDbConnection
        Dim TabelaFuncionarios As New System.Data.OleDb.OleDbCommand
        Dim campo_id_F, CONDIÇÕES, SQL As String
        Dim Codigo_do_Funcionario As String
        Dim resultados As System.Data.OleDb.OleDbDataReader

        Conexao = New OleDbConnection
        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        campo_id_F = "CodigoFuncionario"


        CONDIÇÕES = "Nome Like ?"
        SQL = "SELECT " & campo_id_F & " FROM tb02Funcionarios WHERE " & CONDIÇÕES & ""
        TabelaFuncionarios.CommandText = SQL

        TabelaFuncionarios.CommandType = System.Data.CommandType.Text
        TabelaFuncionarios.Connection = Conexao
        ' The text is wrapped in % on both sides, so "Ana" matches "Ana Maria" as well as "Joana";
        ' only the first matching row is used.
        Adicionar_Parametro(TabelaFuncionarios, "%" & Nome_do_Funcionario50 & "%")

        Try
        resultados = TabelaFuncionarios.ExecuteReader

        resultados.Read()
        ' When nothing matches, Read returns False and GetString throws; Finally closes this
        ' connection and the exception propagates.
        Codigo_do_Funcionario = resultados.GetString(0)
        Dim Funcionario_encontrado As New Funcionario(String_de_conexao_local)
        ' The full load opens its own connection while this one is still open, and its exceptions
        ' pass straight through to the caller.
        Funcionario_encontrado = Funcionario.Busca_um_Funcionario_por_Codigo1(Codigo_do_Funcionario, Colectar_INSS50, TipoDeCalculoSalarial50)


            Return Funcionario_encontrado
        Finally
            ' The Return inside Try still runs this Finally, so the connection closes on both
            ' success and failure.
            Conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads every non-excluded employee in full. One query lists the codes, and then
    ''' Busca_um_Funcionario_por_Codigo1 runs once per code, each run with its own lookups and
    ''' salary calculation. The cost therefore grows with the number of employees, and one failing
    ''' employee aborts the whole list.
    ''' </summary>
    Public Function LISTAR_TODOS_FUNCIONARIOS_COM_TODOS_ATRIBUTOS(Colectar_INSS50 As Boolean, TipoDeCalculoSalarial50 As String) As List(Of Funcionario)
        Dim Funcionario As New Funcionario(String_de_conexao_local)
        Dim Conexao As OleDbConnection
        Dim TabelaFuncionarios As New System.Data.OleDb.OleDbCommand
        Dim campo_id_F, SQL As String
        Dim Codigo_do_Funcionario As String
        Dim resultados As System.Data.OleDb.OleDbDataReader

        Conexao = New OleDbConnection
        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        campo_id_F = "CodigoFuncionario"


        SQL = "SELECT " & campo_id_F & " FROM tb02Funcionarios where Excluido = False"
        TabelaFuncionarios.CommandText = SQL

        TabelaFuncionarios.CommandType = System.Data.CommandType.Text
        TabelaFuncionarios.Connection = Conexao

        resultados = TabelaFuncionarios.ExecuteReader

        Dim Funcionarios As New List(Of Funcionario)

        ' The reader on this connection stays open while each inner load opens its own connection.
        Do While resultados.Read

            Codigo_do_Funcionario = resultados.GetString(0)
            Dim Funcionario_encontrado As New Funcionario(String_de_conexao_local)

            Funcionario_encontrado = Funcionario.Busca_um_Funcionario_por_Codigo1(Codigo_do_Funcionario, Colectar_INSS50, TipoDeCalculoSalarial50)
            Funcionarios.Add(Funcionario_encontrado)
        Loop
        Conexao.Close()


        Return Funcionarios
    End Function

    ''' <summary>
    ''' Returns a base salary from the employee's category and the escalão number passed in (not the
    ''' stored one), scaled to the requested time unit. The category's hourly rate for that escalão,
    ''' its hours per day and its working days per month are read together in one query.
    ''' </summary>
    Public Function BUSCAR_SALARIO_FIXO_MENSAL(CFuncionario50 As String, EscalaoNumerico50 As Integer, UnidadeDeTempo As String) As Double

        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim SQL, Campos, tabelas, CONDIÇÕES As String
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Numero_de_horas_num_dia_Funcionario, Dias_de_trabalho_num_mes_deste_porfissional As Integer
        Dim Salario_por_Unidade_Tempo_deste_profissional, Salario_base_do_funcionario As Double

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        Dim Juncao_de_tabelas_por_campo As String = "tb02Funcionarios.CodigoCategoriaFuncionario = tb02CategoriaFuncionario.CodigoCategoriaFuncionario"
        Dim Condição_de_Codigo_de_Funcionario As String = " AND tb02Funcionarios.CodigoFuncionario = ?"
        CONDIÇÕES = Condição_de_Codigo_de_Funcionario

        ' The escalão number picks the column name, e.g. 3 gives
        ' tb02CategoriaFuncionario.SalarioHoraEscalao3. A number with no matching column makes the
        ' query fail when it runs.
        Dim campos_salario_hora_por_escalao As String = "tb02CategoriaFuncionario.SalarioHoraEscalao" & EscalaoNumerico50 & ","
        Dim Campos_Horas_de_Trabalho_diario_e_Dias_do_Mes As String = "tb02CategoriaFuncionario.HorasDeTrabalhoDia, tb02CategoriaFuncionario.DiasDeTrabalhoPorMes"
        tabelas = Juncao_de_tabelas_por_campo & CONDIÇÕES
        Campos = campos_salario_hora_por_escalao & Campos_Horas_de_Trabalho_diario_e_Dias_do_Mes
        ' The two tables are joined through the WHERE clause on CodigoCategoriaFuncionario, and
        ' the employee code is the only bound parameter.
        SQL = "SELECT " & Campos & " FROM tb02Funcionarios, tb02CategoriaFuncionario" & " WHERE " & tabelas & ""
        SQL = SQL


        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionario, CFuncionario50)
        Leitor = Tabela_Funcionario.ExecuteReader
        Leitor.Read()
        Salario_por_Unidade_Tempo_deste_profissional = Leitor.GetDouble(0)
        Numero_de_horas_num_dia_Funcionario = Leitor.GetInt32(1)
        Dias_de_trabalho_num_mes_deste_porfissional = Leitor.GetInt32(2)

        ' "Hora" returns the hourly rate unchanged. With a rate of 500, 8 hours a day and 22 days
        ' a month, "Dia" gives 500 × 8 = 4000 and "Mes" gives 500 × 8 × 22 = 88000.
        If UnidadeDeTempo = "Hora" Then
            Salario_base_do_funcionario = Salario_por_Unidade_Tempo_deste_profissional
        Else
            If UnidadeDeTempo = "Dia" Then

                Salario_base_do_funcionario = Salario_por_Unidade_Tempo_deste_profissional * Numero_de_horas_num_dia_Funcionario
            Else
                If UnidadeDeTempo = "Mes" Then
                    Salario_base_do_funcionario = Salario_por_Unidade_Tempo_deste_profissional * Numero_de_horas_num_dia_Funcionario * Dias_de_trabalho_num_mes_deste_porfissional
                Else
                    ' Any other unit text gives 0 rather than an error, so a mistyped unit shows
                    ' up as a zero salary.
                    Salario_base_do_funcionario = 0
                End If
            End If
        End If
        Conexao.Close()


        Return Salario_base_do_funcionario
    End Function

    ''' <summary>
    ''' Returns SubssidioMensalDaFuncao from the function assigned to the employee, found through a
    ''' subquery on CodigoFuncaoFuncionario.
    ''' </summary>
    Public Function BUSCAR_SALARIO_DA_FUNCAO_DO_FUNCIONARIO(CodigoFuncionario50 As String) As Double
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionarios As New System.Data.OleDb.OleDbCommand
        Dim SQL, campos, condições As String
        Dim leitor As System.Data.OleDb.OleDbDataReader
        Dim Subssidio_fixo_Mensal As String

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        campos = "SubssidioMensalDaFuncao"
        condições = ""
        campos = campos & condições
        ' condições is "" here, so the column list is just SubssidioMensalDaFuncao.
        SQL = "SELECT " & campos & " FROM tb02FuncoesParaFuncionario WHERE CodigoFuncaoFuncionario = (SELECT CodigoFuncaoFuncionario FROM tb02Funcionarios WHERE CodigoFuncionario = ?)"
        SQL = SQL


        Tabela_Funcionarios.CommandText = SQL
        Tabela_Funcionarios.CommandType = System.Data.CommandType.Text
        Tabela_Funcionarios.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionarios, CodigoFuncionario50)
        leitor = Tabela_Funcionarios.ExecuteReader

        leitor.Read()
        ' The Double passes through the String variable and is converted back to Double on return
        ' by VB implicit conversions.
        Subssidio_fixo_Mensal = leitor.GetDouble(0)
        Conexao.Close()


        Return Subssidio_fixo_Mensal
    End Function

    Public Function BUSCAR_NOME_DA_CATEGORIA_DE_UM_FUNCIONARIO(CodigoFuncionario50 As String) As String 'Este método busca a categoria baseado no código do funcionário
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionarios As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim leitor As System.Data.OleDb.OleDbDataReader
        Dim Categoria_Funcionario As String

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        ' The subquery takes the employee's category code, and the outer query returns that
        ' category's Designacao; an employee with no row here makes GetString throw.
        SQL = "SELECT Designacao FROM tb02CategoriaFuncionario where CodigoCategoriaFuncionario = (SELECT CodigoCategoriaFuncionario FROM tb02Funcionarios WHERE CodigoFuncionario = ?)"
        SQL = SQL

        Tabela_Funcionarios.CommandText = SQL
        Tabela_Funcionarios.CommandType = System.Data.CommandType.Text
        Tabela_Funcionarios.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionarios, CodigoFuncionario50)
        leitor = Tabela_Funcionarios.ExecuteReader

        leitor.Read()
        Categoria_Funcionario = leitor.GetString(0)
        Conexao.Close()

        Return Categoria_Funcionario
    End Function

    Public Function BUSCAR_NOME_DA_FUNCAO_DE_UM_FUNCIONARIO(CodigoFuncionario50 As String) As String 'Este método busca a função baseado no código do funcionário
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionarios As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim leitor As System.Data.OleDb.OleDbDataReader
        Dim Funcao_de_um_Funcionario As String

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        ' Same pattern as the category lookup, but through CodigoFuncaoFuncionario into
        ' tb02FuncoesParaFuncionario.
        SQL = "SELECT Designacao FROM tb02FuncoesParaFuncionario where CodigoFuncaoFuncionario = (SELECT CodigoFuncaoFuncionario FROM tb02Funcionarios WHERE CodigoFuncionario = ?)"
        SQL = SQL

        Tabela_Funcionarios.CommandText = SQL
        Tabela_Funcionarios.CommandType = System.Data.CommandType.Text
        Tabela_Funcionarios.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionarios, CodigoFuncionario50)
        leitor = Tabela_Funcionarios.ExecuteReader

        leitor.Read()
        Funcao_de_um_Funcionario = leitor.GetString(0)
        Conexao.Close()

        Return Funcao_de_um_Funcionario
    End Function

    ''' <summary>
    ''' Returns the stored Escalao of one employee; BUSCAR_SALARIO_HORA_DE_UM_FUNCIONARIO relies on
    ''' it to choose the salary column.
    ''' </summary>
    Public Function BUSCAR_ESCALAO_DE_UM_FUNCIONARIO(CodigoFuncionario50 As String) As Integer
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionarios As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim leitor As System.Data.OleDb.OleDbDataReader
        Dim Escalao_deste_Funcionario As Integer

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        SQL = "SELECT Escalao FROM tb02Funcionarios where CodigoFuncionario =?"
        SQL = SQL


        Tabela_Funcionarios.CommandText = SQL
        Tabela_Funcionarios.CommandType = System.Data.CommandType.Text
        Tabela_Funcionarios.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionarios, CodigoFuncionario50)
        leitor = Tabela_Funcionarios.ExecuteReader

        leitor.Read()
        Escalao_deste_Funcionario = leitor.GetInt32(0)
        Conexao.Close()


        Return Escalao_deste_Funcionario
    End Function

    Public Function BUSCAR_CODIGO_DE_ASSINATURA(CodigoFuncionario50 As String) As String 'Procura a palavra passe de um funcionário, baseando-se no código de Funcionario
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionarios As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim leitor As System.Data.OleDb.OleDbDataReader
        Dim Palavra_Passe As String

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        SQL = "SELECT CodigoDeAssinatura FROM tb02Funcionarios where CodigoFuncionario =?"
        SQL = SQL


        Tabela_Funcionarios.CommandText = SQL
        Tabela_Funcionarios.CommandType = System.Data.CommandType.Text
        Tabela_Funcionarios.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionarios, CodigoFuncionario50)
        leitor = Tabela_Funcionarios.ExecuteReader

        leitor.Read()
        ' The default indexer returns an Object that is implicitly converted to String; a NULL
        ' CodigoDeAssinatura gives DBNull, and that conversion throws InvalidCastException.
        Palavra_Passe = (leitor(0))
        Conexao.Close()


        Return Palavra_Passe
    End Function

    ''' <summary>
    ''' Counts employees not marked Excluido, so the standard row '0' is included if it exists.
    ''' </summary>
    Public Function CONTAR_TODOS() As Integer
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionarios As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim condições As String
        Dim leitor As System.Data.OleDb.OleDbDataReader
        Dim Numero_de_elementos As Integer

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()
        condições = " WHERE Excluido = False"

        SQL = "SELECT COUNT(*) FROM tb02Funcionarios" & condições & ""


        Tabela_Funcionarios.CommandText = SQL
        Tabela_Funcionarios.CommandType = System.Data.CommandType.Text
        Tabela_Funcionarios.Connection = Conexao
        leitor = Tabela_Funcionarios.ExecuteReader
        leitor.Read()
        Numero_de_elementos = leitor.GetInt32(0)
        Conexao.Close()

        Return Numero_de_elementos

    End Function

    ''' <summary>
    ''' Same count as EXISTE_UM_FUNCIONARIO_COM_ESTE_CODIGO_DE_ASSINATURA: True if any row, excluded
    ''' or not, has this signature code.
    ''' </summary>
    Public Function ESTE_ASSINATE_EXISTE(Codigo_de_assinatura50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Tabela_Categoria As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Numero_de_Elementos As Integer
        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        SQL = "SELECT COUNT(*) FROM tb02Funcionarios WHERE CodigoDeAssinatura = ?"


        Tabela_Categoria.CommandText = SQL


        Tabela_Categoria.CommandType = System.Data.CommandType.Text


        Tabela_Categoria.Connection = Conexao
        Adicionar_Parametro(Tabela_Categoria, Codigo_de_assinatura50)


        Leitor = Tabela_Categoria.ExecuteReader


        Leitor.Read()


        Numero_de_Elementos = Leitor.GetInt32(0)


        Conexao.Close()


        Return Numero_de_Elementos > 0
    End Function

    ''' <summary>
    ''' Returns True when any row, including excluded ones, has exactly this name; unlike
    ''' Busca_um_Funcionario_por_Nome it uses no wildcards.
    ''' </summary>
    Public Function EXISTE_UM_FUNCIONARIO_COM_ESTE_NOME(Nome50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Tabela_Categoria As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Numero_de_Elementos As Integer
        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        SQL = "SELECT COUNT(*) FROM tb02Funcionarios WHERE Nome = ?"


        Tabela_Categoria.CommandText = SQL


        Tabela_Categoria.CommandType = System.Data.CommandType.Text


        Tabela_Categoria.Connection = Conexao
        Adicionar_Parametro(Tabela_Categoria, Nome50)


        Leitor = Tabela_Categoria.ExecuteReader


        Leitor.Read()


        Numero_de_Elementos = Leitor.GetInt32(0)


        Conexao.Close()


        Return Numero_de_Elementos > 0
    End Function

    ''' <summary>
    ''' Returns True when another employee already has this Bi. The row with CodigoFuncionario50 is
    ''' left out, so an employee being edited does not clash with itself; for a new employee, pass a
    ''' code no row has. Excluded rows still count.
    ''' </summary>
    Public Function EXISTE_UM_FUNCIONARIO_COM_ESTE_BILHETE(Bilhete50 As String, CodigoFuncionario50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Tabela_Categoria As New System.Data.OleDb.OleDbCommand
        Dim SQL, condicao As String
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Numero_de_Elementos As Integer
        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()
        ' Bi is bound first and the code to exclude second, matching the placeholder order.
        condicao = " WHERE Bi = ? AND CodigoFuncionario <> ?"

        SQL = "SELECT COUNT(*) FROM tb02Funcionarios" & condicao & ""


        Tabela_Categoria.CommandText = SQL


        Tabela_Categoria.CommandType = System.Data.CommandType.Text


        Tabela_Categoria.Connection = Conexao
        Adicionar_Parametro(Tabela_Categoria, Bilhete50)
        Adicionar_Parametro(Tabela_Categoria, CodigoFuncionario50)


        Leitor = Tabela_Categoria.ExecuteReader


        Leitor.Read()


        Numero_de_Elementos = Leitor.GetInt32(0)


        Conexao.Close()


        Return Numero_de_Elementos > 0
    End Function

    ''' <summary>
    ''' Counts non-excluded employees whose birth month and day equal today's, ignoring the year. A
    ''' 29 February birth date matches only in leap years.
    ''' </summary>
    Public Function CONTAR_ANIVERSARIANTES() As Integer
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        Tabela_Funcionario.CommandText = "SELECT DataNascimento FROM tb02Funcionarios WHERE Excluido = False"
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Leitor = Tabela_Funcionario.ExecuteReader
        Dim List As New List(Of String)
        Dim Numero_de_Aniversariantes As Integer 'É o número de Funcionários cujo aniversário é hoje

        Do While Leitor.Read
            Dim Data_de_Anive As Date = Leitor.GetDateTime(0)
            ' Now is read on every iteration, so a run that crosses midnight compares later rows
            ' with the next day.
            If Data_de_Anive.Month = Now.Month And Data_de_Anive.Day = Now.Day Then
                Numero_de_Aniversariantes = Numero_de_Aniversariantes + 1
            End If

        Loop
        Conexao.Close()

        Return Numero_de_Aniversariantes
    End Function

    ''' <summary>
    ''' Same query and behaviour as BUSCAR_NOME_DE_UM_FUNCIONARIO_POR_CODIGO.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(CodigoFuncionario50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Nome As String

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        SQL = "SELECT Nome FROM tb02Funcionarios WHERE CodigoFuncionario = ?"
        SQL = SQL


        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionario, CodigoFuncionario50)
        Leitor = Tabela_Funcionario.ExecuteReader
        Leitor.Read()
        Nome = Leitor.GetString(0)
        Conexao.Close()


        Return Nome
    End Function

    ''' <summary>
    ''' Atributo50 is spliced in as the column name because a column name cannot be a parameter. It
    ''' must be a text column of tb02Funcionarios, and only the signature code is bound.
    ''' </summary>
    Public Function BUSCAR_UM_ATRIBUTO_DE_UM_FUNCIONARIO_CODIGO_DE_ASSINATURA(Atributo50 As String, Codigo_DE_ASSINATURA50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionarios As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim leitor As System.Data.OleDb.OleDbDataReader
        Dim Atributo_do_Funcionario As String

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        ' With several rows sharing a signature code, the first row read is used. When none has
        ' it, Read returns False and GetString throws.
        SQL = "SELECT " & Atributo50 & " FROM tb02Funcionarios WHERE CodigoDeAssinatura = ?"
        SQL = SQL

        Tabela_Funcionarios.CommandText = SQL
        Tabela_Funcionarios.CommandType = System.Data.CommandType.Text
        Tabela_Funcionarios.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionarios, Codigo_DE_ASSINATURA50)
        leitor = Tabela_Funcionarios.ExecuteReader

        leitor.Read()
        Atributo_do_Funcionario = leitor.GetString(0)
        Conexao.Close()

        Return Atributo_do_Funcionario

    End Function

    ''' <summary>
    ''' Returns the stored category code of one employee, not its name;
    ''' BUSCAR_NOME_DA_CATEGORIA_DE_UM_FUNCIONARIO gives the name.
    ''' </summary>
    Public Function BUSCAR_COIDGO_DA_CATEGORIA_DESTE_FUNCIONARIO1(CodigoFuncionario50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim leitor As System.Data.OleDb.OleDbDataReader
        Dim Categoria_Funcionario As String
        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        SQL = "SELECT CodigoCategoriaFuncionario FROM tb02Funcionarios WHERE CodigoFuncionario = ?"
        SQL = SQL


        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionario, CodigoFuncionario50)


        leitor = Tabela_Funcionario.ExecuteReader
        leitor.Read()
        Categoria_Funcionario = leitor.GetString(0)


        Conexao.Close()

        Return Categoria_Funcionario
    End Function

    Public Function BUSCAR_HORAS_DE_TRABALHO_DIARIO_DESTE_FUNCIONARIO(IdFuncionario50 As String) As Integer
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim SQL, tabelas, campos, CONDIÇÕES As String
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Resultado As Integer

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        ' The employee and category tables are joined through the WHERE clause using the aliases F
        ' and C, and only the employee code is bound.
        CONDIÇÕES = " WHERE F.CodigoCategoriaFuncionario = C.CodigoCategoriaFuncionario AND F.CodigoFuncionario = ?"

        tabelas = "tb02Funcionarios as F, tb02CategoriaFuncionario as C"
        campos = "F.CodigoFuncionario, C.HorasDeTrabalhoDia"
        SQL = "SELECT " & campos & " FROM " & tabelas & "" & CONDIÇÕES & ""
        SQL = SQL
        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionario, IdFuncionario50)
        Leitor = Tabela_Funcionario.ExecuteReader
        Leitor.Read()
        ' Index 1 is used because the select list puts F.CodigoFuncionario first; the Object is
        ' implicitly converted to Integer.
        Resultado = Leitor(1) 'Horas de trabalho por dia
        Conexao.Close()


        Return Resultado
    End Function

    ''' <summary>
    ''' Exact-name lookup like BUSCAR_CODIGO_DE_UM_FUNCIONARIO1, but without Try/Finally, so when no
    ''' name matches the exception leaves this connection open.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UM_FUNCIONARIO(Nome_Funcionario50 As String) As String 'usamos este método quando temos ainda o nome do funcionário. Consiste em já retornarmos o seu código
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Nome_Retornado As String
        Dim Codigo_Retornado As String

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()


        SQL = "SELECT CodigoFuncionario FROM tb02Funcionarios WHERE Nome = ?"
        SQL = SQL


        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionario, Nome_Funcionario50)
        Leitor = Tabela_Funcionario.ExecuteReader
        Leitor.Read()
        Codigo_Retornado = Leitor.GetString(0)

        Conexao.Close()


        Return Codigo_Retornado

    End Function

    Public Function LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS_ASSALARIADOS() As List(Of String)
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim Condições As String

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        ' Employees not excluded whose EstadoSalarial is 'Normal' or 'Regular'. Rows created by
        ' both insert methods qualify until EDITAR sets a different value.
        Condições = " where Excluido = False And (EstadoSalarial = 'Normal' or EstadoSalarial = 'Regular')"
        Tabela_Funcionario.CommandText = "SELECT CodigoFuncionario FROM tb02Funcionarios" & Condições & ""
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Leitor = Tabela_Funcionario.ExecuteReader
        Dim List As New List(Of String)

        Do While Leitor.Read
            List.Add(Leitor.GetString(0))
        Loop

        Conexao.Close()

        Return List

    End Function

    Public Function LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS_ACTIVOS1() As List(Of String)
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim Condições As String

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        ' Same as the salaried list but also accepts 'Activo', so every code in the salaried list
        ' also appears here.
        Condições = " where Excluido = False and (EstadoSalarial = 'Normal' or EstadoSalarial = 'Regular' or EstadoSalarial = 'Activo')"
        Tabela_Funcionario.CommandText = "SELECT CodigoFuncionario FROM tb02Funcionarios" & Condições & ""
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Leitor = Tabela_Funcionario.ExecuteReader
        Dim List As New List(Of String)

        Do While Leitor.Read
            List.Add(Leitor.GetString(0))
        Loop

        Conexao.Close()

        Return List

    End Function

    Public Function LISTA_DE_NOMES_DE_TODOS_FUNCIONARIOS(Mostrar_Padrao50 As Boolean) As List(Of String)
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim Condição_Padrao As String
        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        Condição_Padrao = " where Excluido = False"

        ' When Mostrar_Padrao50 is False, the standard row with code '0' is also hidden; excluded
        ' rows are left out in both cases.
        If Mostrar_Padrao50 = False Then
            Condição_Padrao = " where CodigoFuncionario <> '0' and Excluido = False"
        End If


        ' Names come back sorted by Nome, and duplicate names each appear once per row.
        Tabela_Funcionario.CommandText = "SELECT Nome FROM tb02Funcionarios" & Condição_Padrao & " ORDER BY Nome"
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Leitor = Tabela_Funcionario.ExecuteReader
        Dim List_de_Nomes As New List(Of String)

        Do While Leitor.Read
            List_de_Nomes.Add(Leitor.GetString(0))
        Loop

        Conexao.Close()

        Return List_de_Nomes

    End Function

    ''' <summary>
    ''' Returns short records for non-excluded employees whose name contains the given text,
    ''' numbered from 1 in reader order.
    ''' </summary>
    Public Function ListarFuncionarios_Resumidos_like(Nome_do_Funcionario50 As String) As List(Of FuncionarioResumo1)
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim CONDIÇÕES As String

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        CONDIÇÕES = "Nome LIKE ? and Excluido = False"
        Tabela_Funcionario.CommandText = "SELECT CodigoFuncionario, Nome, Genero, CodigoCategoriaFuncionario, CodigoFuncaoFuncionario, Morada, Telefone, Email FROM tb02Funcionarios WHERE " & CONDIÇÕES & ""
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionario, "%" & Nome_do_Funcionario50 & "%")
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Leitor = Tabela_Funcionario.ExecuteReader
        Dim List_de_Funcionarios As New List(Of FuncionarioResumo1)
        Dim Indice As Integer = 0

        Do While Leitor.Read
            Dim Funcionario As New FuncionarioResumo1(String_de_conexao_local)

            Indice = Indice + 1
            ' Nº is the position in this result list, not a stored value, so the same employee can
            ' get a different number in another search.
            Funcionario.Nº = Indice
            Funcionario.ID = Leitor.GetString(0)
            Funcionario.NOME_COMPLETO = Leitor.GetString(1)
            ' CATEGORIA and FUNÇÃO receive the codes from columns 3 and 4, not names. Columns 5
            ' and 6 are Morada and Telefone, so the index order here differs from the property
            ' order.
            Funcionario.CATEGORIA = Leitor.GetString(3)
            Funcionario.FUNÇÃO = Leitor.GetString(4)
            Funcionario.TELEFONE = Leitor.GetString(6)
            Funcionario.MORADA = Leitor.GetString(5)
            Funcionario.EMAIL = Leitor.GetString(7)
            Funcionario.GÊNERO = Leitor.GetString(2)

            List_de_Funcionarios.Add(Funcionario)
        Loop

        Conexao.Close()

        Return List_de_Funcionarios
    End Function

    ''' <summary>
    ''' Returns the hourly rate for the employee's stored escalão in their category. It is
    ''' equivalent to BUSCAR_SALARIO_FIXO_MENSAL with "Hora", except that the escalão is read from
    ''' the table first.
    ''' </summary>
    Public Function BUSCAR_SALARIO_HORA_DE_UM_FUNCIONARIO(Codigo_Funcionario50 As String) As Double

        Dim Funcionarios As New Funcionario(String_de_conexao_local)
        Dim Conexao As New OleDbConnection
        Dim Tabela_Funcionario As New System.Data.OleDb.OleDbCommand
        Dim SQL, Campos As String
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Dim Valor_salario_hora_por_funcionario As Double

        Conexao.ConnectionString = Me.String_de_conexao_local
        Conexao.Open()

        ' This lookup opens a second connection through another instance while this method's
        ' connection is already open.
        Dim Escalao_do_Funcionario As Integer = Funcionarios.BUSCAR_ESCALAO_DE_UM_FUNCIONARIO(Codigo_Funcionario50)


        ' For example, a stored escalão of 2 selects SalarioHoraEscalao2 from the employee's
        ' category.
        Campos = "SalarioHoraEscalao" & Escalao_do_Funcionario


        SQL = "SELECT " & Campos & " FROM tb02CategoriaFuncionario WHERE CodigoCategoriaFuncionario = (SELECT CodigoCategoriaFuncionario from tb02Funcionarios WHERE CodigoFuncionario = ?)"
        Tabela_Funcionario.CommandText = SQL
        Tabela_Funcionario.CommandType = System.Data.CommandType.Text
        Tabela_Funcionario.Connection = Conexao
        Adicionar_Parametro(Tabela_Funcionario, Codigo_Funcionario50)
        Leitor = Tabela_Funcionario.ExecuteReader
        Leitor.Read()


        Valor_salario_hora_por_funcionario = Leitor.GetDouble(0)


        Conexao.Close()


        Return Valor_salario_hora_por_funcionario

    End Function

    ''' <summary>
    ''' Appends a positional parameter. The "?" name is ignored by OLE DB, which binds parameters in
    ''' the order they are added.
    ''' </summary>
    Private Shared Sub Adicionar_Parametro(Comando50 As OleDbCommand, Valor50 As String)
        ' Nothing becomes "", so a missing string never reaches the database as NULL through this
        ' helper.
        Comando50.Parameters.AddWithValue("?", If(Valor50, ""))
    End Sub

    ''' <summary>
    ''' Date arguments resolve to this overload at compile time and are bound with an explicit
    ''' OleDbType.Date instead of a type inferred from the value.
    ''' </summary>
    Private Shared Sub Adicionar_Parametro(Comando50 As OleDbCommand, Valor50 As Date)
        Comando50.Parameters.Add("?", OleDbType.Date).Value = Valor50
    End Sub


End Class
