''' <summary>
''' Computes the VAT amount and the VAT-inclusive price for a typed price, using the rate of a tax
''' the user picks. On load, a combo is filled with active tax names read through the shared Imposto
''' object ss. Picking one looks that tax up by name, writes its rate to the rate field and label,
''' and then recalculates. Editing the price also recalculates.
''' </summary>
Public Class FrmCalculadorIvaIndirecto
    Dim Valor_padrao50 As String = "Sem valor..."
    Dim ss As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub CALCULAR()
        Try
            Dim Tudo As Double
            Dim Quatia_Da_Taxa As Double
            Dim Quatia_Do_IVA As Double
            Dim Quatia_Do_Lucro As Double
            Dim Valor_de_Venda_Com_Iva As Double
            Dim Novo_Preco_Com_IVA As Double

            Quatia_Do_Lucro = CDbl(textoPreco.Text)

            Quatia_Da_Taxa = Quatia_Do_Lucro * Tudo

            ' The rate field holds a percentage, so "14" becomes 0.14; a price of 1000 then gives
            ' IVA 140 and a total of 1140.
            Dim miniTaxa As Double = CDbl(rodapeTaxaIva.Text) / 100

            Quatia_Do_IVA = Quatia_Do_Lucro * miniTaxa

            Tudo = Quatia_Do_Lucro + Quatia_Da_Taxa

            Valor_de_Venda_Com_Iva = Tudo + Quatia_Do_IVA

            textoIVA.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Quatia_Do_IVA, True, "AOA", 4)

            textoNovoPrecoComIVA.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Valor_de_Venda_Com_Iva, True, "AOA", 4)
        Catch ex As Exception
            textoNovoPrecoComIVA.Text = Valor_padrao50
        End Try
    End Sub

    Private Sub LISTAR_IMPOSTOS()
        ' Clearing first keeps names from being duplicated if the list is filled again.
        comboImposto.Items.Clear()
        Dim Qt_Lis_Impostos As New List(Of String)

        Qt_Lis_Impostos = ss.LISTAR_TODOS_NOMES_DE_IMPOSTOS_ACTIVOS

        For Each Impostos As String In Qt_Lis_Impostos
            comboImposto.Items.Add(Impostos)
        Next
    End Sub
    Private Sub selectorIvaIncluso_CheckedChanged(sender As System.Object, e As System.EventArgs)
        CALCULAR()
    End Sub

    Private Sub textoPreco_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoPreco.TextChanged
        CALCULAR()
    End Sub

    Private Sub textoTaxaDeLucros_TextChanged(sender As System.Object, e As System.EventArgs)
        CALCULAR()
    End Sub

    Private Sub FrmCalculadorIvaIndirecto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' When hidden, the field still holds the rate that CALCULAR reads.
        rodapeTaxaIva.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        LISTAR_IMPOSTOS()
    End Sub

    Private Sub comboImposto_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboImposto.SelectedIndexChanged
        Dim Imp As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


        Imp = ss.BUSCAR_UM_IMPOSTO_POR_NOME(comboImposto.Text)

        ' This must be set before CALCULAR runs, because CALCULAR takes the rate from this text
        ' box.
        rodapeTaxaIva.Text = Imp.TaxaDoImposto
        legendaIVA.Text = "IVA (" & Imp.TaxaDoImposto & "%)"

        CALCULAR()


    End Sub

    Private Sub botaoConfirmarSo_Click(sender As System.Object, e As System.EventArgs) Handles botaoConfirmarSo.Click
        Me.Close()
    End Sub
End Class
