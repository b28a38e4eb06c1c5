' Builds one product tax line. CRIAR_UM_IMPOSTO copies the tax category, country, code, rate and
' exemption reason into a new TaxaDoProduto. It then computes the tax total from either a rate on
' the discounted unit price or a fixed per-unit amount, multiplied by quantity. Numeric values are
' stored in the properties as text.
Imports System.Xml.Serialization
Imports Microsoft.VisualBasic
Imports System


Public Class TaxaDoProduto
    Public Property taxType_Codigo_do_Imposto As String
    Public Property taxCountryRegion_Codigo_Pais_do_Imposto As String
    Public Property taxCode_Codigo_do_Imposto As String
    Public Property taxPercentage_Percentagem_do_Imposto As String
    Public Property taxAmount As String
    Public Property taxContribution_Valor_do_Imposto As String
    Public Property taxExemptionCod_Codigo_Motivo_de_Isencao As String


    Shared Function CRIAR_UM_IMPOSTO(
                 ValorUnitarioDoProdutoComDesconto50 As Double,
                 IdCatImposto50 As String,
                 IdPais50 As String,
                 IdImposto50 As String,
                 Percentagem50 As Double,
                 HeEstatico50 As Boolean,
                 MontanteFixo50 As Double,
                 IdMotivo50 As String, Quantidade50 As Integer) As TaxaDoProduto

        Dim taxaDoProduto51 As New TaxaDoProduto

        taxaDoProduto51.taxType_Codigo_do_Imposto = IdCatImposto50
        taxaDoProduto51.taxCountryRegion_Codigo_Pais_do_Imposto = IdPais50
        taxaDoProduto51.taxCode_Codigo_do_Imposto = IdImposto50
        taxaDoProduto51.taxPercentage_Percentagem_do_Imposto = Percentagem50


        Dim montante As Double

        Dim MontanteVarClasse As Double

        MontanteVarClasse = MontanteFixo50
        ' When HeEstatico50 is False, the per-unit tax is the discounted unit price times
        ' Percentagem50 used as a plain multiplier, so 100 * 0.14 = 14. Otherwise MontanteFixo50
        ' stays as the per-unit amount.
        If HeEstatico50 = False Then
            MontanteVarClasse = ValorUnitarioDoProdutoComDesconto50 * Percentagem50
        End If

        ' Scales the per-unit tax by quantity, so 14 * 3 = 42. A quantity of zero gives zero tax.
        montante = MontanteVarClasse * Quantidade50

        ' Both amount fields get the same total, converted from Double to text.
        taxaDoProduto51.taxAmount = montante
        taxaDoProduto51.taxContribution_Valor_do_Imposto = montante

        taxaDoProduto51.taxExemptionCod_Codigo_Motivo_de_Isencao = IdMotivo50

        CRIAR_UM_IMPOSTO = taxaDoProduto51

    End Function
End Class
