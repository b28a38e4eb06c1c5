' Builds the rows of a price-table report from tb011MateriaisPS, skipping records flagged as
' excluded. Each row holds the material code, name, sale price, stock and the stock value (price
' times stock). It also carries the company contact block, operator, title, signature line, footer
' text and logo path. Two nested Try/Finally blocks close the reader first and then the
' connection, whichever way the method exits.
Imports Torvalor

Public Class MaterialPsListaRELATORIO1
    Public Property Numeracao As String
    Public Property CodigoPeca As String
    Public Property NomeDaPeca As String
    Public Property EstoqueExistente As Integer
    Public Property PrecoDeVenda As Double
    Public Property PrecoTotal As Double
    Public Property NIF As String
    Public Property ENDERECO As String
    Public Property TELEFONE As String
    Public Property EMAIL As String
    Public Property DadosDaEmpresaParaCabecalho As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property NomeEmpresa As String
    Public Property NomeDoOperador As String
    Public Property TituloDoRelatorio As String
    Public Property DataAssinatura As String
    Public Property TaxaDeLucro As Double
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String
    Shared Function LISTAR_PRODUTOS() As List(Of MaterialPsListaRELATORIO1)
        Dim Conn As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conn.Open()
        Try
        ' The column order sets the ordinals read by Leitor.Item(0) to Item(3). Those Object
        ' values are converted implicitly to String, Double and Integer, so a DBNull in a row
        ' fails the conversion.
        Dim CAMPOS As String = "CodigoMaterialDePS, " &
                               "Designacao, " &
                               "PrecoDeVenda, " &
                               "EstoqueActual"

        Dim CAMPOS_2 As String = ""
        Dim X As String = CAMPOS & CAMPOS_2

        Dim CONDICAO As String = ""
        ' X joins CAMPOS and CAMPOS_2. With CAMPOS_2 empty, the select list is just the four
        ' columns, and only rows with Excluido = False are returned.
        Dim SQL As String = "SELECT " & X & " FROM tb011MateriaisPS WHERE Excluido = False"
        CMD.CommandText = SQL
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conn

        Dim Leitor As OleDb.OleDbDataReader
        Leitor = CMD.ExecuteReader
        Try
        Dim LISTA As New List(Of MaterialPsListaRELATORIO1)
        Dim SOMA_TOTAL_DOS_PRECOS As Double = 0
        Dim Numeracao As Integer = 0
        While Leitor.Read = True
            Dim DadosDaEmpresaParaCabecalho2 As String
            Dim ITEM As New MaterialPsListaRELATORIO1
            ITEM.Numeracao = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numeracao, 3)
            ITEM.CodigoPeca = Leitor.Item(0)
            ITEM.NomeDaPeca = Leitor.Item(1)
            ITEM.PrecoDeVenda = Leitor.Item(2)
            ' Stock is assigned to an Integer, so a fractional stored value would be rounded by
            ' the VB conversion.
            ITEM.EstoqueExistente = Leitor.Item(3)
            ' The value is computed from the already converted fields. For example, a price of
            ' 250.5 with stock 4 gives 1002.
            ITEM.PrecoTotal = ITEM.PrecoDeVenda * ITEM.EstoqueExistente
            ITEM.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            ITEM.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            ITEM.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            ITEM.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede

            ' Four lines are joined with vbNewLine: NIF, address, email and telephone. The last
            ' line has no trailing line break.
            DadosDaEmpresaParaCabecalho2 = "NIF: " & ITEM.NIF & vbNewLine
            DadosDaEmpresaParaCabecalho2 = DadosDaEmpresaParaCabecalho2 & "ENDEREÇO: " & ITEM.ENDERECO & vbNewLine
            DadosDaEmpresaParaCabecalho2 = DadosDaEmpresaParaCabecalho2 & "EMAIL: " & ITEM.EMAIL & vbNewLine
            DadosDaEmpresaParaCabecalho2 = DadosDaEmpresaParaCabecalho2 & "TELEFONE: " & ITEM.TELEFONE
            ITEM.DadosDaEmpresaParaCabecalho = DadosDaEmpresaParaCabecalho2

            ITEM.NomeDoOperador = EU2.NOME_COMPLETO
            ITEM.NomeDeUsuario = EU2.USER_NAME
            ' The company name is uppercased, and so is the province in the signature line below.
            ITEM.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            ITEM.TituloDoRelatorio = "TABELA DE PREÇOS"

            Dim DiaDoMes As String
            Dim MES As String

            DiaDoMes = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            MES = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' The day is formatted to width 2 and the month is given by name. Now is read for each
            ' row, so rows can differ if the run crosses midnight.
            ITEM.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & DiaDoMes & " DE " & MES & " DE " & Now.Year
            ITEM.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            ' The logo path is the company photo folder followed by "/Logo.png" with a forward
            ' slash. It does not come from the logo path setting used elsewhere.
            ITEM.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            LISTA.Add(ITEM)
            Numeracao += 1
        End While

        Return LISTA
        Finally
            ' The inner Finally closes the reader before the outer one closes the connection, so
            ' both are released on return or on an exception.
            Leitor.Close()
        End Try
        Finally
            Conn.Close()
        End Try
    End Function

End Class
