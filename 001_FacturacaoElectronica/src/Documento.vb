''' <summary>
''' Holds one document as a plain data class with no logic. Every scalar field, including netTotal,
''' grossTotal, exchangeRate and documentDate, is a String, so no numeric or date check happens
''' here. Each of the three collections appears twice: a typed list (lines, sourceDocuments,
''' withholdingTaxList) and an Object property named after it with a JSON suffix, and nothing here
''' keeps each pair in step.
''' </summary>
Public Class Documento


    Public Property documentNo As String
    Public Property documentStatus As String
    Public Property documentCancelReason As String
    Public Property rejectedDocumentNo As String
    Public Property jwsDocumentSignature As String
    Public Property documentDate As String
    Public Property documentType As String
    Public Property eacCode As String
    Public Property systemEntryDate As String
    Public Property customerTaxID As String
    Public Property customerCountry As String
    Public Property companyName As String
    Public Property lines As List(Of [LinhaDoDocumentoFE])
    Public Property linesJSON As Object
    Public Property sourceDocuments As List(Of [FacturaParaRecebidoFE])
    Public Property sourceDocumentsJSON As Object
    Public Property taxPayable As String
    Public Property netTotal As String
    Public Property currencyNETTOTAL As String
    Public Property grossTotal As String
    Public Property currencyGROSSTOTAL As String
    Public Property currencyCode As String
    Public Property currencyAmount As String
    Public Property exchangeRate As String
    Public Property withholdingTaxList As List(Of [RetencoesNaFonteDoDocumento])
    Public Property withholdingTaxListJSON As Object

End Class
