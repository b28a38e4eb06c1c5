' Builds the IVA-exemption rows of a sale report according to the company regime in
' NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA. Under "REGIME GERAL", in any casing, the rows
' are the distinct exemption reasons and codes of the sale's lines in tb03DetalheEncomendas whose
' consumption-tax rate is 0. Under any other regime, a single row marks the regime as excluded and
' carries its name. A sale code of "0", empty or "VAZIO" sends the call to
' LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE, which follows the same regime split with placeholder
' rows instead of a query.
Imports Lanrobex
Imports System.Data.OleDb

Public Class FacturaEncoMotIseRELATORIO


    Public Property NumeroOrdem As String
    Public Property CodigoDoMotivo As String
    Public Property DescricaoDoMotivo As String

    ''' <summary>
    ''' EhRegimeDeExlusaoPT holds the same flag as EhRegimeDeExlusaoEN as text: "Não" goes with
    ''' False and "SIM" with True.
    ''' </summary>
    Public Property EhRegimeDeExlusaoPT As String
    Public Property EhRegimeDeExlusaoEN As Boolean
    Public Property ObservacaoDoRegimeDoIva As String

    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50 As String) As List(Of FacturaEncoMotIseRELATORIO)

        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then


            Dim ListaDeMotivosDeIsencao As New List(Of FacturaEncoMotIseRELATORIO)
            Select Case UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)
                Case "REGIME GERAL"
                    Dim OleDbConnection1 As New OleDb.OleDbConnection
                    Dim OleDbCommand1 As New OleDb.OleDbCommand

                    OleDbConnection1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
                    Dim OleDbDataReader As OleDb.OleDbDataReader = Nothing
                    Try
                    ' Open sits inside the Try, so the command and connection are still disposed
                    ' when opening fails.
                    OleDbConnection1.Open()
                    ' Only zero-rate lines count, so a sale with none yields an empty list rather
                    ' than a placeholder row.
                    Dim Condicao As String = " WHERE TaxaDoImpostoDeConsumo = 0 and CodigoVenda = ?"

                    Dim Atributos, SQL As String
                    Atributos = "MotivoDaIsensao, CodigoMotivo"
                    ' DISTINCT collapses lines that share both reason and code into one row, so
                    ' the rows count reasons, not products.
                    SQL = "SELECT distinct " & Atributos & " FROM tb03DetalheEncomendas" & Condicao & ""

                    OleDbCommand1.CommandText = SQL
                    OleDbCommand1.CommandType = CommandType.Text
                    OleDbCommand1.Connection = OleDbConnection1
                    OleDbCommand1.Parameters.AddWithValue("@CodigoVenda", Codigo_da_Venda50)

                    OleDbDataReader = OleDbCommand1.ExecuteReader

                    Dim i As Integer = 0

                    Do While (OleDbDataReader.Read())
                        i += 1
                        Dim objectoMotivoDeIsencao As New FacturaEncoMotIseRELATORIO
                        ' i counts the rows read, so the formatter receives 1, 2, 3 and so on,
                        ' each with a length argument of 3.
                        objectoMotivoDeIsencao.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 3)
                        objectoMotivoDeIsencao.DescricaoDoMotivo = OleDbDataReader.Item(0)
                        objectoMotivoDeIsencao.CodigoDoMotivo = OleDbDataReader.Item(1)
                        objectoMotivoDeIsencao.ObservacaoDoRegimeDoIva = ""
                        objectoMotivoDeIsencao.EhRegimeDeExlusaoEN = False
                        objectoMotivoDeIsencao.EhRegimeDeExlusaoPT = "Não"
                        ' The empty value set above is replaced by the regime name, so every row
                        ' carries it.
                        objectoMotivoDeIsencao.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
                        ListaDeMotivosDeIsencao.Add(objectoMotivoDeIsencao)
                    Loop
                    ' This Close comes before the Finally, which then closes the reader and
                    ' disposes the command and connection on both success and error.
                    OleDbConnection1.Close()
                    Finally
                        If OleDbDataReader IsNot Nothing Then OleDbDataReader.Close()
                        OleDbCommand1.Dispose()
                        OleDbConnection1.Dispose()
                    End Try

                Case Else
                    Dim objectoMotivoDeIsencao As New FacturaEncoMotIseRELATORIO
                    ' The Integer 1 becomes the text "1", without the length-3 formatting used for
                    ' rows in the regime-general branch.
                    objectoMotivoDeIsencao.NumeroOrdem = 1
                    objectoMotivoDeIsencao.DescricaoDoMotivo = ""
                    objectoMotivoDeIsencao.CodigoDoMotivo = ""
                    objectoMotivoDeIsencao.EhRegimeDeExlusaoEN = True
                    objectoMotivoDeIsencao.EhRegimeDeExlusaoPT = "SIM"
                    objectoMotivoDeIsencao.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
                    ListaDeMotivosDeIsencao.Add(objectoMotivoDeIsencao)
            End Select
            Return ListaDeMotivosDeIsencao

        Else


            Dim ListaDeMotivosDeIsencao As New List(Of FacturaEncoMotIseRELATORIO)
            ' Placeholder rows are returned here without any database access.
            ListaDeMotivosDeIsencao = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50)
            Return ListaDeMotivosDeIsencao

        End If

    End Function
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50 As String) As List(Of FacturaEncoMotIseRELATORIO)
        Dim ListaDeMotivosDeIsencao As New List(Of FacturaEncoMotIseRELATORIO)
        If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA) = "REGIME GERAL" Then

            Dim i As Integer = 0
            ' Exactly two placeholder rows are made, with i passed as 1 and then 2, each with the
            ' description "xxxxxxxxxxxxxx" and the code "0".
            Do While i < 2
                i += 1

                Dim objectoMotivoDeIsencao As New FacturaEncoMotIseRELATORIO
                objectoMotivoDeIsencao.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 3)
                objectoMotivoDeIsencao.DescricaoDoMotivo = "xxxxxxxxxxxxxx"
                objectoMotivoDeIsencao.CodigoDoMotivo = "0"
                objectoMotivoDeIsencao.ObservacaoDoRegimeDoIva = ""
                objectoMotivoDeIsencao.EhRegimeDeExlusaoEN = False
                objectoMotivoDeIsencao.EhRegimeDeExlusaoPT = "Não"
                objectoMotivoDeIsencao.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
                ListaDeMotivosDeIsencao.Add(objectoMotivoDeIsencao)
            Loop

        Else

            ' This is the same single excluded-regime row as in the query path's Case Else.
            Dim objectoMotivoDeIsencao As New FacturaEncoMotIseRELATORIO
            objectoMotivoDeIsencao.NumeroOrdem = 1
            objectoMotivoDeIsencao.DescricaoDoMotivo = ""
            objectoMotivoDeIsencao.CodigoDoMotivo = ""
            objectoMotivoDeIsencao.EhRegimeDeExlusaoEN = True
            objectoMotivoDeIsencao.EhRegimeDeExlusaoPT = "SIM"
            objectoMotivoDeIsencao.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
            ListaDeMotivosDeIsencao.Add(objectoMotivoDeIsencao)


        End If

        Return ListaDeMotivosDeIsencao
    End Function


End Class
