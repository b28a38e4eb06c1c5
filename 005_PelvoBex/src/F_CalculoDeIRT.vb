' Form that recalculates the IRT breakdown for a gross salary every time the salary box changes.
' The text goes to CALCULAR, which builds an IRT object for the amount and shows its figures. It
' then looks up the tax bracket row for the resulting Materia_Colectavel through the shared
' Impostos field dd. On load the box is filled from the footer, so a first calculation runs at
' once. On failure the TextChanged handler clears every result box.
Imports Lanrobex

Public Class F_CalculoDeIRT
    Dim dd As New Impostos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub CALCULAR()

        Dim valor As Double = 0

        If (textoSalarioBruto.Text <> "") And (textoSalarioBruto.Text <> " ") Then
            ' Non-numeric text makes this conversion throw InvalidCastException, which the
            ' TextChanged handler catches. Empty or single-space text leaves valor at 0, and the
            ' calculation still runs.
            valor = CType(textoSalarioBruto.Text, Double)
            legendaValidaValor.Visible = False
        Else
            legendaValidaValor.Visible = True

        End If

        Dim calculoIrt As New IRT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, valor, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS)
        textoSalarioBruto2.Text = calculoIrt.Salario_Base.ToString("#,###.00 KZ").Replace(" ", ".")

        textoMateriaColectavel.Text = calculoIrt.Materia_Colectavel.ToString("#,###.00 KZ").Replace(" ", ".")
        textoExcesso.Text = calculoIrt.Excesso.ToString("#,###.00 KZ").Replace(" ", ".")
        textoTaxa.Text = FormatNumber((calculoIrt.Taxa_Parcela_Fixa * 100), 1) & " %"
        textoINSS.Text = calculoIrt.INSS03.ToString("#,###.00 KZ").Replace(" ", ".")
        textoIRT.Text = calculoIrt.IRT.ToString("#,###.00 KZ").Replace(" ", ".")
        textoParcelaFixa.Text = calculoIrt.Parcela_Fixa.ToString("#,###.00 KZ").Replace(" ", ".")

        'Faixas salariais
        Dim imposto As New Impostos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The bracket is looked up by taxable amount, not gross salary, and the object built just
        ' above is discarded.
        imposto = dd.Buscar_um_Imposto(calculoIrt.Materia_Colectavel)
        textoMinimo.Text = imposto.Minimo.ToString("#,###.000 KZ").Replace(" ", ".")
        textoMaximo.Text = imposto.Maximo.ToString("#,###.000 KZ").Replace(" ", ".")
        textoParcelaFixa2.Text = imposto.Parcela_Fixa.ToString("#,###.00 KZ").Replace(" ", ".")
        textoTaxa2.Text = FormatNumber(imposto.Taxa, 1) & " %"
        textoExcesso2.Text = imposto.Excesso.ToString("#,###.00 KZ").Replace(" ", ".")




    End Sub
    Private Sub F_CalculoDeIRT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' This assignment raises TextChanged, which runs CALCULAR during load.
        textoSalarioBruto.Text = rodapeSalarioBruto.Text

    End Sub

    Private Sub textoSalarioBruto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoSalarioBruto.TextChanged

        ' Non-numeric text shows the warning; any other failure in CALCULAR is reported. In both
        ' cases the result labels are cleared.
        Try
            CALCULAR()
        Catch ex As InvalidCastException
            LimparResultados()
            legendaValidaValor.Visible = True
        Catch ex As Exception
            LimparResultados()
            legendaValidaValor.Visible = False
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub LimparResultados()
        textoSalarioBruto2.Text = ""
        textoMateriaColectavel.Text = ""
        textoExcesso.Text = ""
        textoTaxa.Text = ""
        textoINSS.Text = ""
        textoIRT.Text = ""
        textoParcelaFixa.Text = ""
        textoMinimo.Text = ""
        textoMaximo.Text = ""
        textoParcelaFixa2.Text = ""
        textoTaxa2.Text = ""
        textoExcesso2.Text = ""
    End Sub

    Private Sub botaoGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoGravar.Click
        ' Despite its name, this button only closes the form. Nothing is saved here.
        Close()
    End Sub

End Class
