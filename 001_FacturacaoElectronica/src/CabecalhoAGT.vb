''' <summary>
''' Holds submission header fields as plain String properties with no logic; even numberOfEntries
''' and documentsJSON are strings, so nothing here checks counts or format.
''' </summary>
Public Class CabecalhoAGT


    Public Property schemaVersion As String
    Public Property submissionUUID As String
    Public Property taxRegistrationNumber As String
    Public Property submissionTimeStamp As String
    Public Property productId As String
    Public Property productVersion As String
    Public Property softwareValidationNumber As String
    Public Property jwsSoftwareSignature As String
    Public Property numberOfEntries As String
    Public Property documentsJSON As String

End Class
