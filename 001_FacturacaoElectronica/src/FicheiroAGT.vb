''' <summary>
''' Plain string property bag for submission-level data: schema version, submission id, tax number,
''' timestamp, product and software details, signature, entry count and documentsJSON text.
''' </summary>
Public Class FicheiroAGT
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
