' Shows the details of one kilapi: on load it reads the code from rodapeCodigoKilapi, fetches its
' state through sss, resolves the party's name and fills the labels with amounts and a
' colour-coded state. The code must already be in rodapeCodigoKilapi.Text before Load runs. The
' link hands the same code to a second detail form.
Imports Lanrobex

Public Class FDetalheDeKilapisRecebido222

    Dim sss As New KIlapiRecebidoTodosDetalhesKKKKKK222(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub CARRGAR_TABELA()

    End Sub

    Private Sub PINTAR_TABELA()
    End Sub

    Private Sub CARREGAR_DADOS_DESTE_KILAPI(ByVal Codigo_do_Kilapi50 As String)

        Dim nome As String = "Sem Nome"

        Dim KILAPI444444 As New KIlapiRecebidoTodosDetalhesKKKKKK222(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        KILAPI444444 = sss.BUSCAR_ESTADO_DE_UM_KILAPI(rodapeCodigoKilapi.Text)

        ' If the "Fornecedor" lookup throws, the "Cliente" lookup is tried instead; an exception
        ' from that one is not caught here.
        Try
            Dim fornecedor As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Fornecedor")
            nome = fornecedor.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(KILAPI444444.Id_Cli)
        Catch ex As Exception
            Dim clientee As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
            nome = clientee.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(KILAPI444444.Id_Cli)
        End Try

        legendaIdCliente.Text = nome
        ' The group separator comes from the current culture, and Replace turns plain spaces into
        ' dots, so "1 234,50" becomes "1.234,50 KZ".
        legendaValorDividaTotal.Text = KILAPI444444.Valor_Total.ToString("#,###.00").Replace(" ", ".") + " KZ"
        legendaValorDividaJaPaga.Text = KILAPI444444.Valor_ja_Pago.ToString("#,###.00").Replace(" ", ".") + " KZ"
        legendaValorResidual.Text = KILAPI444444.Valor_Faltante.ToString("#,###.00").Replace(" ", ".") + " KZ"
        legendaEstado.Text = KILAPI444444.Estado

        ' Below 50 shows red, 50 up to under 100 shows green, and 100 or more shows blue.
        If KILAPI444444.Percentagem_ja_Paga < 100 Then

            If KILAPI444444.Percentagem_ja_Paga < 50 Then

                legendaEstado.ForeColor = Color.Red

            Else

                legendaEstado.ForeColor = Color.Green

            End If


        Else

            legendaEstado.ForeColor = Color.Blue

        End If


        CARRGAR_TABELA()
    End Sub

    Private Sub FDetalheDeKilapisRecebido222_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The footer holding the code is visible only in test mode.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        CARREGAR_DADOS_DESTE_KILAPI(rodapeCodigoKilapi.Text)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Dim RESUMO_DE_DETALHES As New FrDetalheDeUmKilapiRecebido
        RESUMO_DE_DETALHES.rodapeCodigoKilapi.Text = rodapeCodigoKilapi.Text
        ' ShowDialog blocks until the detail form closes; only then is it disposed and this form
        ' closed.
        RESUMO_DE_DETALHES.ShowDialog()
        RESUMO_DE_DETALHES.Dispose()

        Me.Close()

    End Sub
End Class
