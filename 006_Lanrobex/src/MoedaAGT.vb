' Builds and parses the small Currency XML fragment that carries a currency code, an amount and an
' exchange rate. CRIAR_MOEDA_XML concatenates the three values into element text, formatting
' amount and rate through Converter.COLOCAR_NO_FORMATO_AGT from the imported Torvalor namespace.
' CONVERTER_DE_XML_PARA_AGT reads such a fragment back into a MoedaAGT whose fields stay as
' strings. EhMesmoEndereco records whether a fragment was actually parsed.
Imports Torvalor
Public Class MoedaAGT
    Property CodigoDaMoeda As String
    Property Valor As String
    Property TaxaDeCambio As String
    Property EhMesmoEndereco As Boolean
    ''' <summary>
    ''' No return type is declared, so the built string is returned as Object.
    ''' </summary>
    Public Shared Function CRIAR_MOEDA_XML(CodigoMoeda50 As String, Valor50 As Double, Taxa50 As Double)
        '<CurrencyCode>AAO</CurrencyCode><CurrencyAmount>0.00</CurrencyAmount><ExchangeRate>0.00000</ExchangeRate>
        CRIAR_MOEDA_XML = "<Currency><CurrencyCode>" & CodigoMoeda50 & "</CurrencyCode><CurrencyAmount>" & Converter.COLOCAR_NO_FORMATO_AGT(Valor50) & "</CurrencyAmount><ExchangeRate>" & Converter.COLOCAR_NO_FORMATO_AGT(Taxa50) & "</ExchangeRate></Currency>"
    End Function
    Public Shared Function CONVERTER_DE_XML_PARA_AGT(Endereco_em_XML50) As MoedaAGT
        Dim Endereco50 As New MoedaAGT
        ' Input of "VAZIO" in any letter case, "" or "0" skips parsing and yields blank fields
        ' with EhMesmoEndereco set to False.
        If UCase(Endereco_em_XML50) <> "VAZIO" And Endereco_em_XML50 <> "" And Endereco_em_XML50 <> "0" And Endereco_em_XML50.ToString.Length > 0 Then
            'só converta quando houver alguma coisa no parâmetro. Caso contrário dê-se um endereco resetado.
            Dim documentoXML As New Xml.XmlDocument
            documentoXML.LoadXml(Endereco_em_XML50)
            ' The root element must be Currency, and all three children must exist. A missing
            ' child makes Item return Nothing, and reading InnerText then throws.
            Dim listaDeNodes As Xml.XmlNodeList = documentoXML.SelectNodes("/Currency")
            Dim node As Xml.XmlElement = CType(listaDeNodes(0), Xml.XmlElement)
            Endereco50.CodigoDaMoeda = node.Item("CurrencyCode").InnerText
            Endereco50.Valor = node.Item("CurrencyAmount").InnerText
            Endereco50.TaxaDeCambio = node.Item("ExchangeRate").InnerText
            Endereco50.EhMesmoEndereco = True
            Return Endereco50
        Else
            'Devolva aquele resetado padrão
            Endereco50.CodigoDaMoeda = ""
            Endereco50.Valor = ""
            Endereco50.TaxaDeCambio = ""
            Endereco50.EhMesmoEndereco = False
            Return Endereco50
        End If
    End Function
End Class
