' Part of the OleDb stand-in (see OleDbConnection.vb): what the Access engine did and SQLite does
' not. The SQL changes (Reescrever), the dates (stored as text in one sortable form), the types
' Access gives back (Carregar), the Access functions the SQL calls (CDATE, YEAR, MONTH, DAY), LIKE
' blind to case in every letter (SQLite's only in A-Z) and the Excel sheets read through the Jet
' provider (ExcelDataReader).
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports ExcelDataReader
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class MotorAccess

        ''' <summary>The one form every date is stored in; its text order is the date order.</summary>
        Friend Const FormatoGuardado As String = "yyyy-MM-dd HH:mm:ss"

        ''' <summary>
        ''' SQLite keeps one list of functions for the whole process, which each part's copy of this
        ''' engine adds to and every Open reads: both hold this lock, shared by all the copies.
        ''' </summary>
        Friend Shared ReadOnly Property TrincoDasFuncoes As Object
            Get
                Return GetType(SqliteFunction)
            End Get
        End Property

        Friend Shared Sub RegistarFuncoes()
            SyncLock TrincoDasFuncoes
                For Each Tipo As Type In {GetType(FuncaoCDATE), GetType(FuncaoYEAR), GetType(FuncaoMONTH), GetType(FuncaoDAY), GetType(FuncaoLIKE)}
                    SqliteFunction.RegisterFunction(Tipo)
                Next
            End SyncLock
        End Sub

        ''' <summary>
        ''' Access SQL to SQLite: "&amp;" joins text ("||"), date text in the user's culture inside
        ''' quotes takes the stored form, and "SELECT TOP n" becomes "LIMIT n" at the end. Text in
        ''' quotes or brackets is kept as it is; "?" marks, True/False and the rest pass unchanged.
        ''' </summary>
        Friend Shared Function Reescrever(ByVal Sql As String) As String
            Dim Saida As New StringBuilder()
            Dim i As Integer = 0
            While i < Sql.Length
                Dim c As Char = Sql(i)
                If c = "'"c OrElse c = """"c OrElse c = "["c Then
                    Dim Fecho As Char = If(c = "["c, "]"c, c)
                    Dim Fim As Integer = i + 1
                    Do While Fim < Sql.Length
                        If Sql(Fim) = Fecho Then
                            If Fecho = "]"c OrElse Fim + 1 >= Sql.Length OrElse Sql(Fim + 1) <> Fecho Then Exit Do
                            Fim += 1
                        End If
                        Fim += 1
                    Loop
                    Dim Texto As String = Sql.Substring(i, Math.Min(Fim + 1, Sql.Length) - i)
                    Dim Data As Object = If(c = "'"c AndAlso Texto.Length > 1, DataDeCultura(Texto.Substring(1, Texto.Length - 2)), Nothing)
                    Saida.Append(If(Data Is Nothing, Texto, "'" & Guardar(CDate(Data)) & "'"))
                    i = Fim + 1
                Else
                    Saida.Append(If(c = "&"c, "||", c.ToString()))
                    i += 1
                End If
            End While
            Dim Resultado As String = Saida.ToString()
            Dim Topo As Match = Regex.Match(Resultado, "(?<=\bSELECT\s+(DISTINCT\s+)?)TOP\s+(\d+)\s*", RegexOptions.IgnoreCase)
            If Topo.Success Then
                Resultado = Resultado.Remove(Topo.Index, Topo.Length).TrimEnd(" "c, ";"c, ControlChars.Cr, ControlChars.Lf, ControlChars.Tab) & " LIMIT " & Topo.Groups(2).Value
            End If
            Return Resultado
        End Function

        Friend Shared Function Guardar(ByVal Data As Date) As String
            Return Data.ToString(FormatoGuardado, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' A Date, or Nothing. Only text exactly as the program writes a date in the user's culture
        ''' (CStr, ToString, ToShortDateString), or in the stored form: other text stays text.
        ''' </summary>
        Friend Shared Function DataDeCultura(ByVal Texto As String) As Object
            Dim f As DateTimeFormatInfo = CultureInfo.CurrentCulture.DateTimeFormat
            Dim Formas As String() = {FormatoGuardado, f.ShortDatePattern, f.ShortDatePattern & " " & f.LongTimePattern, f.ShortDatePattern & " " & f.ShortTimePattern}
            Dim Data As Date
            If Date.TryParseExact(Texto.Trim(), Formas, CultureInfo.CurrentCulture, DateTimeStyles.None, Data) Then Return Data
            Return Nothing
        End Function

        ''' <summary>A Date, or Nothing: what CDATE makes of a value (any date text of the culture).</summary>
        Friend Shared Function ParaData(ByVal Valor As Object) As Object
            If TypeOf Valor Is Date Then Return Valor
            If TypeOf Valor Is Long OrElse TypeOf Valor Is Double Then Return Date.FromOADate(CDbl(Valor))
            If Not TypeOf Valor Is String Then Return Nothing
            Dim Data As Object = DataDeCultura(CStr(Valor))
            Dim Outra As Date
            If Data Is Nothing AndAlso Date.TryParse(CStr(Valor), CultureInfo.CurrentCulture, DateTimeStyles.None, Outra) Then Data = Outra
            Return Data
        End Function

        ''' <summary>
        ''' A parameter's value as SQLite stores it: dates (and date text) in the stored form; a whole
        ''' number as an integer, so a TEXT column keeps "14" as Access does, not SQLite's "14.0".
        ''' </summary>
        Friend Shared Function ParaSqlite(ByVal Valor As Object, ByVal Tipo As OleDbType) As Object
            If Valor Is Nothing Then Return DBNull.Value
            If TypeOf Valor Is Decimal Then Valor = CDbl(Valor)
            If TypeOf Valor Is Double AndAlso Math.Abs(CDbl(Valor)) < 1.0E+15 AndAlso CDbl(Valor) = Math.Truncate(CDbl(Valor)) Then Return CLng(Valor)
            Dim Data As Object = Valor
            If TypeOf Valor Is String Then Data = If(Tipo = OleDbType.Date, ParaData(Valor), DataDeCultura(CStr(Valor)))
            If TypeOf Data Is Date Then Return Guardar(CDate(Data))
            Return Valor
        End Function

        ''' <summary>
        ''' The type Access gives for a column's declared type (the schema's names), or Nothing for
        ''' an expression, whose type comes from its values.
        ''' </summary>
        Friend Shared Function TipoDeclarado(ByVal Declarado As String) As Type
            Dim n As String = Declarado.ToUpperInvariant()
            If n = "" Then Return Nothing
            If Tem(n, "BOOL", "YESNO", "LOGICAL") OrElse n = "BIT" Then Return GetType(Boolean)
            If Tem(n, "DATE", "TIME") Then Return GetType(Date)
            If Tem(n, "CHAR", "TEXT", "MEMO", "CLOB") Then Return GetType(String)
            If Tem(n, "BLOB", "BINARY", "OLE", "IMAGE") Then Return GetType(Byte())
            If Tem(n, "INT", "COUNTER", "AUTO", "LONG", "SHORT", "BYTE") Then Return GetType(Integer)
            If Tem(n, "CURRENCY", "MONEY", "DEC") Then Return GetType(Decimal)
            If Tem(n, "DOUBLE", "REAL", "FLOA", "SINGLE", "NUM") Then Return GetType(Double)
            Return Nothing
        End Function

        Private Shared Function Tem(ByVal Nome As String, ParamArray Partes As String()) As Boolean
            Return Partes.Any(Function(p) Nome.Contains(p))
        End Function

        ''' <summary>
        ''' The value as SQLite holds it. Mono.Data.Sqlite converts by the declared type without
        ''' looking (text "1,5" in a DOUBLE column reads as 1), so the reads that fit the stored
        ''' value's own kind are tried in turn, the likeliest first.
        ''' </summary>
        Private Shared Function Bruto(ByVal Leitor As SqliteDataReader, ByVal i As Integer, ByVal Tipo As Type) As Object
            If Leitor.IsDBNull(i) Then Return DBNull.Value
            If Tipo Is Nothing OrElse Tipo Is GetType(Byte()) Then Return Leitor.GetValue(i)
            Dim Ordem As String = "SLD"
            If Tipo Is GetType(Integer) OrElse Tipo Is GetType(Boolean) Then Ordem = "LDS"
            If Tipo Is GetType(Double) OrElse Tipo Is GetType(Decimal) Then Ordem = "DLS"
            For Each Leitura As Char In Ordem
                Try
                    Select Case Leitura
                        Case "S"c : Return Leitor.GetString(i)
                        Case "L"c : Return Leitor.GetInt64(i)
                        Case Else : Return Leitor.GetDouble(i)
                    End Select
                Catch ex As InvalidCastException
                End Try
            Next
            Return Leitor.GetValue(i)
        End Function

        ''' <summary>
        ''' A stored value in the type Access gives: Date, Boolean, Integer, Double, Decimal, String
        ''' by the declared type (number text in the user's culture too); for an expression, whole
        ''' numbers as Integer and text in the stored date form as Date. What can't be read is Null.
        ''' </summary>
        Private Shared Function ParaAccess(ByVal Valor As Object, ByVal Tipo As Type) As Object
            If Valor Is DBNull.Value Then Return Valor
            If Tipo Is Nothing Then
                If TypeOf Valor Is Long AndAlso CLng(Valor) >= Integer.MinValue AndAlso CLng(Valor) <= Integer.MaxValue Then Return CInt(Valor)
                Dim Data As Date
                If TypeOf Valor Is String AndAlso Date.TryParseExact(CStr(Valor), FormatoGuardado, CultureInfo.InvariantCulture, DateTimeStyles.None, Data) Then Return Data
                Return Valor
            End If
            Try
                If Tipo Is GetType(Date) Then Return If(ParaData(Valor), DBNull.Value)
                If Tipo Is GetType(Boolean) Then Return CBool(Valor)
                Return Convert.ChangeType(Valor, Tipo, CultureInfo.CurrentCulture)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                Return DBNull.Value
            End Try
        End Function

        ''' <summary>The whole result of a query, in the types Access gives.</summary>
        Friend Shared Function Carregar(ByVal Leitor As SqliteDataReader) As DataTable
            Dim n As Integer = Leitor.FieldCount
            Dim Nomes(n - 1) As String
            Dim Tipos(n - 1) As Type
            For i As Integer = 0 To n - 1
                Nomes(i) = Leitor.GetName(i)
                Tipos(i) = TipoDeclarado(Leitor.GetDataTypeName(i))
            Next
            Dim Linhas As New List(Of Object())
            While Leitor.Read()
                Dim Valores(n - 1) As Object
                For i As Integer = 0 To n - 1
                    Valores(i) = ParaAccess(Bruto(Leitor, i, Tipos(i)), Tipos(i))
                Next
                Linhas.Add(Valores)
            End While
            Return MontarTabela(Nomes, Tipos, Linhas)
        End Function

        ''' <summary>
        ''' A column without a type takes its values' type (whole and decimal numbers together:
        ''' Double; other mixes: Object). Repeated names are made unique; the caption keeps the name.
        ''' </summary>
        Private Shared Function MontarTabela(ByVal Nomes As String(), ByVal Tipos As Type(), ByVal Linhas As List(Of Object())) As DataTable
            Dim Tabela As New DataTable()
            For i As Integer = 0 To Nomes.Length - 1
                Dim Tipo As Type = Tipos(i)
                If Tipo Is Nothing Then
                    For Each Valor As Object In Linhas.Select(Function(l) l(i)).Where(Function(v) v IsNot DBNull.Value)
                        Dim Este As Type = Valor.GetType()
                        If Tipo Is Nothing OrElse Tipo Is Este Then
                            Tipo = Este
                        ElseIf {Tipo, Este}.All(Function(t) t Is GetType(Integer) OrElse t Is GetType(Double)) Then
                            Tipo = GetType(Double)
                        Else
                            Tipo = GetType(Object)
                            Exit For
                        End If
                    Next
                End If
                Dim Unico As String = Nomes(i)
                Dim k As Integer = 1
                While Tabela.Columns.Contains(Unico)
                    Unico = Nomes(i) & k
                    k += 1
                End While
                Tabela.Columns.Add(Unico, If(Tipo, GetType(Object))).Caption = Nomes(i)
            Next
            Tabela.BeginLoadData()
            For Each Linha As Object() In Linhas
                Tabela.LoadDataRow(Linha, True)
            Next
            Tabela.EndLoadData()
            Return Tabela
        End Function

        ''' <summary>
        ''' SELECT * FROM [Sheet$] of a workbook opened through the Jet provider: the first row
        ''' names the columns (unnamed ones F1, F2, ...). A missing sheet is an error.
        ''' </summary>
        Friend Shared Function LerFolhaExcel(ByVal Caminho As String, ByVal Sql As String) As DataTable
            Dim Folha As String = Regex.Match(Sql, "\[([^\]]*)\$\]").Groups(1).Value
            Using Ficheiro As FileStream = File.OpenRead(Caminho)
                Using Livro As IExcelDataReader = ExcelReaderFactory.CreateReader(Ficheiro)
                    Do
                        If String.Equals(Livro.Name, Folha, StringComparison.OrdinalIgnoreCase) Then
                            Dim Nomes As New List(Of String)
                            Dim Linhas As New List(Of Object())
                            If Livro.Read() Then
                                For i As Integer = 0 To Livro.FieldCount - 1
                                    Dim Nome As String = Convert.ToString(Livro.GetValue(i)).Trim()
                                    Nomes.Add(If(Nome = "", "F" & (i + 1), Nome))
                                Next
                            End If
                            While Livro.Read()
                                Linhas.Add(Enumerable.Range(0, Nomes.Count).Select(Function(i) If(Livro.GetValue(i), DBNull.Value)).ToArray())
                            End While
                            Return MontarTabela(Nomes.ToArray(), New Type(Nomes.Count - 1) {}, Linhas)
                        End If
                    Loop While Livro.NextResult()
                End Using
            End Using
            Throw New InvalidOperationException("A folha '" & Folha & "' não existe em '" & Caminho & "'.")
        End Function

    End Class

    ''' <summary>Access's date functions in SQL: the argument read as CDATE reads it, Null if it isn't a date.</summary>
    Friend MustInherit Class FuncaoDeData
        Inherits SqliteFunction

        Protected MustOverride Function Parte(ByVal Data As Date) As Object

        Public Overrides Function Invoke(ByVal args As Object()) As Object
            Dim Data As Object = MotorAccess.ParaData(args(0))
            Return If(Data Is Nothing, DBNull.Value, Parte(CDate(Data)))
        End Function
    End Class

    <SqliteFunction(Name:="CDATE", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FuncaoCDATE
        Inherits FuncaoDeData
        Protected Overrides Function Parte(ByVal Data As Date) As Object
            Return MotorAccess.Guardar(Data)
        End Function
    End Class

    <SqliteFunction(Name:="YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FuncaoYEAR
        Inherits FuncaoDeData
        Protected Overrides Function Parte(ByVal Data As Date) As Object
            Return Data.Year
        End Function
    End Class

    <SqliteFunction(Name:="MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FuncaoMONTH
        Inherits FuncaoDeData
        Protected Overrides Function Parte(ByVal Data As Date) As Object
            Return Data.Month
        End Function
    End Class

    <SqliteFunction(Name:="DAY", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FuncaoDAY
        Inherits FuncaoDeData
        Protected Overrides Function Parte(ByVal Data As Date) As Object
            Return Data.Day
        End Function
    End Class

    ''' <summary>X LIKE P as Access compares text: % any run, _ one character, case ignored in every letter (Ç, Ã...).</summary>
    <SqliteFunction(Name:="LIKE", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class FuncaoLIKE
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args As Object()) As Object
            If args.Any(Function(a) a Is Nothing OrElse a Is DBNull.Value) Then Return DBNull.Value
            Dim Padrao As String = "^" & Regex.Escape(Convert.ToString(args(0))).Replace("%", ".*").Replace("_", ".") & "$"
            Return If(Regex.IsMatch(Convert.ToString(args(1)), Padrao, RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant), 1, 0)
        End Function
    End Class

End Namespace
