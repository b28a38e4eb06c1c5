''' <summary>
''' Sums the cash, bank and credit amounts of one individual cash desk's documents that are neither
''' annulled nor yet posted to the treasury, for one activity type. The constructor maps the
''' activity id to a table and column names, runs a single parameterised query, and stores the count
''' and the sums in the public properties. The values are a snapshot taken when New runs. A database
''' error propagates out of the constructor.
''' </summary>
Public Class VendaAgrupadaResumido
    Public Property Valor_Total As Double
    Public Property Valor_Caixa As Double
    Public Property Valor_Banco As Double
    Public Property Valor_Cliente As Double
    Public Property Numero_de_Registos As Integer

    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String,
                   IdCaixaindividual50 As String,
                   Actividade_Vnda_ou_PS50 As String)

        String_de_conexao_local80 = String_de_conexao_local50

        Dim Actividade_Vnda_ou_PS As String = ""

        Dim FiltroDeSeleccao, CampoASeleccionar, OrdemDeSeleccao, TabelaAPesquisar As String

        ' The column names default to the sale columns. Only payment receipts change one of them,
        ' using ValorRecibo as the document value.
        Dim Coluna_ValorCaixa As String = "ValorCaixa"
        Dim Coluna_ValorBanco As String = "ValorBanco"
        Dim Coluna_ValorCliente As String = "ValorCliente"
        Dim Coluna_ValorVenda As String = "ValorVenda"

        Actividade_Vnda_ou_PS = Actividade_Vnda_ou_PS50

        If UCase(Actividade_Vnda_ou_PS) = UCase(Id_Actividade_Venda) Then
            FiltroDeSeleccao = ""

            TabelaAPesquisar = "tb03VendasMercadoria"
            CampoASeleccionar = "CodigoVenda"

            Coluna_ValorCaixa = "ValorCaixa"
            Coluna_ValorBanco = "ValorBanco"

            Coluna_ValorCliente = "ValorCliente"
            Coluna_ValorVenda = "ValorVenda"

        ElseIf UCase(Actividade_Vnda_ou_PS) = UCase(Id_Actividade_PS) Then

            TabelaAPesquisar = "tb011VendasServicos"
            CampoASeleccionar = "CodigoVendaServico"

            Coluna_ValorCaixa = "ValorCaixa"
            Coluna_ValorBanco = "ValorBanco"

            Coluna_ValorCliente = "ValorCliente"
            Coluna_ValorVenda = "ValorVenda"

        ElseIf UCase(Actividade_Vnda_ou_PS) = UCase(Id_Actividade_Encomenda) Then

            TabelaAPesquisar = "tb03Encomendas"
            CampoASeleccionar = "CodigoVenda"

            Coluna_ValorCaixa = "ValorCaixa"
            Coluna_ValorBanco = "ValorBanco"

            Coluna_ValorCliente = "ValorCliente"
            Coluna_ValorVenda = "ValorVenda"

        ElseIf UCase(Actividade_Vnda_ou_PS) = UCase(Id_Actividade_Pagamento) Then

            TabelaAPesquisar = "tb100RecibosDePagamento"
            CampoASeleccionar = "CodigoRecibo"

            Coluna_ValorCaixa = "ValorCaixa"
            Coluna_ValorBanco = "ValorBanco"

            Coluna_ValorCliente = "ValorCliente"
            Coluna_ValorVenda = "ValorRecibo"
        End If

        Dim conn As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        Dim ListaDeCampos As String
        Dim QueryString As String

        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        ListaDeCampos = ""
        ' Unlike the statistics class, this also requires LancadaNaTesouraria = False, so only
        ' documents still pending posting are counted.
        FiltroDeSeleccao = "CodigoCaixaIndividual = ?" & " AND EstadoDoDocumento <> 'A' and LancadaNaTesouraria = False"
        OrdemDeSeleccao = ""

        ' The select order is value, client, cash, bank. The loop reads indexes 1 to 3 and never
        ' uses the value column at index 0.
        ListaDeCampos = "" & Coluna_ValorVenda & ", " & Coluna_ValorCliente & ", " & Coluna_ValorCaixa & ", " & Coluna_ValorBanco & ""

        QueryString = "SELECT " & ListaDeCampos & " FROM " & TabelaAPesquisar & " WHERE " & FiltroDeSeleccao & ""

        comando.CommandText = QueryString
        comando.CommandType = CommandType.Text
        comando.Connection = conn
        ' The ? is bound by position, and a Nothing desk code becomes an empty string.
        comando.Parameters.AddWithValue("@CodigoCaixaIndividual", If(IdCaixaindividual50, ""))

        Dim resultadoDaconsulta As OleDb.OleDbDataReader

        resultadoDaconsulta = comando.ExecuteReader

        ' These locals shadow the properties of the same names, which is why the results are
        ' copied with Me. below.
        Dim Valor_Total As Double = 0
        Dim Valor_Caixa As Double = 0
        Dim Valor_Banco As Double = 0
        Dim Valor_Cliente As Double = 0
        Dim Numero_de_Registos As Integer = 0

        While resultadoDaconsulta.Read()
            Numero_de_Registos += 1
            Valor_Cliente += resultadoDaconsulta(1)
            Valor_Caixa += resultadoDaconsulta(2)
            Valor_Banco += resultadoDaconsulta(3)
            ' The total is the sum of the three payment sums, recomputed after each row: rows
            ' (client 10, cash 5, bank 0) and (0, 20, 5) give 40.
            Valor_Total = Valor_Cliente + Valor_Caixa + Valor_Banco
        End While

        Me.Numero_de_Registos = Numero_de_Registos

        Me.Valor_Caixa = Valor_Caixa
        Me.Valor_Banco = Valor_Banco
        Me.Valor_Cliente = Valor_Cliente
        Me.Valor_Total = Valor_Total

        Finally
            ' The connection is closed even if a row conversion throws. In that case the
            ' properties keep their defaults.
            conn.Close()
        End Try

    End Sub

End Class
