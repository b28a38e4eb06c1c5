''' <summary>
''' The bonus each seller earned over a period: rodapeActividade "Venda" for the sales, "PS" for the
''' services rendered; rodapeInicio and rodapeFim are the dates as text in the user's culture; the
''' bonus is the rate in textoTaxa (%) of what each one sold.
''' </summary>
Public Class F02RelatDeBonificacao

    Private Sub CARREGAR()
        Dim Inicio As Date = CDate(rodapeInicio.Text)
        Dim Fim As Date = CDate(rodapeFim.Text)
        Dim Taxa As Double = Val(textoTaxa.Text)
        If rodapeActividade.Text = "PS" Then
            MOSTRAR_RELATORIO(ReportViewer1, "PelvoBex.RelatorioBonusDePs01.rdlc", "DataSetBonusDePs01",
                              New BonusDePsRELATORIO01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_SO_VENDEDORES(Inicio, Fim, Taxa))
        Else
            MOSTRAR_RELATORIO(ReportViewer1, "PelvoBex.RelatorioBonusDeVendas01.rdlc", "DataSetBonusDeVendas01",
                              New BonusDeVendasRELATORIO01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_SO_VENDEDORES(rodapeActividade.Text, Inicio, Fim, Taxa))
        End If
    End Sub

    Private Sub F02RelatDeBonificacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CARREGAR()
    End Sub

    Private Sub botaoMostrar_Click(sender As Object, e As EventArgs) Handles botaoMostrar.Click
        CARREGAR()
    End Sub
End Class
