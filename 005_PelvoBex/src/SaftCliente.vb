''' <summary>
''' Reads the customers who have documents in a date range and writes them as Customer elements into
''' the XML file at MODULOSAFT.Caminho_do_Saft_em_Criacao. LISTAR_CLIENTES_DO_BANCO joins
''' tb100DocumentosSaft with tb01Clientes through OleDb, reads eleven text columns per row and turns
''' placeholder values into fixed ones inside each SaftCliente. ADICIONAR_TODOS_CLIENTES takes that
''' list and, for each entry, loads the file, appends one escaped Customer element under the root's
''' second child and saves the file again. The file must already exist and have at least two
''' children under its root before the add step runs.
''' </summary>
Public Class SaftCliente

    Public Property Id_Cli80 As String

    Public Property Id_Pais80 As String

    Public Property Cod_Contas80 As String

    Public Property Provincia50 As String

    Public Property EndereçoDetalhado80 As String

    Public Property Cidade As String

    Public Property NomeDaRua As String


    Public Property NumeroDaPorta As String

    Public Property Customer_Tax80 As String

    Public Property Nome_Empresa50 As String

    Public Property SelfBillingIndicator As String


    Public Shared Function LISTAR_CLIENTES_DO_BANCO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of SaftCliente)

        Dim condicao1, condicao2, condicao As String
        Dim campos1, campos2, campos3, campos As String
        Dim tabela As String
        Dim instrucao As String
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        conn.Open()

        ' OleDb parameters are positional, so the two "?" marks are filled in the order the
        ' parameters are added below: start date first, then end date.
        condicao1 = "CDATE(V.DataRegistoDiario) BETWEEN ? AND ? "
        condicao2 = "AND V.CodigoCliente = C.CodigoCliente"
        condicao = condicao1 + condicao2

        campos1 = "V.CodigoCliente, C.Designacao, C.Endereco, C.Contribuinte, C.NomeCidade,"
        campos2 = "C.CodigoDeContas, C.CodigoProvincia, C.CodigoPais, C.NomeDaRua, C.NumeroDaPorta, C.CompanyName"
        campos3 = ""
        ' The column order here fixes the reader indexes 0 to 10 used in the loop; reordering
        ' fields means renumbering every GetString call.
        campos = campos1 + campos2 + campos3

        tabela = "tb100DocumentosSaft as V, tb01Clientes as C"


        ' DISTINCT collapses rows that share all selected customer fields, so a customer with many
        ' documents in the range appears only once.
        instrucao = "SELECT DISTINCT " + campos + " FROM " + tabela + " WHERE " + condicao + ""

        cmd.CommandText = instrucao
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn
        cmd.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_Inicio50
        cmd.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_Fim50
        Dim reader1 As OleDb.OleDbDataReader = cmd.ExecuteReader()

        Dim lista As New List(Of SaftCliente)
        Dim i As Integer = 0
        Try
        While reader1.Read
            i = i + 1
            Dim clienteCorrente As New SaftCliente


            ' GetString throws on a null or non-text value in any of the eleven columns, which
            ' stops the loop; the Finally block still closes the reader and connection.
            Dim id As String = reader1.GetString(0)
            Dim nome As String = reader1.GetString(1)


            'ENDERECO
            Dim endereco As String = reader1.GetString(2)
            Dim Customer_Tax80 As String = reader1.GetString(3)

            clienteCorrente.Cidade = reader1.GetString(4)

            Dim cod_contas As String = reader1.GetString(5)
            Dim Provincia As String = reader1.GetString(6)
            Dim pais As String = reader1.GetString(7)
            clienteCorrente.NomeDaRua = reader1.GetString(8)
            clienteCorrente.NumeroDaPorta = reader1.GetString(9)
            Dim Nome_Empresa As String = reader1.GetString(10)

            Dim codigo_iso_pais As String = Lanrobex.ConversaoPARAELIMINAR.BUSCAR_CODIGO_ISO_DO_PAIS_PELO_NOME(pais)

            clienteCorrente.Cod_Contas80 = cod_contas

            clienteCorrente.Customer_Tax80 = Customer_Tax80

            ' The company name is taken from column 1, the designation, not from column 10.
            clienteCorrente.Nome_Empresa50 = nome

            clienteCorrente.EndereçoDetalhado80 = endereco

            clienteCorrente.Id_Cli80 = id

            clienteCorrente.Id_Pais80 = codigo_iso_pais

            clienteCorrente.Provincia50 = Provincia


            ' Every customer is written with a self-billing indicator of "0".
            clienteCorrente.SelfBillingIndicator = "0"


            ' UCase only matters for the "VAZIO" test, so "vazio" or "Vazio" also become
            ' "Desconhecido".
            If UCase(cod_contas) = "0" Or UCase(cod_contas) = "" Or UCase(cod_contas) = "VAZIO" Then
                clienteCorrente.Cod_Contas80 = "Desconhecido"
            End If

            ' This runs after the account-code check and overrides it; the tax ID and door number
            ' keep their database values.
            If id = "0" Or UCase(nome) = "CONSUMIDOR FINAL" Then
                clienteCorrente.Cod_Contas80 = "Desconhecido"
                clienteCorrente.Nome_Empresa50 = "Consumidor Final"
                clienteCorrente.NomeDaRua = "Consumidor Final"
                clienteCorrente.Cidade = "Consumidor Final"
                clienteCorrente.Id_Pais80 = "AO"
                clienteCorrente.EndereçoDetalhado80 = "Consumidor Final"
            End If


            ' Only an all-lowercase or all-uppercase run of eight x's matches, so "xxxxXXXX" keeps
            ' its value.
            If Customer_Tax80.Contains("xxxxxxxx") Or Customer_Tax80.Contains("XXXXXXXX") Then

                clienteCorrente.Customer_Tax80 = "999999999"

            End If


            'OBLITERAR O SIMBOLO &
            If (nome.Contains("&")) Then

                ' This runs after the Consumidor Final branch, so an id of "0" with the name "A &
                ' B" ends up as "A E B", not "Consumidor Final".
                clienteCorrente.Nome_Empresa50 = nome.Replace("&", "E")
            End If


            lista.Add(clienteCorrente)

        End While
        Finally
            reader1.Close()
            conn.Close()
        End Try

        Return lista

    End Function


    Public Shared Function LISTAR_CLIENTES_DO_BANCOxxxxxxxxxxxx(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of SaftCliente)

    End Function

    Public Shared Sub ADICIONAR_TODOS_CLIENTES(ByVal Data_Inicio80 As Date, ByVal Data_Fim50 As Date)

        Dim i As Integer = 0
        Dim Lista As New List(Of SaftCliente)

        Lista = LISTAR_CLIENTES_DO_BANCO(Data_Inicio80, Data_Fim50)

        For Each Cliente_cp In Lista

            Dim xmlDoc_File As New Xml.XmlDocument
            ' The file is loaded and saved once per customer, so each append is written to disk
            ' before the next customer is handled.
            xmlDoc_File.Load(MODULOSAFT.Caminho_do_Saft_em_Criacao)

            Dim Cliente_element As Xml.XmlElement = xmlDoc_File.CreateElement("Customer")
            ' Billing and shipping addresses are built from the same properties, so both blocks
            ' are identical.
            Dim xml_string As String = "<CustomerID>" + TextoXml(Cliente_cp.Id_Cli80) + "</CustomerID>" +
        "<AccountID>" + TextoXml(Cliente_cp.Cod_Contas80) + "</AccountID>" +
        "<CustomerTaxID>" + TextoXml(Cliente_cp.Customer_Tax80) + "</CustomerTaxID>" +
        "<CompanyName>" + TextoXml(Cliente_cp.Nome_Empresa50) + "</CompanyName>" +
        "<BillingAddress>" +
        "<BuildingNumber>" + TextoXml(Cliente_cp.NumeroDaPorta) + "</BuildingNumber>" +
        "<StreetName>" + TextoXml(Cliente_cp.NomeDaRua) + "</StreetName>" +
        "<AddressDetail>" + TextoXml(Cliente_cp.EndereçoDetalhado80) + "</AddressDetail>" +
        "<City>" + TextoXml(Cliente_cp.Cidade) + "</City>" +
        "<Country>" + TextoXml(Cliente_cp.Id_Pais80) + "</Country>" +
        "</BillingAddress>" +
        "<ShipToAddress>" +
        "<BuildingNumber>" + TextoXml(Cliente_cp.NumeroDaPorta) + "</BuildingNumber>" +
        "<StreetName>" + TextoXml(Cliente_cp.NomeDaRua) + "</StreetName>" +
        "<AddressDetail>" + TextoXml(Cliente_cp.EndereçoDetalhado80) + "</AddressDetail>" +
        "<City>" + TextoXml(Cliente_cp.Cidade) + "</City>" +
        "<Country>" + TextoXml(Cliente_cp.Id_Pais80) + "</Country>" +
        "</ShipToAddress>" +
        "<SelfBillingIndicator>" + TextoXml(Cliente_cp.SelfBillingIndicator) + "</SelfBillingIndicator>"


            Cliente_element.InnerXml = xml_string
            ' Each Customer element becomes the last child of the root's second child, giving the
            ' same order as the query results.
            xmlDoc_File.DocumentElement.ChildNodes(1).AppendChild(Cliente_element)
            xmlDoc_File.Save(MODULOSAFT.Caminho_do_Saft_em_Criacao)
            i = i + 1
        Next

    End Sub

    ''' <summary>
    ''' Replaces &lt;, &gt;, &amp;, " and ' with entities, so a name like "A&lt;B" becomes
    ''' "A&amp;lt;B" and InnerXml still parses.
    ''' </summary>
    Private Shared Function TextoXml(ByVal valor As String) As String
        Return System.Security.SecurityElement.Escape(valor)
    End Function

End Class
