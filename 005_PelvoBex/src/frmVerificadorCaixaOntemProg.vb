' For the cash register code in the footer label, counts the records of kind "Venda" and of kind
' "PS": total, launched and not launched. The caller must fill rodapeCodigoCaixa before the form
' shows, because Load reads it for both queries. Each launch button opens frmMenuVendaAgrupada
' modally with its matching activity id.
Imports Lanrobex

Public Class frmVerificadorCaixaOntemProg

    Private Sub frmVerificadorCaixaOntemProg_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The code is read once, so both statistics objects query the same register.
        Dim CodigoCaixaOnTemp = rodapeCodigoCaixa.Text

        Dim EstVendas As New VendaAgrupadaESTATISTICA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, CodigoCaixaOnTemp, "Venda")

        legendaVendasTotal.Text = EstVendas.NumeroDeVendas
        legendaVendasLancadas.Text = EstVendas.NumeroDeVendasLancadas
        legendaVendasNaoLancadas.Text = EstVendas.NumeroDeVendasNaoLancadas

        Dim Obs_venda_caixa_ontem = "Todas vendas foram lançadas"
        ' With 3 pending, the label reads "(3 Vendas aguardam lançamento)" and the button shows.
        ' With 0, the default text stays and the button is hidden.
        If EstVendas.NumeroDeVendasNaoLancadas > 0 Then
            Obs_venda_caixa_ontem = "(" & EstVendas.NumeroDeVendasNaoLancadas & " Vendas aguardam lançamento)"
            botaoLancarVenda.Visible = True
        Else
            botaoLancarVenda.Visible = False
        End If

        ' This block repeats the sales steps with kind "PS", feeding the PS labels and button.
        Dim EstPS As New VendaAgrupadaESTATISTICA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, CodigoCaixaOnTemp, "PS")

        legendaPsTatal.Text = EstPS.NumeroDeVendas
        legendaPsLancadas.Text = EstPS.NumeroDeVendasLancadas
        legendaPsNaoLancadas.Text = EstPS.NumeroDeVendasNaoLancadas

        Dim Obs_ps_caixa_ontem = "Todas vendas foram lançadas"
        If EstPS.NumeroDeVendasNaoLancadas > 0 Then
            Obs_ps_caixa_ontem = "(" & EstPS.NumeroDeVendasNaoLancadas & " Servíços aguardam lançamento)"
            botaoLancarPS.Visible = True
        Else
            botaoLancarPS.Visible = False
        End If

        LegendaObsVenda.Text = Obs_venda_caixa_ontem
        legendaObsPS.Text = Obs_ps_caixa_ontem
    End Sub

    Private Sub botaoLancarVenda_Click(sender As System.Object, e As System.EventArgs) Handles botaoLancarVenda.Click
        Dim f As New frmMenuVendaAgrupada

        f.rodapeIdActividade.Text = Moduloteste.Id_Actividade_Venda

        ' The dialog is modal, so Dispose runs only after the menu closes. The counts on this form
        ' are not reloaded afterwards.
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub botaoLancarPS_Click(sender As System.Object, e As System.EventArgs) Handles botaoLancarPS.Click
        Dim f As New frmMenuVendaAgrupada

        f.rodapeIdActividade.Text = Moduloteste.Id_Actividade_PS

        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub botaoSair_Click(sender As System.Object, e As System.EventArgs) Handles botaoSair.Click
        Me.Close()
    End Sub
End Class
