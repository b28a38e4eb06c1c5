' Builds the list of VAT exemption reasons for one sale read from tb03DetalheVendaMercadoriasProf,
' with one entry per distinct reason. The public method sends the codes "0", "" and "VAZIO" (any
' case), and Nothing, to the private builder of fixed rows. Every other code is queried through
' OleDb. Both methods branch on the company regime in
' NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA: "REGIME GERAL" yields numbered reasons marked
' not excluded, while any other value yields one excluded entry carrying that regime text. A new
' list is always returned, empty only when the query matches nothing.
Option Explicit On

''' <summary>
''' One report row of the same shape as the non-Prof class; the PT text flag and the EN Boolean flag
''' are always assigned as a pair.
''' </summary>
Public Class FacVendaProfMotIseRELATORIO

#Region "6 PROPRIEDADES"
    ''' <summary>
    ''' Row position in the returned list, kept as text.
    ''' </summary>
    Public Property NumeroOrdem As String
    Public Property CodigoDoMotivo As String
    Public Property DescricaoDoMotivo As String
    Public Property ObservacaoDoRegimeDoIva As String
    Public Property EhRegimeDeExlusaoPT As String
    Public Property EhRegimeDeExlusaoEN As Boolean
#End Region

#Region "LISTAR PEL0 NUMERO DA FACTURA"
    ''' <summary>
    ''' Returns the exemption reasons of the given sale. Because And evaluates every operand and VB
    ''' treats a Nothing string as "", a Nothing code ends up in the fixed-row builder.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50 As String) As List(Of FacVendaProfMotIseRELATORIO)
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then
            Dim Lista_de_Eventos As New List(Of FacVendaProfMotIseRELATORIO)
            '--------------------------------------------------------------------------
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA) = "REGIME GERAL" Then
                '--
                Dim dalbenia As New OleDb.OleDbConnection
                Dim timóteo As New OleDb.OleDbCommand
                '--------------------------------------------
                dalbenia.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
                ' The connection is opened before the command is built and before the Try begins.
                ' An exception between here and ExecuteReader skips the Finally that closes it.
                dalbenia.Open()

                Dim sql As String
                Dim Campos As String = "MotivoDaIsensao, CodigoMotivo"
                '--------------------------------------------------------------------
                Dim Filtro As String = " WHERE TaxaDoImpostoDeConsumo = 0 and CodigoVenda = ?"
                '--
                sql = "SELECT distinct " & Campos & " FROM tb03DetalheVendaMercadoriasProf" & Filtro & ""
                timóteo.CommandText = sql
                timóteo.CommandType = CommandType.Text
                timóteo.Connection = dalbenia
                ' OleDb matches parameters by order, so this value fills the only "?" in the
                ' filter regardless of the name given.
                timóteo.Parameters.AddWithValue("?", Codigo_da_Venda50)
                '--------------------------------
                Dim jesus_cristo As OleDb.OleDbDataReader = Nothing

                Try
                jesus_cristo = timóteo.ExecuteReader


                ' Row counter, raised before each use, so numbering starts at 1.
                Dim ValorSinalNegativo As Integer = 0
                Dim Numero_De_Elementos As Integer = 0
                '--------------------------------
                While jesus_cristo.Read
                    ValorSinalNegativo = ValorSinalNegativo + 1
                    Dim SaftPorExportarFacVendasMotIseOBJ As New FacVendaProfMotIseRELATORIO
                    '--
                    SaftPorExportarFacVendasMotIseOBJ.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ValorSinalNegativo, 2)
                    ' Columns follow the order in Campos: 0 is the reason text and 1 its code. A
                    ' NULL value comes back as DBNull, which cannot convert to String and throws.
                    SaftPorExportarFacVendasMotIseOBJ.DescricaoDoMotivo = jesus_cristo.Item(0)
                    SaftPorExportarFacVendasMotIseOBJ.CodigoDoMotivo = jesus_cristo.Item(1)
                    '--
                    Numero_De_Elementos = Numero_De_Elementos + 1
                    ' Every row from the query is labelled "Regime Geral" and flagged as not
                    ' excluded.
                    SaftPorExportarFacVendasMotIseOBJ.ObservacaoDoRegimeDoIva = "Regime Geral"
                    SaftPorExportarFacVendasMotIseOBJ.EhRegimeDeExlusaoEN = False
                    SaftPorExportarFacVendasMotIseOBJ.EhRegimeDeExlusaoPT = "Não"
                    If Numero_De_Elementos < 1 Then
                        SaftPorExportarFacVendasMotIseOBJ.EhRegimeDeExlusaoEN = True
                        SaftPorExportarFacVendasMotIseOBJ.EhRegimeDeExlusaoPT = "Sim"
                    End If
                    '--------------------------------
                    Lista_de_Eventos.Add(SaftPorExportarFacVendasMotIseOBJ)
                    '--------------------------------
                End While
                '--------------------------------
                Finally
                    ' Closes the reader first and then the connection, on both normal exit and
                    ' exceptions raised while reading.
                    If jesus_cristo IsNot Nothing Then jesus_cristo.Close()
                    dalbenia.Close()
                End Try
                '--
            Else
                ' Non-general regimes skip the query entirely and get one excluded entry with
                ' empty reason fields, holding the regime text as stored.
                Dim SaftPorExportarFacVendasMotIseOBJ As New FacVendaProfMotIseRELATORIO
                ' Integer 1 is implicitly turned into "1" and does not go through the width-2
                ' converter.
                SaftPorExportarFacVendasMotIseOBJ.NumeroOrdem = 1
                SaftPorExportarFacVendasMotIseOBJ.DescricaoDoMotivo = ""
                SaftPorExportarFacVendasMotIseOBJ.CodigoDoMotivo = ""
                SaftPorExportarFacVendasMotIseOBJ.EhRegimeDeExlusaoEN = True
                SaftPorExportarFacVendasMotIseOBJ.EhRegimeDeExlusaoPT = "Sim"
                SaftPorExportarFacVendasMotIseOBJ.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
                Lista_de_Eventos.Add(SaftPorExportarFacVendasMotIseOBJ)
            End If
            Return Lista_de_Eventos
        Else
            '--------------------------------
            Dim alp As New List(Of FacVendaProfMotIseRELATORIO)
            '--------------------------------
            alp = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50)
            Return alp
            '---------------------------------------
        End If

    End Function

    ''' <summary>
    ''' Supplies fixed rows with no database access, using the same regime branch as the public
    ''' method.
    ''' </summary>
    Private Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50 As String) As List(Of FacVendaProfMotIseRELATORIO)
        Dim Lista_de_Eventos As New List(Of FacVendaProfMotIseRELATORIO)
        '--------------------------------
        If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA) = "REGIME GERAL" Then

            Dim ValorSinalNegativo As Integer = 0
            Dim Numero_De_Elementos As Integer = 0
            '--------------------------------
            While ValorSinalNegativo < 2
                ValorSinalNegativo = ValorSinalNegativo + 1
                Dim SaftPorExportarFacVendasMotIseOBJ As New FacVendaProfMotIseRELATORIO
                '--
                SaftPorExportarFacVendasMotIseOBJ.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ValorSinalNegativo, 2)
                SaftPorExportarFacVendasMotIseOBJ.DescricaoDoMotivo = "Isento nos termos da alínea f) do nº1 do artigo 12.º do CIVA"
                SaftPorExportarFacVendasMotIseOBJ.CodigoDoMotivo = "M15"
                Numero_De_Elementos = Numero_De_Elementos + 1
                '--
                SaftPorExportarFacVendasMotIseOBJ.ObservacaoDoRegimeDoIva = "Regime Geral"
                SaftPorExportarFacVendasMotIseOBJ.EhRegimeDeExlusaoEN = False
                SaftPorExportarFacVendasMotIseOBJ.EhRegimeDeExlusaoPT = "Não"
                If Numero_De_Elementos < 1 Then
                    SaftPorExportarFacVendasMotIseOBJ.EhRegimeDeExlusaoEN = True
                    SaftPorExportarFacVendasMotIseOBJ.EhRegimeDeExlusaoPT = "Sim"
                End If
                '--------------------------------
                Lista_de_Eventos.Add(SaftPorExportarFacVendasMotIseOBJ)
                '--------------------------------
            End While
            '--------------------------------
        Else
            ' Identical to the non-general branch of the public method: one excluded entry holding
            ' the company's regime text.
            Dim SaftPorExportarFacVendasMotIseOBJ As New FacVendaProfMotIseRELATORIO
            SaftPorExportarFacVendasMotIseOBJ.NumeroOrdem = 1
            SaftPorExportarFacVendasMotIseOBJ.DescricaoDoMotivo = ""
            SaftPorExportarFacVendasMotIseOBJ.CodigoDoMotivo = ""
            SaftPorExportarFacVendasMotIseOBJ.EhRegimeDeExlusaoEN = True
            SaftPorExportarFacVendasMotIseOBJ.EhRegimeDeExlusaoPT = "Sim"
            SaftPorExportarFacVendasMotIseOBJ.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
            Lista_de_Eventos.Add(SaftPorExportarFacVendasMotIseOBJ)
        End If
        Return Lista_de_Eventos

    End Function
#End Region

End Class
