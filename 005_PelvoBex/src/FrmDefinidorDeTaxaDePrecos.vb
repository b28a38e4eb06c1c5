Imports System.Data.OleDb

''' <summary>
''' Finds the profit margin that gives the sale price typed in (with IVA, no discount, as
''' F02ProdutosPro prices it) and hands it back to the product through VeriaveisDoMomento, in the
''' database of rodapeStringDeConexao. Cancelling hands back the margin it was given.
''' FrmArredondamentoDePrecos is this window on a rounded price.
''' </summary>
Public Class FrmDefinidorDeTaxaDePrecos

    Public Shared Function NUMERO(ByVal Texto50 As String) As Double
        If IsNumeric(Texto50) Then Return CDbl(Texto50)
        Return 0
    End Function

    ''' <summary>Sale price = cost × (1 + margin) × (1 + IVA), so the margin in % of the cost; 0 without a cost.</summary>
    Public Shared Function MARGEM(ByVal Custo50 As Double, ByVal PrecoDeVenda50 As Double, ByVal TaxaIva50 As Double) As Double
        If Custo50 <= 0 Then Return 0
        Return Math.Round((PrecoDeVenda50 / (1 + TaxaIva50 / 100) / Custo50 - 1) * 100, 4)
    End Function

    Public Shared Sub GUARDAR_TAXA(ByVal StringDeConexao50 As String, ByVal Taxa50 As Double)
        Using Conexao As New OleDbConnection(StringDeConexao50)
            Conexao.Open()
            Dim Comando As New OleDbCommand("UPDATE VeriaveisDoMomento SET DoubleDoMomento = ?", Conexao)
            Comando.Parameters.AddWithValue("?", Taxa50)
            Comando.ExecuteNonQuery()
        End Using
    End Sub

    Protected Overridable Sub CALCULAR()
        legendaTaxaNova.Text = MARGEM(NUMERO(textoPrecoDeCusto.Text), NUMERO(textoPrecoDevenda.Text), NUMERO(textoTaxaIva.Text))
    End Sub

    Private Sub FrmDefinidorDeTaxaDePrecos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GUARDAR_TAXA(rodapeStringDeConexao.Text, NUMERO(rodapeTaxa.Text))
        CALCULAR()
    End Sub

    Private Sub textos_TextChanged(sender As Object, e As EventArgs) Handles textoPrecoDeCusto.TextChanged, textoPrecoDevenda.TextChanged, textoTaxaIva.TextChanged
        CALCULAR()
    End Sub

    Private Sub botaoConfirmar_Click(sender As Object, e As EventArgs) Handles botaoConfirmar.Click
        GUARDAR_TAXA(rodapeStringDeConexao.Text, NUMERO(legendaTaxaNova.Text))
        Close()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Close()
    End Sub
End Class
