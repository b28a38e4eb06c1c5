''' <summary>
''' Turns a list of strings into one underscore-separated text and turns such a text back into
''' lines, while CONVERTER hands its input back unchanged. The joiner puts "_" only between items,
''' so an empty list gives an empty string. The splitter joins parts with CR LF, and a part equal to
''' "VAZIO" in any case adds neither text nor a line break: "A_vazio_B" becomes "A", CR LF, "B". An
''' item that itself contains "_" is split apart and does not come back whole.
''' </summary>
Public Class ComentarioZonas
    Public Shared Function CONVERTER(Texto80 As String) As String
        Return Texto80
    End Function
    Public Shared Function Lista_para_texto_Codificado(Lista50 As List(Of String))
        Dim Contador As Integer = 0
        Dim Texto_colocar As String = ""
        For Each item In Lista50
            Contador += 1
            Dim ACRESCENTAR As String = "_"
            If Contador = 1 Then ACRESCENTAR = ""
            Texto_colocar = Texto_colocar + ACRESCENTAR + item
        Next
        Return Texto_colocar
    End Function
    Public Shared Function TEXTO_CODIFICADO_PARA_TEXTO_COM_NEW_LINE(Texto_codificar50 As String) As String
        Dim Linha As String = ""
        Dim DadosMemo1 As Array = Texto_codificar50.Split("_")
        Dim contador As Integer = 0
        For Each item As String In DadosMemo1
            Dim Itemi As String = item
            Dim new_LINE As String = Chr(13) & Chr(10)
            If UCase(item) = "VAZIO" Then
                Itemi = ""
                new_LINE = ""
            End If
            contador += 1
            If contador = 1 Then
                Linha += Itemi
            Else
                Linha += (new_LINE & Itemi)
            End If
        Next
        Return Linha
    End Function

End Class
