''' <summary>
''' Converts between prices with and without a consumption tax given as a percentage rate. The
''' constructor splits a tax-inclusive invoice price into net price and tax, each rounded to the
''' requested decimals, while the shared functions do the same sums unrounded for one value at a
''' time.
''' </summary>
Public Class CalculadorDeImpostos
    Property Preco_Da_Factura_com_IC_incluido As Double
    Property Imposto_de_consumo As Double
    Property Preco_Sem_Imposto As Double
    Property Imprecisao As Double

    Sub New(ByVal Preco_da_Factura_com_imposto_incluido50 As String, ByVal Precisao_Decimal50 As Integer, ByVal Taxa50 As Double)
        Dim PSI As Double

        ' Dividing by (1 + rate/100) removes the tax that was added on top, e.g. 114 at rate 14
        ' gives 114 / 1.14 = 100.
        PSI = CDbl(Preco_da_Factura_com_imposto_incluido50) / (1 + Taxa50 / 100)

        Me.Preco_Da_Factura_com_IC_incluido = FormatNumber(Preco_da_Factura_com_imposto_incluido50, Precisao_Decimal50)
        Me.Preco_Sem_Imposto = FormatNumber(PSI, Precisao_Decimal50)
        Me.Imposto_de_consumo = FormatNumber(Me.Preco_Da_Factura_com_IC_incluido - Me.Preco_Sem_Imposto, Precisao_Decimal50)
        ' Checks that the rounded net price and tax still add back up to the rounded total;
        ' because the tax is taken as that difference, this residual is normally zero.
        Me.Imprecisao = FormatNumber(Me.Preco_Da_Factura_com_IC_incluido - (Me.Preco_Sem_Imposto + Me.Imposto_de_consumo), Precisao_Decimal50)
    End Sub

    Shared Function Busca_Preco_Real_sem_Imposto_de_consumo1(ByVal Preco_Com_Imposto50 As Double, ByVal Taxa50 As Double) As Double
        Dim PSI As Double

        PSI = Preco_Com_Imposto50 / (1 + Taxa50 / 100)
        Return PSI
    End Function

    Shared Function Busca_Preco_Com_imposto_de_consumo1(ByVal Preco_Sem_Imposto50 As Double, ByVal Taxa50 As Double) As Double
        Dim MT As Double, PI As Double

        ' The tax is charged on the net price, e.g. 100 at rate 14 gives 14 of tax and 114 in
        ' total.
        MT = Preco_Sem_Imposto50 * (Taxa50 / 100)
        PI = Preco_Sem_Imposto50 + MT
        Return PI
    End Function
    Shared Function Busca_Imposto_de_consumo1(ByVal Preco_Sem_Imposto50 As Double, ByVal Taxa50 As Double) As Double
        Dim MT As Double
        MT = Preco_Sem_Imposto50 * (Taxa50 / 100)
        Return MT
    End Function

End Class
