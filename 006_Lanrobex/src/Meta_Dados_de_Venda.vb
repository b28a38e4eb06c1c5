' Classes that load the details of a service sale from an OleDb database while they are being
' constructed. Two loader classes join sale, material and material-usage tables to build a list of
' item records and a parts total. Two client classes read the client code and names for one sale.
' Each constructor opens its own connection, runs one parameterized query, fills public properties
' and closes the connection in a Finally block, so the data is ready once New returns. Each
' PROF/REAL pair has the same code line for line.
Imports System.Data.OleDb
Imports System.Windows.Forms
''' <summary>
''' Holds one sale line's figures as unit and line amounts in three forms: with tax, discounted
''' without tax, and undiscounted without tax. It also holds both discount kinds, the advance paid
''' and the registration date. It has no logic of its own.
''' </summary>
Public Class VendaPSDetalheResumo00

    Public Property Codigo_Item As String
    Public Property Nome_Prod As String
    Public Property CodigoProduto As String
    Public Property Preco_Unitario_Com_imposto As Double
    Public Property Preco_Unitario_descontado_sem_IVA As Double
    Public Property Preco_Unitario_nao_descontado_sem_IVA As Double
    Public Property Qtd As Integer
    Public Property Imposto_Unitario As Double
    Public Property Imposto_total As Double
    Public Property Total_com_imposto As Double
    Public Property Total_descontado_sem_imposto As Double
    Public Property Total_nao_descontado_sem_imposto As Double
    Public Property Desconto_comercial As Double
    Public Property Desconto_Financeiro As Double
    Public Property ValorAdiantado As Double
    Public Property DataRegisto As Date

End Class

''' <summary>
''' Loads the materials used in one service sale and their gross total when constructed. The
''' connection string is kept in a private property after the constructor ends.
''' </summary>
Public Class VendaServDetalheResumoGeral013PROF
    Public Property Valor_das_Pecas As Double
    Public Property Lista_de_Itens As List(Of VendaDeServicodMecanicosDetalheResumo00)
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Open is called before Try, so if it throws there is nothing to close. After it succeeds,
    ''' Finally closes the connection even when a read or a cast fails. A throwing constructor
    ''' yields no object.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_da_Venda50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
        Dim Conexao_local80 As New OleDbConnection
        Dim Comando_local80 As New OleDbCommand

        Conexao_local80.ConnectionString = String_de_conexao_local80
        Conexao_local80.Open()
        Try
        Dim Colunas80 As String
        Dim Colunas80_2 As String = "P.Designacao, D.CodigoMaterialDePS, D.PrecoUnitario, D.Quantidade, D.DescontoUnitario"
        Colunas80 = Colunas80_2

        Dim String_Nome_de_Tabela80 As String
        Dim String_Nome_de_Tabela80_1 As String = "tb011VendasServicosProf as V, tb011MateriaisPS as P, tb011DetalheMateriaisUsadosProf as D"
        String_Nome_de_Tabela80 = String_Nome_de_Tabela80_1

        Dim Condicoes80 As String
        ' The join through V keeps only usage rows whose sale exists in the header table. Rows
        ' whose material code has no match in P are dropped silently.
        Dim Condicoes80_1 As String = " WHERE V.CodigoVendaServico = D.CodigoVendaServico and D.CodigoMaterialDePS = P.CodigoMaterialDePS"
        Dim Condicoes80_2 As String = " AND V.CodigoVendaServico = ?"
        Condicoes80 = Condicoes80_1 & Condicoes80_2


        Dim String_de_Comando80 As String = "SELECT " & Colunas80 & " FROM " & String_Nome_de_Tabela80 & "" & Condicoes80 & ""

        Comando_local80.CommandText = String_de_Comando80
        Comando_local80.CommandType = CommandType.Text
        Comando_local80.Connection = Conexao_local80
        ' OleDb binds parameters by position, so the "?" name is not used. A Nothing sale code is
        ' sent as an empty string, which matches only sales stored with an empty code, giving an
        ' empty list and a zero total.
        Comando_local80.Parameters.AddWithValue("?", If(Codigo_da_Venda50, String.Empty))

        Dim Reader_local80 As OleDbDataReader
        Reader_local80 = Comando_local80.ExecuteReader()

        Dim Lista_de_Itens_vendidos As New List(Of VendaDeServicodMecanicosDetalheResumo00)
        Dim Total_de_Itens As Double = 0
        Dim contador_de_itens As Integer = 0

        While Reader_local80.Read
            contador_de_itens += 1
            ''preencher
            Dim Item_da_Venda As New VendaDeServicodMecanicosDetalheResumo00

            ' The typed getters need exact column types. GetDouble needs a Double column and
            ' GetInt32 a 32-bit integer column. A Null in any of the first four columns raises and
            ' aborts construction.
            Item_da_Venda.Nome_Prod = Reader_local80.GetString(0)
            Item_da_Venda.Codigo_Produto = Reader_local80.GetString(1)
            Item_da_Venda.Preco_Unitario = Reader_local80.GetDouble(2)
            Item_da_Venda.Qtd = Reader_local80.GetInt32(3)
            ' Unlike the typed getters, CDbl on the indexer accepts any numeric column type. A
            ' Null here still raises.
            Item_da_Venda.Desconto_Total = CDbl(Reader_local80(4))
            ' The line total is gross because the discount is stored but not subtracted. For
            ' example, price 12.5, quantity 4 and discount 1 give Total 50, and 50 is what goes
            ' into the running sum.
            Item_da_Venda.Total = Item_da_Venda.Preco_Unitario * Item_da_Venda.Qtd
            Total_de_Itens = Total_de_Itens + Item_da_Venda.Total
            Lista_de_Itens_vendidos.Add(Item_da_Venda)
        End While
        ' Both properties are set only after the loop. If a row fails, Valor_das_Pecas stays 0 and
        ' Lista_de_Itens stays Nothing. When no rows match, the results are 0 and an empty list.
        Valor_das_Pecas = Total_de_Itens
        Lista_de_Itens = Lista_de_Itens_vendidos
        Finally
            Conexao_local80.Close()
        End Try
    End Sub

End Class




''' <summary>
''' Runs the same query and row mapping as the PROF loader above, so a change to one must be copied
''' to the other to keep them matching.
''' </summary>
Public Class VendaServDetalheResumoGeral013REAL
    Public Property Valor_das_Pecas As Double
    Public Property Lista_de_Itens As List(Of VendaDeServicodMecanicosDetalheResumo00)
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_da_Venda50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
        Dim Conexao_local80 As New OleDbConnection
        Dim Comando_local80 As New OleDbCommand

        Conexao_local80.ConnectionString = String_de_conexao_local80
        Conexao_local80.Open()
        Try
        Dim Colunas80 As String
        Dim Colunas80_2 As String = "P.Designacao, D.CodigoMaterialDePS, D.PrecoUnitario, D.Quantidade, D.DescontoUnitario"
        Colunas80 = Colunas80_2

        Dim String_Nome_de_Tabela80 As String
        Dim String_Nome_de_Tabela80_1 As String = "tb011VendasServicosProf as V, tb011MateriaisPS as P, tb011DetalheMateriaisUsadosProf as D"
        String_Nome_de_Tabela80 = String_Nome_de_Tabela80_1

        Dim Condicoes80 As String
        Dim Condicoes80_1 As String = " WHERE V.CodigoVendaServico = D.CodigoVendaServico and D.CodigoMaterialDePS = P.CodigoMaterialDePS"
        Dim Condicoes80_2 As String = " AND V.CodigoVendaServico = ?"
        Condicoes80 = Condicoes80_1 & Condicoes80_2


        Dim String_de_Comando80 As String = "SELECT " & Colunas80 & " FROM " & String_Nome_de_Tabela80 & "" & Condicoes80 & ""

        Comando_local80.CommandText = String_de_Comando80
        Comando_local80.CommandType = CommandType.Text
        Comando_local80.Connection = Conexao_local80
        Comando_local80.Parameters.AddWithValue("?", If(Codigo_da_Venda50, String.Empty))

        Dim Reader_local80 As OleDbDataReader
        Reader_local80 = Comando_local80.ExecuteReader()

        Dim Lista_de_Itens_vendidos As New List(Of VendaDeServicodMecanicosDetalheResumo00)
        Dim Total_de_Itens As Double = 0
        Dim contador_de_itens As Integer = 0

        While Reader_local80.Read
            contador_de_itens += 1
            ''preencher
            Dim Item_da_Venda As New VendaDeServicodMecanicosDetalheResumo00

            Item_da_Venda.Nome_Prod = Reader_local80.GetString(0)
            Item_da_Venda.Codigo_Produto = Reader_local80.GetString(1)
            Item_da_Venda.Preco_Unitario = Reader_local80.GetDouble(2)
            Item_da_Venda.Qtd = Reader_local80.GetInt32(3)
            Item_da_Venda.Desconto_Total = CDbl(Reader_local80(4))
            Item_da_Venda.Total = Item_da_Venda.Preco_Unitario * Item_da_Venda.Qtd
            Total_de_Itens = Total_de_Itens + Item_da_Venda.Total
            Lista_de_Itens_vendidos.Add(Item_da_Venda)
        End While
        Valor_das_Pecas = Total_de_Itens
        Lista_de_Itens = Lista_de_Itens_vendidos
        Finally
            Conexao_local80.Close()
        End Try
    End Sub

End Class
''' <summary>
''' One material line built by the loaders. Total is unit price times quantity with no discount
''' applied. Mao_de_obra and the other fields are set only as the loaders set them.
''' </summary>
Public Class VendaDeServicodMecanicosDetalheResumo00

    Public Property Nome_Prod As String
    Public Property Preco_Unitario As Double
    Public Property Qtd As Integer
    Public Property Total As Double
    Public Property Desconto_Total As Double
    Public Property Mao_de_obra As Double
    Public Property Codigo_Produto As String

End Class


''' <summary>
''' Looks up the client of one service sale when constructed. It exposes the client code, the name
''' stored on the sale and the designation from the client table.
''' </summary>
Public Class VendaServicoCLIENTADOPROF

    Public Property Codigo_Cliente As String
    Public Property Apelido_Cliente As String
    Public Property Nome_Cliente As String
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_Venda50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
        Dim Conexao_local50 As New OleDbConnection
        Dim Comando_local50 As New OleDbCommand
        ''string de ligacao
        Conexao_local50.ConnectionString = String_de_conexao_local80
        Conexao_local50.Open()
        Try
        Dim String_Nome_de_Tabela50 As String = "tb011VendasServicosProf as SV, tb01Clientes as C"
        ' The column order sets the mapping below: the name saved on the sale goes to
        ' Apelido_Cliente, and the client table's designation goes to Nome_Cliente.
        Dim Colunas50 As String = "SV.CodigoCliente, SV.NomeCliente, C.Designacao"
        Dim Condicoes50 As String = " WHERE SV.CodigoCliente = C.CodigoCliente and SV.CodigoVendaServico = ?"
        Dim String_de_Comando50 As String = "SELECT " & Colunas50 & " FROM " & String_Nome_de_Tabela50 & "" & Condicoes50 & ""
        Comando_local50.CommandText = String_de_Comando50
        Comando_local50.CommandType = CommandType.Text
        Comando_local50.Connection = Conexao_local50
        ' As in the loaders, a Nothing sale code is sent as an empty string and normally matches
        ' no sale.
        Comando_local50.Parameters.AddWithValue("?", If(Codigo_Venda50, String.Empty))
        ''ler o primeiro resultado
        Dim Reader_local50 As OleDbDataReader
        Reader_local50 = Comando_local50.ExecuteReader()
        ' Only the first matching row is read. If the sale has no row, or its client code has no
        ' match in tb01Clientes, the three properties stay Nothing.
        If Reader_local50.Read() Then
            ' GetString raises on a Null column, so a sale with a Null name or a client with a
            ' Null designation makes the constructor throw after the connection is closed.
            Codigo_Cliente = Reader_local50.GetString(0)
            Apelido_Cliente = Reader_local50.GetString(1)
            Nome_Cliente = Reader_local50.GetString(2)
        End If
        Finally
            Conexao_local50.Close()
        End Try
    End Sub

End Class

''' <summary>
''' Same lookup as the PROF client class, against the same two tables and with the same
''' column-to-property mapping.
''' </summary>
Public Class VendaServicoCLIENTADOREAL

    Public Property Codigo_Cliente As String
    Public Property Apelido_Cliente As String
    Public Property Nome_Cliente As String
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_Venda50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
        Dim Conexao_local50 As New OleDbConnection
        Dim Comando_local50 As New OleDbCommand
        ''string de ligacao
        Conexao_local50.ConnectionString = String_de_conexao_local80
        Conexao_local50.Open()
        Try
        Dim String_Nome_de_Tabela50 As String = "tb011VendasServicosProf as SV, tb01Clientes as C"
        Dim Colunas50 As String = "SV.CodigoCliente, SV.NomeCliente, C.Designacao"
        Dim Condicoes50 As String = " WHERE SV.CodigoCliente = C.CodigoCliente and SV.CodigoVendaServico = ?"
        Dim String_de_Comando50 As String = "SELECT " & Colunas50 & " FROM " & String_Nome_de_Tabela50 & "" & Condicoes50 & ""
        Comando_local50.CommandText = String_de_Comando50
        Comando_local50.CommandType = CommandType.Text
        Comando_local50.Connection = Conexao_local50
        Comando_local50.Parameters.AddWithValue("?", If(Codigo_Venda50, String.Empty))
        ''ler o primeiro resultado
        Dim Reader_local50 As OleDbDataReader
        Reader_local50 = Comando_local50.ExecuteReader()
        ' Follows the same first-row rule as the PROF client class: with no match, Read returns
        ' False and the three properties stay Nothing.
        If Reader_local50.Read() Then
            Codigo_Cliente = Reader_local50.GetString(0)
            Apelido_Cliente = Reader_local50.GetString(1)
            Nome_Cliente = Reader_local50.GetString(2)
        End If
        Finally
            Conexao_local50.Close()
        End Try
    End Sub

End Class
