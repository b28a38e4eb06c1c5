' Reads and writes the detail lines of a sale through OLE DB, opening and closing a connection
' inside each call. The constructor uses the activity code to choose the detail table, sale key
' and product columns. Only the Nc methods and the Nc listing use that choice; the other methods
' always work on tb03DetalheVendaMercadorias. Lines move through two flags: MarcadoParaNc is
' toggled while UsadoNaNc is False, the marked lines are listed, and ASSINALAR_COMO_JA_EXPORTADO
' then sets UsadoNaNc, which takes them out of both the marking and the listing. Adding,
' incrementing and deleting a line also update its lote rows through ItemDetalhe.
Imports System.Data.OleDb
Imports System.Windows.Forms

Public Class VendasDetalhesCompartilhada
    ''' <summary>
    ''' These public line fields share their names with the VendasDetalhes fields the listing
    ''' methods fill. No method here assigns or reads them, so they hold only what a caller sets.
    ''' </summary>
    Public Property CodigoItem As String
    Public Property CodigoVenda As String
    Public Property NomeDoProduto As String
    Public Property CodigoProduto As String
    Public Property PT_sem_IMPOSTO As Double
    Public Property PT_com_IMposto As Double
    Public Property TaxaDesconto As Double 'TENHA ATENCAO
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
    ''' <summary>
    ''' Set once by the constructor. Only EXISTEM_ITENS_PARA_A_NOTA,
    ''' LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_PARA_NOTA and the three ASSINALAR methods read the table,
    ''' key and product-column names.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Private Property CodigoActividade80 As String 'VENDA, PS(PRESTACAO DE SERVICO)
    Private Property NomeTabelaVenda As String
    Private Property NomeTabelaDetalhe As String
    Private Property ChavePrimariaVenda As String
    Private Property ChavePrimariaDetalhe As String
    Private Property ChavePrimariaProduto As String
    Private Property NomeDoCampoProduto As String

    ''' <summary>
    ''' The activity is upper-cased, so "venda" or "ps" also match. Either activity keeps
    ''' CodigoItemVenda as the line key. Any other code only shows a message box and leaves the
    ''' table and key names unset, but the object is still created.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal CodigoActividade50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
        CodigoActividade80 = UCase(CodigoActividade50)
        If CodigoActividade80 = "VENDA" Or CodigoActividade80 = "PS" Then
            If CodigoActividade80 = "VENDA" Then
                NomeTabelaVenda = "tb03VendasMercadoria"
                NomeTabelaDetalhe = "tb03DetalheVendaMercadorias"
                ChavePrimariaVenda = "CodigoVenda"
                ChavePrimariaDetalhe = "CodigoItemVenda"
                ChavePrimariaProduto = "CodigoProduto"
                NomeDoCampoProduto = "DesignacaoDoProduto"
            Else
                NomeTabelaVenda = "tb011VendasServicos"
                NomeTabelaDetalhe = "tb011DetalheServicosRealizados"
                ChavePrimariaVenda = "CodigoVendaServico"
                ChavePrimariaDetalhe = "CodigoItemVenda"
                ChavePrimariaProduto = "CodigoServico"
                NomeDoCampoProduto = "DesignacaoDoServico"

            End If
        Else
            MessageBox.Show("Actividade desconhecida. Deve ser: VENDA ou PS")
        End If
    End Sub


    ''' <summary>
    ''' Counts the lines of the sale that are neither marked nor used for the Nc, meaning the lines
    ''' still free to be marked. Count always returns one row, so Read succeeds even for an unknown
    ''' sale, which gives 0 and therefore False.
    ''' </summary>
    Public Function EXISTEM_ITENS_PARA_A_NOTA(ByVal CodigoVenda50 As String) As Boolean
        Dim SQL As String
        Dim Conec As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conec.ConnectionString = String_de_conexao_local80
        Conec.Open()
        Dim Clausula As String = " WHERE " & ChavePrimariaVenda & " = ? and MarcadoParaNc = False AND UsadoNaNc = False"
        SQL = "SELECT Count(CodigoItemVenda) FROM " & NomeTabelaDetalhe & "" & Clausula & ""
        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        Cmd.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        DR.Read()
        Dim Num As Double = DR.GetInt32(0)
        Conec.Close()
        If Num > 0 Then
            Return True
        Else
            Return False
        End If
    End Function


    'listar itens que estao marcados
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_PARA_NOTA(ByVal CodigoVenda50 As String) As List(Of VendasDetalhes)
        ' Returns the marked, not yet used lines of the sale as VendasDetalhes objects. With the
        ' PS activity, the service code and service description fill the same slots that the
        ' product code and name fill for VENDA.
        Dim SQL As String
        Dim Conec As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conec.ConnectionString = String_de_conexao_local80
        Conec.Open()
        ' The reader loop reads these 21 columns by position, 0 to 20. Any column added or
        ' reordered here must be matched by the ordinals there.
        Dim SELECT_PARTE1 As String = "CodigoItemVenda, " & ChavePrimariaVenda & ", " & ChavePrimariaProduto & ", PrecoUnitario,"
        Dim SELECT_PARTE2 As String = "Quantidade, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo,"
        Dim SELECT_PARTE3 As String = "DataRegistoDiario, " & NomeDoCampoProduto & ", ValorDesconto,"
        Dim SELECT_PARTE4 As String = "NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, DescontoComercial,"
        Dim SELECT_PARTE5 As String = "TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto,"
        Dim SELECT_PARTE6 As String = "MarcadoParaNc, TaxaDoDesconto"
        Dim SELECT_PARTE7 As String = ""
        Dim CAMPOS As String = SELECT_PARTE1 & SELECT_PARTE2 & SELECT_PARTE3 & SELECT_PARTE4 & SELECT_PARTE5 & SELECT_PARTE6 & SELECT_PARTE7 & ""
        Dim Clausula_WHERE1 As String = " WHERE"
        Dim Clausula_WHERE2 As String = " " & ChavePrimariaVenda & " = ? and MarcadoParaNc = True and UsadoNaNc = False"
        Dim CLAUSULA_WHERE As String = Clausula_WHERE1 & Clausula_WHERE2
        SQL = "SELECT " & CAMPOS & " FROM " & NomeTabelaDetalhe & "" & CLAUSULA_WHERE & ""
        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        Cmd.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        Dim LISTA As New List(Of VendasDetalhes)
        Dim I As Integer = 0
        Try
        While DR.Read
            LISTA.Add(New VendasDetalhes(String_de_conexao_local80))
            LISTA.Item(I).CodigoItem = DR.Item(0)
            LISTA.Item(I).CodigoVenda = DR.Item(1)
            LISTA.Item(I).CodigoProduto = DR.Item(2)
            LISTA.Item(I).PU_Sem_Imposto = DR.Item(3)
            LISTA.Item(I).Quantidade = DR.Item(4)
            LISTA.Item(I).CMV = DR.Item(5)
            LISTA.Item(I).IVA_Unitario = DR.Item(6)
            LISTA.Item(I).TaxaDoIva = DR.Item(7)
            LISTA.Item(I).DataRegisto = DR.Item(8)
            LISTA.Item(I).NomeDoProduto = DR.Item(9)
            ' Column 10 (ValorDesconto) goes to DescontoParanada and column 14 (DescontoComercial)
            ' goes to DescontoUnitario. The names do not line up, so keep these ordinals paired
            ' with the SELECT parts.
            LISTA.Item(I).DescontoParanada = DR.Item(10)
            LISTA.Item(I).NomeUnidade = DR.Item(11)
            LISTA.Item(I).MotivoIse = DR.Item(12)
            LISTA.Item(I).CodigoMotivo = DR.Item(13)
            LISTA.Item(I).DescontoUnitario = DR.Item(14)
            LISTA.Item(I).TempoGarantia = DR.Item(15)
            LISTA.Item(I).CodigoImposto = DR.Item(16)
            LISTA.Item(I).NomeImposto = DR.Item(17)
            LISTA.Item(I).CodigoCatImposto = DR.Item(18)
            LISTA.Item(I).MarcadoParaNc = DR.Item(19)
            LISTA.Item(I).TaxaDesconto = DR.Item(20)
            ' Totals are derived rather than read, and no discount enters them. For a price of
            ' 100, unit tax of 14 and quantity of 3, this gives 114 per unit, 42 tax in total, 300
            ' without tax and 342 with tax.
            LISTA.Item(I).PU_Comm_Imposto = LISTA.Item(I).PU_Sem_Imposto + LISTA.Item(I).IVA_Unitario
            LISTA.Item(I).Iva_Total = LISTA.Item(I).IVA_Unitario * LISTA.Item(I).Quantidade
            LISTA.Item(I).PT_sem_IMPOSTO = LISTA.Item(I).PU_Sem_Imposto * LISTA.Item(I).Quantidade
            LISTA.Item(I).PT_com_IMposto = LISTA.Item(I).PU_Comm_Imposto * LISTA.Item(I).Quantidade
            I = I + 1
        End While
        Finally
            Conec.Close()
        End Try
        Return LISTA
    End Function

    ''' <summary>
    ''' Sets UsadoNaNc for one line. The count, the Nc listing and both marking methods all require
    ''' UsadoNaNc = False, so the line drops out of each of them. MarcadoParaNc keeps its value.
    ''' </summary>
    Public Function ASSINALAR_COMO_JA_EXPORTADO(ByVal Id_Item_Venda80 As String) As Boolean
        Dim SQL As String
        Dim Conec As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conec.ConnectionString = String_de_conexao_local80
        Conec.Open()
        Dim ACtivacao As String = "UsadoNaNc = True"
        Dim Alvo As String = "" & ChavePrimariaDetalhe & " = ?"
        SQL = "UPDATE " & NomeTabelaDetalhe & " SET " & ACtivacao & " WHERE " & Alvo & ""
        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        Cmd.Parameters.AddWithValue("@IdItemVenda", If(Id_Item_Venda80, ""))
        ' The UPDATE runs through ExecuteReader, after which RecordsAffected holds the number of
        ' changed rows. Only exactly one changed row means success: an unknown key gives False,
        ' and so does a key that matches and updates several rows.
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        Dim I As Integer = DR.RecordsAffected
        Conec.Close()
        If I = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' The Boolean is written into the SQL text as the word True or False. The sale code and the
    ''' line key are bound in that order, matching the two markers. Used lines are excluded, so
    ''' trying to mark or unmark them changes nothing and returns False.
    ''' </summary>
    Public Function ASSINALAR_PARA_EXPORTAR_NA_NOTA(ByVal Codigo_Venda50 As String, ByVal Id_Item_Venda80 As String, ByVal Activar_ou_Desactivar50 As Boolean) As Boolean
        Dim SQL As String
        Dim Conec As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conec.ConnectionString = String_de_conexao_local80
        Conec.Open()
        Dim ACtivacao As String = "MarcadoParaNc = " & Activar_ou_Desactivar50 & ""
        Dim Alvo As String = "UsadoNaNc = False and " & ChavePrimariaVenda & " = ? and " & ChavePrimariaDetalhe & " = ?"
        SQL = "UPDATE " & NomeTabelaDetalhe & " SET " & ACtivacao & " WHERE " & Alvo & ""
        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        Cmd.Parameters.AddWithValue("@CodigoVenda", If(Codigo_Venda50, ""))
        Cmd.Parameters.AddWithValue("@IdItemVenda", If(Id_Item_Venda80, ""))
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        Dim I As Integer = DR.RecordsAffected
        Conec.Close()
        If I = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Marks or unmarks every unused line of the sale at once. The result is True if at least one
    ''' row changed, so a sale with no lines, or with only used lines, gives False.
    ''' </summary>
    Public Function ASSINALAR_TUDO_PARA_EXPORTAR_NA_NOTA(ByVal Codigo_Venda50 As String, ByVal Activar_ou_Desactivar50 As Boolean) As Boolean
        Dim SQL As String
        Dim Conec As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conec.ConnectionString = String_de_conexao_local80
        Conec.Open()
        Dim ACtivacao As String = "MarcadoParaNc = " & Activar_ou_Desactivar50 & ""
        Dim Alvo As String = "UsadoNaNc = False and " & ChavePrimariaVenda & " = ?"
        SQL = "UPDATE " & NomeTabelaDetalhe & " SET " & ACtivacao & " WHERE " & Alvo & ""
        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        Cmd.Parameters.AddWithValue("@CodigoVenda", If(Codigo_Venda50, ""))
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        Dim I As Integer = DR.RecordsAffected
        Conec.Close()
        If I >= 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Uses the same mapping and derived totals as the Nc listing, but ignores the Nc flags. It
    ''' always queries the goods table and goods column names, whatever activity the constructor
    ''' received. An unknown sale returns an empty list.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal CodigoVenda50 As String) As List(Of VendasDetalhes)
        Dim SQL As String
        Dim Conec As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conec.ConnectionString = String_de_conexao_local80
        Conec.Open()
        Dim SELECT_PARTE1 As String = "CodigoItemVenda, CodigoVenda, CodigoProduto, PrecoUnitario,"
        Dim SELECT_PARTE2 As String = "Quantidade, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo,"
        Dim SELECT_PARTE3 As String = "DataRegistoDiario, DesignacaoDoProduto, ValorDesconto,"
        Dim SELECT_PARTE4 As String = "NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, DescontoComercial,"
        Dim SELECT_PARTE5 As String = "TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto,"
        Dim SELECT_PARTE6 As String = "MarcadoParaNc, TaxaDoDesconto"
        Dim SELECT_PARTE7 As String = ""
        Dim CAMPOS As String = SELECT_PARTE1 & SELECT_PARTE2 & SELECT_PARTE3 & SELECT_PARTE4 & SELECT_PARTE5 & SELECT_PARTE6 & SELECT_PARTE7 & ""
        Dim Clausula_WHERE1 As String = " WHERE"
        Dim Clausula_WHERE2 As String = " CodigoVenda = ?"
        Dim CLAUSULA_WHERE As String = Clausula_WHERE1 & Clausula_WHERE2
        SQL = "SELECT " & CAMPOS & " FROM tb03DetalheVendaMercadorias" & CLAUSULA_WHERE & ""
        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        Cmd.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        Dim LISTA As New List(Of VendasDetalhes)
        Dim I As Integer = 0
        Try
        ' Ordinals 0 to 20 follow the SELECT parts above. As in the Nc listing, a NULL column
        ' raises an exception and the Finally closes the connection.
        While DR.Read
            LISTA.Add(New VendasDetalhes(String_de_conexao_local80))
            LISTA.Item(I).CodigoItem = DR.Item(0)
            LISTA.Item(I).CodigoVenda = DR.Item(1)
            LISTA.Item(I).CodigoProduto = DR.Item(2)
            LISTA.Item(I).PU_Sem_Imposto = DR.Item(3)
            LISTA.Item(I).Quantidade = DR.Item(4)
            LISTA.Item(I).CMV = DR.Item(5)
            LISTA.Item(I).IVA_Unitario = DR.Item(6)
            LISTA.Item(I).TaxaDoIva = DR.Item(7)
            LISTA.Item(I).DataRegisto = DR.Item(8)
            LISTA.Item(I).NomeDoProduto = DR.Item(9)
            LISTA.Item(I).DescontoParanada = DR.Item(10)
            LISTA.Item(I).NomeUnidade = DR.Item(11)
            LISTA.Item(I).MotivoIse = DR.Item(12)
            LISTA.Item(I).CodigoMotivo = DR.Item(13)
            LISTA.Item(I).DescontoUnitario = DR.Item(14)
            LISTA.Item(I).TempoGarantia = DR.Item(15)
            LISTA.Item(I).CodigoImposto = DR.Item(16)
            LISTA.Item(I).NomeImposto = DR.Item(17)
            LISTA.Item(I).CodigoCatImposto = DR.Item(18)
            LISTA.Item(I).MarcadoParaNc = DR.Item(19)
            LISTA.Item(I).TaxaDesconto = DR.Item(20)
            LISTA.Item(I).PU_Comm_Imposto = LISTA.Item(I).PU_Sem_Imposto + LISTA.Item(I).IVA_Unitario
            LISTA.Item(I).Iva_Total = LISTA.Item(I).IVA_Unitario * LISTA.Item(I).Quantidade
            LISTA.Item(I).PT_sem_IMPOSTO = LISTA.Item(I).PU_Sem_Imposto * LISTA.Item(I).Quantidade
            LISTA.Item(I).PT_com_IMposto = LISTA.Item(I).PU_Comm_Imposto * LISTA.Item(I).Quantidade
            I = I + 1
        End While
        Finally
            Conec.Close()
        End Try
        Return LISTA
    End Function


    ''' <summary>
    ''' Inserts a new goods line and then records its lotes. The one Desconto_Unitario50 string
    ''' fills both ValorDesconto and DescontoComercial, and MarcadoParaNc starts as False.
    ''' </summary>
    Public Sub ADICIONAR1(ByVal CodigoVenda50 As String, ByVal CodigoProduto50 As String, ByVal Nome_do_produto50 As String, ByVal PU50 As Double, ByVal Quantidade50 As Integer, ByVal CmV50 As Double, ByVal Iva_Unitario50 As Double, ByVal Taxa_Imposto50 As Double, ByVal Data50 As Date, ByVal Desconto_Unitario50 As String, ByVal Nome_da_Unidade50 As String, ByVal Motivo_da_Isencao50 As String, ByVal Codigo_motivo50 As String, ByVal Tempo_de_garantia50 As String, ByVal CodigoDoImposto50 As String, ByVal NomeDoImposto50 As String, ByVal Codigo_categoria_Imposto50 As String, ByVal Lista_de_Lotes50 As List(Of ItemDetalhe), ByVal TaxaDesconto50 As Double)
        ' The returned number becomes the Numeracao value and also the suffix of the line key, so
        ' 57 gives "It0057" and 1234 gives "It001234".
        Dim NUMERACAO As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03DetalheVendaMercadorias", "Numeracao")
        Dim CodigoItemVendaNovo As String = "It00" & NUMERACAO & ""
        Dim SQL, CONTEUDO As String
        Dim Conec As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conec.ConnectionString = String_de_conexao_local80
        Conec.Open()
        Dim PARTE0 As String = "Numeracao, CodigoItemVenda, CodigoVenda, CodigoProduto,"
        Dim PARTE1 As String = "PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo,TaxaDoImpostoDeConsumo, DataRegistoDiario, "
        Dim PARTE2 As String = "DesignacaoDoProduto,ValorDesconto, NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, "
        Dim PARTE3 As String = "DescontoComercial, TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto, MarcadoParaNc, TaxaDoDesconto"
        Dim CAMPOS As String = PARTE0 & PARTE1 & PARTE2 & PARTE3
        ' Numeracao, the quoted line key and Quantity are written into the SQL text. No parameter
        ' is added for Quantity, which sits between the PrecoUnitario and CMV markers.
        Dim PARTE11 As String = "" & NUMERACAO & ", '" & CodigoItemVendaNovo & "', ?, ?,"
        Dim PARTE12 As String = "?, " & Quantidade50 & ", ?, ?,"
        Dim PARTE13 As String = "?, ?, ?,"
        Dim PARTE14 As String = "?, ?, ?,"
        Dim PARTE15 As String = "?, ?, ?,"
        Dim PARTE16 As String = "?, ?, ?,"
        Dim PARTE17 As String = "False, ?"
        CONTEUDO = PARTE11 & PARTE12 & PARTE13 & PARTE14 & PARTE15 & PARTE16 & PARTE17
        SQL = "INSERT INTO tb03DetalheVendaMercadorias (" & CAMPOS & ") VALUES (" & CONTEUDO & ")"
        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        ' OLE DB binds the ? markers by position and ignores these names. The eighteen values must
        ' stay in the exact order of the markers, from CodigoVenda through TaxaDoDesconto.
        Cmd.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        Cmd.Parameters.AddWithValue("@CodigoProduto", If(CodigoProduto50, ""))
        Cmd.Parameters.AddWithValue("@PrecoUnitario", PU50)
        Cmd.Parameters.AddWithValue("@CMV", CmV50)
        Cmd.Parameters.AddWithValue("@ImpostoDeConsumo", Iva_Unitario50)
        Cmd.Parameters.AddWithValue("@TaxaDoImpostoDeConsumo", Taxa_Imposto50)
        ' The date is given an explicit OleDbType.Date instead of the type AddWithValue would
        ' infer.
        Cmd.Parameters.Add("@DataRegistoDiario", OleDbType.Date).Value = Data50
        Cmd.Parameters.AddWithValue("@NomeProduto", If(Nome_do_produto50, ""))
        Cmd.Parameters.AddWithValue("@ValorDesconto", If(Desconto_Unitario50, ""))
        Cmd.Parameters.AddWithValue("@NomeUnidade", If(Nome_da_Unidade50, ""))
        Cmd.Parameters.AddWithValue("@MotivoIsencao", If(Motivo_da_Isencao50, ""))
        Cmd.Parameters.AddWithValue("@CodigoMotivo", If(Codigo_motivo50, ""))
        Cmd.Parameters.AddWithValue("@DescontoComercial", If(Desconto_Unitario50, ""))
        Cmd.Parameters.AddWithValue("@TempoGarantia", If(Tempo_de_garantia50, ""))
        Cmd.Parameters.AddWithValue("@CodigoImposto", If(CodigoDoImposto50, ""))
        Cmd.Parameters.AddWithValue("@NomeImposto", If(NomeDoImposto50, ""))
        Cmd.Parameters.AddWithValue("@CodigoCategoriaImposto", If(Codigo_categoria_Imposto50, ""))
        Cmd.Parameters.AddWithValue("@TaxaDoDesconto", TaxaDesconto50)
        ' The line row is committed and the connection closed before any lote is written. A
        ' failure while writing lotes therefore leaves the inserted line in place.
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        Conec.Close()
        ' One ItemDetalhe instance records every lote, and each lote is tied to the line key
        ' generated above. An empty list adds no lotes, while a Nothing list throws here after the
        ' line is already inserted.
        Dim Novo_item_detalhe As New ItemDetalhe(String_de_conexao_local80)
        For Each item In Lista_de_Lotes50
            Novo_item_detalhe.ADICIONAR(item.CodigoProduto, CodigoItemVendaNovo, item.Codigo_Lote, item.Quantidade, item.Preco_Compra)
        Next
    End Sub

    ''' <summary>
    ''' Adds QTD50 to Quantidade and CMV50 to CMV on the line that matches the line key, sale and
    ''' product together; a negative QTD50 lowers the quantity. CMV50 is bound first because its
    ''' marker comes before the WHERE markers.
    ''' </summary>
    Public Sub INCREMENTAR_QUANTIDADE(ByVal Id_Item_Venda80 As String, ByVal Id_Venda50 As String, ByVal Id_Prod50 As String, ByVal QTD50 As Integer, ByVal CMV50 As Double, ByVal Lista_de_Lotes50 As List(Of ItemDetalhe))
        Dim SQL As String
        Dim Conec As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conec.ConnectionString = String_de_conexao_local80
        Conec.Open()
        Dim Valores As String = "Quantidade = Quantidade + " & QTD50 & ", CMV = CMV + ?"
        Dim Alvo As String = "CodigoItemVenda = ? and CodigoVenda = ? and CodigoProduto = ?"
        SQL = "UPDATE tb03DetalheVendaMercadorias SET " & Valores & " WHERE " & Alvo & ""
        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        Cmd.Parameters.AddWithValue("@CMV", CMV50)
        Cmd.Parameters.AddWithValue("@CodigoItemVenda", If(Id_Item_Venda80, ""))
        Cmd.Parameters.AddWithValue("@CodigoVenda", If(Id_Venda50, ""))
        Cmd.Parameters.AddWithValue("@CodigoProduto", If(Id_Prod50, ""))
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        Dim I As Integer = DR.RecordsAffected
        Dim ItemDetalhe_novo As ItemDetalhe = New ItemDetalhe(String_de_conexao_local80)
        ' Lotes are touched only when exactly one line was updated. For each lote,
        ' ESTE_ITEM_JA_TEM_LOTE_AQUI decides whether to increment the existing lote row or add a
        ' new one.
        If I = 1 Then
            Dim Resposta_de_exitencia_de_ITEM_LOTE As Boolean
            For Each item In Lista_de_Lotes50
                Resposta_de_exitencia_de_ITEM_LOTE = ItemDetalhe_novo.ESTE_ITEM_JA_TEM_LOTE_AQUI(Id_Item_Venda80, item.Codigo_Lote)
                If Resposta_de_exitencia_de_ITEM_LOTE = True Then
                    Dim ResInc As Boolean = ItemDetalhe_novo.INCREMENTAR_QUANTIDADE1(Id_Item_Venda80, item.Codigo_Lote, item.Quantidade)
                Else
                    ItemDetalhe_novo.ADICIONAR(item.CodigoProduto, Id_Item_Venda80, item.Codigo_Lote, item.Quantidade, item.Preco_Compra)
                End If
            Next
        Else
            ' When no row matched, or more than one did, only this message is shown and no lote
            ' changes. If several rows matched, they have still been incremented.
            MessageBox.Show("Falha ao tentar Incrementar!")
        End If
        Conec.Close()
    End Sub

    ''' <summary>
    ''' The stock return runs first, while the line row still exists. The DELETE then runs whatever
    ''' that call returns, and the result is True if at least one row was removed.
    ''' </summary>
    Public Function EXCLUIR_ITEM1(ByVal CodigoProduto50 As String, ByVal Id_Item_Venda80 As String, ByVal User50 As String, ByVal UsuarioMesmo50 As String, ByVal Controlar_sock50 As Boolean, ByVal Historico50 As String) As Boolean
        Dim Novo_item_detalhe As New ItemDetalhe(String_de_conexao_local80)
        Dim SOCK As Boolean = Novo_item_detalhe.DEVOLVER_UM_ITEM_NO_ESTOQUE(CodigoProduto50, Id_Item_Venda80, User50, UsuarioMesmo50, Controlar_sock50, Historico50)
        Dim Conec As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conec.ConnectionString = String_de_conexao_local80
        Conec.Open()
        Dim SQL As String = "DELETE FROM tb03DetalheVendaMercadorias WHERE CodigoItemVenda = ?"
        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        Cmd.Parameters.AddWithValue("@CodigoItemVenda", If(Id_Item_Venda80, ""))
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        Dim I As Integer = DR.RecordsAffected
        Conec.Close()
        If I >= 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns the line key from the first row read for this sale and product. With no match, Read
    ''' returns False and GetString throws, so the exception reaches the caller after the connection
    ''' closes and Nothing is never returned.
    ''' </summary>
    Public Function BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(ByVal CodigoVenda50 As String, ByVal Codigo_Produto50 As String) As String
        Dim SQL As String
        Dim Conec As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conec.ConnectionString = String_de_conexao_local80
        Conec.Open()
        SQL = "SELECT CodigoItemVenda FROM tb03DetalheVendaMercadorias WHERE CodigoVenda = ? and CodigoProduto = ?"
        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        Cmd.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        Cmd.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        Dim Codigo_Item_Venda As String = Nothing
        Try
            DR.Read()
            Codigo_Item_Venda = DR.GetString(0)
        Finally
            Conec.Close()
        End Try
        Return Codigo_Item_Venda
    End Function

    ''' <summary>
    ''' Counts lines for the same sale and product pair that
    ''' BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA looks up, without throwing. An unknown pair
    ''' gives 0 and therefore False.
    ''' </summary>
    Public Function JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(ByVal CodigoVenda50 As String, ByVal Codigo_Produto50 As String) As Boolean
        Dim SQL As String
        Dim Conec As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conec.ConnectionString = String_de_conexao_local80
        Conec.Open()
        SQL = "SELECT Count(CodigoProduto) FROM tb03DetalheVendaMercadorias WHERE CodigoVenda = ? and CodigoProduto = ?"
        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        Cmd.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        Cmd.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        DR.Read()
        Dim Num As Integer = DR.GetInt32(0)
        Conec.Close()
        If Num > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Searches every sale in the goods detail table, and a single line for the product is enough
    ''' to return True.
    ''' </summary>
    Public Function ALGUMA_VEZ_JA_FOI_VENDIDO(ByVal Codigo_Produto50 As String) As Boolean
        Dim SQL As String
        Dim Conec As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conec.ConnectionString = String_de_conexao_local80
        Conec.Open()
        Dim CLAUSULA As String = " WHERE CodigoProduto = ?"
        SQL = "SELECT Count(CodigoProduto) FROM tb03DetalheVendaMercadorias" & CLAUSULA & ""
        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        Cmd.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        DR.Read()
        Dim Num As Integer = DR.GetInt32(0)
        Conec.Close()
        If Num > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns a number of lines, not a sum of quantities. A Nothing code is bound as an empty
    ''' string and usually gives 0.
    ''' </summary>
    Public Function QUANTOS_ITENS_TEM_ESTA_VENDA(ByVal Codigo_vENDA50 As String) As Integer
        Dim SQL As String
        Dim Conec As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conec.ConnectionString = String_de_conexao_local80
        Conec.Open()
        Dim CLAUSULA As String = " WHERE CodigoVenda = ?"
        SQL = "SELECT Count(CodigoVenda) FROM tb03DetalheVendaMercadorias" & CLAUSULA & ""
        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        Cmd.Parameters.AddWithValue("@CodigoVenda", If(Codigo_vENDA50, ""))
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        DR.Read()
        Dim Num As Integer = DR.GetInt32(0)
        Conec.Close()
        Return Num
    End Function
    ''' <summary>
    ''' Sums (PrecoUnitario - DescontoComercial) * Quantidade over the sale's lines, leaving tax
    ''' out. For the lines (100, 2, 10) and (50, 1, 0), this is 180 + 50 = 230. A sale with no lines
    ''' gives 0.
    ''' </summary>
    Public Function BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(ByVal CodigoVenda50 As String) As Double
        Dim Conec As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conec.ConnectionString = String_de_conexao_local80
        Conec.Open()
        Dim ESCOLHIDO As String = "PrecoUnitario, Quantidade, DescontoComercial"
        Dim SQL As String = "SELECT " & ESCOLHIDO & " FROM tb03DetalheVendaMercadorias WHERE CodigoVenda = ?"
        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conec
        Cmd.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        Dim DR As OleDbDataReader = Cmd.ExecuteReader
        Dim Resultado As Double = 0
        Dim PU As Double
        Dim QTD As Integer
        Dim DES As Double
        Dim Resultado_temp As Double
        Try
        While (DR.Read)
            ' GetDouble and GetInt32 need the stored type to match exactly and fail on NULL, so
            ' such a line raises an exception here. The Finally still closes the connection.
            PU = DR.GetDouble(0)
            QTD = DR.GetInt32(1)
            DES = DR.GetDouble(2)
            Resultado_temp = (PU - DES) * QTD
            Resultado = Resultado + Resultado_temp
        End While
        Finally
            Conec.Close()
        End Try
        Return Resultado
    End Function
End Class
