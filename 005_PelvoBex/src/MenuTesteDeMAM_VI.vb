''' <summary>
''' Test menu whose buttons open other forms modally. Two buttons open a fresh bonus report form,
''' set its footer activity to "Venda" or "PS" and use today's date as both start and end. The other
''' two open the sales-only or mechanics-only menus without a taskbar entry.
''' </summary>
Public Class MenuTesteDeMAM_VI

    Private Sub MenuTesteDeMAM_VI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub CARREGAR_RELATORIO()


    End Sub


    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ' Both dates come from Now.Date, so the footer shows a one-day period at midnight, for
        ' example today to today.
        Dim data, datafim As Date
        data = Now.Date
        datafim = Now.Date
        Dim F02RelatDeBilhetes As New F02RelatDeBonificacao
        F02RelatDeBilhetes.rodapeActividade.Text = "Venda"
        ' Assigning a Date to Text converts it implicitly to a string in the current culture's
        ' format.
        F02RelatDeBilhetes.rodapeInicio.Text = data
        F02RelatDeBilhetes.rodapeFim.Text = datafim
        F02RelatDeBilhetes.ShowDialog()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' ShowDialog blocks this menu until the sub-menu closes; hiding the taskbar entry keeps
        ' only this window listed.
        Dim FMENU_TESTE_DE_VENDAS As New frmMenuSoVendas
        FMENU_TESTE_DE_VENDAS.ShowInTaskbar = False
        FMENU_TESTE_DE_VENDAS.ShowDialog()

    End Sub

    ''' <summary>
    ''' Same as Button23 except that the activity label is "PS".
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim data, datafim As Date
        data = Now.Date
        datafim = Now.Date
        Dim F02RelatDeBilhetes As New F02RelatDeBonificacao
        F02RelatDeBilhetes.rodapeActividade.Text = "PS"
        F02RelatDeBilhetes.rodapeInicio.Text = data
        F02RelatDeBilhetes.rodapeFim.Text = datafim
        F02RelatDeBilhetes.ShowDialog()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim frmMenuTesteDePrestacoesDeServicos As New frmMenuSoMecanica
        frmMenuTesteDePrestacoesDeServicos.ShowInTaskbar = False
        frmMenuTesteDePrestacoesDeServicos.ShowDialog()


    End Sub

End Class
