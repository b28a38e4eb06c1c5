' Builds the header section of an audit XML file and adjusts that file's root attribute.
' BUSCAR_O_CABEÇALHO_NO_BANCO_DE_DADOS gathers company values from NAVEGANDO.NÓS_SOMOS, software
' values from Lanrobex.programador and dates from the caller into a SaftCabecalho.
' CRIAR_O_CABECALHO loads the file at Caminho_do_Saft_em_Criacao, appends one element per value
' under the root's first child, and saves it back. RENOMEAR_ATRIBUTO_DO_AUDITI_FILE rewrites the
' same file so that every "torvalor" becomes "xmlns". The only state the methods share is that
' file path. The file must already exist with a root that has a child before the header is
' written.
Imports System.Xml
Imports System.Xml.XPath
Imports PelvoBex.MODULOSAFT
Imports System.IO.Stream
Imports System.Xml.Serialization

''' <summary>
''' Holds every header value as a string, so dates and the year are text when they arrive here.
''' CRIAR_O_CABECALHO writes each of them as element text, and the address parts are grouped under
''' one CompanyAddress element.
''' </summary>
Public Class SaftCabecalho
    Public Property Versao_do_XML1 As String
    Public Property CompanyID As String
    Public Property TaxRegistrationNumber As String
    Public Property TaxAccountingBasis As String
    Public Property CompanyName As String
    Public Property BusinessName As String
    Public Property EnderecoDaEmpresa As String
    Public Property NumeroDaPorta As String
    Public Property NomeDaRua As String
    Public Property AddressDetail As String
    Public Property NomeDaCidade As String
    Public Property CodigoPostal As String
    Public Property NomeDaProvincia As String
    Public Property CodigoDoPais As String
    Public Property FiscalYear As String
    Public Property StartDate As String
    Public Property EndDate As String
    Public Property CurrencyCode As String
    Public Property DateCreated As String
    Public Property TaxEntity As String
    Public Property ProductCompanyTaxID As String
    Public Property SoftwareValidationNumber As String
    Public Property ProductID As String
    Public Property ProductVersion As String
    Public Property ComentariosAdicionais As String
    Public Property TelefoneDaEmpresa As String
    Public Property FaxDaEmpresa As String
    Public Property EmailDaEmpresa As String
    Public Property WebSiteDaEmpresa As String

    ''' <summary>
    ''' Copies the company data from NAVEGANDO.NÓS_SOMOS and the software data from
    ''' Lanrobex.programador into a new header. Dates and the fiscal year come from the
    ''' caller.
    ''' </summary>
    Public Shared Function BUSCAR_O_CABEÇALHO_NO_BANCO_DE_DADOS(ByVal Data_Inicio50 As Date, Data_FIm50 As Date, Data_Criacao50 As Date, Ano_Fiscal50 As Integer, Comentarios_adicionais_do_cabecalho50 As String) As SaftCabecalho
        ' Each value is read from the shared objects at call time. Two calls made after those
        ' objects change can therefore give different headers.
        Dim Cabecalho As New SaftCabecalho
        Cabecalho.Versao_do_XML1 = MODULOSAFT.Versao_do_XML
        Cabecalho.CompanyID = NAVEGANDO.NÓS_SOMOS.CompanyID
        Cabecalho.TaxRegistrationNumber = NAVEGANDO.NÓS_SOMOS.Contribuinte
        Cabecalho.TaxAccountingBasis = NAVEGANDO.NÓS_SOMOS.Sistema_contabilistico
        Cabecalho.CompanyName = NAVEGANDO.NÓS_SOMOS.Designacao
        Cabecalho.BusinessName = NAVEGANDO.NÓS_SOMOS.BusinessName
        Cabecalho.EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Endereco
        Cabecalho.NumeroDaPorta = NAVEGANDO.NÓS_SOMOS.NumeroDaPorta
        Cabecalho.NomeDaRua = NAVEGANDO.NÓS_SOMOS.NomeDaRua
        Cabecalho.AddressDetail = NAVEGANDO.NÓS_SOMOS.EnderecoDetalhado
        Cabecalho.NomeDaCidade = NAVEGANDO.NÓS_SOMOS.City
        Cabecalho.CodigoPostal = NAVEGANDO.NÓS_SOMOS.CodigoPostal
        Cabecalho.NomeDaProvincia = NAVEGANDO.NÓS_SOMOS.Provincia
        Cabecalho.CodigoDoPais = NAVEGANDO.NÓS_SOMOS.Country_Code
        ' CStr gives the integer as plain digits with no grouping separators, which is the text
        ' written to FiscalYear.
        Cabecalho.FiscalYear = CStr(Ano_Fiscal50) ' FY (ano fiscal)
        ' The three dates pass through the same converter, and its output is stored unchanged.
        ' Whatever format it returns is what appears in StartDate, EndDate and DateCreated.
        Cabecalho.StartDate = Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(Data_Inicio50)
        Cabecalho.EndDate = Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(Data_FIm50)
        Cabecalho.CurrencyCode = NAVEGANDO.NÓS_SOMOS.CodigoDaMoeda ' MOEDA
        Cabecalho.DateCreated = Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(Data_Criacao50)
        Cabecalho.TaxEntity = NAVEGANDO.NÓS_SOMOS.TaxEntity
        Cabecalho.ProductCompanyTaxID = Lanrobex.programador.NIF_Desenvolvedor
        ' Joining with "" turns the certificate value into a String, and a Nothing becomes an
        ' empty string instead of a null property.
        Cabecalho.SoftwareValidationNumber = "" & Lanrobex.programador.NumCertificadoAGT
        ' Two values are joined with a slash. For example, an application "App" made by "Producer"
        ' gives "App/Producer".
        Cabecalho.ProductID = Lanrobex.programador.Nome_do_Aplicativo & "/" & Lanrobex.programador.Nome_da_empresa_produtora
        Cabecalho.ProductVersion = Lanrobex.programador.VersaoDoAplicativoTEXTO
        Cabecalho.ComentariosAdicionais = Comentarios_adicionais_do_cabecalho50
        Cabecalho.TelefoneDaEmpresa = NAVEGANDO.NÓS_SOMOS.Telefone11
        Cabecalho.FaxDaEmpresa = NAVEGANDO.NÓS_SOMOS.Numero_Fax
        Cabecalho.EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
        Cabecalho.WebSiteDaEmpresa = NAVEGANDO.NÓS_SOMOS.Site
        ' Arrumar o Codigo postal se tiver mal
        If NAVEGANDO.NÓS_SOMOS.CodigoPostal = "-" Or NAVEGANDO.NÓS_SOMOS.CodigoPostal = "0" Or NAVEGANDO.NÓS_SOMOS.CodigoPostal.Length > 10 Then
            Cabecalho.CodigoPostal = ""
        End If
        Return Cabecalho
    End Function

    Public Shared Function CRIAR_O_CABECALHO(ByVal Data_Inicio50 As Date, Data_Saida50 As Date, Data_Cricao50 As Date, Ano_Fiscal50 As Integer, Comentarios_adicionais_do_cabecalho50 As String) As Boolean
        Dim Cabecalho As New SaftCabecalho
        ' Data_Saida50 is passed as the end date. The returned object supplies every value written
        ' below.
        Cabecalho = BUSCAR_O_CABEÇALHO_NO_BANCO_DE_DADOS(Data_Inicio50, Data_Saida50, Data_Cricao50, Ano_Fiscal50, Comentarios_adicionais_do_cabecalho50)

        Dim xmlDoc As New Xml.XmlDocument()
        ' With no resolver, Load fetches no external DTDs or entities that the file may reference.
        xmlDoc.XmlResolver = Nothing
        ' Load throws if the file is missing or not well-formed. CRIAR_O_CABECALHO has no Try, so
        ' the exception reaches the caller and is never turned into False.
        xmlDoc.Load(Caminho_do_Saft_em_Criacao)

        'Cabecalho
        Dim xmlAuditFileVersion As Xml.XmlElement = xmlDoc.CreateElement("AuditFileVersion")
        ' InnerText escapes characters such as "&" and "<" by itself, so these single values need
        ' no manual escaping.
        xmlAuditFileVersion.InnerText = Cabecalho.Versao_do_XML1
        ' ChildNodes(0) is the root's first child, the node that receives the header. Each
        ' AppendChild adds at the end, so the order of these blocks sets the element order in the
        ' file. Running the method twice on the same file adds a second set of elements.
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlAuditFileVersion)

        Dim xmlCompanyID As Xml.XmlElement = xmlDoc.CreateElement("CompanyID")
        xmlCompanyID.InnerText = Cabecalho.CompanyID
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlCompanyID)

        Dim xmlTaxRegistrationNumber As Xml.XmlElement = xmlDoc.CreateElement("TaxRegistrationNumber")
        xmlTaxRegistrationNumber.InnerText = Cabecalho.TaxRegistrationNumber
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlTaxRegistrationNumber)

        Dim xmlTaxAccountingBasis As Xml.XmlElement = xmlDoc.CreateElement("TaxAccountingBasis")
        xmlTaxAccountingBasis.InnerText = Cabecalho.TaxAccountingBasis
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlTaxAccountingBasis)

        Dim xmlCompanyName As Xml.XmlElement = xmlDoc.CreateElement("CompanyName")
        xmlCompanyName.InnerText = Cabecalho.CompanyName
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlCompanyName)

        Dim xmlBusinessName As Xml.XmlElement = xmlDoc.CreateElement("BusinessName")
        xmlBusinessName.InnerText = Cabecalho.BusinessName
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlBusinessName)

        Dim xmlCompanyAddress As Xml.XmlElement = xmlDoc.CreateElement("CompanyAddress")
        ' InnerXml parses this string as markup, so each value is escaped first. For example,
        ' "R&D" becomes "R&amp;D", and a "<" in a street name cannot open a tag. A value of
        ' Nothing adds nothing, which leaves an empty element.
        Dim TextoXML As String = "<BuildingNumber>" & System.Security.SecurityElement.Escape(Cabecalho.NumeroDaPorta) & "</BuildingNumber>" &
                                  "<StreetName>" & System.Security.SecurityElement.Escape(Cabecalho.NomeDaRua) & "</StreetName>" &
                                  "<AddressDetail>" & System.Security.SecurityElement.Escape(Cabecalho.AddressDetail) & "</AddressDetail>" &
                                  "<City>" & System.Security.SecurityElement.Escape(Cabecalho.NomeDaCidade) & "</City>" &
                                  "<PostalCode>" & System.Security.SecurityElement.Escape(Cabecalho.CodigoPostal) & "</PostalCode>" &
                                  "<Province>" & System.Security.SecurityElement.Escape(Cabecalho.NomeDaProvincia) & "</Province>" &
                                  "<Country>" & System.Security.SecurityElement.Escape(Cabecalho.CodigoDoPais) & "</Country>"
        ' Setting InnerXml parses the string and replaces any existing children with the seven
        ' address elements. Unescaped markup would throw here or add stray elements.
        xmlCompanyAddress.InnerXml = TextoXML
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlCompanyAddress)

        ' The elements that follow are created with no namespace prefix or URI, the same as the
        ' ones above.
        Dim xmlFiscalYear As Xml.XmlElement = xmlDoc.CreateElement("FiscalYear")
        xmlFiscalYear.InnerText = Cabecalho.FiscalYear
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlFiscalYear)

        Dim xmlStartDate As Xml.XmlElement = xmlDoc.CreateElement("StartDate")
        xmlStartDate.InnerText = Cabecalho.StartDate
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlStartDate)

        Dim xmlEndDate As Xml.XmlElement = xmlDoc.CreateElement("EndDate")
        xmlEndDate.InnerText = Cabecalho.EndDate
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlEndDate)

        Dim xmlCurrencyCode As Xml.XmlElement = xmlDoc.CreateElement("CurrencyCode")
        xmlCurrencyCode.InnerText = Cabecalho.CurrencyCode
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlCurrencyCode)

        Dim xmlDateCreated As Xml.XmlElement = xmlDoc.CreateElement("DateCreated")
        xmlDateCreated.InnerText = Cabecalho.DateCreated
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlDateCreated)

        Dim xmlTaxEntity As Xml.XmlElement = xmlDoc.CreateElement("TaxEntity")
        xmlTaxEntity.InnerText = Cabecalho.TaxEntity
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlTaxEntity)

        Dim xmlProductCompanyTaxID As Xml.XmlElement = xmlDoc.CreateElement("ProductCompanyTaxID")
        xmlProductCompanyTaxID.InnerText = Cabecalho.ProductCompanyTaxID
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlProductCompanyTaxID)

        ' An empty certificate value still produces the element, written with empty text.
        Dim xmlSoftwareValidationNumber As Xml.XmlElement = xmlDoc.CreateElement("SoftwareValidationNumber")
        xmlSoftwareValidationNumber.InnerText = Cabecalho.SoftwareValidationNumber
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlSoftwareValidationNumber)

        Dim xmlProductID As Xml.XmlElement = xmlDoc.CreateElement("ProductID")
        xmlProductID.InnerText = Cabecalho.ProductID
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlProductID)

        Dim xmlProductVersion As Xml.XmlElement = xmlDoc.CreateElement("ProductVersion")
        xmlProductVersion.InnerText = Cabecalho.ProductVersion
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlProductVersion)

        ' Telephone, Fax, Email and Website are written even when empty, which gives empty
        ' elements.
        Dim xmlTelephone As Xml.XmlElement = xmlDoc.CreateElement("Telephone")
        xmlTelephone.InnerText = Cabecalho.TelefoneDaEmpresa
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlTelephone)

        Dim xmlFax As Xml.XmlElement = xmlDoc.CreateElement("Fax")
        xmlFax.InnerText = Cabecalho.FaxDaEmpresa
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlFax)

        Dim xmlEmail As Xml.XmlElement = xmlDoc.CreateElement("Email")
        xmlEmail.InnerText = Cabecalho.EmailDaEmpresa
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlEmail)

        Dim xmlWebsite As Xml.XmlElement = xmlDoc.CreateElement("Website")
        xmlWebsite.InnerText = Cabecalho.WebSiteDaEmpresa
        xmlDoc.DocumentElement.ChildNodes(0).AppendChild(xmlWebsite)

        ' Save overwrites the loaded file in place, so the header is kept only on disk and the
        ' method returns True only after the write succeeds.
        xmlDoc.Save(Caminho_do_Saft_em_Criacao)
        Return True
    End Function
    ''' <summary>
    ''' Returns True when the rewrite is saved and False on any exception. Mostar_sms50 only asks
    ''' for the success message; the message appears only when the test flag is also set.
    ''' </summary>
    Public Shared Function RENOMEAR_ATRIBUTO_DO_AUDITI_FILE(Mostar_sms50 As Boolean) As Boolean
        Try
            Dim Url As String = Caminho_do_Saft_em_Criacao

            Dim Documento_Original As XmlDocument = New XmlDocument()
            ' With no resolver, neither this Load nor the LoadXml below fetches external DTDs or
            ' entities.
            Documento_Original.XmlResolver = Nothing
            Documento_Original.Load(Url)

            Dim Documento_Formatado As XmlDocument = New XmlDocument()
            Documento_Formatado.XmlResolver = Nothing
            ' The replacement runs on the serialized markup as plain text, so it also changes
            ' "torvalor" inside element names and data values. An attribute written as
            ' torvalor="x" becomes xmlns="x", and LoadXml then reads it as a default namespace
            ' declaration. The result must still be well-formed, or LoadXml throws into the Catch.
            Documento_Formatado.LoadXml(Documento_Original.InnerXml.ToString.Replace("torvalor", "xmlns"))
            Dim Estado_depois As XmlElement = Documento_Formatado.DocumentElement

            ' The reparsed document overwrites the original file. If an exception occurs before
            ' this point, the file on disk is left unchanged.
            Documento_Formatado.Save(Url)
            ' And evaluates both operands, and the message shows only when both are True.
            If Mostar_sms50 And NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then
                MessageBox.Show("XML Actualizado com sucesso!")
            End If
            Return True
        Catch ex As Exception
            ' Outside test mode a failure shows nothing, and False is the only signal to the
            ' caller.
            If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then
                MessageBox.Show("Falha: o atributo xmlns não foi renomeado!", "Para o programador", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return False
        End Try
    End Function

End Class
