''' <summary>
''' Turns each reference into a References element holding the origin number as given and the issue
''' reason escaped with SecurityElement.Escape, then joins them in list order. An empty list returns
''' the literal "Vazio", not an empty string.
''' </summary>
Public Class ReferenciasAGT
    Public Property NumeroDocumentoOrigemAGT As String
    Public Property MotivoDaEmissaoAGT As String

    Shared Function CRIAR_LISTA_DE_REFERENCIAS_XML(Referencias50 As List(Of ReferenciasAGT))
        Dim Xml As Object = ""
        If Referencias50.Count > 0 Then
            For Each Re In Referencias50
                Dim Parte As Object = "<References>" &
                                  "<Reference>" & Re.NumeroDocumentoOrigemAGT & "</Reference>" &
                                  "<Reason>" & System.Security.SecurityElement.Escape(Re.MotivoDaEmissaoAGT) & "</Reason>" &
                              "</References>"

                Xml = Xml & Parte
            Next

        Else
            Xml = "Vazio"
        End If
        Return Xml
    End Function

End Class
