' On load, the form fills the raw-material grid with the packages listed for the factory code in
' the footer, then shows the total that dd returns for the footer package code. Both steps read
' footer fields, so those must hold values before Load runs. The add button checks that quantity
' and purchase price are filled in.
Imports Lanrobex
Public Class F10TransferenciaParaEstoque
    ''' <summary>
    ''' The data objects all use the same connection string.
    ''' </summary>
    Dim dd As New GastosDeMatPriDoPacote(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim pp As New Pacote(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim ll As New LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    
    Private Sub BUSCAR_CMV_DESTE_cACOTE(ByVal Id_Pacote50 As String)


        
        Dim valor_total As Double = dd.BUSCAR_CMV_DESTE_cACOTE(Id_Pacote50)
        Me.rodapeCustoTotal.Text = valor_total.ToString

    End Sub
    Private Sub LISTAR_MATERIAS_PRIMAS()
        Dim ListaEstoque As New List(Of Pacote)
        ListaEstoque = pp.LISTAR_LOTES_DESTA_FABRICA(Me.rodapeCodigoFabrica.Text)
        ' Clearing first keeps a repeated call from duplicating rows.
        Me.TabelaDeMatPri.Rows.Clear()
        For Each item As Pacote In ListaEstoque
            Me.TabelaDeMatPri.Rows.Add(New Object() {item.Designacao, item.Quantidade})
        Next
    End Sub

    Private Sub ADICIONAR()
        ' The ElseIf chain reports only the first empty field, so with both blank only the
        ' quantity message appears.
        If textoQuantidade.Text = "" Then
            MessageBox.Show("Por favor informe a quantidade!")
        ElseIf textoPrecoCompra.Text = "" Then
            MessageBox.Show("Por favor informe o preço de compra!")
        Else

        End If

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

    Private Sub F10TransferenciaParaEstoque_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LISTAR_MATERIAS_PRIMAS()
        BUSCAR_CMV_DESTE_cACOTE(Me.rodapeCodigoPacote.Text)
        Dim s As String = Me.rodapeCodigoProduto.Text

    End Sub

End Class
