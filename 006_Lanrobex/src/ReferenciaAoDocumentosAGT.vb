''' <summary>
''' Builds a concatenated run of OrderReferences elements, one for each reference, holding the
''' origin number as given and the date formatted by FORMATAR_DATA_AAAA_MM_DD. An empty list returns
''' the literal marker "Vazio" instead of an empty string, so callers must test for that text.
''' </summary>
Public Class ReferenciaAoDocumentosAGT
    Public Property NumeroDocumentoOrigemAGT As String
    Public Property DataDoDocumentoOrigemAGT As Date

    Shared Function CRIAR_LISTA_DE_REFERENCIAS_XML(Referencias50 As List(Of ReferenciaAoDocumentosAGT))
        Dim Xml As Object = ""
        If Referencias50.Count > 0 Then
            For Each Re In Referencias50
                Dim Parte As Object = "<OrderReferences>" &
                                     "<OriginatingON>" & Re.NumeroDocumentoOrigemAGT & "</OriginatingON>" &
                                     "<OrderDate>" & Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(Re.DataDoDocumentoOrigemAGT) & "</OrderDate>" &
                                  "</OrderReferences>"

                Xml = Xml & Parte
            Next

        Else
            Xml = "Vazio"
        End If
        Return Xml
    End Function

End Class
