' Builds the VAT-exemption rows of a credit note report for one sale.
' LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA first checks the sale code and then branches on the company
' VAT regime read from NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2. Under "Regime Geral" it lists the
' exemption reason and code of each zero-rate detail line of the sale. Under any other regime it
' returns one row that names the regime and marks it "Sim". A rejected sale code sends the call to
' a sample method that makes the same regime split over fixed entries.
Imports System.Data.OleDb
Imports Torvalor


''' <summary>
''' EhRegimeDeExlusaoPT holds the text "Sim" or "Não" and EhRegimeDeExlusaoEN the matching Boolean;
''' each branch shown sets both together.
''' </summary>
Public Class NotaCreditoMotIseRELATORIO
    Public Property NumeroOrdem As String          '00
    Public Property CodigoDoMotivo As String       '01
    Public Property DescricaoDoMotivo As String        '02
    Public Property ObservacaoDoRegimeDoIva As String  '03
    Public Property EhRegimeDeExlusaoPT As String      '06
    Public Property EhRegimeDeExlusaoEN As Boolean      '09
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal Codigo_da_Venda50 As String) As List(Of NotaCreditoMotIseRELATORIO)

        Dim TUDO_CorrectoConvert As Boolean


        ' VB string comparison treats Nothing as "", so a null code is rejected like "", "0" or
        ' any casing of "vazio".
        TUDO_CorrectoConvert = Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO"        'VERIFICAÇÕES

        If TUDO_CorrectoConvert = True Then

            Dim Produtos_de_ID_Venda As New List(Of NotaCreditoMotIseRELATORIO)
            ' The comparison ignores case, so "REGIME GERAL" also takes the query path; the flag
            ' variable is reused here for a second test.
            TUDO_CorrectoConvert = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA) = UCase("Regime Geral")
            If TUDO_CorrectoConvert = True Then

                Dim CodigoDoRegimeDeIva As String = ""
                CodigoDoRegimeDeIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA

                Dim X_Cliente_OleDbConnection As New OleDbConnection
                Dim X_Cliente_OleDbCommand As New OleDbCommand
                Dim X_Cliente_Result As OleDbDataReader = Nothing

                ' Open is inside the Try, so the Finally runs even if opening fails; closing an
                ' OleDbConnection that never opened does not throw.
                Try
                'Create and open Cnn with Database
                With X_Cliente_OleDbConnection
                    .ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
                    .Open()

                End With


                Dim SelectFields As String = "MotivoDaIsensao, CodigoMotivo"

                Dim WhereClause As String = _
                       " WHERE TaxaDoImpostoDeConsumo = 0 and CodigoContraVenda = ?"

                Dim SQL_string As String = "SELECT " + SelectFields + " FROM " + "tb03DetalheContraVendaMercadorias" + WhereClause + ""

                With X_Cliente_OleDbCommand
                    .CommandText = SQL_string
                    .CommandType = CommandType.Text
                    .Connection = X_Cliente_OleDbConnection
                    .Parameters.AddWithValue("@CodigoContraVenda", Codigo_da_Venda50)
                End With

                X_Cliente_Result = X_Cliente_OleDbCommand.ExecuteReader

                ' Rows are numbered in reader order, which the query leaves unspecified because it
                ' has no ORDER BY.
                Dim Index As Integer = 0

                Dim Index_ModoPgmto As Integer = 0

                Do While X_Cliente_Result.Read()

                    Index += 1
                    With Produtos_de_ID_Venda
                        Dim Artigo As New NotaCreditoMotIseRELATORIO
                        Artigo.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Index, 3)
                        ' Positions follow SelectFields: 0 is the reason text and 1 is its code.
                        Artigo.DescricaoDoMotivo = X_Cliente_Result.Item(0)
                        Artigo.CodigoDoMotivo = X_Cliente_Result.Item(1)
                        Index_ModoPgmto += 1
                        Artigo.ObservacaoDoRegimeDoIva = "Regime Geral"
                        Artigo.EhRegimeDeExlusaoEN = False
                        Artigo.EhRegimeDeExlusaoPT = "Não"
                        If Index_ModoPgmto < 1 Then
                            Artigo.EhRegimeDeExlusaoEN = True
                            Artigo.EhRegimeDeExlusaoPT = "Sim"
                        End If
                        .Add(Artigo)
                    End With

                Loop

                Finally
                ' The reader is still Nothing if the failure came before ExecuteReader, so it is
                ' closed only when set, and always before the connection.
                If X_Cliente_Result IsNot Nothing Then X_Cliente_Result.Close()
                X_Cliente_OleDbConnection.Close()
                End Try

            Else

                ' Outside Regime Geral no query runs; the single row has a blank reason and code,
                ' and NumeroOrdem becomes the unpadded text "1".
                Dim Artigo As New NotaCreditoMotIseRELATORIO

                Artigo.NumeroOrdem = 1
                Artigo.DescricaoDoMotivo = ""

                Artigo.CodigoDoMotivo = ""
                Artigo.EhRegimeDeExlusaoEN = True
                Artigo.EhRegimeDeExlusaoPT = "Sim"

                ' This row shows the company's actual regime name, while the query branch writes
                ' the fixed text "Regime Geral".
                Artigo.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA

                Produtos_de_ID_Venda.Add(Artigo)

            End If

            Return Produtos_de_ID_Venda

        Else

            Dim ListaTestada As New List(Of NotaCreditoMotIseRELATORIO)

            ListaTestada = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50)

            Return ListaTestada

        End If

    End Function

    ''' <summary>
    ''' Sample counterpart of the public method: it makes the same regime test but uses a fixed M15
    ''' reason in place of database rows.
    ''' </summary>
    Private Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(ByVal Codigo_da_Venda50 As String) As List(Of NotaCreditoMotIseRELATORIO)

        Dim Produtos_de_ID_Venda As New List(Of NotaCreditoMotIseRELATORIO)

        Dim TESTAR_Auto_Isentar_Regime_Geral As Boolean

        TESTAR_Auto_Isentar_Regime_Geral = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA) = UCase("Regime Geral")

        If TESTAR_Auto_Isentar_Regime_Geral = True Then

            Dim IndexProduto As Integer = 0

            Dim AUTO_ISENTADOS_DO_REGIME_GERAL As Integer = 0

            ' With the limit at 2, the loop runs for IndexProduto 1 and 2 and adds two rows that
            ' differ only in NumeroOrdem.
            While IndexProduto < 2        'AQUI MUDAR PARA DEFINIR A QTDE DE ITENS QUE SERÃO BUSCADOS PARA DENTRO DESTA LISTA

                IndexProduto += 1           'AUTO INCREMENTA O CONTADOR

                With Produtos_de_ID_Venda

                    Dim Artigo As New NotaCreditoMotIseRELATORIO

                    Artigo.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(IndexProduto, 3)

                    Artigo.DescricaoDoMotivo = "Isento nos termos da alínea f) do nº1 do artigo 12.º do CIVA"

                    Artigo.CodigoDoMotivo = "M15"

                    AUTO_ISENTADOS_DO_REGIME_GERAL += 1

                    Artigo.ObservacaoDoRegimeDoIva = "Regime Geral"

                    Artigo.EhRegimeDeExlusaoEN = False
                    Artigo.EhRegimeDeExlusaoPT = "Não"

                    If AUTO_ISENTADOS_DO_REGIME_GERAL < 1 Then
                        Artigo.EhRegimeDeExlusaoEN = True
                        Artigo.EhRegimeDeExlusaoPT = "Sim"
                    End If


                    .Add(Artigo)

                End With

            End While

        Else

            ' Mirrors the non-Regime-Geral branch of the public method, so sample and real output
            ' share the same shape.
            Dim Artigo As New NotaCreditoMotIseRELATORIO

            Artigo.NumeroOrdem = 1
            Artigo.DescricaoDoMotivo = ""

            Artigo.CodigoDoMotivo = ""
            Artigo.EhRegimeDeExlusaoEN = True
            Artigo.EhRegimeDeExlusaoPT = "Sim"

            Artigo.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA

            Produtos_de_ID_Venda.Add(Artigo)

        End If

        Return Produtos_de_ID_Venda

    End Function

End Class
