''' <summary>
''' Computes straight-line depreciation of an asset as of today, entirely inside the constructor.
''' The rate fixes a whole number of years, and the price divided by those years gives the annual
''' charge. Days elapsed since purchase, divided by 365, scale that charge into the accumulated
''' amount and the remaining value.
''' </summary>
Public Class CalculadoraDeAmortizacao
    Public Property Amortizacao_do_Exercicio_Anual As Double
    Public Property Amortizacao_Acumulada As Double
    Public Property Valor_Residual As Double
    Public Property Data_Amortizacao As Date
    Public Property Estado As String
    Public Sub New(ByVal Data_Compra50 As Date, ByVal Taxa50 As Double, ByVal Preco_Compra50 As Double, ByVal Unidade50 As String)


        Dim data_De_hoje As Date = Now.Date.Date
        Dim Dias_de_Amortizacao As Integer = data_De_hoje.Subtract(Data_Compra50).Days
        ' The Double quotient is converted to Integer by rounding to the nearest whole number,
        ' with halves going to the even neighbour. A rate of 30 gives 3.33 and then 3 years. A
        ' rate of 0 produces an infinite quotient, and the conversion throws.
        Dim Anos_de_Amortizacao As Integer = 100 / Taxa50

        Dim Amortizacao_Anual_Calculada_em_Dias As Double = 0

        ' #####################################################################################################

        Dim Data_final As Date
        Dim Ano_em_Dias As Double
        Ano_em_Dias = 365.0
        Dim AM50 As Double

        Amortizacao_Anual_Calculada_em_Dias = Dias_de_Amortizacao / Ano_em_Dias


        ' #####################################################################################################


        AM50 = Preco_Compra50 / Anos_de_Amortizacao ' em  um ano

        Data_final = Data_Compra50.AddYears(Anos_de_Amortizacao)
        Amortizacao_do_Exercicio_Anual = Preco_Compra50 / Anos_de_Amortizacao
        ' For example, a rate of 20 and a price of 1000, bought 730 days ago, give 5 years and 200
        ' a year. That makes 2.0 elapsed years, 400 accumulated and a residual value of 600.
        Amortizacao_Acumulada = AM50 * Amortizacao_Anual_Calculada_em_Dias
        Valor_Residual = Preco_Compra50 - Amortizacao_Acumulada
        Data_Amortizacao = Data_final
        Estado = "Em curso"
    End Sub
End Class
