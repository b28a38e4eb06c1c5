' Serializes four settlement values into a Settlement XML fragment, and parses such a fragment
' back into an AcordosAGT instance. The element names written by CRIAR_ACORDO_XML are the ones
' CONVERTER_DE_XML_PARA_AGT looks up, so renaming either side breaks the round trip.
Imports System.Xml
Public Class AcordosAGT
    Public Property AcordosDoDesconto As String
    Public Property Desconto As String
    Public Property DataAgt As String
    Public Property AcordosDoPagamento As String
    Public Property EhMesmoEndereco As Boolean
    Public Property ObsEnderecoParaRelatorio As String

    ''' <summary>
    ''' Values are concatenated as given, in a fixed child order; for example "D", "5", "T", "P"
    ''' yields
    ''' &lt;Settlement&gt;&lt;SettlementDiscount&gt;D&lt;/SettlementDiscount&gt;&lt;SettlementAmount&gt;5&lt;/SettlementAmount&gt;&lt;SettlementDate&gt;T&lt;/SettlementDate&gt;&lt;PaymentTerms&gt;P&lt;/PaymentTerms&gt;&lt;/Settlement&gt;.
    ''' </summary>
    Public Function CRIAR_ACORDO_XML(ByVal AcordosDoDesconto50 As String, ByVal MontanteDescontoFormatoAGT50 As String, _
                                     ByVal DataAgt50 As String, ByVal AcordoDoPagamento50 As String)
        Dim acordosAgt As String
        acordosAgt = "<Settlement>"
        acordosAgt = acordosAgt & "<SettlementDiscount>" & AcordosDoDesconto50 & "</SettlementDiscount>"
        acordosAgt = acordosAgt & "<SettlementAmount>" & MontanteDescontoFormatoAGT50 & "</SettlementAmount>"
        acordosAgt = acordosAgt & "<SettlementDate>" & DataAgt50 & "</SettlementDate>"
        acordosAgt = acordosAgt & "<PaymentTerms>" & AcordoDoPagamento50 & "</PaymentTerms>"
        acordosAgt = acordosAgt & "</Settlement>"
        Return acordosAgt
    End Function


    Public Function CONVERTER_DE_XML_PARA_AGT(ByVal Endereco_em_XML50) As AcordosAGT
        Dim Resultado = New AcordosAGT
        ' "VAZIO" in any letter case, "0" and the empty string all mean no settlement and take the
        ' Else branch, which blanks the fields and sets EhMesmoEndereco to False.
        If UCase(Endereco_em_XML50) <> "VAZIO" And Endereco_em_XML50 <> "0" And Endereco_em_XML50.ToString.Length > 0 Then
            Dim document As New XmlDocument
            ' Clearing the resolver stops LoadXml from fetching external DTDs or entities named by
            ' the input.
            document.XmlResolver = Nothing
            document.LoadXml(Endereco_em_XML50)
            Dim Nodes As XmlNodeList = document.SelectNodes("/Settlement")

            ' The root must be Settlement and all four children must exist, otherwise these member
            ' accesses fail on Nothing.
            Dim no As XmlElement = Nodes.Item(0)
            Resultado.AcordosDoDesconto = no.Item("SettlementDiscount").InnerText
            Resultado.Desconto = no.Item("SettlementAmount").InnerText
            Resultado.DataAgt = no.Item("SettlementDate").InnerText
            Resultado.AcordosDoPagamento = no.Item("PaymentTerms").InnerText
            Resultado.EhMesmoEndereco = True
            Return Resultado
        Else
            Resultado.AcordosDoDesconto = ""
            Resultado.Desconto = ""
            Resultado.DataAgt = ""
            Resultado.AcordosDoPagamento = ""
            Resultado.EhMesmoEndereco = False
            Return Resultado
        End If

    End Function
End Class
