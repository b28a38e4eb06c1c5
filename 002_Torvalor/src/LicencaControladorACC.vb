Imports System.Data.OleDb
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' The licence of each module of the menus, one row per module in tb00Registos (Serial,
''' DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo,
''' NomeDoComputador, EstadoDeActividade). The installer leaves Serial 'Demo': the module then runs
''' for DIAS_DE_DEMONSTRACAO days from its installation. A registered serial is the producer's
''' signature (RSA, SHA-1, base64) of "CodigoDoModulo;NomeDoComputador;DataRegisto as yyyy-MM-dd",
''' checked with the public half of the program's key, and lasts MESES_DE_LICENCA months from
''' DataRegisto. A system date earlier than the last use found counts as expired.
''' </summary>
Public Class LicencaControladorACC

    Public Const DIAS_DE_DEMONSTRACAO As Integer = 30
    Public Const MESES_DE_LICENCA As Integer = 12

    Public Property Codigo_Modulo As String
    Public Property Nome_Modulo As String
    Public Property NomeComputador As String
    Public Property Serial As String
    Public Property Data_Instalacao As Date
    Public Property Data_Ultimo_Uso As Date
    Public Property Data_Registo_Serial As Date
    Public Property Data_Expiracao As Date
    Public Property Tempo_Restante As Integer
    Public Property Activado As Boolean
    Public Property Serial_Valido As Boolean
    Public Property Esta_em_dia As Boolean

    ''' <summary>
    ''' Works out expiry, days left and whether the module may run, on the date Hoje50.
    ''' </summary>
    Public Sub AVALIAR(ByVal Hoje50 As Date, ByVal ChavePrivadaXML50 As String)
        Dim EhDemo As Boolean = UCase(Trim(If(Serial, ""))) = "DEMO"
        If EhDemo Then
            Serial_Valido = True
            Data_Expiracao = Data_Instalacao.Date.AddDays(DIAS_DE_DEMONSTRACAO)
        Else
            Serial_Valido = SERIAL_CONFERE(ChavePrivadaXML50)
            Data_Expiracao = Data_Registo_Serial.Date.AddMonths(MESES_DE_LICENCA)
        End If
        Tempo_Restante = CInt((Data_Expiracao - Hoje50.Date).TotalDays)
        Esta_em_dia = Serial_Valido And Tempo_Restante >= 0 And Hoje50.Date >= Data_Ultimo_Uso.Date
        If Not Serial_Valido Then Tempo_Restante = 0
    End Sub

    Private Function SERIAL_CONFERE(ByVal ChavePrivadaXML50 As String) As Boolean
        Try
            Dim Texto As String = Codigo_Modulo & ";" & NomeComputador & ";" & Data_Registo_Serial.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
            Using Rsa As New RSACryptoServiceProvider
                Rsa.FromXmlString(ChavePrivadaXML50)
                Return Rsa.VerifyData(Encoding.UTF8.GetBytes(Texto), "SHA1", Convert.FromBase64String(Serial))
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Const CAMPOS As String = "Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade"

    Private Shared Function LER(ByVal Leitor As OleDbDataReader, ByVal ChavePrivadaXML50 As String) As LicencaControladorACC
        Dim Licenca As New LicencaControladorACC
        Licenca.Serial = TEXTO(Leitor("Serial"))
        Licenca.Data_Instalacao = DATA(Leitor("DataInstalacao"))
        Licenca.Data_Ultimo_Uso = DATA(Leitor("DataUltimaActualizacao"))
        Licenca.Data_Registo_Serial = DATA(Leitor("DataRegisto"))
        Licenca.Codigo_Modulo = TEXTO(Leitor("CodigoDoModulo"))
        Licenca.Nome_Modulo = TEXTO(Leitor("NomeDoModulo"))
        Licenca.NomeComputador = TEXTO(Leitor("NomeDoComputador"))
        Licenca.Activado = Not IsDBNull(Leitor("EstadoDeActividade")) AndAlso CBool(Leitor("EstadoDeActividade"))
        Licenca.AVALIAR(Now, ChavePrivadaXML50)
        Return Licenca
    End Function

    Private Shared Function TEXTO(ByVal Valor50 As Object) As String
        Return If(IsDBNull(Valor50), "", CStr(Valor50))
    End Function

    Private Shared Function DATA(ByVal Valor50 As Object) As Date
        Return If(IsDBNull(Valor50), Date.MinValue, CDate(Valor50))
    End Function

    Public Shared Function LISTAR_MODULOS(ByVal StringDeConexao50 As String, ByVal ChavePrivadaXML50 As String) As List(Of LicencaControladorACC)
        Dim Lista As New List(Of LicencaControladorACC)
        Using Conexao As New OleDbConnection(StringDeConexao50)
            Conexao.Open()
            Dim Comando As New OleDbCommand("SELECT " & CAMPOS & " FROM tb00Registos ORDER BY CodigoDoModulo", Conexao)
            Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
            While Leitor.Read()
                Lista.Add(LER(Leitor, ChavePrivadaXML50))
            End While
        End Using
        Return Lista
    End Function

    ''' <summary>
    ''' The module's licence, or Nothing when tb00Registos has no row for the code.
    ''' </summary>
    Public Shared Function BUSCAR_POR_CODIGO_DO_MODULO(ByVal StringDeConexao50 As String, ByVal CodigoDoModulo50 As String, ByVal ChavePrivadaXML50 As String) As LicencaControladorACC
        Using Conexao As New OleDbConnection(StringDeConexao50)
            Conexao.Open()
            Dim Comando As New OleDbCommand("SELECT " & CAMPOS & " FROM tb00Registos WHERE CodigoDoModulo = ?", Conexao)
            Comando.Parameters.AddWithValue("@CodigoDoModulo", If(CodigoDoModulo50, ""))
            Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
            If Not Leitor.Read() Then Return Nothing
            Return LER(Leitor, ChavePrivadaXML50)
        End Using
    End Function

    ''' <summary>
    ''' Checks the module's licence, writes its state in the label, and returns True only when the
    ''' module is active, its serial holds and its time has not run out. Training mode changes
    ''' only the label. A run that passes records today as the last use.
    ''' </summary>
    Public Shared Function APRESENTAR(ByVal StringDeConexao50 As String, ByVal CodigoDoModulo50 As String, ByVal Legenda50 As Label, ByVal EmModoDeFormacao50 As Boolean, ByVal ChavePrivadaXML50 As String) As Boolean
        Dim Licenca As LicencaControladorACC = Nothing
        Try
            Licenca = BUSCAR_POR_CODIGO_DO_MODULO(StringDeConexao50, CodigoDoModulo50, ChavePrivadaXML50)
        Catch ex As Exception
        End Try

        Dim Texto As String
        Dim Pode As Boolean = False
        If Licenca Is Nothing Then
            Texto = "Módulo não registado"
        ElseIf Not Licenca.Activado Then
            Texto = "Módulo desactivado"
        ElseIf Not Licenca.Serial_Valido Then
            Texto = "Número de série inválido"
        ElseIf Not Licenca.Esta_em_dia Then
            Texto = "Licença expirada em " & Licenca.Data_Expiracao.ToString("dd-MM-yyyy", CultureInfo.InvariantCulture)
        Else
            Pode = True
            If UCase(Licenca.Serial) = "DEMO" Then
                Texto = "Versão de demonstração: " & Licenca.Tempo_Restante & " dia(s) restante(s)"
            Else
                Texto = "Licença válida até " & Licenca.Data_Expiracao.ToString("dd-MM-yyyy", CultureInfo.InvariantCulture)
            End If
            REGISTAR_ULTIMO_USO(StringDeConexao50, CodigoDoModulo50)
        End If
        If EmModoDeFormacao50 Then Texto = "MODO DE FORMAÇÃO | " & Texto
        If Legenda50 IsNot Nothing Then
            Legenda50.Text = Texto
            Legenda50.ForeColor = If(Pode, Color.Green, Color.Red)
        End If
        Return Pode
    End Function

    Private Shared Sub REGISTAR_ULTIMO_USO(ByVal StringDeConexao50 As String, ByVal CodigoDoModulo50 As String)
        Using Conexao As New OleDbConnection(StringDeConexao50)
            Conexao.Open()
            Dim Comando As New OleDbCommand("UPDATE tb00Registos SET DataUltimaActualizacao = ? WHERE CodigoDoModulo = ?", Conexao)
            Comando.Parameters.AddWithValue("@DataUltimaActualizacao", Now.Date)
            Comando.Parameters.AddWithValue("@CodigoDoModulo", CodigoDoModulo50)
            Comando.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The first installation date among the modules; today when none has one yet.
    ''' </summary>
    Public Shared Function BUSCAR_DATA_DE_INSTALACAO(ByVal StringDeConexao50 As String) As Date
        Using Conexao As New OleDbConnection(StringDeConexao50)
            Conexao.Open()
            Dim Comando As New OleDbCommand("SELECT MIN(DataInstalacao) FROM tb00Registos", Conexao)
            Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
            If Leitor.Read() AndAlso Not IsDBNull(Leitor(0)) Then Return CDate(Leitor(0)).Date
        End Using
        Return Now.Date
    End Function

    ''' <summary>
    ''' Puts every module not yet installed (no DataInstalacao) into demonstration from the given
    ''' date, as the installer does, and returns how many it set. Installed modules keep their
    ''' serial and dates.
    ''' </summary>
    Public Shared Function INICIALIZAR_TODOS_MODULOS(ByVal StringDeConexao50 As String, ByVal DataDeInstalacao50 As Date) As Integer
        Using Conexao As New OleDbConnection(StringDeConexao50)
            Conexao.Open()
            Dim Comando As New OleDbCommand("UPDATE tb00Registos SET Serial = 'Demo', DataInstalacao = ?, DataUltimaActualizacao = ?, DataRegisto = ? WHERE DataInstalacao IS NULL", Conexao)
            Comando.Parameters.AddWithValue("@DataInstalacao", DataDeInstalacao50.Date)
            Comando.Parameters.AddWithValue("@DataUltimaActualizacao", DataDeInstalacao50.Date)
            Comando.Parameters.AddWithValue("@DataRegisto", DataDeInstalacao50.Date)
            Return Comando.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' Turns a module on or off (EstadoDeActividade); True when a row was changed. Turning it on
    ''' does not pass the serial and time checks of APRESENTAR.
    ''' </summary>
    Public Shared Function Activar_ou_desactivar(ByVal StringDeConexao50 As String, ByVal CodigoDoModulo50 As String, ByVal Activar50 As Boolean) As Boolean
        Using Conexao As New OleDbConnection(StringDeConexao50)
            Conexao.Open()
            Dim Comando As New OleDbCommand("UPDATE tb00Registos SET EstadoDeActividade = ? WHERE CodigoDoModulo = ?", Conexao)
            Comando.Parameters.AddWithValue("@EstadoDeActividade", Activar50)
            Comando.Parameters.AddWithValue("@CodigoDoModulo", If(CodigoDoModulo50, ""))
            Return Comando.ExecuteNonQuery() > 0
        End Using
    End Function

End Class
