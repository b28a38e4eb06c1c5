''' <summary>
''' Reads and writes the line items of a service sale in one of two tables, chosen once by the
''' constructor's proforma flag, and also serves as the record type that the listing fills in. Each
''' data method opens its own OleDb connection from the stored connection string, runs one command
''' whose values are bound in order to "?" placeholders, and closes that connection. ADICIONAR
''' numbers and inserts a line, INCREMENTAR_QUANTIDADE and EXCLUIR_ITEM change or remove existing
''' lines, and the remaining methods count, total or list a sale's lines. The listing builds new
''' instances that carry the same connection string and table choice, with their price totals
''' computed in code.
''' </summary>
Public Class ServicosRealizadosDeUmaPSREAL
    Property CodigoItem As String
    Property CodigoVenda As String
    Property NomeDoProduto As String
    Property CodigoProduto As String

    ''' <summary>
    ''' Not stored by ADICIONAR; the listing derives this and the other total and with-tax fields
    ''' from unit price, tax per unit and quantity.
    ''' </summary>
    Property PT_sem_IMPOSTO As Double
    Property PT_com_IMposto As Double

    Property PU_Sem_Imposto As Double
    Property PU_Comm_Imposto As Double
    Property CMV As Double
    Property IVA_Unitario As Double
    Property DescontoUnitario As Double
    Property Iva_Total As Double
    Property Quantidade As Integer
    Property NomeUnidade As String
    Property MarcadoParaNc As Boolean
    Property Dta_Venda As DateTime
    Property TaxaDoIva As Double
    Property DescontoParanada As Double
    Property MotivoIse As String
    Property CodigoMotivo As String
    Property TempoGarantia As Integer
    Property CodigoImposto As String
    Property NomeImposto As String
    Property CodigoCatImposto As String
    Property DataRegisto As DateTime
    Property Caracteristica1 As String
    ''' <summary>
    ''' Kept private and handed on to every instance the listing creates, so those instances point
    ''' at the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Set only by the constructor; every SQL statement in the class concatenates this name into
    ''' its text.
    ''' </summary>
    Property NomeDaTabela23 As String
    Property EhProforma23 As Boolean
    Public Sub New(String_de_conexao_local50 As String, EhProForma50 As Boolean)
        Me.String_de_conexao_local80 = String_de_conexao_local50
        Me.EhProforma23 = EhProForma50
        If EhProForma50 = True Then
            Me.NomeDaTabela23 = "tb011DetalheServicosRealizadosProf"
        Else
            Me.NomeDaTabela23 = "tb011DetalheServicosRealizados"
        End If
    End Sub

    ''' <summary>
    ''' OleDb binds "?" parameters by position, not by name, so the 25 columns, 25 placeholders and
    ''' 25 AddWithValue calls must stay in the same order; adding a column means changing all three
    ''' together.
    ''' </summary>
    Public Sub ADICIONAR(CodigoVenda50 As String, CodigoServico50 As String, Nome_Servico50 As String, PU50 As Double, Quantidade50 As Integer, Taxa_Iva50 As Double, Desconto_Unitario50 As Double, Caracteristica1 As String, CMV50 As Double, Imposto50 As Double, DataRegisto50 As DateTime, DescontoCome50 As Double, IdMotivo50 As String, Motivo50 As String, NomeUnidade50 As String, Garantia50 As Integer, IdImposto50 As String, NomeImposto50 As String, IdCatImp50 As String)

        ' This one value fills the Numeracao column and is also the suffix of the item code built
        ' below.
        Dim ID_PSSERVICO_REGISTO As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, Me.NomeDaTabela23, "Numeracao")
        Dim CodigoPerador, Garantia, Caracteristica2 As String
        Dim DocFonte_ID, PRECO_MARCADO, CodigoServico As String
        Dim MarcadoParaNc As Boolean
        Dim CaracteristicaXML1 As Object

        ' The number is appended without padding: 17 gives "Its0017" and 170 gives "Its00170".
        ' EXCLUIR_ITEM matches on this item code.
        CodigoPerador = "Its00" & ID_PSSERVICO_REGISTO
        DocFonte_ID = "0"
        PRECO_MARCADO = "0"
        CodigoServico = "0"
        Dim CONEXAO2 As New OleDb.OleDbConnection
        Dim COMANDO As New OleDb.OleDbCommand
        CONEXAO2.ConnectionString = Me.String_de_conexao_local80
        CONEXAO2.Open()
        Garantia = "0"
        Caracteristica2 = "0"
        MarcadoParaNc = False
        CaracteristicaXML1 = "0"
        Dim COLUNA As String = "Numeracao, CodigoItemVenda, CodigoVendaServico, CodigoServico,"
        Dim COLUNA2 As String = "PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo,"
        Dim COLUNA3 As String = "TaxaDoImpostoDeConsumo, DataRegistoDiario, DesignacaoDoServico, ValorDesconto,"
        Dim COLUNA4 As String = "NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, DescontoComercial,"
        Dim COLUNA5 As String = "TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto,"
        Dim COLUNA6 As String = "MarcadoParaNc, Aux1, Aux2, Caracteristica1,"
        Dim COLUNA7 As String = "CaracteristicasXML1"

        Dim COLUNAS As String = COLUNA & COLUNA2 & COLUNA3 & COLUNA4 & COLUNA5 & COLUNA6 & COLUNA7
        Dim VALOR1, VALOR2, VALOR3, VALOR4, VALOR5, VALOR6, VALOR7 As String
        VALOR1 = "?, ?, ?, ?,"
        VALOR2 = "?, ?, ?, ?,"
        VALOR3 = "?, ?, ?, ?,"
        VALOR4 = "?, ?, ?, ?,"
        VALOR5 = "?, ?, ?, ?,"
        VALOR6 = "?, ?, ?, ?,"
        VALOR7 = "?"

        Dim VALORES As String = VALOR1 & VALOR2 & VALOR3 & VALOR4 & VALOR5 & VALOR6 & VALOR7


        Dim Linha As String = "INSERT INTO " & Me.NomeDaTabela23 & " (" & COLUNAS & ") VALUES (" & VALORES & ")"

        COMANDO.CommandText = Linha
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO2
        COMANDO.Parameters.AddWithValue("?", ID_PSSERVICO_REGISTO)
        COMANDO.Parameters.AddWithValue("?", CodigoPerador)
        ' A Nothing string argument is stored as an empty string instead of being passed as
        ' Nothing; the same rule applies to each If(x, "") below.
        COMANDO.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        COMANDO.Parameters.AddWithValue("?", If(CodigoServico50, ""))
        COMANDO.Parameters.AddWithValue("?", PU50)
        COMANDO.Parameters.AddWithValue("?", Quantidade50)
        COMANDO.Parameters.AddWithValue("?", CMV50)
        COMANDO.Parameters.AddWithValue("?", Imposto50)
        COMANDO.Parameters.AddWithValue("?", Taxa_Iva50)
        ' The type is set explicitly as OleDbType.Date instead of being inferred by AddWithValue
        ' from the DateTime value.
        COMANDO.Parameters.Add("?", OleDb.OleDbType.Date).Value = DataRegisto50
        COMANDO.Parameters.AddWithValue("?", If(Nome_Servico50, ""))
        ' The unit discount goes into the ValorDesconto column, and DescontoCome50 further down
        ' goes into DescontoComercial, the column that BUSCAR_PRECO_TOTAL_DE_UMA_VENDA subtracts.
        COMANDO.Parameters.AddWithValue("?", Desconto_Unitario50)
        COMANDO.Parameters.AddWithValue("?", If(NomeUnidade50, ""))
        COMANDO.Parameters.AddWithValue("?", If(Motivo50, ""))
        COMANDO.Parameters.AddWithValue("?", If(IdMotivo50, ""))
        COMANDO.Parameters.AddWithValue("?", DescontoCome50)
        COMANDO.Parameters.AddWithValue("?", Garantia50)
        COMANDO.Parameters.AddWithValue("?", If(IdImposto50, ""))
        COMANDO.Parameters.AddWithValue("?", If(NomeImposto50, ""))
        COMANDO.Parameters.AddWithValue("?", If(IdCatImp50, ""))
        ' These last values come from locals, not arguments: MarcadoParaNc is always False, Aux1,
        ' Aux2 and CaracteristicasXML1 always get "0", and only Caracteristica1 comes from the
        ' caller.
        COMANDO.Parameters.AddWithValue("?", MarcadoParaNc)
        COMANDO.Parameters.AddWithValue("?", Garantia)
        COMANDO.Parameters.AddWithValue("?", Caracteristica2)
        COMANDO.Parameters.AddWithValue("?", If(Caracteristica1, ""))
        COMANDO.Parameters.AddWithValue("?", CaracteristicaXML1)
        Dim LEITOR As OleDb.OleDbDataReader
        ' The INSERT runs when the command executes.
        LEITOR = COMANDO.ExecuteReader()
        CONEXAO2.Close()
    End Sub


    ''' <summary>
    ''' The second argument is compared with CodigoItemVenda, the "Its00…" item code, not with
    ''' CodigoServico. The method returns True when at least one row was deleted and False when none
    ''' matched.
    ''' </summary>
    Public Function EXCLUIR_ITEM(Codigo_Venda50 As String, Codigo_do_Servoco50 As String) As Boolean


        Dim lin As String
        Dim Wh As String = " WHERE CodigoVendaServico = ? and CodigoItemVenda = ?"
        Dim CONEXAO2 As New OleDb.OleDbConnection
        Dim COMANDO As New OleDb.OleDbCommand
        CONEXAO2.ConnectionString = Me.String_de_conexao_local80
        CONEXAO2.Open()
        lin = "DELETE FROM " & Me.NomeDaTabela23 & Wh
        COMANDO.CommandText = lin
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO2
        COMANDO.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        COMANDO.Parameters.AddWithValue("?", If(Codigo_do_Servoco50, ""))
        Dim v As OleDb.OleDbDataReader
        v = COMANDO.ExecuteReader()
        ' RecordsAffected holds the row count of the DELETE; it is read before the connection is
        ' closed.
        Dim Exito As Integer = v.RecordsAffected
        CONEXAO2.Close()
        If Exito >= 1 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Adds to the stored values instead of replacing them. Rows are matched on sale and service
    ''' code, the same pair that JA_EXISTE_ESTE_SERVICO_NO_SEXTO counts. Example: stored Quantidade
    ''' 2 and CMV 10, called with 3 and 5, become 5 and 15.
    ''' </summary>
    Public Sub INCREMENTAR_QUANTIDADE(Id_Venda50 As String, Id_Servico50 As String, QTD50 As Integer, CMV50 As Double)
        Dim CONEXAO2 As New OleDb.OleDbConnection
        Dim COMANDO As New OleDb.OleDbCommand
        CONEXAO2.ConnectionString = Me.String_de_conexao_local80
        CONEXAO2.Open()
        Dim SETS As String = "Quantidade = Quantidade + ?, CMV = CMV + ?"
        Dim WHER As String = "CodigoVendaServico = ? and CodigoServico = ?"
        Dim LINHA As String = "UPDATE " & Me.NomeDaTabela23 & " SET " & SETS & " WHERE " & WHER & ""
        COMANDO.CommandText = LINHA
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO2
        COMANDO.Parameters.AddWithValue("?", QTD50)
        COMANDO.Parameters.AddWithValue("?", CMV50)
        COMANDO.Parameters.AddWithValue("?", If(Id_Venda50, ""))
        COMANDO.Parameters.AddWithValue("?", If(Id_Servico50, ""))
        Dim CAMPO As OleDb.OleDbDataReader
        CAMPO = COMANDO.ExecuteReader()
        Dim infectados As Integer = CAMPO.RecordsAffected
        ' Only exactly one changed row counts as success. With 0 or with several matching rows the
        ' message is shown, but when several matched, all of them have already been incremented.
        If infectados = 1 Then
        Else
            MessageBox.Show("Falha ao tentar Indrementar!")
        End If
        CONEXAO2.Close()

    End Sub
    ''' <summary>
    ''' The join with tb011Servicos leaves out lines whose code has no service row. Each typed getter
    ''' throws on a null column or on a column of another type.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda_Servico50 As String) As List(Of ServicosRealizadosDeUmaPSREAL)
        Dim CONEXAO2 As New OleDb.OleDbConnection
        Dim COMANDO As New OleDb.OleDbCommand
        CONEXAO2.ConnectionString = Me.String_de_conexao_local80
        CONEXAO2.Open()
        Try
        Dim COLUMNA As String = "DV.CodigoServico, DV.CodigoVendaServico, DV.PrecoUnitario, DV.Quantidade,"
        Dim COLUMNA2 As String = "DV.ImpostoDeConsumo, DV.DescontoUnitario, DV.Caracteristica1, P.Designacao"
        Dim COLUMNASPRINCIPAIS As String = COLUMNA & COLUMNA2
        ' The join is written as a WHERE condition between the two tables; P.Designacao supplies
        ' the product name.
        Dim LINHA As String = "SELECT " & COLUMNASPRINCIPAIS & " FROM " & Me.NomeDaTabela23 & " as DV, tb011Servicos as P" & " WHERE DV.CodigoServico = P.CodigoServico" & " and DV.CodigoVendaServico = ?" & ""
        COMANDO.CommandText = LINHA
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO2
        COMANDO.Parameters.AddWithValue("?", If(Codigo_Venda_Servico50, ""))
        Dim CAMPO As OleDb.OleDbDataReader
        CAMPO = COMANDO.ExecuteReader()
        Dim LISTAGEM_PRODUTOS_DENTRO_DA_VENDA As New List(Of ServicosRealizadosDeUmaPSREAL)
        Dim I As Integer = 0
        While CAMPO.Read()
            ' Each row becomes a new instance built with this instance's connection string and
            ' proforma flag, so it uses the same table.
            Dim CLASE As New ServicosRealizadosDeUmaPSREAL(Me.String_de_conexao_local80, Me.EhProforma23)
            CLASE.CodigoProduto = CAMPO.GetString(0)
            CLASE.CodigoVenda = CAMPO.GetString(1)
            CLASE.PU_Sem_Imposto = CAMPO.GetDouble(2)
            CLASE.Quantidade = CAMPO.GetInt32(3)
            ' Column 4 is ImpostoDeConsumo and column 5 is DescontoUnitario, read into IVA_Unitario
            ' and DescontoUnitario.
            CLASE.IVA_Unitario = CAMPO.GetDouble(4)
            CLASE.DescontoUnitario = CAMPO.GetDouble(5)
            CLASE.Caracteristica1 = CAMPO.GetString(6)
            CLASE.NomeDoProduto = CAMPO.GetString(7)
            ' Example: PU_Sem_Imposto 100, IVA_Unitario 14 and Quantidade 3 give PU_Comm_Imposto
            ' 114, Iva_Total 42, PT_sem_IMPOSTO 300 and PT_com_IMposto 342. DescontoUnitario is
            ' read but not subtracted from any of these totals.
            CLASE.PU_Comm_Imposto = CLASE.PU_Sem_Imposto + CLASE.IVA_Unitario
            CLASE.Iva_Total = CLASE.IVA_Unitario * CLASE.Quantidade
            CLASE.PT_sem_IMPOSTO = CLASE.PU_Sem_Imposto * CLASE.Quantidade
            CLASE.PT_com_IMposto = CLASE.PU_Comm_Imposto * CLASE.Quantidade
            LISTAGEM_PRODUTOS_DENTRO_DA_VENDA.Add(CLASE)
            I = I + 1
        End While

        ' A sale with no matching rows returns an empty list, not Nothing. The Finally block
        ' closes the connection on return and when a getter throws.
        Return LISTAGEM_PRODUTOS_DENTRO_DA_VENDA
        Finally
            CONEXAO2.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns True when at least one line of the sale has this service code. CodigoVenda50 is
    ''' matched against CodigoVendaServico.
    ''' </summary>
    Public Function JA_EXISTE_ESTE_SERVICO_NO_SEXTO(CodigoVenda50 As String, Codigo_sERVICO50 As String) As Boolean
        Dim CONEXAO2 As New OleDb.OleDbConnection
        Dim COMANDO As New OleDb.OleDbCommand
        CONEXAO2.ConnectionString = Me.String_de_conexao_local80
        CONEXAO2.Open()

        Dim COLUMNASPRINCIPAIS As String = "PrecoUnitario, Quantidade"
        Dim LINHA As String = "SELECT Count(CodigoServico) FROM " & Me.NomeDaTabela23 & " WHERE CodigoVendaServico = ? and CodigoServico = ?"
        COMANDO.CommandText = LINHA
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO2
        COMANDO.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        COMANDO.Parameters.AddWithValue("?", If(Codigo_sERVICO50, ""))
        Dim CAMPO As OleDb.OleDbDataReader
        CAMPO = COMANDO.ExecuteReader()

        Dim Contagem As Double
        ' A COUNT query always returns one row, so one Read is enough; GetInt32 expects the count
        ' to come back as a 32-bit integer.
        CAMPO.Read()
        Contagem = CAMPO.GetInt32(0)
        CONEXAO2.Close()
        Return Contagem > 0
    End Function

    ''' <summary>
    ''' Counts across every sale in the current table, not within one sale.
    ''' </summary>
    Public Function QUANTOS_SERVICOS_DESTE_ESTAO_EM_USO(Codigo_sERVICO50 As String) As Integer
        Dim CONEXAO2 As New OleDb.OleDbConnection
        Dim COMANDO As New OleDb.OleDbCommand
        CONEXAO2.ConnectionString = Me.String_de_conexao_local80
        CONEXAO2.Open()
        Dim WHER As String = " where CodigoServico = ?"
        Dim COLUMNASPRINCIPAIS As String
        Dim LINHA As String = "SELECT Count(CodigoServico) FROM " & Me.NomeDaTabela23 & WHER & ""
        COLUMNASPRINCIPAIS = LINHA
        COMANDO.CommandText = COLUMNASPRINCIPAIS
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO2
        COMANDO.Parameters.AddWithValue("?", If(Codigo_sERVICO50, ""))
        Dim CAMPO As OleDb.OleDbDataReader
        CAMPO = COMANDO.ExecuteReader()

        ' Returns 0 when no line in the table uses the service.
        Dim Contagem As Integer
        CAMPO.Read()
        Contagem = CAMPO.GetInt32(0)
        CONEXAO2.Close()
        Return Contagem
    End Function

    ''' <summary>
    ''' Sums the net lines of one sale as the sum of (PrecoUnitario − DescontoComercial) ×
    ''' Quantidade, with no tax added. A sale with no lines returns 0.
    ''' </summary>
    Public Function BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(CodigoVenda50 As String) As Double
        Dim CONEXAO2 As New OleDb.OleDbConnection
        Dim COMANDO As New OleDb.OleDbCommand
        CONEXAO2.ConnectionString = Me.String_de_conexao_local80
        CONEXAO2.Open()

        Dim COLUMNASPRINCIPAIS As String = "PrecoUnitario, Quantidade, DescontoComercial"
        Dim LINHA As String = "SELECT " & COLUMNASPRINCIPAIS & " FROM " & Me.NomeDaTabela23 & " WHERE CodigoVendaServico = ?"
        COMANDO.CommandText = LINHA
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO2
        COMANDO.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Dim CAMPO As OleDb.OleDbDataReader
        CAMPO = COMANDO.ExecuteReader()

        Dim TotalGeralLinha, PrecoUnitario As Double
        Dim DescontoUnitario, Quantidade, TotalLinha As Double
        TotalGeralLinha = 0
        While CAMPO.Read()
            ' The indexer returns Object, which is converted to Double on assignment; a DBNull in
            ' any of the three columns makes that conversion throw.
            PrecoUnitario = CAMPO("PrecoUnitario")
            Quantidade = CAMPO("Quantidade")
            DescontoUnitario = CAMPO("DescontoComercial")
            ' Example: PrecoUnitario 50, Quantidade 2 and DescontoComercial 5 give 100 − 10 = 90.
            TotalLinha = (PrecoUnitario * Quantidade) - (DescontoUnitario * Quantidade)
            TotalGeralLinha = TotalGeralLinha + TotalLinha
        End While
        CONEXAO2.Close()
        Return TotalGeralLinha
    End Function
End Class
