' Shared helpers that turn a Double into display text with the VB Format function, using the
' current culture's separators.
Imports System.Data.OleDb
Public Class Matematica

    Public Shared Function FORMATAR_COM_MOEDA(ByVal VALOR_DOWBLE As Double) As String

        ' Pads to two decimals and adds the literal " KZ": 1234.5 gives "1,234.50 KZ", and 0.5
        ' gives ".50 KZ".
        Dim RESULTADO As String = Format(VALOR_DOWBLE, "##,###.00 KZ")

        Return RESULTADO

    End Function

    Public Shared Function FORMATAR_SEM_MOEDA(ByVal VALOR_DOWBLE As Double) As String

        Dim RESULTADO As String = Format(VALOR_DOWBLE, "##,###.00")

        Return RESULTADO

    End Function

    Public Shared Function PERCENTAGEM(ByVal VALOR_DOWBLE As Double) As String

        Dim RESULTADO As String = Format(VALOR_DOWBLE, "P")

        Return RESULTADO

    End Function

End Class
