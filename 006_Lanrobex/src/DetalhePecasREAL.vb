' Loads the line items of one sale from an OLE DB database, either parts or services, as a list of
' DetalhePecasREAL objects whose per-unit and total amounts are worked out in code. The
' constructor fixes the connection string and the proforma flag, and that flag chooses the
' services detail table. Both list methods pass these values to the VendaServicoMecanico013REAL
' they create and to each item they return, so every row of one call comes from the same set of
' tables, proforma or not. Each list method opens its own connection, runs one parameterised join,
' reads every row and closes the connection in Finally.
Imports System.Data.OleDb
Imports Torvalor.UniversalForms

''' <summary>
''' Each instance serves both as a loader, through its constructor state, and as one result row;
''' only the list methods fill the amount properties.
''' </summary>
Public Class DetalhePecasREAL
    Public Property Nome_da_Peca As String
    Public Property Codigo_Venda As String
    Public Property Codigo_Peca As String
    Public Property GrupoDoObjecto As String
    Public Property NomePrecoOuMaoDeObra As String
    Public Property Mao_de_obra_Unitario1 As Double
    Public Property Mao_de_obra_Unitario_sem_Desconto As Double
    Public Property Quantidade1 As Int32
    Public Property Mao_de_Obra_total1 As Double
    Public Property Desconto_Total As Double
    Public Property Desconto_Unitario As Double
    Public Property Mao_de_Obra_total_sem_desconto As Double
    Public Property Iva_Unitario As Double
    Public Property Iva_Total As Double
    ''' <summary>
    ''' The connection string kept from the constructor and passed to every object the list methods
    ''' create, so all of them work against one database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' LISTAR_TODOS_SERVICOS1 uses this as its detail table; the parts query builds its own table
    ''' name from the same flag instead.
    ''' </summary>
    Public Property NomeDaTabela23 As String
    Public Property EhProforma23 As Boolean
    ' -----------------------------------------------------------------
    Public Sub New(String_de_conexao_local50 As String, EhProForma50 As Boolean)
        String_de_conexao_local80 = String_de_conexao_local50
        EhProforma23 = EhProForma50
        ' True selects the table with the "Prof" suffix, and False the plain one.
        If EhProForma50 = True Then
            NomeDaTabela23 = "tb011DetalheServicosRealizadosProf"
        Else
            NomeDaTabela23 = "tb011DetalheServicosRealizados"
        End If
    End Sub
    '--------------------------------------------------------------------
    Public Function LISTAR_TODAS_PECAS1(Codigo_da_Venda50 As String) As List(Of DetalhePecasREAL)
        '-------Declarando as tabelas da base de dados
        Dim VendaDB As New VendaServicoMecanico013REAL(String_de_conexao_local80, EhProforma23)
        '-------Preparar o objecto para ir buscar algumas peças da base de dados
        Dim ObjectoParaBuscar As New VendaServicoMecanico013REAL(String_de_conexao_local80, EhProforma23)
        ObjectoParaBuscar = VendaDB.BUSCAR_UMA_VENDA1(Codigo_da_Venda50)
        ' Construir as seguintes variáveis
        Dim Conn As New OleDbConnection
        Dim D1 As String
        Dim D2 As String
        Dim LigacaoTabela As String
        Dim cmd As New OleDbCommand
        Dim Resultado As Double
        Dim Condicao As String
        Dim CondicaoLigacaoTabela As String
        Dim Campos As String
        Dim Tabela As String
        Dim BaseDeDados As String
        Dim Cursor As OleDb.OleDbDataReader
        Dim Lista As List(Of DetalhePecasREAL)
        Dim PrecoOfertado As Double
        Dim contagem_total As Int32
        Conn.ConnectionString = String_de_conexao_local80
        ' Open sits inside Try, so Finally closes the connection whether the query, a read or the
        ' normal return ends the method.
        Try
        Conn.Open()
        ' D1 ends with a comma so that D1 + D2 forms a valid column list; this column order sets
        ' the ordinals 0 to 5 read below.
        D1 = "DM.CodigoVendaServico, DM.CodigoMaterialDePS, DM.PrecoUnitario, DM.Quantidade, DM.DescontoUnitario,"
        D2 = "M.Designacao"
        Campos = D1 + D2
        ' The leading space and "and" let this join text follow the WHERE clause directly; a row
        ' appears only when the sale exists in VendaDB's table and the part code exists in
        ' tb011MateriaisPS.
        LigacaoTabela = " and DM.CodigoVendaServico = VS.CodigoVendaServico and DM.CodigoMaterialDePS = M.CodigoMaterialDePS"
        Condicao = "WHERE DM.CodigoVendaServico = ?"
        CondicaoLigacaoTabela = Condicao & LigacaoTabela
        ' The parts table follows the proforma flag, as the sales table of VendaDB does.
        Tabela = "tb011DetalheMateriaisUsados" & If(EhProforma23, "Prof", "") & " as DM, " & VendaDB.NomeDaTabela23 & " as VS, tb011MateriaisPS as M"
        BaseDeDados = "SELECT " & Campos & " FROM " & Tabela & " " & CondicaoLigacaoTabela & ""
        cmd.CommandText = BaseDeDados
        cmd.CommandType = CommandType.Text
        cmd.Connection = Conn
        ' OLE DB placeholders are positional, so the "?" name has no effect; the sale code fills
        ' the only placeholder, in the WHERE clause.
        cmd.Parameters.AddWithValue("?", Codigo_da_Venda50)
        ' ExecuteReader é utilizado quando queremos utilizar mais do que um campo. 
        Cursor = cmd.ExecuteReader()
        Lista = New List(Of DetalhePecasREAL)
        Dim IvaPerc As Double
        Dim IvaDaPecaUnitario As Double
        contagem_total = 0
        Resultado = 0
        PrecoOfertado = 0
        IvaPerc = 0
        IvaDaPecaUnitario = 0
        Dim Nova_peca As DetalhePecasREAL
        While Cursor.Read
            Nova_peca = New DetalhePecasREAL(String_de_conexao_local80, EhProforma23)
            ' GetString, GetDouble and GetInt32 need a non-null value of exactly that type in the
            ' column; otherwise the reader throws, and Finally still closes the connection.
            Nova_peca.Codigo_Venda = Cursor.GetString(0)
            Nova_peca.Codigo_Peca = Cursor.GetString(1)
            Nova_peca.Mao_de_obra_Unitario_sem_Desconto = Cursor.GetDouble(2)
            Nova_peca.Quantidade1 = Cursor.GetInt32(3)
            ' Item returns an Object that is converted to Double on assignment, so a numeric
            ' column of another type is converted here rather than rejected as GetDouble would
            ' reject it.
            Nova_peca.Desconto_Unitario = Cursor.Item(4)
            Nova_peca.Desconto_Total = Nova_peca.Desconto_Unitario * Nova_peca.Quantidade1
            ' The discount is an amount per unit, not a percentage. For example, price 100,
            ' discount 10 and quantity 3 give Desconto_Total 30, Mao_de_obra_Unitario1 90 and
            ' Mao_de_Obra_total1 270.
            Nova_peca.Mao_de_obra_Unitario1 = Nova_peca.Mao_de_obra_Unitario_sem_Desconto - Nova_peca.Desconto_Unitario
            Nova_peca.Mao_de_Obra_total1 = Nova_peca.Mao_de_obra_Unitario1 * Nova_peca.Quantidade1
            Nova_peca.Nome_da_Peca = Cursor.GetString(5)
            ' Parts rows leave Iva_Unitario, Iva_Total and Mao_de_Obra_total_sem_desconto at zero,
            ' because this query reads no tax rate.
            Nova_peca.GrupoDoObjecto = "Peças"
            Nova_peca.NomePrecoOuMaoDeObra = "PEÇAS"
            Lista.Add(Nova_peca)
            contagem_total = contagem_total + 1
        End While
        ' Finally still runs after this return, so the list is complete before the connection
        ' closes; a sale with no matching rows gives an empty list, not Nothing.
        Return Lista
        Finally
            Conn.Close()
        End Try
    End Function
    '--------------------------------------------------------------------
    Public Function LISTAR_TODOS_SERVICOS1(Codigo_da_Venda50 As String) As List(Of DetalhePecasREAL)
        '-------Declarando as tabelas da base de dados
        Dim VendaDB As New VendaServicoMecanico013REAL(String_de_conexao_local80, EhProforma23)
        '-------Preparar o objecto para ir buscar algumas peças da base de dados
        Dim ObjectoParaBuscar As New VendaServicoMecanico013REAL(String_de_conexao_local80, EhProforma23)
        ObjectoParaBuscar = VendaDB.BUSCAR_UMA_VENDA1(Codigo_da_Venda50)
        ' Construir as seguintes variáveis
        Dim Conn As New OleDbConnection
        Dim D1 As String
        Dim D2 As String
        Dim cmd As New OleDbCommand
        Dim Resultado As Double
        Dim Condicao As String
        Dim CondicaoLigacaoTabela As String
        Dim Campos As String
        Dim Tabela As String
        Dim BaseDeDados As String
        Dim Cursor As OleDb.OleDbDataReader
        Dim Lista As List(Of DetalhePecasREAL)
        Dim PrecoOfertado As Double
        Dim contagem_total As Int32
        Conn.ConnectionString = String_de_conexao_local80
        Try
        Conn.Open()
        ' Uses the same ordinal scheme as the parts query, with the tax rate at ordinal 4 and the
        ' unit discount at 5.
        D1 = "DV.CodigoVendaServico, DV.CodigoServico, DV.PrecoUnitario,"
        D2 = "DV.Quantidade, DV.TaxaDoImpostoDeConsumo, DV.DescontoComercial, S.Designacao"
        Campos = D1 + D2
        ' This text starts with "and" and Condicao ends with a space, so the combined clause reads
        ' "... = ? and ...".
        CondicaoLigacaoTabela = "and VS.CodigoVendaServico = DV.CodigoVendaServico and " & _
            "DV.CodigoServico = S.CodigoServico"
        Condicao = "WHERE DV.CodigoVendaServico = ? "
        CondicaoLigacaoTabela = Condicao & CondicaoLigacaoTabela
        ' Here the detail table is the one chosen in the constructor, and the sales table comes
        ' from VendaDB.
        Tabela = NomeDaTabela23 & " as DV, " & VendaDB.NomeDaTabela23 & " as VS, tb011Servicos as S"
        BaseDeDados = "SELECT " & Campos & " FROM " & Tabela & " " & CondicaoLigacaoTabela & ""
        cmd.CommandText = BaseDeDados
        cmd.CommandType = CommandType.Text
        cmd.Connection = Conn
        cmd.Parameters.AddWithValue("?", Codigo_da_Venda50)
        ' ExecuteReader é utilizado quando queremos utilizar mais do que um campo. 
        Cursor = cmd.ExecuteReader()
        Lista = New List(Of DetalhePecasREAL)
        Dim IvaPerc As Double
        Dim IvaDaPecaUnitario As Double
        Dim IvaDaPecaTotal As Double
        contagem_total = 0
        Resultado = 0
        PrecoOfertado = 0
        IvaDaPecaUnitario = 0
        IvaDaPecaTotal = 0
        Dim Nova_peca As DetalhePecasREAL
        While Cursor.Read
            Nova_peca = New DetalhePecasREAL(String_de_conexao_local80, EhProforma23)
            Nova_peca.Codigo_Venda = Cursor.GetString(0)
            Nova_peca.Codigo_Peca = Cursor.GetString(1)
            Nova_peca.Mao_de_obra_Unitario_sem_Desconto = Cursor.GetDouble(2)
            Nova_peca.Quantidade1 = Cursor.GetInt32(3)
            ' Services also keep the undiscounted total, which the parts list leaves unset.
            Nova_peca.Mao_de_Obra_total_sem_desconto = Nova_peca.Mao_de_obra_Unitario_sem_Desconto * Nova_peca.Quantidade1
            IvaPerc = Cursor.GetDouble(4)
            Nova_peca.Desconto_Unitario = Cursor.GetDouble(5)
            Nova_peca.Desconto_Total = Nova_peca.Desconto_Unitario * Nova_peca.Quantidade1
            Nova_peca.Mao_de_obra_Unitario1 = Nova_peca.Mao_de_obra_Unitario_sem_Desconto - Nova_peca.Desconto_Unitario
            Nova_peca.Mao_de_Obra_total1 = Nova_peca.Mao_de_obra_Unitario1 * Nova_peca.Quantidade1
            ' Tax is charged on the discounted unit price, and the column holds a percentage. For
            ' example, unit 90 at rate 14 gives Iva_Unitario 12.6, and with quantity 3 Iva_Total
            ' is 37.8.
            Nova_peca.Iva_Unitario = Nova_peca.Mao_de_obra_Unitario1 * (IvaPerc / 100)
            Nova_peca.Iva_Total = Nova_peca.Iva_Unitario * Nova_peca.Quantidade1
            Nova_peca.Nome_da_Peca = Cursor.GetString(6)
            ' These two fixed labels are the only fields that mark a row as a service rather than
            ' a part labelled "Peças".
            Nova_peca.GrupoDoObjecto = "Servíços"
            Nova_peca.NomePrecoOuMaoDeObra = "Mão-de-obra"
            Lista.Add(Nova_peca)
            contagem_total = contagem_total + 1
        End While
        ' When the sale has no services, an empty list comes back.
        Return Lista
        Finally
            Conn.Close()
        End Try
    End Function
    '--------------------------------------------------------------------

End Class
