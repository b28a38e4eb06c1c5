' Parses a ListaServicos XML document into a list holding one DetalheServicoXML per Servico child,
' in document order. Numbers and the date are parsed leniently: a value that does not parse leaves
' the property at its default, 0 or DateTime.MinValue, while a missing child element makes
' SelectSingleNode return Nothing and the read fails.
Imports System.Xml

Public Class DetalheServicoXML
    Public Property Nome As String
    Public Property QUantidade As Integer
    Public Property TempoGarantia As Integer
    Public Property DataExecussao As DateTime


    Public Shared Function CONVERTER_XML_EM_LISTA_DE_DETALHES(ByVal xmlString As String) As List(Of DetalheServicoXML)
        Dim Lista As New List(Of DetalheServicoXML)
        Dim document As New XmlDocument
        ' Stops LoadXml from resolving external DTDs or entities.
        document.XmlResolver = Nothing
        document.LoadXml(xmlString)
        Dim DataExucusa As String

        For Each s As XmlNode In document.SelectNodes("/ListaServicos/Servico")
            Dim DetalheServicoXML As New DetalheServicoXML
            DetalheServicoXML.Nome = s.SelectSingleNode("Nome").InnerText()

            Dim q_txt As String = s.SelectSingleNode("Quantidade").InnerText
            Dim q As Integer
            If Integer.TryParse(q_txt, q) Then
                DetalheServicoXML.QUantidade = q
            End If

            Dim TempoGarantia_texto As String = s.SelectSingleNode("TempoGarantia").InnerText
            Dim TempoGarantia_numero As Integer

            ' Only the text before the first space is used, so "12 meses" gives 12 while "meses
            ' 12" leaves 0; Split always returns at least one element.
            Dim TempGarantiaConversao = TempoGarantia_texto.Split(New Char() {" "c})
            If TempGarantiaConversao.Length > 0 _
            AndAlso Integer.TryParse(TempGarantiaConversao(0), TempoGarantia_numero) Then
                DetalheServicoXML.TempoGarantia = TempoGarantia_numero
            End If


            DataExucusa = s.SelectSingleNode("DataExecussao").InnerText
            Dim DateExecussao As DateTime
            ' TryParse reads the text using the current culture's date format.
            Dim DataExucao_Convertida As Boolean = DateTime.TryParse(DataExucusa, DateExecussao)
            If DataExucao_Convertida Then
                DetalheServicoXML.DataExecussao = DateExecussao
            End If
            Lista.Add(DetalheServicoXML)
        Next
        Return Lista

    End Function

End Class
