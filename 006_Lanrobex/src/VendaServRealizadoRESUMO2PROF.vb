' Reads the professional service-line details of one sale from an OleDb database and returns them
' as objects of this same class. The class works both as the row record, through its public
' properties, and as the loader, through LISTAR. The connection string given to the constructor is
' the only state LISTAR needs, and it is passed on to every row object it builds. LISTAR opens its
' own connection for each call and closes it before returning.
Imports System.Data.OleDb
Public Class VendaServRealizadoRESUMO2PROF

#Region "PROPRIEDADES PROFISSONAL DE CADA SERVICO "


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

    ''Detalhe dos dados  na tabela  PROFESIONAL dos Servicos Reallizados: "TB011DetalheServicosRealizadosProF"

    Public Property CodigoVendaServico As String
    Public Property CodigoServico As String
    Public Property PrecoUnitario As Double
    Public Property Quantidade As Integer
    Public Property CMV As Double
    Public Property ImpostoDeConsumo As Double
    Public Property TaxaDoImposto As Double
    Public Property DescontoComercial2 As Double
    Public Property Descontocomercial As Double
    Public Property DescontoUnitario As Double


    ''' <summary>
    ''' Set only by the constructor and read by LISTAR, so an instance must be built with a valid
    ''' connection string before LISTAR is called.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

#End Region
    Public Sub New(String_de_conexao_local50 As String)

        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub


#Region "LISTAR VENDAS 2  X2 PROF"

    ''' <summary>
    ''' Returns one object per row whose CodigoVendaServico equals the given code, or an empty list
    ''' when nothing matches. The connection is opened before the Try block, so a failure in Open
    ''' reaches the caller with nothing left open.
    ''' </summary>
    Public Function LISTAR(Codigo_da_Venda50 As String) As List(Of VendaServRealizadoRESUMO2PROF)
        Dim Indice As Integer
        Dim Resultado80 As String = ""
        Dim oleDbConnect_Local80 As OleDbConnection = New OleDbConnection
        Dim oleDbCommand_Local80 As OleDbCommand
        oleDbCommand_Local80 = New OleDbCommand


        oleDbConnect_Local80.ConnectionString = String_de_conexao_local80
        oleDbConnect_Local80.Open()


#Region "CONSTRUTOR DE COMANDO CAMPOS"
        Dim Campos_TB011_DetalheServicosRealizadosProF As String
        Dim Liga_1_TB011_DetalheServicosRealizadosProF As String
        Dim Liga_1_TB011_DetalheServicosRealizadosProF_B As String
        Dim Liga_2_TB011_DetalheServicosRealizadosProF As String

        Dim Campos_TB011_DetalheServicosRealizadosProF_53 As String
        ' Each fragment ends with a comma so the plain concatenation forms one column list. The
        ' reader below reads columns by position, so the order here fixes indexes 0 to 22: this
        ' fragment is 0–3, then 4–7, 8–11, 12–15, 16–18 and 19–22.
        Campos_TB011_DetalheServicosRealizadosProF = "CodigoItemVenda, CodigoVendaServico, CodigoServico, PrecoUnitario,"
        Liga_1_TB011_DetalheServicosRealizadosProF = "Quantidade, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo,"
        Liga_1_TB011_DetalheServicosRealizadosProF_B = "DataRegistoDiario, DesignacaoDoServico, ValorDesconto, NomeUnidadeProduto,"
        Liga_2_TB011_DetalheServicosRealizadosProF = "MotivoDaIsensao, CodigoMotivo, DescontoComercial, TempoDeGarantia,"
        Campos_TB011_DetalheServicosRealizadosProF_53 = "CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto,"
        Dim Campos_de_LIGACAO_TB011_DetalheServicosRealizadosProFX As String


        ' The last fragment has no trailing comma, so the list ends cleanly before FROM.
        Campos_de_LIGACAO_TB011_DetalheServicosRealizadosProFX = "Aux1, Aux2, Caracteristica1, CaracteristicasXML1"

        Dim LIGAC_0_DESIGNACAO_DA_TABELA_X As String
        ' It is empty, so it adds nothing to the column list.
        LIGAC_0_DESIGNACAO_DA_TABELA_X = ""

        Dim CamposGeraisFisico As String
        CamposGeraisFisico = Campos_TB011_DetalheServicosRealizadosProF & Liga_1_TB011_DetalheServicosRealizadosProF & Liga_1_TB011_DetalheServicosRealizadosProF_B & Liga_2_TB011_DetalheServicosRealizadosProF & Campos_TB011_DetalheServicosRealizadosProF_53 & Campos_de_LIGACAO_TB011_DetalheServicosRealizadosProFX & LIGAC_0_DESIGNACAO_DA_TABELA_X

        Dim CriterioX As String
        ' OleDb parameters are positional, so this single "?" is filled by the one parameter added
        ' below, whatever name that parameter carries.
        CriterioX = " WHERE CodigoVendaServico = ?"

        Dim Sql_TB011_DetalheServicosRealizadosProF As String
        Sql_TB011_DetalheServicosRealizadosProF = "SELECT " & CamposGeraisFisico & " FROM tb011DetalheServicosRealizadosProF" & CriterioX & ""
