' Reads and updates the local module registration data through OLE DB. The table tb00Registos
' holds one row per registered module: serial, install, last-update and registration dates, code,
' name, computer and an activity flag. The table tb00Pakages maps package names to codes. Each
' method that touches the database builds its own connection from
' ModuloAplicacao.Criar_stringde_conexao_Local, opens it, runs one command and closes it before
' returning, so calls share no state. Lookups by code or name use only the first matching row, and
' BUSCAR_DADOS_DO_REGISTO also works out the expiry date and remaining days on the returned
' object.
Imports System.Data.OleDb

''' <summary>
''' Serves both as the holder for one registration row and as the home of the Shared query methods;
''' only BUSCAR_DADOS_DO_REGISTO fills Data_Expiracao, Tempo_Em_Dias, Esta_em_dia and
''' Tempo_Restante, while the list and single-row readers leave them at their defaults.
''' </summary>
Public Class RegistoLocal

#Region "ATRIBUTOS"
    ''' <summary>
    ''' Position of the row in a result, stored as text: LISTAR_MODULOS gives 1, 2, 3… in reader
    ''' order, BUSCAR_UM_MODULO always 1, and BUSCAR_DADOS_DO_REGISTO leaves it Nothing.
    ''' </summary>
    Public Property NumeroOrdem As String
    Public Property Serial As String
    Public Property Codigo_Modulo As String
    Public Property NomeComputador As String
    Public Property Nome_Modulo As String
    Public Property Data_Instalacao As Date
    Public Property Data_Ultimo_Uso As Date
    Public Property Data_Registo_Serial As Date
    Public Property Data_Expiracao As Date
    Public Property Tempo_Em_Dias As Integer
    Public Property Esta_em_dia As Boolean
    ''' <summary>
    ''' Days from today to Data_Expiracao, negative once expired; for example, an expiry three days
    ''' before today at midnight gives -3.
    ''' </summary>
    Public Property Tempo_Restante As Integer
#End Region

#Region "METODOS GERAIS"

    ''' <summary>
    ''' Returns every NomePacote value of tb00Pakages in the order the reader yields them; an empty
    ''' table gives an empty list, not Nothing.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_NOMES_DE_PACOTES() As List(Of String)
        Dim _conexão_50 As OleDbConnection = New OleDbConnection()
        Dim _comando_50 As OleDbCommand = New OleDbCommand()

        _conexão_50.ConnectionString = ModuloAplicacao.Criar_stringde_conexao_Local()
        _conexão_50.Open()

        Dim _SELECT As String = "SELECT NomePacote FROM tb00Pakages"

        _comando_50.CommandText = _SELECT
        _comando_50.CommandType = CommandType.Text
        _comando_50.Connection = _conexão_50

        Dim _LeitorDeDados As OleDbDataReader
        _LeitorDeDados = _comando_50.ExecuteReader()

        Dim _Lista_RETORNO As List(Of String)
        _Lista_RETORNO = New List(Of String)

        While _LeitorDeDados.Read()
            ' The Object value is converted implicitly to String, so a NULL name would fail here.
            _Lista_RETORNO.Add(_LeitorDeDados(0))
        End While

        _conexão_50.Close()
        Return _Lista_RETORNO
    End Function

    ''' <summary>
    ''' Follows the same pattern as LISTAR_TODOS_NOMES_DE_PACOTES but lists module names from
    ''' tb00Registos, one entry per row, so duplicates are kept.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_NOMES_DE_MODULOS_REGISTADOS() As List(Of String)
        Dim _conexão_50 As OleDbConnection = New OleDbConnection()
        Dim _comando_50 As OleDbCommand = New OleDbCommand()

        _conexão_50.ConnectionString = ModuloAplicacao.Criar_stringde_conexao_Local()
        _conexão_50.Open()

        Dim _SELECT As String = "SELECT NomeDoModulo FROM tb00Registos"

        _comando_50.CommandText = _SELECT
        _comando_50.CommandType = CommandType.Text
        _comando_50.Connection = _conexão_50

        Dim _LeitorDeDados As OleDbDataReader
        _LeitorDeDados = _comando_50.ExecuteReader()

        Dim _Lista_RETORNO As List(Of String)
        _Lista_RETORNO = New List(Of String)

        While _LeitorDeDados.Read()
            _Lista_RETORNO.Add(_LeitorDeDados(0))
        End While

        _conexão_50.Close()
        Return _Lista_RETORNO
    End Function


    ''' <summary>
    ''' Builds one RegistoLocal per tb00Registos row from the seven selected columns; the expiry
    ''' fields are not computed here.
    ''' </summary>
    Public Shared Function LISTAR_MODULOS() As List(Of RegistoLocal)
        Dim _conexão_50 As OleDbConnection = New OleDbConnection()
        Dim _comando_50 As OleDbCommand = New OleDbCommand()

        _conexão_50.ConnectionString = ModuloAplicacao.Criar_stringde_conexao_Local()
        _conexão_50.Open()

        ' The column order here fixes the ordinals 0 to 6 read below, so reordering these names
        ' means changing the GetString and GetDateTime indices to match.
        Dim _s01 As String = "Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto,"
        Dim _s02 As String = "CodigoDoModulo, NomeDoModulo, NomeDoComputador"
        Dim _s03 As String = _s01 & _s02
        Dim _SELECT As String = "SELECT " & _s03 & " FROM tb00Registos"

        _comando_50.CommandText = _SELECT
        _comando_50.CommandType = CommandType.Text
        _comando_50.Connection = _conexão_50

        Dim _LeitorDeDados As OleDbDataReader
        _LeitorDeDados = _comando_50.ExecuteReader()

        Dim _Lista_RETORNO As List(Of RegistoLocal)
        _Lista_RETORNO = New List(Of RegistoLocal)

        Dim _idx As Integer
        _idx = 0

        While _LeitorDeDados.Read()
            ' The counter is 1 for the first row and is converted to text when stored in
            ' NumeroOrdem.
            _idx += 1

            Dim _Rg As RegistoLocal
            _Rg = New RegistoLocal
            _Rg.NumeroOrdem = _idx
            ' The typed getters need matching column types and throw on NULL, so every row needs
            ' non-null serial, dates, code, name and computer values.
            _Rg.Serial = _LeitorDeDados.GetString(0)
            _Rg.Data_Instalacao = _LeitorDeDados.GetDateTime(1)
            _Rg.Data_Ultimo_Uso = _LeitorDeDados.GetDateTime(2)
            _Rg.Data_Registo_Serial = _LeitorDeDados.GetDateTime(3)
            _Rg.Codigo_Modulo = _LeitorDeDados.GetString(4)
            _Rg.Nome_Modulo = _LeitorDeDados.GetString(5)
            _Rg.NomeComputador = _LeitorDeDados.GetString(6)

            _Lista_RETORNO.Add(_Rg)
        End While

        _conexão_50.Close()
        Return _Lista_RETORNO
    End Function

    ''' <summary>
    ''' Reads the registration row whose CodigoDoModulo equals the argument; if several rows match,
    ''' only the first one read is used, and if none match, the getters below throw because the
    ''' reader has no current row.
    ''' </summary>
    Public Shared Function BUSCAR_UM_MODULO(ByVal Codigo_Modulo50 As String) As RegistoLocal
        Dim _conexão_50 As OleDbConnection = New OleDbConnection()
        Dim _comando_50 As OleDbCommand = New OleDbCommand()

        _conexão_50.ConnectionString = ModuloAplicacao.Criar_stringde_conexao_Local()
        _conexão_50.Open()

        Dim _s01 As String = "Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto,"
        Dim _s02 As String = "CodigoDoModulo, NomeDoModulo, NomeDoComputador"
        Dim _s03 As String = _s01 & _s02
        Dim _SELECT As String = "SELECT " & _s03 & " FROM tb00Registos " & _
            "where CodigoDoModulo = ?"

        _comando_50.CommandText = _SELECT
        _comando_50.CommandType = CommandType.Text
        _comando_50.Connection = _conexão_50
        ' OLE DB binds parameters to each ? by position, so this name is only a label and the
        ' order of the AddWithValue calls is what counts.
        _comando_50.Parameters.AddWithValue("@CodigoDoModulo", Codigo_Modulo50)

        Dim _LeitorDeDados As OleDbDataReader
        _LeitorDeDados = _comando_50.ExecuteReader()
        _LeitorDeDados.Read()

        Dim _Rg As RegistoLocal
        _Rg = New RegistoLocal
        _Rg.NumeroOrdem = 1
        _Rg.Serial = _LeitorDeDados.GetString(0)
        _Rg.Data_Instalacao = _LeitorDeDados.GetDateTime(1)
        _Rg.Data_Ultimo_Uso = _LeitorDeDados.GetDateTime(2)
        _Rg.Data_Registo_Serial = _LeitorDeDados.GetDateTime(3)
        _Rg.Codigo_Modulo = _LeitorDeDados.GetString(4)
        _Rg.Nome_Modulo = _LeitorDeDados.GetString(5)
        _Rg.NomeComputador = _LeitorDeDados.GetString(6)
        _conexão_50.Close()

        Return _Rg
    End Function


    ''' <summary>
    ''' Works like BUSCAR_UM_MODULO but also reads EstadoDeActividade and then fills the expiry
    ''' fields from the registration date.
    ''' </summary>
    Public Shared Function BUSCAR_DADOS_DO_REGISTO(ByVal Codigo_do_Modulo50 As String) As RegistoLocal

        Dim _conexão_50 As OleDbConnection = New OleDbConnection()
        Dim _comando_50 As OleDbCommand = New OleDbCommand()

        _conexão_50.ConnectionString = ModuloAplicacao.Criar_stringde_conexao_Local()
        _conexão_50.Open()

        Dim _s01 As String = "Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto,"
        Dim _s02 As String = "CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade"
        Dim _s03 As String = _s01 & _s02
        Dim _SELECT As String = "SELECT " & _s03 & " FROM tb00Registos " & _
            "where CodigoDoModulo = ?"

        Dim _selecção As String
        _selecção = _SELECT
        _comando_50.CommandText = _selecção
        _comando_50.CommandType = CommandType.Text
        _comando_50.Connection = _conexão_50
        _comando_50.Parameters.AddWithValue("@CodigoDoModulo", Codigo_do_Modulo50)

        Dim _LeitorDeDados As OleDbDataReader
        _LeitorDeDados = _comando_50.ExecuteReader()
        _LeitorDeDados.Read()

        Dim _Rg As RegistoLocal
        _Rg = New RegistoLocal
        ' The default indexer returns Object and each value is converted implicitly to the
        ' property type, so a NULL column fails at its assignment.
        _Rg.Serial = _LeitorDeDados(0)
        _Rg.Data_Instalacao = _LeitorDeDados(1)
        _Rg.Data_Ultimo_Uso = _LeitorDeDados(2)
        _Rg.Data_Registo_Serial = _LeitorDeDados(3)
        _Rg.Codigo_Modulo = _LeitorDeDados(4)
        _Rg.Nome_Modulo = _LeitorDeDados(5)
        _Rg.NomeComputador = _LeitorDeDados(6)
        ' This column value is replaced at the end of the method by the date comparison, so the
        ' returned Esta_em_dia does not carry EstadoDeActividade.
        _Rg.Esta_em_dia = _LeitorDeDados(7)

        '   T > 0, O PERIODO DE UTILIZACAO AINDA NAO TERMINOU (ESTA EM DIA)
        'T = 0, O PERIODO DE UTILIZACAO TERMINOU MAS SERA TOLERADO O USO DO SISTEMA MAIS UM DIA
        'T < 0 JÁ NAO EH POSSIVEL USAR O SISTEMA
        Dim _Tempo_Em_Meses As Integer
        Dim _MesesDeUso As Integer
        Dim _Tempo_Em_Dias As Integer
        Dim _DataDeHoje As Date
        Dim _DataDeExpiração As Date
        Dim _Tempo_Restante = 0
        Dim _Esta_em_Dia As Boolean

        ' With zero months of use, Tempo_Em_Dias becomes 0 and the expiry date equals
        ' Data_Registo_Serial itself.
        _MesesDeUso = 0

        _Tempo_Em_Meses = _MesesDeUso

        _Tempo_Em_Dias = _Tempo_Em_Meses * 30

        ' Takes the date part only, so the comparison and the day difference are measured from
        ' midnight today.
        _DataDeHoje = Now.Date().Date

        _DataDeExpiração = _Rg.Data_Registo_Serial.AddMonths(_MesesDeUso)

        ' For dates without a time part, a registration five days ago gives -5 and a registration
        ' today gives 0.
        _Tempo_Restante = DateDiff(DateInterval.Day, _DataDeHoje, _DataDeExpiração)

        ' Equality counts as current, so a registration dated today keeps Esta_em_dia True.
        If _DataDeExpiração >= _DataDeHoje Then
            _Esta_em_Dia = True
        Else
            _Esta_em_Dia = False
        End If

        _Rg.Data_Expiracao = _DataDeExpiração
        _Rg.Tempo_Em_Dias = _Tempo_Em_Dias
        _Rg.Tempo_Restante = _Tempo_Restante
        _Rg.Esta_em_dia = _Esta_em_Dia

        _conexão_50.Close()

        Return _Rg
    End Function

    ''' <summary>
    ''' Returns EstadoDeActividade of the first row with the given module code; a matching row must
    ''' exist and the column must hold a boolean for GetBoolean to succeed.
    ''' </summary>
    Public Shared Function ESTE_MODULO_ESTA_ACTIVO(ByVal Codigo_Modulo50 As String) As Boolean
        Dim _conexão_50 As OleDbConnection = New OleDbConnection()
        Dim _comando_50 As OleDbCommand = New OleDbCommand()

        _conexão_50.ConnectionString = ModuloAplicacao.Criar_stringde_conexao_Local()
        _conexão_50.Open()

        Dim _selecção As String

        _selecção = "SELECT EstadoDeActividade FROM tb00Registos where CodigoDoModulo = ?"

        _comando_50.CommandText = _selecção
        _comando_50.CommandType = CommandType.Text
        _comando_50.Connection = _conexão_50
        _comando_50.Parameters.AddWithValue("@CodigoDoModulo", Codigo_Modulo50)

        Dim _LeitorDeDados As OleDbDataReader
        _LeitorDeDados = _comando_50.ExecuteReader()
        _LeitorDeDados.Read()

        Dim _EstaActivo = _LeitorDeDados.GetBoolean(0)

        _conexão_50.Close()

        Return _EstaActivo
    End Function

    ''' <summary>
    ''' Looks up a package code by its name in tb00Pakages; the first matching row wins and its
    ''' value is converted implicitly to String.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_PACOTE_POR_NOME(ByVal Nome_Modulo50 As String) As String
        Dim _conexão_50 As OleDbConnection = New OleDbConnection()
        Dim _comando_50 As OleDbCommand = New OleDbCommand()

        _conexão_50.ConnectionString = ModuloAplicacao.Criar_stringde_conexao_Local()
        _conexão_50.Open()

        Dim _selecção As String

        _selecção = "SELECT CodigoPacote FROM tb00Pakages where NomePacote = ?"

        _comando_50.CommandText = _selecção
        _comando_50.CommandType = CommandType.Text
        _comando_50.Connection = _conexão_50
        _comando_50.Parameters.AddWithValue("@NomePacote", Nome_Modulo50)

        Dim _LeitorDeDados As OleDbDataReader
        _LeitorDeDados = _comando_50.ExecuteReader()
        _LeitorDeDados.Read()

        Dim _CodigoPacote As String
        _CodigoPacote = _LeitorDeDados(0)

        _conexão_50.Close()

        Return _CodigoPacote
    End Function

    ''' <summary>
    ''' Runs the same kind of lookup against tb00Registos, taking a module name and returning the
    ''' CodigoDoModulo of the first matching row.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_modulo_POR_NOME(ByVal Nome_Modulo50 As String) As String
        Dim _conexão_50 As OleDbConnection = New OleDbConnection()
        Dim _comando_50 As OleDbCommand = New OleDbCommand()

        _conexão_50.ConnectionString = ModuloAplicacao.Criar_stringde_conexao_Local()
        _conexão_50.Open()

        Dim _selecção As String

        _selecção = "SELECT CodigoDoModulo FROM tb00Registos where NomeDoModulo = ?"

        _comando_50.CommandText = _selecção
        _comando_50.CommandType = CommandType.Text
        _comando_50.Connection = _conexão_50
        _comando_50.Parameters.AddWithValue("@NomeDoModulo", Nome_Modulo50)

        Dim _LeitorDeDados As OleDbDataReader
        _LeitorDeDados = _comando_50.ExecuteReader()
        _LeitorDeDados.Read()

        Dim _CodigoPacote As String
        _CodigoPacote = _LeitorDeDados(0)

        _conexão_50.Close()

        Return _CodigoPacote
    End Function

    ''' <summary>
    ''' Does the reverse of BUSCAR_CODIGO_modulo_POR_NOME, taking a module code and returning the
    ''' NomeDoModulo of the first matching row.
    ''' </summary>
    Public Shared Function BUSCAR_NOME_POR_CODIGO(ByVal Codigo_Modulo50 As String) As String
        Dim _conexão_50 As OleDbConnection = New OleDbConnection()
        Dim _comando_50 As OleDbCommand = New OleDbCommand()

        _conexão_50.ConnectionString = ModuloAplicacao.Criar_stringde_conexao_Local()
        _conexão_50.Open()

        Dim _selecção As String

        _selecção = "SELECT NomeDoModulo FROM tb00Registos where CodigoDoModulo = ?"

        _comando_50.CommandText = _selecção
        _comando_50.CommandType = CommandType.Text
        _comando_50.Connection = _conexão_50
        _comando_50.Parameters.AddWithValue("@CodigoDoModulo", Codigo_Modulo50)

        Dim _LeitorDeDados As OleDbDataReader
        _LeitorDeDados = _comando_50.ExecuteReader()
        _LeitorDeDados.Read()

        Dim _NomeModulo As String
        _NomeModulo = _LeitorDeDados(0)

        _conexão_50.Close()

        Return _NomeModulo
    End Function

    ''' <summary>
    ''' The UPDATE has no WHERE clause, so every row of tb00Registos gets Serial 'Demo' and the
    ''' given value in all three date columns.
    ''' </summary>
    Public Shared Sub INICIALIZAR_DADOS(ByVal Data_de_Inst5050)

        Dim _conexão_50 As OleDbConnection = New OleDbConnection()
        Dim _comando_50 As OleDbCommand = New OleDbCommand()

        _conexão_50.ConnectionString = ModuloAplicacao.Criar_stringde_conexao_Local()
        _conexão_50.Open()

        Dim _s01 As String
        _s01 = "Serial = 'Demo', " & _
                "DataInstalacao = ?, " & _
                "DataUltimaActualizacao = ?, " & _
                "DataRegisto = ?"

        Dim _UPDATE As String
        _UPDATE = "UPDATE tb00Registos SET " & _s01 & ""

        _comando_50.CommandText = _UPDATE
        _comando_50.CommandType = CommandType.Text
        _comando_50.Connection = _conexão_50
        ' The same value is added three times because each ? is bound by position, in the order
        ' the columns appear in the SET list.
        _comando_50.Parameters.AddWithValue("@DataInstalacao", Data_de_Inst5050)
        _comando_50.Parameters.AddWithValue("@DataUltimaActualizacao", Data_de_Inst5050)
        _comando_50.Parameters.AddWithValue("@DataRegisto", Data_de_Inst5050)

        Dim _LeitorDeDados As OleDbDataReader
        ' ExecuteReader still runs the UPDATE, and no rows are read from the reader it returns.
        _LeitorDeDados = _comando_50.ExecuteReader()

        ' The message appears once the command returns, whatever number of rows was changed.
        MessageBox.Show("REGISTO INICIALIZADO COM SUCESSO!")

        _conexão_50.Close()

    End Sub

    ''' <summary>
    ''' Writes the argument into DataUltimaActualizacao of every row, since the UPDATE has no WHERE
    ''' clause; the parameter is untyped, so AddWithValue infers the OLE DB type from the runtime
    ''' value.
    ''' </summary>
    Public Shared Sub ACTUALIZAR_DATA_DO_ULTIMO_USO(ByVal Data_Instalacao50)

        Dim _conexão_50 As OleDbConnection = New OleDbConnection()
        Dim _comando_50 As OleDbCommand = New OleDbCommand()

        _conexão_50.ConnectionString = ModuloAplicacao.Criar_stringde_conexao_Local()
        _conexão_50.Open()

        Dim _s01 As String
        _s01 = "DataUltimaActualizacao = ?"

        Dim _UPDATE As String
        _UPDATE = "UPDATE tb00Registos SET " & _s01 & ""

        _comando_50.CommandText = _UPDATE
        _comando_50.CommandType = CommandType.Text
        _comando_50.Connection = _conexão_50
        _comando_50.Parameters.AddWithValue("@DataUltimaActualizacao", Data_Instalacao50)

        Dim _LeitorDeDados As OleDbDataReader
        _LeitorDeDados = _comando_50.ExecuteReader()

        MessageBox.Show("ACTUALIZADO COM SUCESSO")

        _conexão_50.Close()

    End Sub
    Public Shared Function ACTUALIZAR_SERIAL(ByVal Serial50 As String) As Boolean

        Return Nothing

    End Function

    ''' <summary>
    ''' Returns the Serial of the first row the reader yields from tb00Registos; with no ORDER BY
    ''' the database decides which row that is, and an empty table makes GetString throw.
    ''' </summary>
    Public Shared Function BUSCAR_DADOS_DO_SERIAL() As String

        Dim _conexão_50 As OleDbConnection = New OleDbConnection()
        Dim _comando_50 As OleDbCommand = New OleDbCommand()

        _conexão_50.ConnectionString = ModuloAplicacao.Criar_stringde_conexao_Local()
        _conexão_50.Open()

        Dim _SELECT As String
        _SELECT = "SELECT Serial FROM tb00Registos"

        Dim _selecção As String
        _selecção = _SELECT
        _comando_50.CommandText = _selecção
        _comando_50.CommandType = CommandType.Text
        _comando_50.Connection = _conexão_50

        Dim _LeitorDeDados As OleDbDataReader
        _LeitorDeDados = _comando_50.ExecuteReader()
        _LeitorDeDados.Read()

        Dim _SerialRetorno As String
        _SerialRetorno = _LeitorDeDados.GetString(0)

        _conexão_50.Close()

        Return _SerialRetorno
    End Function

#End Region

End Class
