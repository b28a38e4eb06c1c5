' Builds, parses and formats postal addresses kept as XML: an Endereco element whose children are
' CodigoPais, Provincia, Municipio, Cidade, Bairro, NomeDaRua, NumeroDaPorta, Referencia and
' CodigoPostal. Three builders write that XML from placeholder defaults, from loose arguments or
' from an instance. CONVERTER_DE_XML_PARA_AGT reads one such element back into an instance. The
' detailed-address and report-header functions both call it first and then format its fields.
' Throughout, the text "VAZIO" in any letter case is treated the same as an empty value.
Imports System.Math
Imports System.Xml
Imports System.Xml.XPath
Imports Torvalor
Public Class EnderecoAGT
    Public Property EnderecoStringXML As String
    Public Property EnderecoTipoAGT As EnderecoAGT
    Public Property Porta As String
    Public Property Rua As String
    ''' <summary>
    ''' Filled by CONVERTER_DE_XML_PARA_AGT with the output of CRIAR_ENDERECO_DETALHADO; it is not
    ''' written back by any XML builder.
    ''' </summary>
    Public Property EnderecoCompleto As String
    Public Property Bairro As String
    Public Property Referecia As String
    Public Property Cidade As String
    Public Property CodigoPostal As String
    Public Property Provincia As String
    Public Property CodigoPais As String
    ''' <summary>
    ''' Set during parsing by passing CodigoPais to Converter; the instance-to-XML builder writes
    ''' only CodigoPais, not this name.
    ''' </summary>
    Public Property NomePais As String
    Public Property Municipio As String
    ''' <summary>
    ''' True only after CONVERTER_DE_XML_PARA_AGT parses every field; False for empty-marker input
    ''' and left False when parsing fails.
    ''' </summary>
    Public Property EhMesmoEndereco As Boolean
    Public Property ObsEnderecoParaRelatorio As String
    ''' <summary>
    ''' Only province and city come from the caller and are inserted as given; every other element
    ''' gets a fixed placeholder and the country code is always AO.
    ''' </summary>
    Public Shared Function CRIAR_ENDERECO_XML_DE_TEXTE_OU_DO_CONSUMIDOR_FINAL(NossaProvincia50 As String, NossaCidade50 As String)
        Dim NumeroDaPorta50 As String = "S/N"
        Dim NomeDaRua50 As String = "S/N"
        Dim Bairro50 As String = "Bairro sem nome"
        Dim Municipio50 As String = "Município sem nome"
        Dim Referencia50 As String = "Desconhecido"
        Dim CodigoPais50 As String = "AO"
        Dim CodigoPostal50 As String = "Angola"
        Dim XmlX5 As String = "<Endereco><CodigoPais>" & CodigoPais50 & "</CodigoPais><Provincia>" & NossaProvincia50 & "</Provincia><Municipio>" & Municipio50 & "</Municipio><Cidade>" & NossaCidade50 & "</Cidade><Bairro>" & Bairro50 & "</Bairro><NomeDaRua>" & NomeDaRua50 & "</NomeDaRua><NumeroDaPorta>" & NumeroDaPorta50 & "</NumeroDaPorta><Referencia>" & Referencia50 & "</Referencia><CodigoPostal>" & CodigoPostal50 & "</CodigoPostal></Endereco>"
        Return XmlX5
    End Function
    ''' <summary>
    ''' Every text value goes through SecurityElement.Escape, so characters such as &amp; or &lt;
    ''' become entities. The country name goes to Converter instead. The parameter order differs
    ''' from the element order in the output.
    ''' </summary>
    Public Shared Function CRIAR_ENDERECO_XML_A_PARTIR_DOS_ATRIBUTOS(Porta505 As String, Rua505 As String, Cidade505 As String, CodigoPostal505 As String, Municipio505 As String, Provincia505 As String, NomeDoPais50 As String, Bairro50 As String, Referencia50 As String)

        Dim XmlX5 As String = "<Endereco><CodigoPais>" & Converter.BUSCAR_CODIGO_ISO_DO_PAIS_PELO_NOME(NomeDoPais50) & "</CodigoPais><Provincia>" & System.Security.SecurityElement.Escape(Provincia505) & "</Provincia><Municipio>" & System.Security.SecurityElement.Escape(Municipio505) & "</Municipio><Cidade>" & System.Security.SecurityElement.Escape(Cidade505) & "</Cidade><Bairro>" & System.Security.SecurityElement.Escape(Bairro50) & "</Bairro><NomeDaRua>" & System.Security.SecurityElement.Escape(Rua505) & "</NomeDaRua><NumeroDaPorta>" & System.Security.SecurityElement.Escape(Porta505) & "</NumeroDaPorta><Referencia>" & System.Security.SecurityElement.Escape(Referencia50) & "</Referencia><CodigoPostal>" & System.Security.SecurityElement.Escape(CodigoPostal505) & "</CodigoPostal></Endereco>"
        Return XmlX5
    End Function

    ''' <summary>
    ''' Fields are written unescaped, and a field that is Nothing becomes an empty element because
    ''' VB's &amp; treats Nothing as "".
    ''' </summary>
    Public Shared Function CRIAR_ENDERECO_XML_A_PARTIR_Da_classe(ClasseEndereco0 As EnderecoAGT)

        Dim XmlX5 As String = "<Endereco><CodigoPais>" & ClasseEndereco0.CodigoPais & "</CodigoPais><Provincia>" & ClasseEndereco0.Provincia & "</Provincia><Municipio>" & ClasseEndereco0.Municipio & "</Municipio><Cidade>" & ClasseEndereco0.Cidade & "</Cidade><Bairro>" & ClasseEndereco0.Bairro & "</Bairro><NomeDaRua>" & ClasseEndereco0.Rua & "</NomeDaRua><NumeroDaPorta>" & ClasseEndereco0.Porta & "</NumeroDaPorta><Referencia>" & ClasseEndereco0.Referecia & "</Referencia><CodigoPostal>" & ClasseEndereco0.CodigoPostal & "</CodigoPostal></Endereco>"
        Return XmlX5
    End Function
    ''' <summary>
    ''' Example: door "12", street "Principal", city "Luanda", reference "Mercado" gives "Luanda,
    ''' Rua Principal, Aptº 12, Mercado".
    ''' </summary>
    Public Shared Function CRIAR_ENDERECO_DETALHADO(Porta505 As String, Rua505 As String, Cidade505 As String, Optional Ponto_de_referencia50 As String = "")
        Dim Porta5V As String
        Dim Rua5V As String
        Dim Refer5V As String = ", " & Ponto_de_referencia50
        ' A reference of "" or "VAZIO" in any case is dropped, so no trailing ", " is left.
        If UCase(Ponto_de_referencia50) = "VAZIO" Or Ponto_de_referencia50 = "" Then Refer5V = ""
        Porta5V = ", Aptº " & Porta505 & Refer5V
        Rua5V = Cidade505 & ", Rua " & Rua505
        ' If the street is empty, "VAZIO" or "-", the result is just the city; the door and
        ' reference are discarded as well.
        If UCase(Rua505) = "" Or UCase(Rua505) = "VAZIO" Or UCase(Rua505) = "-" Then
            Rua5V = Cidade505
            Porta5V = ""
        End If
        Dim EnderecoCompletoDetalhado As String = Rua5V & Porta5V
        Return EnderecoCompletoDetalhado
    End Function
    ''' <summary>
    ''' Expects a root Enderecos with Endereco children, each of which must hold all nine elements.
    ''' Input "VAZIO", "0" or two characters or fewer returns an empty list. Any exception,
    ''' including a missing child element, is swallowed and the function returns Nothing.
    ''' </summary>
    Public Shared Function CONVERTER_DE_XML_PARA_LISTA_AGT(Endereco_em_XML500 As Object) As List(Of EnderecoAGT)
        Try
            Dim Xml_de_Produto5x As XmlDocument
            Dim Lista_de_Enderecos5x As New List(Of EnderecoAGT)
            If UCase(Endereco_em_XML500) <> "VAZIO" And Endereco_em_XML500 <> "0" And Endereco_em_XML500.Length > 2 Then

                Xml_de_Produto5x = New XmlDocument()
                ' With no resolver, LoadXml does not fetch external DTDs or entities.
                Xml_de_Produto5x.XmlResolver = Nothing
                Xml_de_Produto5x.LoadXml(Endereco_em_XML500)
                Dim nodeList As XmlNodeList = Xml_de_Produto5x.SelectNodes("/Enderecos/Endereco")
                Dim EnderecoProduto As EnderecoAGT
                For Each linha As XmlNode In nodeList
                    EnderecoProduto = New EnderecoAGT()
                    EnderecoProduto.Porta = linha("NumeroDaPorta").InnerText
                    EnderecoProduto.Rua = linha("NomeDaRua").InnerText
                    EnderecoProduto.Cidade = linha("Cidade").InnerText
                    EnderecoProduto.CodigoPostal = linha("CodigoPostal").InnerText
                    EnderecoProduto.Bairro = linha("Bairro").InnerText
                    EnderecoProduto.Referecia = linha("Referencia").InnerText
                    EnderecoProduto.Municipio = linha("Municipio").InnerText
                    EnderecoProduto.Provincia = linha("Provincia").InnerText
                    EnderecoProduto.CodigoPais = linha("CodigoPais").InnerText
                    Lista_de_Enderecos5x.Add(EnderecoProduto)
                Next
                Return Lista_de_Enderecos5x
            End If
            Return Lista_de_Enderecos5x

        Catch ex As Exception
        End Try
    End Function
    Public Shared Function CONVERTER_DE_LISTA_AGT_PARA_XML(Enderecos_de_Expedicao50 As List(Of EnderecoAGT))
        Dim XmlFinal As Object = "em criação"


        Return XmlFinal
    End Function
    Public Shared Function CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(EnderecoXML50) As String

        Dim EnderecoAgt As New EnderecoAGT
        ' An empty-marker input gives all-empty fields, so the street test below fires and the
        ' result is "".
        EnderecoAgt = CONVERTER_DE_XML_PARA_AGT(EnderecoXML50)
        Dim Refs As String = ", " & EnderecoAgt.Referecia
        If UCase(EnderecoAgt.Referecia) = "VAZIO" Or EnderecoAgt.Referecia = "" Then Refs = ""

        Dim Porta5V As String = ", Aptº " & EnderecoAgt.Porta & Refs
        Dim Rua5V As String = EnderecoAgt.Cidade & ", Rua " & EnderecoAgt.Rua
        If UCase(EnderecoAgt.Rua) = "" Or UCase(EnderecoAgt.Rua) = "VAZIO" Or UCase(EnderecoAgt.Rua) = "-" Then
            Rua5V = EnderecoAgt.Cidade
            Porta5V = ""
        End If

        Dim EnderecoCompletoDetalhado As String = Rua5V & Porta5V
        ' The check is case-sensitive and covers only the two spellings. Any field containing
        ' them, for example Cidade "VAZIO", replaces the whole address with "Desconhecido".
        If EnderecoCompletoDetalhado.Contains("Vazio") Or EnderecoCompletoDetalhado.Contains("VAZIO") Then
            EnderecoCompletoDetalhado = "Desconhecido"
        End If
        Return EnderecoCompletoDetalhado
    End Function

    Public Shared Function CONVERTER_DE_XML_PARA_AGT(Endereco_em_XML500 As Object) As EnderecoAGT
        ' ToString runs before any check, so a Nothing argument throws here rather than reaching
        ' the empty-value branch.
        Dim enderecosa As Object = Endereco_em_XML500.ToString()
        Dim x As New EnderecoAGT

        ' "VAZIO", "FORMAS DE PAGAMENTO", "0" and "" all skip parsing and give an instance with
        ' empty fields.
        If UCase(enderecosa) <> "VAZIO" And UCase(enderecosa) <> "FORMAS DE PAGAMENTO" And enderecosa <> "0" And enderecosa.Length > 0 Then
            Try
                Dim Xml_de_Produto5x As New XmlDocument()
                Xml_de_Produto5x.XmlResolver = Nothing
                Xml_de_Produto5x.LoadXml(Endereco_em_XML500)
                Dim nodeList As XmlNodeList = Xml_de_Produto5x.SelectNodes("/Endereco")
                ' If the root element is not Endereco, this is Nothing and the next line throws
                ' into the Catch.
                Dim EnderecoProduto As XmlElement = nodeList(0)
                x.Porta = EnderecoProduto("NumeroDaPorta").InnerText
                x.Rua = EnderecoProduto("NomeDaRua").InnerText
                x.Cidade = EnderecoProduto("Cidade").InnerText
                x.CodigoPostal = EnderecoProduto("CodigoPostal").InnerText
                x.Bairro = EnderecoProduto("Bairro").InnerText
                x.Referecia = EnderecoProduto("Referencia").InnerText
                x.Municipio = EnderecoProduto("Municipio").InnerText
                x.Provincia = EnderecoProduto("Provincia").InnerText
                x.CodigoPais = EnderecoProduto("CodigoPais").InnerText
                ' Uses the same format as CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO but without its
                ' "Desconhecido" substitution.
                x.EnderecoCompleto = CRIAR_ENDERECO_DETALHADO(x.Porta, x.Rua, x.Cidade, x.Referecia)
                x.NomePais = Converter.BUSCAR_NOME_DO_PAIS_PELO_CODIGO_ISO(x.CodigoPais)
                x.EhMesmoEndereco = True
                Return x
            Catch ex As Exception
                ' The instance is returned partly filled: fields assigned before the failure keep
                ' their values, later ones stay Nothing, and EhMesmoEndereco stays False.
                Return x
            End Try
        Else
            x.Porta = ""
            x.Rua = ""
            x.Cidade = ""
            x.CodigoPostal = ""
            x.Bairro = ""
            x.Referecia = ""
            x.EnderecoCompleto = ""
            x.Municipio = ""
            x.Provincia = ""
            x.CodigoPais = ""
            x.NomePais = ""
            x.EnderecoCompleto = ""
            x.EhMesmoEndereco = False
            Return x
        End If

    End Function

    ''' <summary>
    ''' Returns two lines joined by CRLF: city with street and door, then "PROVINCE - COUNTRY" in
    ''' upper case. Example: Luanda, "Rua Principal", door 12, Luanda, Angola gives "Luanda, Rua
    ''' Principal, 12" then "LUANDA - ANGOLA".
    ''' </summary>
    Public Shared Function CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO(Endereco_em_XML50)

        Dim EnderecoAgt As New EnderecoAGT
        EnderecoAgt = CONVERTER_DE_XML_PARA_AGT(Endereco_em_XML50)
        Dim Porta5xxx As String = ""
        Dim CidadeEndereco As String
        Dim ProvinciaEndereco As String
        Dim PaisEndereco5xxx As String

        ' The door is skipped when empty, "VAZIO" or "DESCONHECIDO" in any case. It is used only
        ' inside the street part, so with no street the door does not appear.
        If UCase(EnderecoAgt.Porta) <> "VAZIO" And UCase(EnderecoAgt.Porta) <> "" And UCase(EnderecoAgt.Porta) <> "DESCONHECIDO" Then
            Porta5xxx = ", " & EnderecoAgt.Porta
        End If
        Dim RuaEndereco As String = ""
        If UCase(EnderecoAgt.Rua) <> "VAZIO" And UCase(EnderecoAgt.Rua) <> "" And UCase(EnderecoAgt.Rua) <> "DESCONHECIDO" Then
            ' The Replace calls remove every occurrence of "Rua"/"RUA", not only a leading prefix,
            ' before a single "Rua " is added back.
            Dim Rua5xx = EnderecoAgt.Rua.Replace("Rua ", "")
            Dim Rua2 = Rua5xx.Replace("Rua", "")
            Dim RUA3 = Rua2.Replace("RUA", "")
            Dim RUA4 = RUA3.Replace("RUA ", "")
            RuaEndereco = ", Rua " & RUA4.Trim() & Porta5xxx
        End If
        CidadeEndereco = EnderecoAgt.Cidade

        ProvinciaEndereco = EnderecoAgt.Provincia
        PaisEndereco5xxx = EnderecoAgt.NomePais
        Dim Exportador5x As String = CidadeEndereco & RuaEndereco
        ' For empty-marker input every field is "", so the header is just CRLF followed by " - ".
        Dim EnderecoExportadorDetalhado As String = UCase(ProvinciaEndereco & " - " & PaisEndereco5xxx)

        Dim CabecalhoDoRelatorio = Exportador5x & "" & vbCrLf & "" & EnderecoExportadorDetalhado

        Return CabecalhoDoRelatorio
    End Function
End Class
