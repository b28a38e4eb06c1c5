' Loads six monetary values from the newest row of tb01MovimentosDoCliente for one client code
' into public properties, once, at construction. A MovimentoDoCliente object first reports whether
' any row exists. Only then is an OleDb connection opened, a parameterized query run and its first
' row copied. Nothing reloads later, so a new instance is needed to see newer movements.
Imports System.Data.OleDb

''' <summary>
''' Snapshot of a client's latest movement, loaded in the constructor. All values are 0 when the
''' client has no movements.
''' </summary>
Public Class SaldoCliente1
    Public Property ValorMovimento As Double
    Public Property SaldoInical As Double
    Public Property SaldoDoMovimento As Double
    Public Property SaldoFinal As Double
    Public Property DebitoDoMovimento As Double
    Public Property CreditoDoMovimento As Double
    ''' <summary>
    ''' Set only on the branch where movements exist.
    ''' </summary>
    Private Property String_de_conexao As String

    Public Sub New(ByVal String_de_conexao50 As String, ByVal CodigoCliente50 As String)
        Dim ObjMDC50 As New MovimentoDoCliente(String_de_conexao50, "Cliente")
        ' Checked first because the query below reads the first row without testing the result of
        ' Read. On an empty result the column reads would throw.
        Dim ExisteAlgumMovimento As Boolean = ObjMDC50.EXISTE_ALGUM_MOVIMENTO_DESTE_CLIENTE(CodigoCliente50)

        If ExisteAlgumMovimento = True Then
            Me.String_de_conexao = String_de_conexao50
            Dim Conexao50 As New OleDbConnection
            Dim Comando50 As New OleDbCommand

            Conexao50.ConnectionString = Me.String_de_conexao
            Conexao50.Open()

            ' This column order fixes the reader ordinals 0 to 5 read below, so SaldoDoMovimento
            ' is index 5 even though it is assigned third.
            Dim Campos04 As String = "ValorMovimento, SaldoInicial, SaldoFinal, ValorDebito, ValorCredito, SaldoDoMovimento"

            'Cláusula ORDER BY 
            Dim OrderBy As String = " ORDER BY Numeracao DESC"

            'Cláusula WHERE 
            Dim Condicao As String = " WHERE CodigoCliente = ?"

            Dim Comando_Sql_Puro As String = "SELECT " & Campos04 &
            " FROM tb01MovimentosDoCliente" & Condicao & "" & OrderBy & ""

            Comando50.CommandText = Comando_Sql_Puro
            ' OleDb binds ? placeholders by position, not by name; a Nothing code is sent as an
            ' empty string.
            Comando50.Parameters.AddWithValue("@CodigoCliente", If(CodigoCliente50, ""))
            Comando50.CommandType = CommandType.Text
            Comando50.Connection = Conexao50
            Dim DataReader50 As OleDbDataReader = Comando50.ExecuteReader
            DataReader50.Read()

            ' Each value is converted implicitly from Object to Double, so a DBNull column would
            ' throw here.
            Dim ValorMovimento50 As Double = DataReader50(0)
            Dim SaldoInical50 As Double = DataReader50(1)
            Dim SaldoFinal50 As Double = DataReader50(2)
            Dim DebitoDoMovimento50 As Double = DataReader50(3)
            Dim CreditoDoMovimento50 As Double = DataReader50(4)
            Dim SaldoDoMovimento50 As Double = DataReader50(5)
            ' Closing the connection also ends the open reader.
            Conexao50.Close()

            Me.ValorMovimento = ValorMovimento50
            Me.SaldoInical = SaldoInical50
            Me.SaldoDoMovimento = SaldoDoMovimento50
            Me.SaldoFinal = SaldoFinal50
            Me.DebitoDoMovimento = DebitoDoMovimento50
            Me.CreditoDoMovimento = CreditoDoMovimento50
        Else
            Me.ValorMovimento = 0.0
            Me.SaldoInical = 0.0
            Me.SaldoDoMovimento = 0.0
            Me.SaldoFinal = 0.0
            Me.DebitoDoMovimento = 0.0
            Me.CreditoDoMovimento = 0.0
        End If

    End Sub

End Class
