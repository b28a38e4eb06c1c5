''' <summary>
''' Loads the lines of one pro-forma sale from tb03DetalheVendaMercadoriasProForma over OLE DB, all
''' inside the constructor. It builds one VendaDetalheResumoPROFORMA00 per row and sums the totals.
''' The connection is opened before the Try and closed in Finally even when the query or a read
''' throws. Adesao is fixed at zero, so unit prices pass through unchanged, both tax totals are
''' zero, and the total with tax equals the total without.
''' </summary>
Public Class VendaDetalheResumoGeralProForma
    Public Property Total_Venda_Sem_Imposto As Double
    Public Property Total_Venda_Com_Imposto As Double
    Public Property Total_Imp_de_Consumo As Double
    Public Property Total_Imp_de_selo As Double
    Public Property Lista_de_Itens As List(Of VendaDetalheResumoPROFORMA00)
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_da_Venda50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
        Dim Adesao As Double = 0
        Dim SQL As String
        Dim Cn As New System.Data.OleDb.OleDbConnection
        Dim Cm As New System.Data.OleDb.OleDbCommand

        Cn.ConnectionString = String_de_conexao_local80
        Cn.Open()
        Try

        Dim Itens = "NomeDoProduto, PrecoUnitario, Quantidade"

        SQL = "SELECT " & Itens & " FROM tb03DetalheVendaMercadoriasProForma WHERE CodigoVenda = ?"
        Cm.CommandText = SQL
        Cm.CommandType = CommandType.Text
        Cm.Connection = Cn
        ' A Nothing sale code is sent as an empty string. OLE DB binds by the position of the ?
        ' marker, so the parameter name is only a label.
        Cm.Parameters.AddWithValue("@CodigoVenda", If(Codigo_da_Venda50, ""))
        Dim DR As System.Data.OleDb.OleDbDataReader
        DR = Cm.ExecuteReader()
        Dim NomeProduto As String
        Dim PrcUni1 As Double
        Dim PrcUni As Double
        Dim Qtd As Integer
        Dim TotalItem As Double
        Dim b As Integer
        Dim ttl As Double = 0
        Dim Lst_Tb_DtVdItem As New List(Of VendaDetalheResumoPROFORMA00)
        While DR.Read
            b = b + 1
            Dim tDVI As New VendaDetalheResumoPROFORMA00
            NomeProduto = DR.GetString(0)
            PrcUni = DR.GetDouble(1)
            ' The typed Get calls need a non-null value of the matching type in each column, or
            ' the read throws.
            Qtd = DR.GetInt32(2)
            ' Markup is Adesao percent of the unit price, e.g. price 100, Adesao 0 gives PrcUni1
            ' 0, PrcUni2 100, and with Qtd 3 TotalItem 300.
            PrcUni1 = PrcUni * (Adesao / 100)
            Dim PrcUni2 As Double = PrcUni + PrcUni1
            TotalItem = PrcUni2 * Qtd
            Dim PrcUni00 As Double = PrcUni * Qtd
            ' ttl accumulates price times quantity without the markup, so it is the untaxed sale
            ' total.
            ttl = ttl + PrcUni00
            tDVI.Nome_Prod = NomeProduto
            tDVI.PrecoU = PrcUni2
            tDVI.Qtd = Qtd
            tDVI.Total = TotalItem
            Lst_Tb_DtVdItem.Add(tDVI)


        End While
        Total_Venda_Sem_Imposto = ttl
        Total_Imp_de_Consumo = Me.Total_Venda_Sem_Imposto * (Adesao / 100)
        Total_Imp_de_selo = Me.Total_Venda_Sem_Imposto * (Adesao / 100)
        ' Only the consumption tax is added to the total; the stamp tax is computed but not
        ' included.
        Total_Venda_Com_Imposto = Me.Total_Venda_Sem_Imposto + Me.Total_Imp_de_Consumo
        ' The list is assigned only after every row is read, so if a read throws, Lista_de_Itens
        ' stays Nothing.
        Lista_de_Itens = Lst_Tb_DtVdItem
        Finally
            Cn.Close()
        End Try

    End Sub



End Class
