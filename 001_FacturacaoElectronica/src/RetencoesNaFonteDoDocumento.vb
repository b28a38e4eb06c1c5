''' <summary>
''' Holds one entry of Documento.withholdingTaxList as four String properties, without logic.
''' </summary>
Public Class RetencoesNaFonteDoDocumento


    Public Property withholdingTaxList As String
    Public Property withholdingTaxType As String
    Public Property withholdingTaxDescription As String
    Public Property withholdingTaxAmount As String

End Class
