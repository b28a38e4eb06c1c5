''' <summary>
''' Reads the detail rows of one service sale from the pro forma detail table and returns them as a
''' list of objects of this same class, one object per row. The constructor only stores the
''' connection string. LISTAR opens an OleDb connection with that string and runs a parameterised
''' SELECT filtered on the sale code. It copies each row's columns by position into a fresh
''' instance, and a Finally block closes the connection whether or not reading succeeds. Each
''' returned instance carries the same connection string, so it can call LISTAR itself.
''' </summary>
Public Class VendaServRealizadoRESUMO2REAL
    Public Property CodigoImposto As String
    Public Property NomeImposto As String
    Public Property CodigoServico80 As String
    Public Property CodigoCategoriaImposto As String

    Public Property Auxiliar1 As String
    Public Property Auxiliar2 As String
    Public Property Catacteristica1 As String
    Public Property CatacteristicaTodas As String
    Public Property TempoGarantia As Integer

    Public Property NomeMotivo80 As String
    Public Property CodigoMotivo As String
    Public Property MotivoIsencao As String

    Public Property NomeUnidade As String
    Public Property NomeProduto As String

    Public Property DataRegisto As Date

    Public Property CodigoItemVenda As String
    Public Property CodigoVendaServico As String
    Public Property CodigoServico As String
    Public Property PrecoUnitario As Double   'Sem_Imposto_Sem_desconto
    Public Property Quantidade As Integer
    Public Property CMV As Double

    Public Property ImpostoDeConsumo As Double
    Public Property TaxaDoImposto As Double
    Public Property DescontoComercialUnitario As Double


    ''' <summary>
    ''' Set once by the constructor; LISTAR opens its connection with it and passes it on to every
    ''' instance it creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Returns an empty list when no row has the given sale code. The query always reads
    ''' tb011DetalheServicosRealizadosProF and never any other detail table.
    ''' </summary>
    Function LISTAR(ByVal Codigo_da_Venda50 As String) As List(Of VendaServRealizadoRESUMO2REAL)
        Dim TodosOsCampos As String = ""
        Dim sqlConexao As New OleDb.OleDbConnection
        Dim sqlComando As New OleDb.OleDbCommand
        Dim sqlTabela As Data.OleDb.OleDbDataReader
        sqlConexao.ConnectionString = String_de_conexao_local80
        sqlConexao.Open()
        Try

        Dim CamposCodigo0 As String
        Dim CamposPreco1 As String
        Dim CamposDataRegistoEoutros2 As String
        Dim CamposRetencao3 As String
        Dim CamposDaCategoriaDoImposto3 As String
        Dim CamposAuxiliarCatacteristica As String
        Dim CamposOutros As String

        CamposCodigo0 = "CodigoItemVenda, CodigoVendaServico, CodigoServico, PrecoUnitario,"
        CamposPreco1 = "Quantidade, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo,"
        CamposDataRegistoEoutros2 = "DataRegistoDiario, DesignacaoDoServico, ValorDesconto, NomeUnidadeProduto,"
        CamposRetencao3 = "MotivoDaIsensao, CodigoMotivo, DescontoComercial, TempoDeGarantia,"
        CamposDaCategoriaDoImposto3 = "CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto,"
        CamposAuxiliarCatacteristica = "Aux1, Aux2, Caracteristica1, CaracteristicasXML1"
        CamposOutros = ""

        ' Every group but the last ends with a comma, so the concatenation forms one
        ' comma-separated list of 23 columns. Their order fixes the Item indexes 0 to 22 read in
        ' the loop below.
        TodosOsCampos = CamposCodigo0 & CamposPreco1 & CamposDataRegistoEoutros2 & CamposRetencao3 _
                & CamposDaCategoriaDoImposto3 & CamposAuxiliarCatacteristica & CamposOutros


        Dim ComandoDoWhere As String = " WHERE CodigoVendaServico = ?"
        Dim SqlQuery As String = "SELECT " & TodosOsCampos _
                            & " FROM tb011DetalheServicosRealizadosProF" _
                            & ComandoDoWhere _
                            & ""
        sqlComando.CommandText = SqlQuery
        sqlComando.CommandType = CommandType.Text
        sqlComando.Connection = sqlConexao
        ' OleDb binds parameters to the ? placeholders by order, so the name here is only a label.
        ' A Nothing sale code is sent as an empty string instead.
        sqlComando.Parameters.AddWithValue("@CodigoVendaServico", If(Codigo_da_Venda50, ""))
        sqlTabela = sqlComando.ExecuteReader

        Dim N_Registo As Integer = 0
        Dim List As New List(Of VendaServRealizadoRESUMO2REAL)
        ' One instance is filled per row. After it is added to the list, a new instance replaces
        ' it so that list entries never share the same object.
        Dim obj = New VendaServRealizadoRESUMO2REAL(String_de_conexao_local80)

        While sqlTabela.Read = True
            N_Registo += 1
            obj.CodigoItemVenda = sqlTabela.Item(0)
            obj.CodigoVendaServico = sqlTabela.Item(1)
            obj.CodigoServico = sqlTabela.Item(2)
            obj.PrecoUnitario = sqlTabela.Item(3)
            obj.Quantidade = sqlTabela.Item(4)
            obj.CMV = sqlTabela.Item(5)
            obj.ImpostoDeConsumo = sqlTabela.Item(6)
            obj.TaxaDoImposto = sqlTabela.Item(7)
            obj.DataRegisto = sqlTabela.Item(8)
            obj.NomeProduto = sqlTabela.Item(9)
            obj.DescontoComercialUnitario = sqlTabela.Item(10)
            obj.NomeUnidade = sqlTabela.Item(11)
            obj.MotivoIsencao = sqlTabela.Item(12)
            obj.CodigoMotivo = sqlTabela.Item(13)
            obj.DescontoComercialUnitario = sqlTabela.Item(14)
            obj.TempoGarantia = sqlTabela.Item(15)
            obj.CodigoImposto = sqlTabela.Item(16)
            obj.NomeImposto = sqlTabela.Item(17)
            obj.CodigoCategoriaImposto = sqlTabela.Item(18)
            obj.Auxiliar1 = sqlTabela.Item(19)
            obj.Auxiliar2 = sqlTabela.Item(20)
            obj.Catacteristica1 = sqlTabela.Item(21)
            ' The last selected column, CaracteristicasXML1, is stored as plain text in
            ' CatacteristicaTodas.
            obj.CatacteristicaTodas = sqlTabela.Item(22)

            List.Add(obj)
            Dim obj2 = New VendaServRealizadoRESUMO2REAL(String_de_conexao_local80)
            obj = obj2
        End While

        Return List
        Finally
            ' This runs even when a read or a conversion throws, so the caller receives the
            ' exception and the connection is still closed.
            sqlConexao.Close()
        End Try

    End Function

End Class
