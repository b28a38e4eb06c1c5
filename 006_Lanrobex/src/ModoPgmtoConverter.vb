' Turns payment-method entries into a small XML text with a FormasdePagamento root and one Forma
' child (Codigo, Nome, Valor) for each positive amount, and reads that text back. The entries can
' come from grid rows or from a single value. Grid rows are read by position: cell 0 is the code,
' cell 1 the name, cell 2 the amount and cell 3 the account. The two DE_GRID methods and
' DE_NUMEROS produce the text. DE_TEXTO_PARA_LISTA and DE_TEXTO_JALNEVAN_PARA_TEXTO_XML_AGT
' consume it, so the element names must match on both sides. The totals variants also split the
' amounts into caixa, banco and a-prazo buckets.
Imports Torvalor


Public Class ModoPgmtoConverter
    ''' <summary>
    ''' Instances are only filled by DE_TEXTO_PARA_LISTA, each one holding a single parsed Forma
    ''' element.
    ''' </summary>
    Property Designacao As String
    Property CodigoAGT As String
    Property Valor As Double
    Shared Function DE_GRID_PARA_XML(ByVal Tabela As DataGridView)
        Dim Mensagem_XML_de_retorno As New Xml.XmlDocument
        Mensagem_XML_de_retorno.LoadXml("<FormasdePagamento></FormasdePagamento>")
        For Each Linha As DataGridViewRow In Tabela.Rows
            Dim Valor_p_F = 0.0
            ' A blank or non-numeric amount counts as 0, so the row is skipped by the
            ' positive-amount check below.
            If IsNumeric(Linha.Cells(2).Value) = True Then Valor_p_F = CDbl(Linha.Cells(2).Value)

            Dim Codigo As String = CStr(Linha.Cells(0).Value)
            Dim Designacao As String = CStr(Linha.Cells(1).Value)

            If Valor_p_F > 0 Then
                Dim Novo_Filho As Xml.XmlElement
                Novo_Filho = Mensagem_XML_de_retorno.CreateElement("Forma")
                ' Code and name are escaped because they are placed into InnerXml as markup. The
                ' amount goes through CStr, which uses the current culture, and it is read back
                ' with CDbl under the same culture.
                Dim Cabecalho As String = "<Codigo>" & System.Security.SecurityElement.Escape(Codigo) & "</Codigo><Nome>" & System.Security.SecurityElement.Escape(Designacao) & "</Nome><Valor>" & CStr(Valor_p_F) & "</Valor>"
                Novo_Filho.InnerXml = Cabecalho

                Mensagem_XML_de_retorno.DocumentElement().AppendChild(Novo_Filho)
            End If
        Next

        ' With no positive rows, the result is just the empty root element.
        Dim Mensagem_de_retorno = Mensagem_XML_de_retorno.InnerXml
        Return Mensagem_de_retorno
    End Function
    ''' <summary>
    ''' Builds the same XML as DE_GRID_PARA_XML and also totals the amounts by account. For example,
    ''' rows of 100 "caixa", 50 "Banco" and 30 "Cheque" give Caixa 100, Banco 50, a prazo 30 and a
    ''' total of 180.
    ''' </summary>
    Shared Function DE_GRID_PARA_XML_E_TOTAL(ByVal Tabela As DataGridView) As FormaDePgmtDaFacturaresumo
        Dim Total_Caixa, Total_Banco, Total_A_prazo, Total_Global As Double
        Total_Caixa = 0 : Total_Banco = 0 : Total_A_prazo = 0 : Total_Global = 0
        Dim Mensagem_XML_de_retorno As New Xml.XmlDocument
        Mensagem_XML_de_retorno.LoadXml("<FormasdePagamento></FormasdePagamento>")
        For Each Linha As DataGridViewRow In Tabela.Rows
            Dim Valor_p_F = 0.0
            If IsNumeric(Linha.Cells(2).Value) = True Then Valor_p_F = CDbl(Linha.Cells(2).Value)

            Dim Codigo As String = CStr(Linha.Cells(0).Value)
            Dim Designacao As String = CStr(Linha.Cells(1).Value)

            If Valor_p_F > 0 Then
                Dim Novo_Filho As Xml.XmlElement
                Novo_Filho = Mensagem_XML_de_retorno.CreateElement("Forma")
                Dim Cabecalho As String = "<Codigo>" & System.Security.SecurityElement.Escape(Codigo) & "</Codigo><Nome>" & System.Security.SecurityElement.Escape(Designacao) & "</Nome><Valor>" & CStr(Valor_p_F) & "</Valor>"
                Novo_Filho.InnerXml = Cabecalho

                Mensagem_XML_de_retorno.DocumentElement().AppendChild(Novo_Filho)
                ' The account text is upper-cased, so matching ignores case. Any value other than
                ' CAIXA or BANCO, including an empty cell, falls into the a-prazo total.
                Select Case UCase(Linha.Cells(3).Value)
                    Case "CAIXA" : Total_Caixa = Total_Caixa + Valor_p_F
                    Case "BANCO" : Total_Banco = Total_Banco + Valor_p_F
                    Case Else : Total_A_prazo = Total_A_prazo + Valor_p_F
                End Select
                Total_Global = Total_Global + Valor_p_F
            End If
        Next

        Dim Mensagem_de_retorno = Mensagem_XML_de_retorno.InnerXml
        Dim Revolucao As New FormaDePgmtDaFacturaresumo
        Revolucao.Texto = Mensagem_de_retorno
        Revolucao.Valor_Caixa = Total_Caixa
        Revolucao.Valor_Banco = Total_Banco
        Revolucao.Valor_a_prazo = Total_A_prazo
        Revolucao.Valor_Total = Total_Global
        Return Revolucao
    End Function
    ''' <summary>
    ''' Does the single-value form of DE_GRID_PARA_XML_E_TOTAL, with the XML built as a literal
    ''' string and the whole value put in one bucket. A zero or negative value returns Texto "Vazio"
    ''' and all totals 0 instead of XML.
    ''' </summary>
    Shared Function DE_NUMEROS_PARA_XML_E_TOTAIS(ByVal Nome_da_Forma50 As String, ByVal Codigo_da_Forma50 As String, ByVal Conta50 As String, ByVal Valor50 As Double) As FormaDePgmtDaFacturaresumo
        If Valor50 > 0.0 Then
            Dim Mensagem_de_retorno = "<FormasdePagamento><Forma><Codigo>" & System.Security.SecurityElement.Escape(Codigo_da_Forma50) & "</Codigo><Nome>" & System.Security.SecurityElement.Escape(Nome_da_Forma50) & "</Nome><Valor>" & Valor50 & "</Valor></Forma></FormasdePagamento>"
            Dim Descricao_da_Conta = UCase(Conta50)
            Dim Total_Caixa, Total_Banco, Total_A_prazo As Double
            Select Case UCase(Conta50)
                Case "CAIXA" : Total_Caixa = Valor50
                Case "BANCO" : Total_Banco = Valor50
                Case Else : Total_A_prazo = Valor50
            End Select

            Dim Revolucao As New FormaDePgmtDaFacturaresumo
            Revolucao.Texto = Mensagem_de_retorno
            Revolucao.Valor_Caixa = Total_Caixa
            Revolucao.Valor_Banco = Total_Banco
            Revolucao.Valor_a_prazo = Total_A_prazo
            Revolucao.Valor_Total = Valor50
            Return Revolucao
        Else

            Dim Revolucao As New FormaDePgmtDaFacturaresumo
            Revolucao.Texto = "Vazio"
            Revolucao.Valor_Caixa = 0
            Revolucao.Valor_Banco = 0
            Revolucao.Valor_a_prazo = 0
            Revolucao.Valor_Total = 0
            Return Revolucao
        End If
    End Function
    ''' <summary>
    ''' Parses text produced by the methods above into one instance for each Forma element.
    ''' </summary>
    Shared Function DE_TEXTO_PARA_LISTA(ByVal Forma_em_Texto0 As String) As List(Of ModoPgmtoConverter)
        Dim Lista_de_resultao As New List(Of ModoPgmtoConverter)
        ' Text of 14 characters or fewer is taken as having no entries and gives an empty list.
        ' This covers, for example, the 5-character "Vazio" that DE_NUMEROS_PARA_XML_E_TOTAIS
        ' returns for a non-positive value.
        If Forma_em_Texto0.Length > 14 Then
            Dim Xml_da_Grid As New Xml.XmlDocument
            Xml_da_Grid.LoadXml(Forma_em_Texto0)
            Dim Lista_de_Filhos_do_Xml As Xml.XmlNodeList
            Lista_de_Filhos_do_Xml = Xml_da_Grid.SelectNodes("/FormasdePagamento/Forma")

            For Each Filho As Xml.XmlNode In Lista_de_Filhos_do_Xml
                Dim Forma_de_Pagamento As New ModoPgmtoConverter
                Forma_de_Pagamento.CodigoAGT = Filho.Item("Codigo").InnerText
                Forma_de_Pagamento.Designacao = Filho.Item("Nome").InnerText
                ' Each Forma must have Codigo, Nome and Valor children; Valor is converted with
                ' the current culture.
                Forma_de_Pagamento.Valor = CDbl(Filho.Item("Valor").InnerText)
                Lista_de_resultao.Add(Forma_de_Pagamento)
            Next
        End If
        Return Lista_de_resultao
    End Function
    ''' <summary>
    ''' Turns the payment XML into a run of Payment elements, one for each Forma, placed side by
    ''' side with no wrapping element. Each Codigo becomes the PaymentMechanism, the amount is
    ''' formatted with Converter.COLOCAR_NO_FORMATO_AGT, and every entry gets the same PaymentDate.
    ''' </summary>
    Shared Function DE_TEXTO_JALNEVAN_PARA_TEXTO_XML_AGT(ByVal Forma_em_Texto0 As String, ByVal Data_do_Pagamento50 As Date)
        Dim Lista_de_resultao As New List(Of ModoPgmtoConverter)
        Dim Jalnevan_em_xml_p_AGT = ""
        Dim Data_j As String = Converter.FORMATAR_DATA_AAAA_MM_DD(Data_do_Pagamento50)
        ' The same 14-character threshold as DE_TEXTO_PARA_LISTA applies, so short input returns
        ' an empty string.
        If Forma_em_Texto0.Length > 14 Then
            Dim Xml_da_Grid As New Xml.XmlDocument
            Xml_da_Grid.LoadXml(Forma_em_Texto0)
            Dim Lista_de_Filhos_do_Xml As Xml.XmlNodeList
            Lista_de_Filhos_do_Xml = Xml_da_Grid.SelectNodes("/FormasdePagamento/Forma")

            For Each Filho As Xml.XmlNode In Lista_de_Filhos_do_Xml
                Dim Formatado_Valor As String = Converter.COLOCAR_NO_FORMATO_AGT(CDbl(Filho.Item("Valor").InnerText))
                Dim Esta_Forma As String = "<Payment><PaymentMechanism>" & Filho.Item("Codigo").InnerText & "</PaymentMechanism>" &
                                                                 "<PaymentAmount>" & Formatado_Valor & "</PaymentAmount><PaymentDate>" & Data_j &
                                                                 "</PaymentDate></Payment>"

                Jalnevan_em_xml_p_AGT = Jalnevan_em_xml_p_AGT & Esta_Forma
            Next
        End If
        Return Jalnevan_em_xml_p_AGT
    End Function
End Class
