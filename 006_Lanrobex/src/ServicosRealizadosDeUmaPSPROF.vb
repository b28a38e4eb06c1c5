' Each instance holds one line of a service sale (unit price, tax, discount, quantity and derived
' totals), and its methods read and write such lines in an OleDb table chosen at construction: the
' proforma detail table or the regular one. Every data method opens its own connection from the
' stored connection string, runs one command with positional ? placeholders, and closes the
' connection in a Finally block. The constructor must run first, because it sets both the
' connection string and the table name that every query concatenates. ADICIONAR creates lines,
' INCREMENTAR_QUANTIDADE grows an existing one, and the counting and listing methods read them
' back.
Imports System.Data.OleDb
Imports Torvalor

Public Class ServicosRealizadosDeUmaPSPROF
    ''' <summary>
    ''' Within this class, only LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA fills these properties, setting
    ''' the eight read columns and the four totals; the rest keep their default values.
    ''' </summary>
    Public Property CodigoItem As String
    Public Property CodigoVenda As String
    Public Property NomeDoProduto As String
    Public Property CodigoProduto As String
    Public Property PT_sem_IMPOSTO As Double
    Public Property PT_com_IMposto As Double
    Public Property PU_Sem_Imposto As Double
    Public Property PU_Comm_Imposto As Double
    Public Property CMV As Double
    Public Property IVA_Unitario As Double
    Public Property DescontoUnitario As Double
    Public Property Iva_Total As Double
    Public Property Quantidade As Integer
    Public Property NomeUnidade As String
    Public Property MarcadoParaNc As Boolean
    Public Property Dta_Venda As Date
    Public Property TaxaDoIva As Double
    Public Property DescontoParanada As Double
    Public Property MotivoIse As String
    Public Property CodigoMotivo As String
    Public Property TempoGarantia As Integer
    Public Property CodigoImposto As String
    Public Property NomeImposto As String
    Public Property CodigoCatImposto As String
    Public Property DataRegisto As Date
    Public Property Caracteristica1 As String

    '*************************************************************************************************************************************'
    '*********************************INICIO DAS PROPRIEDADES***************************************************************************'
    '*************************************************************************************************************************************'

    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Every query uses this as its table name, so reassigning it after construction redirects all
    ''' later reads and writes of this instance.
    ''' </summary>
    Public Property NomeDaTabela23 As String
    ''' <summary>
    ''' Items built by LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA receive this flag, so they point at the
    ''' same table as their parent.
    ''' </summary>
    Public Property EhProforma23 As Boolean

    ''' <summary>
    ''' With True, every method works on tb011DetalheServicosRealizadosProf, and with False on
    ''' tb011DetalheServicosRealizados.
    ''' </summary>
    Sub New(String_de_conexao_local50 As String, EhProForma50 As Boolean)
        String_de_conexao_local80 = String_de_conexao_local50
        EhProforma23 = EhProForma50
        If EhProForma50 = True Then
            NomeDaTabela23 = "tb011DetalheServicosRealizadosProf"
        Else
            NomeDaTabela23 = "tb011DetalheServicosRealizados"
        End If

    End Sub

    ''' <summary>
    ''' Builds the INSERT from two kinds of values: numbers, the date and fixed values are written
    ''' straight into the SQL text, while the ten string values go through ? parameters.
    ''' </summary>
    Sub ADICIONAR(CodigoVenda50 As String, CodigoServico50 As String, Nome_Servico50 As String, PU50 As Double, Quantidade50 As Integer,
                Taxa_Iva50 As Double, Desconto_Unitario50 As Double, Caracteristica1 As String, CMV50 As Double, Imposto50 As Double, DataRegisto50 As Date,
                DescontoCome50 As Double, IdMotivo50 As String, Motivo50 As String, NomeUnidade50 As String, Garantia50 As Integer, IdImposto50 As String,
                NomeImposto50 As String, IdCatImp50 As String)


        ' The number comes from Buscas.BUSCAR_NOVA_NUMERACAO for the same table and Numeracao
        ' column. It is stored as Numeracao and, with a prefix, as CodigoItemVenda.
        Dim NewNumerecao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, NomeDaTabela23, "Numeracao")
        ' The prefix is fixed, not padded: number 7 gives Its007 and number 12 gives Its0012, so
        ' ids differ in length.
        Dim NewID As String = "Its00" & NewNumerecao

        Dim Precototal As String = "0"
        Dim PrecoUnitario As String = "0"
        Dim IvaTotal As String = "0"

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()


        ' The local MarcadoParaNc hides the property. Every new row therefore stores False, and
        ' Aux1 and Aux2 receive the text 0.
        Dim CodigoFuncinario As String = "0"
        Dim NomeFuncionario As String = "0"
        Dim MarcadoParaNc As Boolean = False


        ' This value is written into the CaracteristicasXML1 column.
        Dim CodigoUser As Object = "0"

        ' The seven column fragments must stay in the same order as the seven Value fragments.
        ' Each fragment except the last ends with a comma, so plain concatenation gives one valid
        ' list.
        Dim Coluna11 As String = "Numeracao, CodigoItemVenda, CodigoVendaServico, CodigoServico,"
        Dim Coluna22 As String = "PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo,"
        Dim Coluna33 As String = "TaxaDoImpostoDeConsumo, DataRegistoDiario, DesignacaoDoServico, ValorDesconto,"
        Dim Coluna44 As String = "NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, DescontoComercial,"
        Dim Coluna55 As String = "TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto,"
        Dim Coluna66 As String = "MarcadoParaNc, Aux1, Aux2, Caracteristica1,"
        Dim Coluna77 As String = "CaracteristicasXML1"
        Dim CollunsNames As String = Coluna11 & Coluna22 & Coluna33 & Coluna44 & Coluna55 & Coluna66 & Coluna77


        ' Only the numbering, quantity, warranty and flag go in unquoted. The other embedded
        ' values are wrapped in single quotes, and each ? marks a slot filled by the parameters
        ' below.
        Dim Value11 As String = "" & NewNumerecao & ", '" & NewID & "', ?, ?,"
        Dim Value22 As String = "'" & PU50 & "', " & Quantidade50 & ", '" & CMV50 & "', '" & Imposto50 & "',"
        Dim Value33 As String = "'" & Taxa_Iva50 & "', '" & DataRegisto50 & "', ?, '" & Desconto_Unitario50 & "',"
        ' DescontoComercial gets DescontoCome50.
        ' BUSCAR_PRECO_TOTAL_DE_UMA_VENDA later multiplies this column by the quantity.
        Dim Value44 As String = "?, ?, ?, '" & DescontoCome50 & "',"
        Dim Value55 As String = "" & Garantia50 & ", ?, ?, ?,"
        ' Concatenating the Boolean writes the word False into the SQL text.
        Dim Value66 As String = "" & MarcadoParaNc & ", '" & CodigoFuncinario & "', '" & NomeFuncionario & "', ?,"
        Dim Value77 As String = "'" & CodigoUser & "'"

        Dim InserValues As String = Value11 & Value22 & Value33 & Value44 & Value55 & Value66 & Value77


        Dim Textocomando As String
        Textocomando = "INSERT INTO " & NomeDaTabela23 & " (" & CollunsNames & ") VALUES (" & InserValues & ")"
        Comando.CommandText = Textocomando
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        With Comando.Parameters
            ' OleDb binds parameters by position, not by name, so this order must match the ?
            ' slots: sale, service, designation, unit, reason text, reason code, tax code, tax
            ' name, tax category, characteristic. If nothing is passed for one of these strings,
            ' an empty string is stored.
            .AddWithValue("?", If(CodigoVenda50, ""))
            .AddWithValue("?", If(CodigoServico50, ""))
            .AddWithValue("?", If(Nome_Servico50, ""))
            .AddWithValue("?", If(NomeUnidade50, ""))
            .AddWithValue("?", If(Motivo50, ""))
            .AddWithValue("?", If(IdMotivo50, ""))
            .AddWithValue("?", If(IdImposto50, ""))
            .AddWithValue("?", If(NomeImposto50, ""))
            .AddWithValue("?", If(IdCatImp50, ""))
            .AddWithValue("?", If(Caracteristica1, ""))
        End With
        Dim Leitor As OleDbDataReader
        ' If the command fails, the Finally block still closes the connection and the exception
        ' reaches the caller.
        Try
            Leitor = Comando.ExecuteReader
        Finally
            Conexao.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Matches on CodigoItemVenda, the Its00 id that ADICIONAR creates, not on the service code.
    ''' Returns True when at least one row was deleted and False when none matched.
    ''' </summary>
    Function EXCLUIR_ITEM(Codigo_Venda50 As String, Codigo_do_Servoco50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Sql As String
        Sql = "DELETE FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ? and CodigoItemVenda = ?"
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_do_Servoco50, ""))
        Dim leitor As OleDbDataReader
        Dim QtdIntens As Integer
        Try
            leitor = Comando.ExecuteReader
            ' RecordsAffected is read before the Finally block closes the connection.
            QtdIntens = leitor.RecordsAffected
        Finally
            Conexao.Close()
        End Try
        If QtdIntens >= 1 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Adds QTD50 to Quantidade and CMV50 to CMV on every line of the sale with that service code.
    ''' For example, a quantity of 2 with QTD50 = 3 becomes 5, and a negative QTD50 subtracts.
    ''' </summary>
    Sub INCREMENTAR_QUANTIDADE(Id_Venda50 As String, Id_Servico50 As String, QTD50 As Integer, CMV50 As Double)

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Coluna11 As String
        Dim Coluna22 As String
        Coluna11 = "Quantidade = Quantidade + " & QTD50 & ", " & "CMV = CMV + '" & CMV50 & "'"
        Coluna22 = "CodigoVendaServico = ? and CodigoServico = ?"

        Dim Sql As String
        Sql = "UPDATE " & NomeDaTabela23 & " SET " & Coluna11 & " WHERE " & Coluna22 & ""
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Id_Venda50, ""))
        Comando.Parameters.AddWithValue("?", If(Id_Servico50, ""))
        Dim leitor As OleDbDataReader
        Try
        leitor = Comando.ExecuteReader
        Dim QtdIntens As Integer = leitor.RecordsAffected
        ' A message box appears both when no row matched and when more than one did. No exception
        ' is raised, and any rows that were updated stay updated.
        If QtdIntens = 1 Then
        Else
            MessageBox.Show("Falha ao tentar Indrementar!")
        End If
        Finally
            Conexao.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns one new item per matching line, with prices and tax read from the table and totals
    ''' derived in memory. A sale with no lines gives an empty list.
    ''' </summary>
    Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda_Servico50 As String) As List(Of ServicosRealizadosDeUmaPSPROF)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Coluna11 As String = "DV.CodigoServico, DV.CodigoVendaServico, DV.PrecoUnitario, DV.Quantidade,"
        Dim Coluna22 As String = "DV.ImpostoDeConsumo, DV.DescontoUnitario, DV.Caracteristica1, P.Designacao"
        Dim ColunasParaSeleccionar As String = Coluna11 & Coluna22
        ' The comma join keeps only lines whose CodigoServico has a row in tb011Servicos.
        Dim Coluna33 As String = " WHERE DV.CodigoServico = P.CodigoServico"
        ' This filters on CodigoVendaServico, like the other methods.
        Dim Colunas44 As String = " and DV.CodigoVendaServico = ?"
        Dim Criterios As String = Coluna33 & Colunas44

        Dim Sql As String
        Sql = "SELECT " & ColunasParaSeleccionar & " FROM " & NomeDaTabela23 & " as DV, tb011Servicos as P" & Criterios & ""
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_Venda_Servico50, ""))
        Dim Leitor As OleDbDataReader
        Try
        Leitor = Comando.ExecuteReader
        Dim ListaItensDeVenda As New List(Of ServicosRealizadosDeUmaPSPROF)
        Dim QtdIntens As Integer = 0
        While Leitor.Read
            QtdIntens += 1
            ' Each item is built with this instance's connection string and proforma flag.
            Dim ItemDeve As New ServicosRealizadosDeUmaPSPROF(String_de_conexao_local80, EhProforma23)
            With ItemDeve
                ' The ordinals follow the SELECT order. Each typed getter needs its column to be
                ' non-null and stored as that type.
                .CodigoProduto = Leitor.GetString(0)
                .CodigoVenda = Leitor.GetString(1)
                .PU_Sem_Imposto = Leitor.GetDouble(2)
                .Quantidade = Leitor.GetInt32(3)
                .IVA_Unitario = Leitor.GetDouble(4)
                .DescontoUnitario = Leitor.GetDouble(5)
                .Caracteristica1 = Leitor.GetString(6)
                .NomeDoProduto = Leitor.GetString(7)
                ' For example, with PU 100, IVA 14 and quantity 3: PU_Comm_Imposto 114, Iva_Total
                ' 42, PT_sem_IMPOSTO 300, PT_com_IMposto 342. DescontoUnitario is read but not
                ' subtracted from these totals.
                .PU_Comm_Imposto = (.PU_Sem_Imposto + .IVA_Unitario)
                .Iva_Total = .IVA_Unitario * .Quantidade
                .PT_sem_IMPOSTO = .PU_Sem_Imposto * .Quantidade
                .PT_com_IMposto = .PU_Comm_Imposto * .Quantidade
                ListaItensDeVenda.Add(ItemDeve)
            End With
        End While
        Return ListaItensDeVenda
        Finally
            Conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Matches on the same two columns as INCREMENTAR_QUANTIDADE, so True means an increment on
    ''' that sale and service will find at least one row.
    ''' </summary>
    Function JA_EXISTE_ESTE_SERVICO_NO_SEXTO(CodigoVenda50 As String, Codigo_sERVICO50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Coluna11 As String
        Coluna11 = "PrecoUnitario, Quantidade"
        Dim TextoComando As String
        TextoComando = "SELECT Count(CodigoServico) FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ? and CodigoServico = ?"
        Comando.CommandText = TextoComando
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_sERVICO50, ""))
        Dim leitor As OleDbDataReader
        Dim Resutl As Double
        Try
            leitor = Comando.ExecuteReader
            leitor.Read()
            ' Count always returns a single row, so one Read is enough. GetInt32 expects the
            ' provider to type that count as a 32-bit integer.
            Resutl = leitor.GetInt32(0)
        Finally
            Conexao.Close()
        End Try
        If Resutl > 0 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Counts lines for this service across every sale, but only in this instance's table; proforma
    ''' and regular lines are counted separately. For example, a service that appears on 3 lines
    ''' returns 3.
    ''' </summary>
    Function QUANTOS_SERVICOS_DESTE_ESTAO_EM_USO(Codigo_sERVICO50 As String) As Integer
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Coluna11 As String
        Coluna11 = " where CodigoServico = ?"
        Dim TextoComando As String
        TextoComando = "SELECT Count(CodigoServico) FROM " & NomeDaTabela23 & "" & Coluna11 & ""

        Comando.CommandText = TextoComando
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_sERVICO50, ""))
        Dim leitor As OleDbDataReader
        Try
            leitor = Comando.ExecuteReader
            leitor.Read()
            Dim Resutl As Integer = leitor.GetInt32(0)
            ' Returning inside the Try block still runs the Finally block, so the connection
            ' closes before the value reaches the caller.
            Return Resutl
        Finally
            Conexao.Close()
        End Try
    End Function
    ''' <summary>
    ''' Sums (PrecoUnitario − DescontoComercial) × Quantidade over every line of the sale, and
    ''' returns 0 when the sale has no lines. DescontoComercial is the value ADICIONAR stores from
    ''' DescontoCome50.
    ''' </summary>
    Function BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(CodigoVenda50 As String) As Double
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Coluna11 As String
        Coluna11 = "PrecoUnitario, Quantidade, DescontoComercial"
        Dim TextoComando As String
        TextoComando = "SELECT " & Coluna11 & " FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ?"
        Comando.CommandText = TextoComando
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Dim leitor As OleDbDataReader
        Try
        leitor = Comando.ExecuteReader
        Dim Quantidade As Double
        Dim Desconto As Double
        Dim PrecoUnitario As Double
        Dim TotalComDesconto As Double
        Dim TotalDeTodosItens As Double = 0
        While leitor.Read
            PrecoUnitario = leitor.GetDouble(0)
            Quantidade = leitor.GetDouble(1)
            Desconto = leitor.GetDouble(2)
            ' For example, PU 50, quantity 4 and a discount of 5 give 200 − 20 = 180 for that
            ' line.
            TotalComDesconto = ((PrecoUnitario * Quantidade) - (Desconto * Quantidade))
            TotalDeTodosItens = TotalDeTodosItens + TotalComDesconto
        End While
        Return TotalDeTodosItens
        Finally
            Conexao.Close()
        End Try
    End Function

End Class
