''' <summary>
''' Holds one entry of Documento.lines, without logic. Besides taxes (a TaxaDoProduto list) and
''' taxesJSON (an Object), every property is a String, so nothing here computes or checks values;
''' the two tax properties are not kept in step.
''' </summary>
Public Class LinhaDoDocumentoFE


    Public Property lineNumber As String
    Public Property productCode As String
    Public Property productDescription As String
    Public Property quantity As String
    Public Property unitOfMeasure As String
    Public Property unitPrice As String
    Public Property unitPriceBase As String
    Public Property debitAmount As String
    Public Property creditAmount As String
    Public Property referenceInfoREFERENCE As String
    Public Property reference As String
    Public Property referenceItemLineNo As String
    Public Property reason As String
    Public Property taxes As List(Of [TaxaDoProduto])
    Public Property taxesJSON As Object
    Public Property settlementAmount As String

End Class
