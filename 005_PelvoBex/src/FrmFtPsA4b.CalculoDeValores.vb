' Computes a sale's payment breakdown from the total with IVA, the discount, and the cash and bank
' amounts typed on the form, then writes it back to the footer fields and legends.
' CALCULAR_VALORES reads every input from form controls and keeps no state of its own, so it can
' be rerun whenever an input changes.
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports Microsoft.Reporting.WinForms
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports iTextSharp.text.html
Imports ionic
Imports Ionic.Zip
Imports Core.Base.Assinatura
Imports Core.Comuns
Imports Core.Enumerados
Imports Core.Comuns.Extensoes
Imports Core.Assinatura
Imports Lanrobex
Imports Lanrobex.PreAssinatura
Imports Torvalor.RegistaVendas
Imports Torvalor.StockManager.ClassesDeDominio
Imports Torvalor.Report.Artigo
Imports Torvalor.Report.Stock


Partial Public Class FrmFtPsA4b
    Inherits System.Windows.Forms.Form


    Private Sub ACTUALIZAR_VALORES_DA_VENDA()
    End Sub

    Private Function REGISTAR_DOCUMENTO_NA_AGT1(ByVal Codigo_da_Venda50 As String,
                                            ByVal Codigo_Cli80 As String,
                                            ByVal TotalSemDesconto50 As Double,
                                            ByVal TotalDesconto50 As Double,
                                            ByVal TotalImposto80 As Double,
                                            ByVal Valor_Debito80 As Double,
                                            ByVal Valor_Credito80 As Double,
                                            ByVal Data_Envio50 As Date,
                                            ByVal Formas_de_Pagamento_SML_SIGENATICA50 As String,
                                            ByVal MoedaXML50 As Object,
                                            ByVal Order_referenceXML50 As Object,
                                            ByVal ReferencesXML50 As Object,
                                            ByVal EnderecoDeCarga80 As Object,
                                            ByVal EnderecoDeDescargaCliente80 As Object) As PreAssinatura

    End Function


    Private Sub CONTINUAR_COM_A_VENDA_NOVA()
    End Sub


    ''' <summary>
    ''' Example: total 1000, discount 100, Kapita 500, Kamukolo 200 gives 900 due, 700 delivered,
    ''' TROCO -200 and 200 outstanding. The change shows as 0, and the red legend says 200 is paid à
    ''' prazo.
    ''' </summary>
    Private Sub CALCULAR_VALORES()

        Dim ValorDoDesconto As Double = 0

        ' Empty discount, cash or bank boxes count as 0. A non-numeric entry makes CDbl throw.
        If rodapeDesconto.Text <> "" Then ValorDoDesconto = CDbl(rodapeDesconto.Text)

        Dim Kapita As Double = 0
        Dim Kamukolo As Double = 0
        If textoValorCaixa.Text <> "" Then Kapita = CDbl(textoValorCaixa.Text)
        If textoValorBanco.Text <> "" Then Kamukolo = CDbl(textoValorBanco.Text)

        ' rodapeTotalComIva has no empty check, so it must already hold a number.
        Dim ValorTotalAPagar As Double = CDbl(rodapeTotalComIva.Text) - ValorDoDesconto 'Valor a pagar com o desconto
        Dim ValorEntregue As Double = (Kapita + Kamukolo)
        ' TROCO and VALOR_ENTREGUE_MENOS_TOTAL are the same difference with opposite signs. The
        ' first is the change and the second is the amount left unpaid.
        Dim TROCO As Double = ValorEntregue - ValorTotalAPagar
        Dim VALOR_ENTREGUE_MENOS_TOTAL As Double = ValorTotalAPagar - ValorEntregue
        ' Overpayment leaves nothing owed, so the unpaid amount never goes below zero.
        If VALOR_ENTREGUE_MENOS_TOTAL < 0 Then VALOR_ENTREGUE_MENOS_TOTAL = 0

        rodapeValorBanco.Text = Kamukolo
        rodapeValorKilapi.Text = VALOR_ENTREGUE_MENOS_TOTAL
        rodapeValorEntregue.Text = ValorEntregue
        rodapeValorTroco.Text = TROCO

        ' Writes the discount back so an empty box shows 0.
        rodapeDesconto.Text = ValorDoDesconto
        rodapeValorApagar.Text = ValorTotalAPagar

        legendaTroco.Text = TROCO.ToString("#,###.00 KZ")

        If TROCO > 0 Then

            ' The change comes out of the cash. For example, 900 due with 1000 in cash records
            ' 1000 - 100 = 900.
            rodapeValorCaixa.Text = CStr(Math.Max(0, Kapita - TROCO))
        Else
            rodapeValorCaixa.Text = CStr(Kapita)

        End If


        ' Runs after the branch above so it takes precedence: when cash alone covers the amount
        ' due and no bank amount is entered, the recorded cash is exactly the amount due.
        If Kapita >= ValorTotalAPagar AndAlso Kamukolo = 0 Then rodapeValorCaixa.Text = CStr(ValorTotalAPagar)
        grupoAPazo.Text = "Valor à prazo: " & VALOR_ENTREGUE_MENOS_TOTAL.ToString("#,###.00 KZ")
        ' The à prazo group is shown only when part of the amount is unpaid.
        grupoAPazo.Visible = (VALOR_ENTREGUE_MENOS_TOTAL > 0)


        ' A negative TROCO means underpayment, so the displayed change is reset to zero.
        If TROCO < 0 Then
            rodapeValorTroco.Text = "0"
            legendaTroco.Text = "0, 0 KZ"

        End If

        Dim Legenda_Valida_troco = ""
        Dim ValidaTrocoColor As System.Drawing.Color = Nothing

        ' Red marks a partial à prazo payment and green marks full payment à vista.
        If VALOR_ENTREGUE_MENOS_TOTAL > 0 Then
            Legenda_Valida_troco = "(" & VALOR_ENTREGUE_MENOS_TOTAL.ToString("#,###.00 KZ") & ") será pago à prazo"
            ValidaTrocoColor = System.Drawing.Color.Red
        Else
            Legenda_Valida_troco = ("Todo valor (" & ValorTotalAPagar.ToString("#,###.00 KZ") & ") será pago à vista")
            ValidaTrocoColor = System.Drawing.Color.Green
        End If

        legendaValidaTroco.Text = Legenda_Valida_troco
        legendaValidaTroco.ForeColor = ValidaTrocoColor
    End Sub


End Class
