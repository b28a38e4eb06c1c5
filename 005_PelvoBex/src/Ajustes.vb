''' <summary>
''' Always returns 222; neither the sale price nor the unit affects the result.
''' </summary>
Module Ajustes
    Public Function DescontarAjustes(ByVal PrecoDeVenda50 As Double, ByVal Unidade50 As String) As Double
        Dim PRecoFinal As Double = 222

        Return PRecoFinal
    End Function
End Module