#End Region
        oleDbCommand_Local80.CommandText = Sql_TB011_DetalheServicosRealizadosProF
        oleDbCommand_Local80.CommandType = Data.CommandType.Text
        oleDbCommand_Local80.Connection = oleDbConnect_Local80
        ' A Nothing code is sent as an empty string instead of a null parameter.
        oleDbCommand_Local80.Parameters.AddWithValue("@CodigoVendaServico", If(Codigo_da_Venda50, ""))

        Dim leitor11 As OleDbDataReader = Nothing
        Try
        leitor11 = oleDbCommand_Local80.ExecuteReader

        Indice = 0
        Dim ListaMessagens_GERAL As New List(Of VendaServRealizadoRESUMO2PROF)
        Dim Objeto_Resumo_Vendas_Data As VendaServRealizadoRESUMO2PROF

        While leitor11.Read    'tb011DetalheServicosRealizadosProF"

            ' Each row object gets the same connection string, so LISTAR can be called on any
            ' returned item.
            Objeto_Resumo_Vendas_Data = New VendaServRealizadoRESUMO2PROF(String_de_conexao_local80)

            Objeto_Resumo_Vendas_Data.CodigoItemVenda = leitor11.Item(0)
            Objeto_Resumo_Vendas_Data.CodigoVendaServico = leitor11.Item(1)
            Objeto_Resumo_Vendas_Data.CodigoServico = leitor11.Item(2)
            ' Values arrive as Object and are converted implicitly to each property's type. A
            ' DBNull in any column makes that conversion throw, and the Finally block still closes
            ' the reader and the connection.
            Objeto_Resumo_Vendas_Data.PrecoUnitario = leitor11.Item(3)
            Objeto_Resumo_Vendas_Data.Quantidade = leitor11.Item(4)
            Objeto_Resumo_Vendas_Data.CMV = leitor11.Item(5)

            Objeto_Resumo_Vendas_Data.ImpostoDeConsumo = leitor11.Item(6)
            Objeto_Resumo_Vendas_Data.TaxaDoImposto = leitor11.Item(7)

            ' Some columns land in properties with other names: DataRegistoDiario fills
            ' DataRegisto, DesignacaoDoServico fills NomeProduto, and ValorDesconto fills
            ' DescontoUnitario.
            Objeto_Resumo_Vendas_Data.DataRegisto = leitor11.Item(8)
            Objeto_Resumo_Vendas_Data.NomeProduto = leitor11.Item(9)
            Objeto_Resumo_Vendas_Data.DescontoUnitario = leitor11.Item(10)

            Objeto_Resumo_Vendas_Data.NomeUnidade = leitor11.Item(11)  'tb011DetalheServicosRealizadosProF"
            Objeto_Resumo_Vendas_Data.MotivoIsencao = leitor11.Item(12)
            Objeto_Resumo_Vendas_Data.CodigoMotivo = leitor11.Item(13)
            ' The DescontoComercial column fills DescontoComercial2, not the Descontocomercial
            ' property.
            Objeto_Resumo_Vendas_Data.DescontoComercial2 = leitor11.Item(14)

            Objeto_Resumo_Vendas_Data.TempoGarantia = leitor11.Item(15) 'tb011DetalheServicosRealizadosProF"

            Objeto_Resumo_Vendas_Data.CodigoImposto = leitor11.Item(16)
            Objeto_Resumo_Vendas_Data.NomeImposto = leitor11.Item(17)
            Objeto_Resumo_Vendas_Data.CodigoCategoriaImposto = leitor11.Item(18)

            Objeto_Resumo_Vendas_Data.Auxiliar1 = leitor11.Item(19)
            Objeto_Resumo_Vendas_Data.Auxiliar2 = leitor11.Item(20)
            Objeto_Resumo_Vendas_Data.Catacteristica1 = leitor11.Item(21)
            Objeto_Resumo_Vendas_Data.CatacteristicaTodas = leitor11.Item(22)

            ListaMessagens_GERAL.Add(Objeto_Resumo_Vendas_Data)

            Indice += 1

        End While



        Return ListaMessagens_GERAL
        Finally
            ' This runs after the Return and after any exception. The reader is closed before the
            ' connection that it depends on.
            If leitor11 IsNot Nothing Then leitor11.Close()
            oleDbConnect_Local80.Close()
        End Try

    End Function


#End Region


End Class
