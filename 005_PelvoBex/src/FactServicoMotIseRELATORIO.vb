''' <summary>
''' Builds the VAT exemption-reason rows for a service invoice or pro-forma report, depending on the
''' company's VAT regime read from NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2. Under "REGIME GERAL",
''' compared in upper case, the public function lists the distinct reason text and code of the
''' sale's detail lines taxed at rate 0. Under any other regime it returns one row flagged as an
''' exclusion regime, with the regime name as its note. Sale codes "0", empty or "VAZIO" go to a
''' private function that builds placeholder rows following the same regime split.
''' </summary>
Public Class FactServicoMotIseRELATORIO
    Public Property NumeroOrdem As String
    Public Property CodigoDoMotivo As String
    Public Property DescricaoDoMotivo As String
    Public Property EhRegimeDeExlusaoPT As String
    Public Property EhRegimeDeExlusaoEN As Boolean
    Public Property ObservacaoDoRegimeDoIva As String

    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(EhProforma50 As Boolean, Codigo_da_Venda50 As String) As List(Of PelvoBex.FactServicoMotIseRELATORIO)
        '
        '------------------------------------- Fazendo pelo sistema novo ---------------------
        '
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then

            ' Pro-forma lines live in their own detail table; the query is otherwise the same.
            Dim vTabela As String = ""
            If EhProforma50 = True Then
                vTabela = "tb011DetalheServicosRealizadosProf"
            Else
                vTabela = "tb011DetalheServicosRealizados"
            End If

            Dim vListagem As New List(Of FactServicoMotIseRELATORIO)

            Dim vRegimeDeIva As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)

            If vRegimeDeIva = "REGIME GERAL" Then
                '
                Dim Conn As New OleDb.OleDbConnection
                Dim Cmd As New OleDb.OleDbCommand
                Dim Reader As OleDb.OleDbDataReader
                Dim Qry, Where, Coluna As String
                Conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
                Conn.Open()
                Try
                '
                Coluna = "MotivoDaIsensao, CodigoMotivo"
                ' Only lines with a zero consumption-tax rate carry an exemption reason, and if
                ' the sale has none the list comes back empty.
                Where = " WHERE TaxaDoImpostoDeConsumo = 0 and CodigoVendaServico = ?"
                ' DISTINCT applies to the reason and the code together, so the same text under two
                ' codes yields two rows.
                Qry = "SELECT distinct " & Coluna & " FROM " & vTabela _
                                     & "" & Where & ""
                Cmd.CommandText = Qry
                Cmd.CommandType = CommandType.Text
                Cmd.Connection = Conn
                Cmd.Parameters.AddWithValue("?", Codigo_da_Venda50)
                Reader = Cmd.ExecuteReader

                Dim vCount As Integer = 0
                Do While Reader.Read
                    vCount += 1
                    Dim Obj As New FactServicoMotIseRELATORIO
                    ' The counter is passed with width 3 to the shared converter to form the
                    ' printed order number.
                    Obj.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(vCount, 3)
                    Obj.DescricaoDoMotivo = Reader(0)
                    Obj.CodigoDoMotivo = Reader(1)
                    Obj.ObservacaoDoRegimeDoIva = ""
                    Obj.EhRegimeDeExlusaoEN = False
                    Obj.EhRegimeDeExlusaoPT = "Não"
                    ' This overwrites the empty string set above, so each row carries the regime
                    ' name.
                    Obj.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
                    vListagem.Add(Obj)
                Loop
                Finally
                Conn.Close()
                End Try
            Else
                ' Outside the general regime no query runs, and one row with an empty reason and
                ' code stands for the whole sale.
                Dim Obj As New FactServicoMotIseRELATORIO
                Obj.NumeroOrdem = 1
                Obj.DescricaoDoMotivo = ""
                Obj.CodigoDoMotivo = ""
                ' The two exclusion flags must agree: True here pairs with "SIM", while the query
                ' path pairs False with "Não".
                Obj.EhRegimeDeExlusaoEN = True
                Obj.EhRegimeDeExlusaoPT = "SIM"
                Obj.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
                vListagem.Add(Obj)
            End If
            '
            Return vListagem
            '
        Else
            Dim vListagem As New List(Of FactServicoMotIseRELATORIO)
            vListagem = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50)
            Return vListagem
        End If
    End Function
    Private Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50 As String) As List(Of FactServicoMotIseRELATORIO)
        Dim vListagem As New List(Of FactServicoMotIseRELATORIO)
        Dim i As Integer
        If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA) = "REGIME GERAL" Then
            i = 0
            ' The loop runs twice, giving sample rows numbered 1 and 2 before the width-3
            ' conversion.
            Do While i < 2
                i += 1
                Dim Obj As New FactServicoMotIseRELATORIO
                Obj.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 3)
                Obj.DescricaoDoMotivo = "xxxxxxxxxxxxxx"
                Obj.CodigoDoMotivo = "0"
                Obj.ObservacaoDoRegimeDoIva = ""
                vListagem.Add(Obj)
            Loop
        Else
            Dim Obj As New FactServicoMotIseRELATORIO
            Obj.NumeroOrdem = 1
            Obj.DescricaoDoMotivo = ""
            Obj.CodigoDoMotivo = ""
            ' This sample row leaves both exclusion flags unset and puts a label before the regime
            ' name, unlike the database path.
            Obj.ObservacaoDoRegimeDoIva = "Regime do IVA: " & NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA

            vListagem.Add(Obj)
        End If

        '
        Return vListagem
    End Function
End Class
