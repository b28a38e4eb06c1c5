' Builds a stock-transfer form around values preset in its footer labels, which every lookup
' reads. On load it shows a cost value for the current package code, the product name, and the
' factory's package names in the combo box. When both codes hold real values, it also fills the
' price and quantity fields from the package record. Picking a name in the combo box resolves that
' package's code and refills the same fields.
Imports Lanrobex
Imports Bunifu
Imports PelvoBex.VARIAVEIS_DE_CONEXAO

Public Class F_StockTransferencia
    ''' <summary>
    ''' All three data objects share one connection string, and pp serves both the name list and the
    ''' record lookups.
    ''' </summary>
    Dim gg As New GastosDeMatPriDoPacote(dalbenia.String_de_Conexao)
    Dim pp As New Pacote(dalbenia.String_de_Conexao)
    Dim pd As New Produto(dalbenia.String_de_Conexao)

    Private Sub BUSCAR_CMV_DESTE_cACOTE(Id_Pacote50 As String)
        Dim valor As Double = gg.BUSCAR_CMV_DESTE_cACOTE(Id_Pacote50)
        ' Default Double formatting follows the current culture.
        rodapeCustoTotal.Text = valor.ToString
    End Sub

    Private Sub LISTAR_PACOTES_DESTA_FABRIC()
        Dim estado As Boolean = True 'todos os pacotes, mesmo os sold-outs
        Dim lista As New List(Of String)
        lista = pp.LISTAR_NOMES_DE_PACOTES_DESTA_FABBRICA(rodapeCodigoDaFabrica.Text, estado)

        ' Clearing first keeps a repeated listing from duplicating names.
        comboLote.Items.Clear()

        For Each nome As String In lista
            comboLote.Items.Add(nome)
        Next

    End Sub

    Private Sub ADICIONAR()

    End Sub

    Private Sub LIMPAR_TODOS_CAMPOS()
        textoQuantidade.Text = ""
        textoPrecoCompra.Text = ""
        textoComentario.Text = ""
        textoDataExpiracao.Text = ""
    End Sub

    Private Sub botaoAdd_Click(sender As Object, e As EventArgs) Handles botaoAdd.Click
        ADICIONAR()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub F_StockTransferencia_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        BUSCAR_CMV_DESTE_cACOTE(rodapeCodigoPacote.Text)

        'legenda nome do produto em que se opera
        Dim codigo As String = rodapeCodigoProduto.Text
        Dim nome As String = pd.BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO_OU_BARCODE(codigo)
        legendaProduto.Text = nome

        LISTAR_PACOTES_DESTA_FABRIC()

        ' "Vazio" marks an absent code, so the fields are only prefilled when both codes are set.
        If rodapeCodigoDaFabrica.Text <> "Vazio" And rodapeCodigoPacote.Text <> "Vazio" Then
            BUSCAR_E_ESCREVER(rodapeCodigoDaFabrica.Text, rodapeCodigoPacote.Text)
        End If

    End Sub

    Private Sub BUSCAR_E_ESCREVER(Codigo_da_fabrica80 As Object, Codigo_Pacote80 As Object)
        Dim z As New Pacote(dalbenia.String_de_Conexao)
        z = pp.BUSCAR_UM_PACOTE(CStr(Codigo_Pacote80))

        textoPrecoCompra.Text = CStr(z.Preco_Unitario)
        textoPrecoTotal.Text = CStr(z.Preco_Total)
        textoQuantidade.Text = CStr(z.Quantidade)
        ' Storing the code keeps the footer pointing at the package now displayed.
        rodapeCodigoPacote.Text = CStr(Codigo_Pacote80)
    End Sub

    Private Sub comboLote_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboLote.SelectedIndexChanged

        'se um pacote for selecionado, automaticamente pesquisa as respectivas informacoes
        Dim codigo_da_fabrica As String = rodapeCodigoDaFabrica.Text
        ' The combo box holds only names, so the code comes from the factory code plus the chosen
        ' name.
        Dim codigo As String = pp.BUSCAR_CODIGO(codigo_da_fabrica, comboLote.Text)
        BUSCAR_E_ESCREVER(codigo_da_fabrica, codigo)

    End Sub

End Class
