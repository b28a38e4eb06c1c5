' Builds the TaxTable section of the XML file at MODULOSAFT.Caminho_do_Saft_em_Criacao.
' LISTAR_TODOS_IMPOSTOS_DO_BANCO loads every tax record through Lanrobex.Imposto, keeps the active
' ones and copies them into SaftImposto instances, with rate and amount formatted by
' Torvalor.Converter. ADICIONAR_TODOS_IMPOSTOS turns that list into TaxTableEntry elements, wraps
' them in one TaxTable element and appends it to the root's second child before saving the file.
Imports System.Xml
Public Class SaftImposto

    Public TaxTypeAGT As String
    Public TaxCodeAGT As String
    Public DescriptionAGT As String
    Public TaxPercentageAGT As String
    Public TaxAmountAGT As String
    Public Eh_Estatico As Boolean

    Public Shared Function LISTAR_TODOS_IMPOSTOS_DO_BANCO()

        Dim impostoBD As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim listaImpostos As New List(Of Lanrobex.Imposto)
        listaImpostos = impostoBD.LISTAR_TODOS() 'LISTAR TODOS 

        Dim listaImpostosQuePertencem As New List(Of SaftImposto)

        For Each imposto_corrente As Lanrobex.Imposto In listaImpostos

            ' The comparison ignores case, so "Activo" and "activo" are kept; any other state is
            ' left out.
            If UCase(imposto_corrente.Estado) = "ACTIVO" Then

                Dim impostoCorrente2 As New SaftImposto

                impostoCorrente2.TaxTypeAGT = imposto_corrente.CodigoCategoriaImposto
                impostoCorrente2.TaxCodeAGT = imposto_corrente.CodigoDoImpostoAGT1
                impostoCorrente2.DescriptionAGT = imposto_corrente.DescricaoDoImposto
                impostoCorrente2.TaxPercentageAGT = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(imposto_corrente.TaxaDoImposto)
                impostoCorrente2.TaxAmountAGT = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(imposto_corrente.MontanteDoImposto)
                impostoCorrente2.Eh_Estatico = imposto_corrente.Eh_estatico

                listaImpostosQuePertencem.Add(impostoCorrente2)

            End If

        Next


        Return listaImpostosQuePertencem


    End Function


    Public Shared Sub ADICIONAR_TODOS_IMPOSTOS()

        Dim xmlDoc_File As New Xml.XmlDocument
        xmlDoc_File.Load(MODULOSAFT.Caminho_do_Saft_em_Criacao)
        Dim Impostos_element As Xml.XmlElement = xmlDoc_File.CreateElement("TaxTable")

        'Adicionar todos os impostos a este xml
        Dim xml_string As String = ""

        Dim lista_de_todos_os_impostos As New List(Of SaftImposto)
        lista_de_todos_os_impostos = LISTAR_TODOS_IMPOSTOS_DO_BANCO()


        '<TaxTableEntry>
        '<TaxType>
        '<TaxCode>
        '<Description>
        '<TaxPercentage>

        Dim seg As String
        For Each imposto As SaftImposto In lista_de_todos_os_impostos

            seg = "<TaxTableEntry>" +
        "<TaxType>" + TextoXml(imposto.TaxTypeAGT) + "</TaxType>" +
        "<TaxCode>" + TextoXml(imposto.TaxCodeAGT) + "</TaxCode>" +
        "<Description>" + TextoXml(imposto.DescriptionAGT) + "</Description>" +
        If(imposto.Eh_Estatico,
           "<TaxAmount>" + TextoXml(imposto.TaxAmountAGT) + "</TaxAmount>",
           "<TaxPercentage>" + TextoXml(imposto.TaxPercentageAGT) + "</TaxPercentage>") +
         "</TaxTableEntry>"

            xml_string += seg

        Next

        ' With no active taxes, the string stays empty and an empty TaxTable element is still
        ' appended.
        Impostos_element.InnerXml = xml_string

        ' The file must already have a root with at least two children, since the table goes under
        ' the second one.
        xmlDoc_File.DocumentElement.ChildNodes(1).AppendChild(Impostos_element)
        xmlDoc_File.Save(MODULOSAFT.Caminho_do_Saft_em_Criacao)
    End Sub

    Private Shared Function TextoXml(ByVal valor As String) As String
        Return System.Security.SecurityElement.Escape(valor)
    End Function

End Class
