' Records, cancels, looks up and lists monthly salary-processing runs in the
' tb02ProcessamentoDeSalarios table over OleDb, and reports each outcome in a message box. Both
' processing and cancelling first ask O_SALARIO_DESTE_MES_FOI_PROCESSADO whether a non-cancelled
' row exists for the year and month. Only then do they write the table and pass the three totals
' to LancamentoDeSalario. Cancelling sets FoiAnulado instead of deleting, then reads the totals
' back through BUSCAR_UM_PROCESSAMENTO_SALARIAL so the same amounts reach the reversal. Each
' method opens its own connection from the string given to the constructor.
Imports System.Data.OleDb
Imports System.Windows.Forms


Public Class ProcessamentoDeSalario
    Public Property Codigo_Processamento As String
    Public Property Ano As Integer
    Public Property Mes As Integer
    Public Property Data As DateTime
    Public Property Comentario As String
    Public Property IRT As Double
    Public Property INSS11 As Double
    Public Property SL As Double
    
    ''' <summary>
    ''' The constructor is the only place this connection string is set. Every method copies it into
    ''' a new OleDbConnection and into any helper object it creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Sub PROCESSAR_TODOS_SALARIOS_SALARIO(Ano50 As Integer, Mes50 As Integer, Data_Processamento50 As Date, Comentario50 As String, username50 As String, Salario_Liquido50 As Double, INSSS_11_Porc50 As Double, IRT50 As Double, Actividade50 As String, Mostrar_Detalhes_do_lancamento50 As Boolean, User50 As String)
        Dim P_S1 As New ProcessamentoDeSalario(String_de_conexao_local80)
        ' The check runs on a fresh instance that shares only the connection string, so the answer
        ' is the same as calling it on Me.
        Dim bool As Boolean = P_S1.O_SALARIO_DESTE_MES_FOI_PROCESSADO(Ano50, Mes50)
        If bool = False Then
            ' The same number fills the numeric Numeracao column and ends the text code. For
            ' example, 12 gives "Procs012".
            Dim cod_o As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02ProcessamentoDeSalarios", "Numeracao")
            Dim codigo As String = "Procs0" & cod_o
            Dim con As New OleDbConnection
            Dim cmd As New OleDbCommand
            con.ConnectionString = String_de_conexao_local80
            con.Open()
            Try

            Dim campos As String = "Numeracao, CodigoProcessamentoSalarialBruto, AnoEconomico, Mes, DataProcessamento, Comentario, Username, SalarioLiquido, INSS11, IRT"
            ' Year and month go in bare, while the date and the three amounts are quoted. All of
            ' them enter the SQL in the string form that VB's conversion of Date and Double
            ' produces.
            Dim values1 As String = "" & cod_o & ", '" & codigo & "', " & Ano50 & " , " & Mes50 & ", '" & Data_Processamento50 & "', "
            Dim values2 As String = "?, ?, '" & Salario_Liquido50 & "', '" & INSSS_11_Porc50 & "', '" & IRT50 & "'"
            Dim values As String = values1 & values2
            Dim query As String = "INSERT INTO tb02ProcessamentoDeSalarios (" & campos & ") VALUES (" & values & ")"
            cmd.CommandText = query
            ' OleDb fills the ? placeholders by position, so the comment must be added before the
            ' username to match values2. A Nothing value is stored as an empty string.
            cmd.Parameters.AddWithValue("?", If(Comentario50, ""))
            cmd.Parameters.AddWithValue("?", If(username50, ""))
            cmd.CommandType = CommandType.Text
            cmd.Connection = con
            Dim dr As OleDbDataReader
            ' ExecuteReader runs the INSERT; the returned reader is never read.
            dr = cmd.ExecuteReader
            Dim LS1 As New LancamentoDeSalario(String_de_conexao_local80)
            ' Posting runs only after the INSERT returns. If the INSERT throws, Finally closes the
            ' connection and neither the posting nor the success message happens.
            LS1.PROCESSAR_SALARIO(Salario_Liquido50, INSSS_11_Porc50, IRT50, Mostrar_Detalhes_do_lancamento50, User50)

            MessageBox.Show("TODOS SALÁRIOS FORAM PROCESSADOS COM SUCESSO!")
            Finally
                con.Close()
            End Try
        Else
            MessageBox.Show("O salário deste mês já foi processado!")
        End If
    End Sub
    Public Sub ANULAR_PROCESSAMENTO_DE_TODOS_SALARIOS_SALARIO(Ano50 As Integer, Mes50 As Integer, Mostrar_Detalhes_do_lancamento50 As Boolean, User50 As String)
        Dim P_S1 As New ProcessamentoDeSalario(String_de_conexao_local80)
        'VERIFICAR SE O SALÁRIO ESTA PROCESSADO
        Dim bool As Boolean = P_S1.O_SALARIO_DESTE_MES_FOI_PROCESSADO(Ano50, Mes50)
        If bool = True Then
            Dim con As New OleDbConnection
            Dim cmd As New OleDbCommand

            con.ConnectionString = String_de_conexao_local80
            con.Open()
            ' Concatenating True yields the text True, so the statement sets FoiAnulado = True.
            Dim values As String = "FoiAnulado = " & True & ""
            ' Every row of that year and month is flagged, including rows cancelled earlier, and
            ' all of them count in RecordsAffected.
            Dim where As String = "AnoEconomico = " & Ano50 & " and Mes = " & Mes50 & ""
            Dim query As String = "UPDATE tb02ProcessamentoDeSalarios set " & values & " where " & where & ""
            cmd.CommandText = query
            cmd.CommandType = CommandType.Text
            cmd.Connection = con
            Dim dr As OleDbDataReader
            dr = cmd.ExecuteReader
            Dim RA As Integer = dr.RecordsAffected
            ' The reversal is posted only when at least one row was changed.
            If RA > 0 Then
                Dim LS2 As New LancamentoDeSalario(String_de_conexao_local80)
                Dim PS2 As New ProcessamentoDeSalario(String_de_conexao_local80)
                ' This replaces the instance created just above with the newest row for the month,
                ' which is the row just flagged.
                PS2 = P_S1.BUSCAR_UM_PROCESSAMENTO_SALARIAL(Ano50, Mes50)
                ' The amounts go in the same order PROCESSAR_SALARIO received them: net salary,
                ' INSS 11%, then IRT.
                LS2.ANULAR_PROCESSAMENTO_DE_SALARIO(PS2.SL, PS2.INSS11, PS2.IRT, Mostrar_Detalhes_do_lancamento50, User50)
                MessageBox.Show("O PROCESSAMENTO DE SALÁRIOS FOI ANULADO")
            Else
                MessageBox.Show("Não foi possível anular o processamento de salários!")
            End If
            con.Close()
        Else
            MessageBox.Show("O salário deste mês não está processado, por isso o " & vbNewLine & "processamento de salários não pode ser anulado")
        End If
    End Sub
    ''' <summary>
    ''' There is no FoiAnulado filter, so the newest matching row (highest Numeracao) is returned whether or not it was
    ''' cancelled. If nothing matches, Read returns False and the first GetString call throws.
    ''' </summary>
    Function BUSCAR_UM_PROCESSAMENTO_SALARIAL(Ano50 As String, Mes50 As Integer) As ProcessamentoDeSalario
        ' The trailing comma is needed because the two parts are joined with no separator.
        ' Positions 0 to 6 read below follow this field order.
        Dim ConjuntoDeCampos1 As String = "CodigoProcessamentoSalarialBruto, AnoEconomico, Mes, Dataprocessamento,"
        Dim ConjuntoDeCampos2 As String = "SalarioLiquido, INSS11, IRT"
        Dim ConjuntoDeCampos As String = ConjuntoDeCampos1 & ConjuntoDeCampos2
        Dim con As New OleDbConnection
        Dim cmd As New OleDbCommand
        con.ConnectionString = String_de_conexao_local80
        con.Open()
        
        Dim selectSQL As String = "SELECT " & ConjuntoDeCampos & " FROM tb02ProcessamentoDeSalarios WHERE AnoEconomico = ? and Mes = ? ORDER BY Numeracao DESC"
        selectSQL = selectSQL
        cmd.CommandText = selectSQL
        cmd.Parameters.AddWithValue("?", Ano50)
        cmd.Parameters.AddWithValue("?", Mes50)
        cmd.CommandType = CommandType.Text
        cmd.Connection = con
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader
        dr.Read()
        Dim P1 As New ProcessamentoDeSalario(String_de_conexao_local80)
        P1.Codigo_Processamento = dr.GetString(0)
        P1.Ano = dr.GetInt32(1)
        P1.Mes = dr.GetInt32(2)
        P1.Data = dr.GetDateTime(3)
        
        P1.SL = dr.GetDouble(4)
        P1.INSS11 = dr.GetDouble(5)
        P1.IRT = dr.GetDouble(6)
        con.Close()
        Return P1
    End Function
    ''' <summary>
    ''' Returns every row for the year, cancelled ones included. With no ORDER BY, the order is
    ''' whatever the provider returns.
    ''' </summary>
    Function LISTAR_PROCESSAMENTO_DE_SALARIOS(Ano50 As String) As List(Of ProcessamentoSalarialBrutoRESUMO)
        Dim con As New OleDbConnection
        Dim cmd As New OleDbCommand
        'CRIANDO OS CAMPOS
        Dim ConjuntoDeCampos1 As String = "CodigoProcessamentoSalarialBruto, AnoEconomico, Mes, Dataprocessamento"
        Dim ConjuntoDeCampos2 As String = ""
        Dim ConjuntoDeCampos As String = ConjuntoDeCampos1 & ConjuntoDeCampos2
        'ABRIR O CONECT
        con.ConnectionString = String_de_conexao_local80
        con.Open()
        'CRIAR A QUERY
        Dim selectSQL As String = "SELECT " & ConjuntoDeCampos & " FROM tb02ProcessamentoDeSalarios WHERE AnoEconomico = ?"
        selectSQL = selectSQL
        'EXECUTAR CONTRULAR O VALOR
        cmd.CommandText = selectSQL
        cmd.Parameters.AddWithValue("?", Ano50)
        cmd.CommandType = CommandType.Text
        cmd.Connection = con
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader
        'PREPARAR A LISTA
        Dim lista As New List(Of ProcessamentoSalarialBrutoRESUMO)
        Dim numeracao As Integer = 0
        While dr.Read = True
            Dim P1 As New ProcessamentoSalarialBrutoRESUMO
            ' Numero is the zero-based position in the list, not the Numeracao column; for
            ' example, the third row read gets 2.
            P1.Numero = numeracao
            P1.Id = dr.GetString(0)
            P1.Ano = dr.GetInt32(1)
            P1.Mes = dr.GetInt32(2)
            P1.Data_Processamento = dr.GetDateTime(3)
            lista.Add(P1)
            numeracao += 1
        End While
        'FECHAR A LISTA
        con.Close()
        Return lista
        'FIM
    End Function
    Public Function O_SALARIO_DESTE_MES_FOI_PROCESSADO(Ano50 As Integer, Mes50 As Integer) As Boolean
        Dim con As New OleDbConnection
        Dim cmd As New OleDbCommand
        con.ConnectionString = String_de_conexao_local80
        con.Open()
        ' Only rows with FoiAnulado = False are counted, so a cancelled month can be processed
        ' again. That adds a new row with a higher Numeracao, which
        ' BUSCAR_UM_PROCESSAMENTO_SALARIAL then returns first.
        Dim selectSQL1 As String = "SELECT COUNT(CodigoProcessamentoSalarialBruto) FROM tb02ProcessamentoDeSalarios WHERE AnoEconomico = " & Ano50 & " and Mes = " & Mes50 & " and FoiAnulado = False"
        selectSQL1 = selectSQL1
        cmd.CommandText = selectSQL1
        cmd.CommandType = CommandType.Text
        cmd.Connection = con
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader
        Dim lista As New List(Of ProcessamentoSalarialBrutoRESUMO)
        Dim numeracao As Integer = 0
        ' A COUNT query returns exactly one row, so a single Read places the reader on the count.
        dr.Read()
        Dim NCPS As Integer = dr.GetInt32(0)
        con.Close()
        ' Any positive count gives True; for example, two non-cancelled rows for the month still
        ' give True.
        If NCPS > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
