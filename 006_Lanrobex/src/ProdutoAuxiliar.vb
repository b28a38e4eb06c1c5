''' <summary>
''' Holds the fields of a product record and writes shortened product rows to the tb03Produtos table
''' of an Access database through OleDb, using the connection string given to the constructor.
''' Actualiar_resumido changes the name, prices, stock limit, profit rate and discount of an
''' existing product found by its code. ADICIONAR_RESUMIDO inserts a new product whose other columns
''' get fixed defaults and returns the code it generated. Each method opens its own connection and
''' closes it in a Finally block, so no connection stays open between calls.
''' </summary>
Public Class ProdutoAuxiliar
    Property Codigo_Categoria As String
    Property Codigo_de_Barras As String
    Property Designacao As String
    Property Nome_Categoria As String
    Property Nome_Unidade As String
    Property Nome_Unidade_Abreviada As String
    Property Codigo_Unidade_Grossista As String
    Property QuantidadeGrossista As Integer
    Property Comentario As String
    Property Numero_de_Ordem As Integer
    Property CodigoProduto As String
    Property STOCK As Integer
    Property StockMinimo As Integer
    Property Stck_Alerta As Integer
    Property StockMaximo As Integer
    Property Met_Custeio As String
    Property Dias_Restantes As Integer
    Property Existe_Expirados As Boolean
    Property Este_produto_Expira As Boolean
    Property Criterio_do_preco As String
    Property Criterio_do_preco_CODIGO As String
    Property Foi_Excluido As String
    Property Auto_Actualizar_precos As Boolean
    Property Vale_IVA As Boolean
    Property Imposto_de_Consumo As Double
    Property Preco_de_Compra As Double
    Property Preco_de_venda_sem_IVA As Double
    Property Preco_de_venda_com_IVA As Double
    Property Valor_acrescentado As Double
    Property Taxa_Lucro As Double
    Property CaraterizacaoAduaneira As String
    Property NumeroOnu As String
    Property Data_Registo As DateTime
    Property Esta_em_promocao As String
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns True only when the UPDATE touched exactly one row. A code not in the table gives 0
    ''' rows and a duplicated code gives more than 1, and both return False. Price, profit rate and
    ''' discount are written into the SQL as quoted text in the current culture's number format,
    ''' while the name, fixed purchase price and code go in as parameters.
    ''' </summary>
    Function Actualiar_resumido(ByVal CodigoProduto50 As String, ByVal Designacao50 As String, ByVal Preco_de_Venda50 As Double, ByVal LimitePreventivo50 As Integer, ByVal Taxa50 As Double, ByVal Preco_Fixo_de_Compra50 As String, ByVal Desconto50 As Double) As Boolean

        Dim ConexaoAccess As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        ConexaoAccess.ConnectionString = Me.String_de_conexao_local80
        ConexaoAccess.Open()

        'DEFINIR AS PROPRIEDADES
        Dim Definicoes_da_tabela As String
        Dim Definicoes_A, Definicoes_B, Definicoes_C As String
        Definicoes_A = "Designacao = ?," & "PrecoDeVenda = '" & Preco_de_Venda50 & "',"
        Definicoes_B = "LimitePreventivo = " & LimitePreventivo50 & "," & "TaxaDeLucro = '" & Taxa50 & "',"
        Definicoes_C = "PrecoFixoDeCompra = ?, " & "DescontoDePromocao = '" & Desconto50 & "'"

        Definicoes_da_tabela = Definicoes_A & Definicoes_B & Definicoes_C

        Dim Comando_SQL_para_inserir_cliente As String
        Comando_SQL_para_inserir_cliente = "UPDATE tb03Produtos SET " & Definicoes_da_tabela & " WHERE CodigoProduto = ?"
        Comando.CommandText = Comando_SQL_para_inserir_cliente
        Comando.CommandType = CommandType.Text
        Comando.Connection = ConexaoAccess
        ' OleDb binds ? markers by position, not by name, so these calls must stay in the order of
        ' the markers in the text: Designacao, PrecoFixoDeCompra, then CodigoProduto. A Nothing
        ' argument is sent as an empty string.
        Comando.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("@PrecoFixoDeCompra", If(Preco_Fixo_de_Compra50, ""))
        Comando.Parameters.AddWithValue("@CodigoProduto", If(CodigoProduto50, ""))
        Dim Numero_de_linhas_afectadas As Integer
        Try
            ' The reader is used only for RecordsAffected. If the command throws, the Finally
            ' closes the connection and the exception reaches the caller.
            Dim rs As OleDb.OleDbDataReader = Comando.ExecuteReader

            Numero_de_linhas_afectadas = rs.RecordsAffected
        Finally
            ConexaoAccess.Close()
        End Try

        If Numero_de_linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Inserts one row and returns its new code. The return does not depend on the insert's row
    ''' count; a failed insert surfaces as an exception instead.
    ''' </summary>
    Function ADICIONAR_RESUMIDO(ByVal Designacao50 As String, ByVal Preco_de_Venda50 As Double, ByVal Limite_Preventivo50 As Integer, ByVal Taxa_de_Lucro50 As String, ByVal Preco_Fixo_de_Compra50 As String, ByVal Desconto50 As Double, ByVal UsarLeitor_PT_BR50 As String) As String


        'RETORNA O CODIGO DO NOVO PRODUTO

        Dim Nova_numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03Produtos", "Numeracao")
        ' The numbering comes from a helper applied to the Numeracao column, and is turned into
        ' text with 3 passed as the length. That text is used as both CodigoProduto and
        ' CodigoDeBarras.
        Dim CodigoNovoProduto As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Nova_numeracao, 3)


        Dim numeracao = Nova_numeracao
        Dim CodigoMicroCategoriaProduto = "0"
        Dim CodigoProduto = CodigoNovoProduto

        Dim CodigoDeBarras = CodigoProduto
        Dim UsarLeitor_PT_BR As Boolean = (UCase(UsarLeitor_PT_BR50 = "SIM"))


        Dim Designacao = Designacao50
        ' Every product added this way gets these defaults: no unit, wholesale quantity 1, stock
        ' range 0 to 10000, FIFO costing, a static price criterion, no VAT, motive NS with tax
        ' rate 0, and no promotion.
        Dim CodigoUnidadeProduto = 0
        Dim QuantidadeGrossista = 1
        Dim StockMinimo = 0
        Dim StockMaximo = 10000

        Dim Comentario = "Nenhum"
        Dim PrecoDeVenda = Preco_de_Venda50
        Dim LimitePreventivo = Limite_Preventivo50
        Dim MetodoCusteio = "FIFO"

        Dim CriterioDoPreco = "Preço Estático"
        Dim CodigoCriterioDoPreco = "Est"
        Dim ValeIVA = False
        Dim AutoActualizarPrecoCoEstoque = False
        Dim TaxaDeLucro = Taxa_de_Lucro50

        Dim CaracterizacaoAduaneira = "Normal"
        Dim NumeroOnu = "0"
        Dim PrecoFixoDeCompra = Preco_Fixo_de_Compra50
        ' This one value fills both CustoUnitarioEncargosGerais and CustoUnitarioDeArmazem in the
        ' insert.
        Dim CustoUnitarioEncargosGerais = "0" 'NULO

        ' Only the date is kept. It goes into the SQL as quoted text, so its format follows the
        ' current culture.
        Dim DataRegisto = Now.Date.Date
        Dim EmPromocao = False
        Dim DescontoDePromocao = Desconto50
        Dim CodigoMotivo = "NS"
        Dim TaxaDoImposto = 0
        Dim DesignacaoDoMotivo = "Não sujeito"

        Dim ConexaoAccess As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        ConexaoAccess.ConnectionString = Me.String_de_conexao_local80
        ConexaoAccess.Open()

        Dim Campos_A As String = "Numeracao, CodigoMicroCategoriaProduto, CodigoProduto, Designacao, CodigoUnidadeProduto,"
        Dim Campos_B As String = " QuantidadeGrossista, StockMinimo, StockMaximo, Comentario, PrecoDeVenda, LimitePreventivo,"
        Dim Campos_C As String = "CodigoDeBarras, MetodoCusteio,"
        Dim Campos_D As String = " CriterioDoPreco, CodigoCriterioDoPreco, ValeIVA, AutoActualizarPrecoCoEstoque, TaxaDeLucro, CaracterizacaoAduaneira, NumeroOnu, PrecoFixoDeCompra, CustoUnitarioEncargosGerais, CustoUnitarioDeArmazem, DataRegisto, EmPromocao, DescontoDePromocao, CodigoMotivo, TaxaDoImposto, DesignacaoDoMotivo"

        ' The column list and the value parts below must stay in matching order. A column added or
        ' moved in one must be changed at the same place in the other.
        Dim Campos As String = Campos_A & Campos_B & Campos_C & Campos_D


        Dim Valores_parte_1 As String = "" & numeracao & ", '" & CodigoMicroCategoriaProduto & "', '" & CodigoProduto & "', "
        Dim Valores_parte_2 As String = "?, '" & CodigoUnidadeProduto & "', "
        Dim Valores_parte_3 As String = "" & QuantidadeGrossista & ", " & StockMinimo & ", " & StockMaximo & ", "
        Dim Valores_parte_4 As String = " '" & Comentario & "','" & PrecoDeVenda & "', '" & LimitePreventivo & "',"
        Dim Valores_parte_5 As String = "'" & CodigoDeBarras & "', '" & MetodoCusteio & "',"
        ' The three booleans are concatenated unquoted as True or False. The two ? markers here
        ' are TaxaDeLucro and then PrecoFixoDeCompra.
        Dim Valores_parte_6 As String = " '" & CriterioDoPreco & "', '" & CodigoCriterioDoPreco & "', " & ValeIVA & ", " & AutoActualizarPrecoCoEstoque & ", ?, '" & CaracterizacaoAduaneira & "', '" & NumeroOnu & "', ?, '" & CustoUnitarioEncargosGerais & "', '" & CustoUnitarioEncargosGerais & "', '" & DataRegisto & "', " & EmPromocao & ", '" & DescontoDePromocao & "', '" & CodigoMotivo & "', " & TaxaDoImposto & ", '" & DesignacaoDoMotivo & "'"

        Dim valores As String = Valores_parte_1 & Valores_parte_2 & Valores_parte_3 & Valores_parte_4 & Valores_parte_5 & Valores_parte_6
        Dim comandoSQL As String = "INSERT INTO tb03Produtos (" & Campos & ") VALUES (" & valores & ")"


        Comando.CommandText = comandoSQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = ConexaoAccess
        ' These fill the ? markers by position: Designacao in part 2, then TaxaDeLucro and
        ' PrecoFixoDeCompra in part 6.
        Comando.Parameters.AddWithValue("@Designacao", If(Designacao, ""))
        Comando.Parameters.AddWithValue("@TaxaDeLucro", If(TaxaDeLucro, ""))
        Comando.Parameters.AddWithValue("@PrecoFixoDeCompra", If(PrecoFixoDeCompra, ""))
        Try
            Dim rs As OleDb.OleDbDataReader = Comando.ExecuteReader
        Finally
            ConexaoAccess.Close()
        End Try

        Return CodigoNovoProduto

    End Function

End Class
