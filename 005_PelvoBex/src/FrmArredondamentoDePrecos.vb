''' <summary>
''' Rounds the product's sale price up to a multiple of the step chosen and hands back the margin
''' that gives it: FrmDefinidorDeTaxaDePrecos on the rounded price.
''' </summary>
Public Class FrmArredondamentoDePrecos
    Inherits FrmDefinidorDeTaxaDePrecos

    ''' <summary>
    ''' WithEvents lets the Handles clause below recompute whenever the step changes.
    ''' </summary>
    Friend WithEvents comboArredondar As New ComboBox
    Friend legendaPrecoArredondado As New Label

    Public Sub New()
        MyBase.New()
        Text = "ARREDONDAR O PREÇO DE VENDA"
        Dim legendaArredondar As New Label With {.AutoSize = True, .Location = New Point(12, 135), .Text = "Arredondar para múltiplos de:"}
        Dim legendaPreco As New Label With {.AutoSize = True, .Location = New Point(12, 165), .Text = "Preço arredondado:"}
        comboArredondar.Location = New Point(170, 132)
        comboArredondar.DropDownStyle = ComboBoxStyle.DropDownList
        comboArredondar.Items.AddRange(New Object() {"1", "5", "10", "50", "100", "500", "1000"})
        legendaPrecoArredondado.AutoSize = True
        legendaPrecoArredondado.Location = New Point(170, 165)
        painelTopo.Controls.AddRange(New Control() {legendaArredondar, comboArredondar, legendaPreco, legendaPrecoArredondado})
        ' The inherited buttons move down to 192 to make room for the two rows added above them.
        botaoConfirmar.Top = 192
        botaoCancelar.Top = 192
        ' Index 2 picks the step 10, and setting it raises SelectedIndexChanged, so CALCULAR
        ' already runs once inside the constructor.
        comboArredondar.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' Rounds up to the next multiple of the step: 123 with step 10 gives 12.3, ceiling 13, so 130,
    ''' while 120 stays 120. A step of 0 or less returns the price unchanged. Rounding the quotient
    ''' to 6 decimals first keeps a value like 11.000000000000002 at 11 instead of pushing it to 12.
    ''' </summary>
    Public Shared Function ARREDONDAR(ByVal Preco50 As Double, ByVal Passo50 As Double) As Double
        If Passo50 <= 0 Then Return Preco50
        Return Math.Ceiling(Math.Round(Preco50 / Passo50, 6)) * Passo50
    End Function

    Protected Overrides Sub CALCULAR()
        Dim Preco As Double = ARREDONDAR(NUMERO(textoPrecoDevenda.Text), NUMERO(comboArredondar.Text))
        legendaPrecoArredondado.Text = Preco
        ' The margin comes from the cost, the rounded price and the VAT rate, so it is the margin
        ' that yields the rounded price.
        legendaTaxaNova.Text = MARGEM(NUMERO(textoPrecoDeCusto.Text), Preco, NUMERO(textoTaxaIva.Text))
    End Sub

    Private Sub comboArredondar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboArredondar.SelectedIndexChanged
        CALCULAR()
    End Sub
End Class
