' Loads the material lines used on one project for the project detail report. The project code is
' first resolved through Projecto to its professional sale code. That code then filters
' tb011DetalheMateriaisUsadosProf, and each row becomes an instance of this same class carrying an
' order number, a net total and formatted price text. The class therefore serves both as the row
' type handed to the report and as the loader that produces those rows.
Imports System.Data.OleDb
Imports Lanrobex
Imports Torvalor
Public Class ProjectoMateriaisGastosRE01

    ''' <summary>
    ''' The stored connection string is passed on to every row object, while the query itself
    ''' connects with the shared string from VARIAVEIS_DE_CONEXAO.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Property NumeroOrdem As String
    Public Property CodigoVendaServicoPF As String
    Public Property CodigoMaterial As String
    Public Property NomeDoMaterial As String
    Public Property PrecoUnitario As Double
    Public Property PrecoUnitarioTexto As String
    Public Property Quantidade As Integer
    Public Property PrecoTotal As Double
    Public Property PrecoTotalTexto As String
    Public Property Desconto As Double
    Private Property String_de_conexao_local80 As String

    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(ByVal CodigoProjecto50 As String) As List(Of ProjectoMateriaisGastosRE01)

        Dim Servico50 As New Projecto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim database50 As New Projecto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' Only CodigoVendaProf of the found project is used, as the link from the project to its
        ' material lines.
        database50 = Servico50.BUSCAR_UM_SERVICO_POR_CODIGO(CodigoProjecto50)
        Dim CodigoVendaProfissional As String = database50.CodigoVendaProf

        Dim ConexaoDb As New OleDb.OleDbConnection
        Dim ComandoDB As New OleDb.OleDbCommand
        ConexaoDb.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ConexaoDb.Open()

        ' OleDb binds "?" placeholders by position, so the parameter name given below does not
        ' take part in matching.
        Dim condicao01 As String = "CodigoVendaServico" & " = " & "?"

        '    LISTAR AS COLUNAS
        '******************************************************************************************************************

        Dim comandoSQl_STR_COLUNAS01 = "CodigoVendaServico, CodigoMaterialDePS, PrecoUnitario,"
        Dim comandoSQl_STR_COLUNAS02 = "Quantidade, DescontoUnitario, NomeDoServico"
        Dim comandoSQl_STR_COLUNAS03 = ""
        ' This column order fixes the Item indexes read in the loop, from 0 for the sale code to 5
        ' for NomeDoServico, which fills NomeDoMaterial.
        Dim comandoSQl_STR_COLUNAS = comandoSQl_STR_COLUNAS01 & comandoSQl_STR_COLUNAS02 & comandoSQl_STR_COLUNAS03

        '    DEFINIR A QUERY COMANDO SQL INTEIRO
        '******************************************************************************************************************


        Dim DefinirComandoSQL_STR = "SELECT " & comandoSQl_STR_COLUNAS & " FROM tb011DetalheMateriaisUsadosProf WHERE " & _
                                     condicao01 & _
                                     ""


        ComandoDB.CommandText = DefinirComandoSQL_STR
        ComandoDB.CommandType = CommandType.Text
        ComandoDB.Connection = ConexaoDb
        ' A Nothing sale code is replaced by an empty string, so the parameter always carries a
        ' value.
        ComandoDB.Parameters.AddWithValue("@CodigoVendaServico", If(CodigoVendaProfissional, ""))

        Dim Linha_De_dados As OleDbDataReader = ComandoDB.ExecuteReader

        Dim RelatorioListagens As New List(Of ProjectoMateriaisGastosRE01)


        ' Order numbers start at 0 and rise by one per row read, each formatted with length
        ' argument 3.
        Dim Número_de_ordem_50 As Integer = 0
        Do While Linha_De_dados.Read()

            Dim UmCliente As New ProjectoMateriaisGastosRE01(Me.String_de_conexao_local80)

            UmCliente.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Número_de_ordem_50, 3)
            ' Fields are set by implicit conversion from the reader's objects, so a NULL column
            ' makes the conversion throw here.
            UmCliente.CodigoVendaServicoPF = Linha_De_dados.Item(0)
            UmCliente.CodigoMaterial = Linha_De_dados.Item(1)
            UmCliente.PrecoUnitario = Linha_De_dados.Item(2)
            UmCliente.Quantidade = Linha_De_dados.Item(3)
            UmCliente.Desconto = Linha_De_dados.Item(4)
            UmCliente.NomeDoMaterial = Linha_De_dados.Item(5)

            ' The discount is taken off each unit before multiplying: price 100, discount 10 and
            ' quantity 3 give (100 - 10) * 3 = 270.
            Dim Preco01 As Double = UmCliente.PrecoUnitario - UmCliente.Desconto
            UmCliente.PrecoTotal = Preco01 * UmCliente.Quantidade

            '                            ASSEGURAR O FORMATO DOS PREÇOS                            '
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++


            UmCliente.PrecoUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(UmCliente.PrecoUnitario, False, "AOA", 4)
            ' The unit and total prices go through the same formatting arguments, so both text
            ' columns print in the same form.
            UmCliente.PrecoTotalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(UmCliente.PrecoTotal, False, "AOA", 4)

            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

            RelatorioListagens.Add(UmCliente)

            Número_de_ordem_50 = Número_de_ordem_50 + 1

        Loop

        ' The connection is closed only after every row has been read, because the reader needs it
        ' open.
        ConexaoDb.Close()

        '    Retorno
        '******************************************************************************************************************

        Return RelatorioListagens

    End Function

End Class
