''' <summary>
''' Reads rows of tb05Caixas by date and returns each as a CaixaResum with its code, date, open flag
''' and a Portuguese state label. Both lookups first call EXISTE_CAIXA_ANTES_DE_HOJE, which counts
''' rows dated strictly before a given day, and only query for a row when that count is at least
''' one. When nothing is found they return a placeholder whose code and label are "Vazio", dated
''' today and marked closed, so callers always get an object instead of Nothing. Dates go into the
''' SQL as CStr text and are compared after cdate.
''' </summary>
Public Class CaixaResum
    Public Property Codigo_Caixa As String
    Public Property Data_Abertura As Date
    Public Property Aberto_bOOLEANO As Boolean
    ''' <summary>
    ''' Set from Aberto_bOOLEANO to "Aberto" or "Fechado", or to "Vazio" on the placeholder.
    ''' </summary>
    Public Property EstadoEmPortugues As String
    '
    Private Property String_de_conexao_local80 As String
    '
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    '
    Public Function BUSCAR_A_ULTIMA_CAIXA_ANTES_DE_HOJE(ByVal Data50 As Date) As CaixaResum
        '
        Dim UltimaCaixa80 As New CaixaResum(String_de_conexao_local80)
        Dim CaixaRetorno80 As New CaixaResum(String_de_conexao_local80)
        ' The count and the row are read on separate connections. The guard ensures the unchecked
        ' Read below finds a row, as long as no row is removed in between.
        Dim ExisteCaixaAntesDeHoje As Boolean = UltimaCaixa80.EXISTE_CAIXA_ANTES_DE_HOJE(Data50)
        If ExisteCaixaAntesDeHoje Then
            ' Há uma caixa
            Dim Conexao80 As OleDb.OleDbConnection = New OleDb.OleDbConnection
            Dim Comando80 As OleDb.OleDbCommand = New OleDb.OleDbCommand
            Dim Consulta80 As String
            Dim Leitor80 As OleDb.OleDbDataReader
            '
            Conexao80.ConnectionString = String_de_conexao_local80
            Conexao80.Open()
            Try
            '
            Dim Campos_e_valores80 As String = "CodigoCaixa, DataRegistoDiario, EstaAberto"
            ' Only dates strictly before Data50 qualify, newest first, so the first row read is
            ' the latest one before Data50. A row dated Data50 itself is excluded.
            Dim Ordenar_por80 As String = " WHERE cdate(DataRegistoDiario) < cdate(?)"
            Consulta80 = "SELECT " & Campos_e_valores80 & " FROM tb05Caixas" & Ordenar_por80 & " ORDER BY cdate(DataRegistoDiario) Desc"
            '
            Comando80.CommandText = Consulta80
            Comando80.CommandType = CommandType.Text
            Comando80.Connection = Conexao80
            Comando80.Parameters.AddWithValue("@Data", CStr(Data50))
            Leitor80 = Comando80.ExecuteReader()
            '
            Leitor80.Read()
            ' Fields are read by index in Campos_e_valores80 order. CStr, CDate and CBool raise on
            ' DBNull.
            CaixaRetorno80.Codigo_Caixa = CStr(Leitor80(0))
            CaixaRetorno80.Data_Abertura = CDate(Leitor80(1))
            CaixaRetorno80.Aberto_bOOLEANO = CBool(Leitor80(2))
            If CaixaRetorno80.Aberto_bOOLEANO Then
                CaixaRetorno80.EstadoEmPortugues = "Aberto"
            Else
                CaixaRetorno80.EstadoEmPortugues = "Fechado"
            End If
            Finally
                Conexao80.Close()
            End Try
        Else
            ' The placeholder's Data_Abertura is today's date, not Data50.
            CaixaRetorno80.Codigo_Caixa = "Vazio"
            CaixaRetorno80.Data_Abertura = Now.Date
            CaixaRetorno80.Aberto_bOOLEANO = False
            CaixaRetorno80.EstadoEmPortugues = "Vazio"
            ' Nao há caixas
        End If
        Return CaixaRetorno80
    End Function
    '
    Public Function BUSCAR_A_CAIXA_DE_HOJE(ByVal Data50 As Date) As CaixaResum
        '
        Dim UltimaCaixa80 As New CaixaResum(String_de_conexao_local80)
        Dim CaixaRetorno80 As New CaixaResum(String_de_conexao_local80)
        ' This guard checks for any session dated on or before Data50. The query
        ' below then looks for an exact match on Data50.
        Dim ExisteCaixaAntesDeHoje As Boolean = UltimaCaixa80.EXISTE_CAIXA_ANTES_DE_HOJE(Data50.AddDays(1))
        ' For example, with Data50 of 10 March the guard counts rows before 11 March, so a row
        ' dated 10 March passes. The query then asks for 10 March exactly.
        If ExisteCaixaAntesDeHoje Then
            ' Há uma caixa
            Dim Conexao80 As OleDb.OleDbConnection = New OleDb.OleDbConnection
            Dim Comando80 As OleDb.OleDbCommand = New OleDb.OleDbCommand
            Dim Consulta80 As String
            Dim Leitor80 As OleDb.OleDbDataReader
            '
            Conexao80.ConnectionString = String_de_conexao_local80
            Conexao80.Open()
            Try
            '
            Dim Campos_e_valores80 As String = "CodigoCaixa, DataRegistoDiario, EstaAberto"
            ' If several rows share the date, only the first one returned is used, and no ORDER BY
            ' decides which that is.
            Dim Ordenar_por80 As String = " WHERE cdate(DataRegistoDiario) = cdate(?)"
            Consulta80 = "SELECT " & Campos_e_valores80 & " FROM tb05Caixas" & Ordenar_por80 & ""
            '
            Comando80.CommandText = Consulta80
            Comando80.CommandType = CommandType.Text
            Comando80.Connection = Conexao80
            Comando80.Parameters.AddWithValue("@Data", CStr(Data50))
            Leitor80 = Comando80.ExecuteReader()
            '
            If Leitor80.Read() Then
                CaixaRetorno80.Codigo_Caixa = CStr(Leitor80(0))
                CaixaRetorno80.Data_Abertura = CDate(Leitor80(1))
                CaixaRetorno80.Aberto_bOOLEANO = CBool(Leitor80(2))
                If CaixaRetorno80.Aberto_bOOLEANO Then
                    CaixaRetorno80.EstadoEmPortugues = "Aberto"
                Else
                    CaixaRetorno80.EstadoEmPortugues = "Fechado"
                End If
            Else
                ' The guard also passes when only earlier rows exist, so this branch returns the
                ' same placeholder as the outer Else.
                CaixaRetorno80.Codigo_Caixa = "Vazio"
                CaixaRetorno80.Data_Abertura = Now.Date
                CaixaRetorno80.Aberto_bOOLEANO = False
                CaixaRetorno80.EstadoEmPortugues = "Vazio"
            End If
            Finally
                Conexao80.Close()
            End Try
        Else
            CaixaRetorno80.Codigo_Caixa = "Vazio"
            CaixaRetorno80.Data_Abertura = Now.Date
            CaixaRetorno80.Aberto_bOOLEANO = False
            CaixaRetorno80.EstadoEmPortugues = "Vazio"
            ' Nao há caixas
        End If
        Return CaixaRetorno80
    End Function
    '
    Public Function EXISTE_CAIXA_ANTES_DE_HOJE(ByVal Data_Hoje50 As Date) As Boolean
        ' Verifica se existe pelo menos uma caixa antes da data indicada
        Dim Conexao80 As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Dim Comando80 As OleDb.OleDbCommand = New OleDb.OleDbCommand
        Dim Consulta80 As String
        Dim Leitor80 As OleDb.OleDbDataReader
        '
        Conexao80.ConnectionString = String_de_conexao_local80
        Conexao80.Open()
        Try
        ' Both sides go through cdate, so the stored text and the CStr parameter are compared as
        ' dates rather than as strings. This relies on cdate reading the parameter the way CStr
        ' formatted it under the current culture.
        Dim Ordenar_por80 As String = " WHERE cdate(DataRegistoDiario) < cdate(?)"
        Consulta80 = "SELECT COUNT(CodigoCaixa) FROM tb05Caixas" & Ordenar_por80 & ""
        '
        Comando80.CommandText = Consulta80
        Comando80.CommandType = CommandType.Text
        Comando80.Connection = Conexao80
        Comando80.Parameters.AddWithValue("@Data", CStr(Data_Hoje50))
        Leitor80 = Comando80.ExecuteReader()
        '
        Leitor80.Read()
        ' COUNT always yields one row, so the Read result needs no check. The function returns
        ' True for one or more rows dated strictly before Data_Hoje50 and False for none.
        Dim Resultado80 As Integer = Leitor80.GetInt32(0)
        '
        Return Resultado80 >= 1
        Finally
            ' Closes the connection after the return value is computed, and also on any exception.
            Conexao80.Close()
        End Try
    End Function
    '
End Class
