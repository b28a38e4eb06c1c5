''' <summary>
''' Holds one entry of Documento.sourceDocuments as String properties without logic; debitAmount and
''' creditAmount are text, not numbers.
''' </summary>
Public Class FacturaParaRecebidoFE


    Public Property sourceDocuments As String
    Public Property lineNo As String
    Public Property sourceDocumentID As String
    Public Property originatingON As String
    Public Property documentDate As String
    Public Property debitAmount As String
    Public Property creditAmount As String

End Class
