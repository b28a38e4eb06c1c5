''' <summary>
''' Left-pads an integer's text with zeros to a minimum length: 7 and 3 give "007"; 1234 stays
''' unchanged.
''' </summary>
Public Class Numeros
    Public Shared Function Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero50 As Integer, Comprimento50 As Integer) As String
        Dim Numerao As String = Numero50.ToString
        While Numerao.Length < Comprimento50
            Numerao = "0" & Numerao
        End While
        Return Numerao
    End Function

End Class
