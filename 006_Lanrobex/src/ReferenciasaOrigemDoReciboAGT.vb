''' <summary>
''' Builds one SourceDocumentID element for each reference, containing the origin number unchanged,
''' the date formatted by FORMATAR_DATA_AAAA_MM_DD and the line description escaped with
''' SecurityElement.Escape. The elements are joined without separators in list order. An empty list
''' yields the literal "Vazio" instead of an empty string, so callers must check for that marker.
''' </summary>
Public Class ReferenciasaOrigemDoReciboAGT
    Public Property NumeroDocumentoOrigemAGT As String
    Public Property DataDocumentoOrigemAGT As Date
    Public Property DescricaoDaLinha As String

    Shared Function CRIAR_LISTA_DE_REFERENCIAS_XML(Referencias50 As List(Of ReferenciasaOrigemDoReciboAGT))
        Dim Xml As Object = ""
        If Referencias50.Count > 0 Then
            For Each Re In Referencias50
                Dim Parte As Object = "<SourceDocumentID>" &
                                     "<OriginationON>" & Re.NumeroDocumentoOrigemAGT & "</OriginationON>" &
                                     "<InvoiceDate>" & Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(Re.DataDocumentoOrigemAGT) & "</InvoiceDate>" &
                                     "<Description>" & System.Security.SecurityElement.Escape(Re.DescricaoDaLinha) & "</Description>" &
                                  "</SourceDocumentID>"

                Xml = Xml & Parte
            Next

        Else
            Xml = "Vazio"
        End If
        Return Xml
    End Function

End Class
