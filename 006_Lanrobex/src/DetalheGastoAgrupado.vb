' Stores and reads the detail lines of a spending group in tb08DetalhesGrupoGasto over OLE DB.
' Each line is keyed by group code, invoice number and activity, and carries four money values.
' Every method opens a connection from the string given to the constructor and closes it before
' returning. Rows that are read come back as new instances carrying the same connection string.
' Text keys go through positional ? parameters, while the four Double values are quoted into the
' SQL text.
Imports Torvalor
Imports System.Data
Imports System.Data.OleDb
Public Class DetalheGastoAgrupado
    Public Property Codigo_Grupo As String
    Public Property Numero_Factura As String
    Public Property Actividade As String
    Public Property Valor_Banco As Double
    Public Property Valor_Caixa As Double
    Public Property Valor_Cliente As Double
    Public Property Valor_Venda As Double
    ''' <summary>
    ''' Connection string used by every method and copied into each instance built from a query.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Inserts one detail line and returns True.
    ''' </summary>
    Function ADICIONAR(ByVal DCodigo_Grupo50 As String, Numero_Factura50 As String, Actividade50 As String, Valor_Caixa50 As Double, Valor_Banco50 As Double, Valor_Cliente50 As Double, Valor_Venda50 As Double) As Boolean
        Dim adicionado1 As Boolean = False
        Dim Qexpressao, Qfield, Camposx, Campos1 As String

        Dim OleDbConnection1 As New OleDbConnection
        Dim OleDbCommand1 As New OleDbCommand
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()
        ' Open sits before the Try, so a failed Open skips the Finally. Any exception after it
        ' closes the connection and propagates. The method therefore never returns False, only
        ' True or an exception.
        Try

        Camposx = "CodigoGrupoDeGasto, NumeroFactura, IdActividade, ValorCaixa, ValorBanco, ValorCliente, ValorDaVenda"
        ' Each Double is turned into text with its default string conversion and placed between
        ' quotes. The three ? markers take group, invoice and activity in that order.
        Campos1 = "?, ?, ?, '" & Valor_Caixa50 & "', '" & Valor_Banco50 & "', '" & Valor_Cliente50 & "', '" & Valor_Venda50 & "'"
        Qexpressao = "INSERT INTO tb08DetalhesGrupoGasto (" & Camposx & ") VALUES (" & Campos1 & ")"
        Qfield = "" & Qexpressao & ""
        OleDbCommand1.CommandText = Qfield
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        ' These calls must follow the ? order in Campos1, because OLE DB binds by position. A null
        ' argument is sent as an empty string.
        OleDbCommand1.Parameters.AddWithValue("@CodigoGrupoDeGasto", If(DCodigo_Grupo50, ""))
        OleDbCommand1.Parameters.AddWithValue("@NumeroFactura", If(Numero_Factura50, ""))
        OleDbCommand1.Parameters.AddWithValue("@IdActividade", If(Actividade50, ""))

        Dim OleDbDataReader1 As OleDbDataReader = OleDbCommand1.ExecuteReader()
        Finally
            OleDbConnection1.Close()
        End Try
        adicionado1 = True

        Return adicionado1
    End Function

    ''' <summary>
    ''' Returns every detail line of one group, or an empty list when the group has none.
    ''' </summary>
    Function listar(ByVal Codigo_Grupo50 As String) As List(Of DetalheGastoAgrupado)

        Dim OleDbConnection1 As New OleDbConnection
        Dim OleDbCommand1 As New OleDbCommand
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()

        Dim campos1, campos2 As String
        campos1 = "CodigoGrupoDeGasto, NumeroFactura, IdActividade, ValorCaixa, ValorBanco, ValorCliente, ValorDaVenda"
        campos2 = " where CodigoGrupoDeGasto = ?"

        OleDbCommand1.CommandText = "SELECT " & campos1 & " FROM tb08DetalhesGrupoGasto" & campos2 & ""

        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        OleDbCommand1.Parameters.AddWithValue("@CodigoGrupoDeGasto", If(Codigo_Grupo50, ""))

        Dim OleDbDataReader1 As OleDbDataReader = OleDbCommand1.ExecuteReader()

        Dim Lista As New List(Of DetalheGastoAgrupado)
        Dim OHoraExtra As DetalheGastoAgrupado

        While OleDbDataReader1.Read()
            OHoraExtra = New DetalheGastoAgrupado(String_de_conexao_local80)
            ' GetString expects the three key columns to be text.
            OHoraExtra.Codigo_Grupo = OleDbDataReader1.GetString(0)
            OHoraExtra.Numero_Factura = OleDbDataReader1.GetString(1)
            OHoraExtra.Actividade = OleDbDataReader1.GetString(2)
            ' Item returns Object, which VB converts to Double on assignment. The money columns
            ' must hold numeric values.
            OHoraExtra.Valor_Caixa = OleDbDataReader1.Item(3)
            OHoraExtra.Valor_Banco = OleDbDataReader1.Item(4)
            OHoraExtra.Valor_Cliente = OleDbDataReader1.Item(5)
            OHoraExtra.Valor_Venda = OleDbDataReader1.Item(6)
            Lista.Add(OHoraExtra)
        End While

        OleDbConnection1.Close()

        Return Lista

    End Function

    ''' <summary>
    ''' Fetches one detail line by its full key: group code, invoice number and activity.
    ''' </summary>
    Function BUSCAR_UMA_CATEGORIA(ByVal Codigo_Grupo50 As String, Codigo_Factura50 As String, Actividade50 As String) As DetalheGastoAgrupado
        Dim DetG As DetalheGastoAgrupado
        Dim Campos, Campos1, Campos2 As String
        Dim OleDbConnection1 As New OleDbConnection
        Dim OleDbCommand1 As New OleDbCommand
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()
        Campos = "CodigoGrupoDeGasto, NumeroFactura, IdActividade, ValorCaixa, ValorBanco, ValorCliente, ValorDaVenda"
        Campos1 = " where CodigoGrupoDeGasto = ? and NumeroFactura = ? and IdActividade = ?"
        Campos2 = ""
        OleDbCommand1.CommandText = "SELECT " & Campos & " FROM tb08DetalhesGrupoGasto" & Campos1 & Campos2 & ""

        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        ' Bound by position to the three ? markers in Campos1, in the same order.
        OleDbCommand1.Parameters.AddWithValue("@CodigoGrupoDeGasto", If(Codigo_Grupo50, ""))
        OleDbCommand1.Parameters.AddWithValue("@NumeroFactura", If(Codigo_Factura50, ""))
        OleDbCommand1.Parameters.AddWithValue("@Actividade", If(Actividade50, ""))

        Dim OleDbDataReader1 As OleDbDataReader = OleDbCommand1.ExecuteReader
        ' Only the first matching row is read, and its value is not checked. The key must exist,
        ' since the reads below need a current row.
        OleDbDataReader1.Read()

        DetG = New DetalheGastoAgrupado(String_de_conexao_local80)
        DetG.Codigo_Grupo = OleDbDataReader1.GetString(0)
        DetG.Numero_Factura = OleDbDataReader1.GetString(1)
        DetG.Actividade = OleDbDataReader1.GetString(2)
        DetG.Valor_Caixa = OleDbDataReader1.Item(3)
        DetG.Valor_Banco = OleDbDataReader1.Item(4)
        DetG.Valor_Cliente = OleDbDataReader1.Item(5)
        DetG.Valor_Venda = OleDbDataReader1.Item(6)

        OleDbConnection1.Close()
        Return DetG
    End Function
End Class
