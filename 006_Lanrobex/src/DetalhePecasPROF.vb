' Reads the parts lines and the labour lines of a pro-forma sale from an OLE DB database and turns
' each row into a DetalhePecasPROF with its discounted prices worked out. Each LISTAR method takes
' a sale code and opens its own connection from the string given to the constructor. It runs one
' parameterised SELECT that joins the line table with the sale and catalogue tables, then reads
' the columns by position into new objects that carry the same connection string. Parts lines get
' unit and total prices after discount, and labour lines also get the undiscounted total and VAT.
' Both methods close the reader and connection before the caller works with the fully built list.
Imports System.Data.OleDb


''' <summary>
''' One pro-forma sale line, either parts or labour, plus the methods that load them. The
''' Mao_de_obra fields carry the price for both kinds of line.
''' </summary>
Public Class DetalhePecasPROF
    Public Property Nome_da_Peca As String
    Public Property Codigo_Venda As String
    Public Property Codigo_Peca As String
    Public Property GrupoDoObjecto As String
    Public Property NomePrecoOuMaoDeObra As String
    ''' <summary>
    ''' Unit price after the unit discount is taken off, filled by both methods.
    ''' </summary>
    Public Property Mao_de_obra_Unitario1 As Double
    ''' <summary>
    ''' Unit price as stored in PrecoUnitario, before any discount.
    ''' </summary>
    Public Property Mao_de_obra_Unitario_sem_Desconto As Double
    Public Property Quantidade1 As Integer
    ''' <summary>
    ''' Line total after discount, that is Mao_de_obra_Unitario1 times Quantidade1.
    ''' </summary>
    Public Property Mao_de_Obra_total1 As Double
    Public Property Desconto_Total As Double
    Public Property Desconto_Unitario As Double
    ''' <summary>
    ''' Set only by LISTAR_TODOS_SERVICOS1, as PrecoUnitario times Quantidade1.
    ''' </summary>
    Public Property Mao_de_Obra_total_sem_desconto As Double
    ''' <summary>
    ''' Iva_Unitario and Iva_Total are filled only for labour lines.
    ''' </summary>
    Public Property Iva_Unitario As Double
    Public Property Iva_Total As Double

    ''' <summary>
    ''' The connection string is kept so that each method can open a fresh connection. It is also
    ''' handed on to every line object that is built, and to VendaServicoMecanico013PROF.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns the parts lines of one sale, one object per joined row, in the order the provider
    ''' returns them. A sale with no matching rows gives an empty list, not Nothing.
    ''' </summary>
    Public Function LISTAR_TODAS_PECAS1(ByVal Codigo_da_Venda50 As String) As List(Of DetalhePecasPROF)

        Dim Venda_de_servico As New VendaServicoMecanico013PROF(String_de_conexao_local80)
        Dim Objecto_de_conexao As OleDbConnection
        Dim Comando_de_acesso As OleDbCommand
        Dim Campos_de_encomenda As String
        Dim Campos2 As String
        Dim Campos3 As String
        Dim String_SQL As String

        Dim Objecto_para_ler_dados As OleDbDataReader
        Dim linha As Integer
        Dim Condicao_de_venda As String
        Dim Condicao1 As String

        Dim Tabela_de_venda As String
        Dim Condicao3 As String

        Dim Encomenda_VendasServicos As New VendaServicoMecanico013PROF(String_de_conexao_local80)


        Encomenda_VendasServicos = Venda_de_servico.BUSCAR_UMA_VENDA1(Codigo_da_Venda50)

        Objecto_de_conexao = New OleDbConnection
        Comando_de_acesso = New OleDbCommand

        ' Open is called before the Try, so if it fails the exception goes straight to the caller
        ' and the Finally block does not run.
        Objecto_de_conexao.ConnectionString = String_de_conexao_local80
        Objecto_de_conexao.Open()
        Try
        ' The reader indexes below follow this column order. Adding or moving a column shifts
        ' every index after it.
        Campos_de_encomenda = "DM.CodigoVendaServico, DM.CodigoMaterialDePS, DM.PrecoUnitario," _
                            & " DM.Quantidade, DM.DescontoUnitario,"

        Campos2 = "M.Designacao"

        Campos3 = Campos_de_encomenda & Campos2

        ' The joins keep only lines whose sale exists in tb011VendasServicosProf and whose part
        ' exists in tb011MateriaisPS.
        Condicao3 = " and DM.CodigoVendaServico = VS.CodigoVendaServico and DM.CodigoMaterialDePS = M.CodigoMaterialDePS"

        ' There is no trailing space after ?, because Condicao3 starts with its own leading space
        ' before "and".
        Condicao_de_venda = "WHERE DM.CodigoVendaServico = ?"

        Condicao1 = Condicao_de_venda & Condicao3

        Tabela_de_venda = "tb011DetalheMateriaisUsadosProf as DM, tb011VendasServicosProf as VS, tb011MateriaisPS as M"

        String_SQL = "SELECT " & Campos3 & " FROM " & Tabela_de_venda & " " & Condicao1 & ""

        With Comando_de_acesso
            .CommandText = String_SQL
            .CommandType = CommandType.Text
            .Connection = Objecto_de_conexao
            ' A Nothing sale code is bound as an empty string, so the parameter always has a
            ' value.
            .Parameters.AddWithValue("?", If(Codigo_da_Venda50, ""))

            Objecto_para_ler_dados = .ExecuteReader
        End With

        Dim lista_de_encomedas_por_vendas As New List(Of DetalhePecasPROF)
        Dim Objecto_de_encomedas_por_vendas As DetalhePecasPROF

        linha = 0
        Dim soma_subtotal As Double = 0.0
        Dim soma_subtotal_real_caixa2 As Double = 0.0
        Dim soma_subtotal_real_caixa As Double = 0.0
        Dim Soma_descontos As Double = 0.0

        ' Each Read moves to the next joined row, and each row becomes a new object. GetString
        ' throws on a null code or designation, which ends the loop and runs the Finally block.
        While (Objecto_para_ler_dados.Read)
            Objecto_de_encomedas_por_vendas = New DetalhePecasPROF(String_de_conexao_local80)

            Objecto_de_encomedas_por_vendas.Codigo_Venda = Objecto_para_ler_dados.GetString(0)
            Objecto_de_encomedas_por_vendas.Codigo_Peca = Objecto_para_ler_dados.GetString(1)
            ' For parts, the Mao_de_obra fields hold the part price, as the class summary notes.
            Objecto_de_encomedas_por_vendas.Mao_de_obra_Unitario_sem_Desconto = Objecto_para_ler_dados.GetDouble(2)
            Objecto_de_encomedas_por_vendas.Quantidade1 = Objecto_para_ler_dados.GetInt32(3)
            ' CDbl accepts any numeric column type for the discount, but a null value throws
            ' InvalidCastException. GetDouble and GetInt32 above need the columns to be Double and
            ' Long Integer.
            Objecto_de_encomedas_por_vendas.Desconto_Unitario = CDbl(Objecto_para_ler_dados(4))
            Objecto_de_encomedas_por_vendas.Desconto_Total = Objecto_de_encomedas_por_vendas.Desconto_Unitario * Objecto_de_encomedas_por_vendas.Quantidade1

            ' The discount is per unit. Price 100, discount 10 and quantity 3 give unit 90, total
            ' 270 and Desconto_Total 30. Parts lines leave Mao_de_Obra_total_sem_desconto,
            ' Iva_Unitario and Iva_Total at 0.
            Objecto_de_encomedas_por_vendas.Mao_de_obra_Unitario1 = Objecto_de_encomedas_por_vendas.Mao_de_obra_Unitario_sem_Desconto - Objecto_de_encomedas_por_vendas.Desconto_Unitario
            Objecto_de_encomedas_por_vendas.Mao_de_Obra_total1 = Objecto_de_encomedas_por_vendas.Mao_de_obra_Unitario1 * Objecto_de_encomedas_por_vendas.Quantidade1

            ' Column 5 is M.Designacao, the last field in Campos3.
            Objecto_de_encomedas_por_vendas.Nome_da_Peca = Objecto_para_ler_dados.GetString(5)
            ' These fixed labels are what mark the line as parts. LISTAR_TODOS_SERVICOS1 sets
            ' different ones for labour.
            Objecto_de_encomedas_por_vendas.GrupoDoObjecto = "Peças"
            Objecto_de_encomedas_por_vendas.NomePrecoOuMaoDeObra = "PEÇAS"
            lista_de_encomedas_por_vendas.Add(Objecto_de_encomedas_por_vendas)

            linha = linha + 1
        End While

        ' Return runs the Finally block first, so the reader and connection are closed before the
        ' caller gets the list. The list is already complete at that point and does not depend on
        ' the reader.
        Return lista_de_encomedas_por_vendas
        Finally
            ' The reader is checked for Nothing because ExecuteReader may have thrown before
            ' anything was assigned to it. The connection is always assigned by this point.
            If Objecto_para_ler_dados IsNot Nothing Then Objecto_para_ler_dados.Close()
            Objecto_de_conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the labour lines of one sale with discount and VAT applied. Rows come from
    ''' tb011DetalheServicosRealizadosProf joined to the sale and service tables, and no rows gives
    ''' an empty list.
    ''' </summary>
    Public Function LISTAR_TODOS_SERVICOS1(ByVal Codigo_da_Venda50 As String, ByVal Eh_Proforma50 As Boolean) As List(Of DetalhePecasPROF)

        Dim Objecto_de_conexao As OleDbConnection
        Dim Comando_de_acesso As OleDbCommand
        Dim Campos_de_encomenda As String
        Dim Campos2 As String
        Dim Campos3 As String
        Dim String_SQL As String

        Dim Venda_de_servico As New VendaServicoMecanico013PROF(String_de_conexao_local80)
        Dim Objecto_para_ler_dados As OleDbDataReader
        Dim linha As Integer
        Dim Condicao_de_venda As String
        Dim Condicao1 As String

        Dim Tabela_de_venda As String
        Dim Condicao3 As String

        Dim Encomenda_VendasServicos As New VendaServicoMecanico013PROF(String_de_conexao_local80)


        Encomenda_VendasServicos = Venda_de_servico.BUSCAR_UMA_VENDA1(Codigo_da_Venda50)

        Objecto_de_conexao = New OleDbConnection
        Comando_de_acesso = New OleDbCommand

        Objecto_de_conexao.ConnectionString = String_de_conexao_local80
        Objecto_de_conexao.Open()
        Try

        ' The trailing comma joins this part onto Campos2. Columns 0 to 2 come from here.
        Campos_de_encomenda = "DV.CodigoVendaServico, DV.CodigoServico, DV.PrecoUnitario,"

        ' Columns 3 to 6 come from here in this order: quantity, tax rate, unit discount and
        ' service name.
        Campos2 = "DV.Quantidade, DV.TaxaDoImpostoDeConsumo, DV.DescontoComercial, S.Designacao"

        Campos3 = Campos_de_encomenda & Campos2

        ' These are inner joins. A line is left out when its CodigoServico has no row in
        ' tb011Servicos or its sale is missing from tb011VendasServicosProf.
        Condicao3 = "and VS.CodigoVendaServico = DV.CodigoVendaServico and DV.CodigoServico = S.CodigoServico"


        ' The space after ? separates it from Condicao3, which starts with "and" and has no space
        ' in front.
        Condicao_de_venda = "WHERE DV.CodigoVendaServico = ? "

        Condicao1 = Condicao_de_venda & Condicao3

        Tabela_de_venda = "tb011DetalheServicosRealizadosProf as DV, tb011VendasServicosProf as VS, tb011Servicos as S"

        String_SQL = "SELECT " & Campos3 & " FROM " & Tabela_de_venda & " " & Condicao1 & ""

        With Comando_de_acesso
            .CommandText = String_SQL
            .CommandType = CommandType.Text
            .Connection = Objecto_de_conexao
            ' There is a single ? marker, and the sale code is bound to it by position.
            .Parameters.AddWithValue("?", If(Codigo_da_Venda50, ""))

            Objecto_para_ler_dados = .ExecuteReader
        End With

        Dim lista_de_encomedas_por_vendas As New List(Of DetalhePecasPROF)
        Dim Objecto_de_encomedas_por_vendas As DetalhePecasPROF

        linha = 0
        Dim soma_subtotal As Double = 0.0
        Dim soma_subtotal_real_caixa2 As Double = 0.0
        Dim soma_subtotal_real_caixa As Double = 0.0
        Dim Soma_descontos As Double = 0.0

        While (Objecto_para_ler_dados.Read)
            Objecto_de_encomedas_por_vendas = New DetalhePecasPROF(String_de_conexao_local80)

            Objecto_de_encomedas_por_vendas.Codigo_Venda = Objecto_para_ler_dados.GetString(0)

            Objecto_de_encomedas_por_vendas.Codigo_Peca = Objecto_para_ler_dados.GetString(1)
            Objecto_de_encomedas_por_vendas.Mao_de_obra_Unitario_sem_Desconto = Objecto_para_ler_dados.GetDouble(2)
            Objecto_de_encomedas_por_vendas.Quantidade1 = Objecto_para_ler_dados.GetInt32(3)

            ' This total uses the price before the discount, so it can be worked out before the
            ' discount column is read.
            Objecto_de_encomedas_por_vendas.Mao_de_Obra_total_sem_desconto = Objecto_de_encomedas_por_vendas.Mao_de_obra_Unitario_sem_Desconto * Objecto_de_encomedas_por_vendas.Quantidade1
            ' TaxaDoImpostoDeConsumo is a percentage, where 14 means 14%, so it is divided by 100
            ' below.
            Dim taxa_do_imposto As Double = Objecto_para_ler_dados.GetDouble(4)
            ' Unlike the CDbl conversion in LISTAR_TODAS_PECAS1, GetDouble needs DescontoComercial
            ' to be a Double column and throws on null.
            Objecto_de_encomedas_por_vendas.Desconto_Unitario = Objecto_para_ler_dados.GetDouble(5)
            Objecto_de_encomedas_por_vendas.Desconto_Total = Objecto_de_encomedas_por_vendas.Desconto_Unitario * Objecto_de_encomedas_por_vendas.Quantidade1

            Objecto_de_encomedas_por_vendas.Mao_de_obra_Unitario1 = Objecto_de_encomedas_por_vendas.Mao_de_obra_Unitario_sem_Desconto - Objecto_de_encomedas_por_vendas.Desconto_Unitario
            Objecto_de_encomedas_por_vendas.Mao_de_Obra_total1 = Objecto_de_encomedas_por_vendas.Mao_de_obra_Unitario1 * Objecto_de_encomedas_por_vendas.Quantidade1

            ' VAT is charged on the discounted unit price. Price 100, discount 10, rate 14 and
            ' quantity 3 give unit 90, Iva_Unitario 12.6, Iva_Total 37.8, Mao_de_Obra_total1 270
            ' and Mao_de_Obra_total_sem_desconto 300.
            Objecto_de_encomedas_por_vendas.Iva_Unitario = Objecto_de_encomedas_por_vendas.Mao_de_obra_Unitario1 * (taxa_do_imposto / 100.0)
            ' The VAT total is the rounded-free product of unit VAT and quantity. No rounding is
            ' applied anywhere, so totals can carry long decimal tails.
            Objecto_de_encomedas_por_vendas.Iva_Total = Objecto_de_encomedas_por_vendas.Iva_Unitario * Objecto_de_encomedas_por_vendas.Quantidade1

            Objecto_de_encomedas_por_vendas.Nome_da_Peca = Objecto_para_ler_dados.GetString(6)
            ' These fixed labels mark the line as labour, in contrast to the "Peças" and "PEÇAS"
            ' set for parts.
            Objecto_de_encomedas_por_vendas.GrupoDoObjecto = "Servíços"
            Objecto_de_encomedas_por_vendas.NomePrecoOuMaoDeObra = "Mão-de-obra"

            lista_de_encomedas_por_vendas.Add(Objecto_de_encomedas_por_vendas)

            linha = linha + 1
        End While

        Return lista_de_encomedas_por_vendas
        Finally
            ' Runs both on normal return and on any exception after Open, so a failed read still
            ' releases the connection.
            If Objecto_para_ler_dados IsNot Nothing Then Objecto_para_ler_dados.Close()
            Objecto_de_conexao.Close()
        End Try
    End Function

End Class
