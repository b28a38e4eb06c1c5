' Builds the list of VAT exemption reasons for one sale, with one entry per distinct reason. The
' public method sends the sale codes "0", "" and "VAZIO" (any case) to the private sample builder.
' Any other code is looked up through OleDb in tb03DetalheVendaMercadorias. Both methods branch on
' the company VAT regime read from NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA: "REGIME
' GERAL" yields numbered reasons marked not excluded, and any other regime yields a single
' excluded entry carrying the regime text. Every path returns a new list, which is empty only when
' the query finds no matching rows.
Option Explicit On

''' <summary>
''' One report row; EhRegimeDeExlusaoPT and EhRegimeDeExlusaoEN are always set together, as the text
''' "Sim"/"Não" and as the matching Boolean.
''' </summary>
Public Class FacVendaMotIseRELATORIO

#Region "6 PROPRIEDADES"
    ''' <summary>
    ''' Position of the row within the returned list, stored as text.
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
    ''' Returns the exemption reasons of the given sale. VB compares a Nothing string as equal to
    ''' "", so a Nothing code fails the second test and takes the sample route. And does not
    ''' short-circuit, so all three tests always run.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50 As String) As List(Of FacVendaMotIseRELATORIO)
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then
            Dim Lista_de_Eventos As New List(Of FacVendaMotIseRELATORIO)
            '--------------------------------------------------------------------------
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA) = "REGIME GERAL" Then
                '--
                Dim dalbenia As New OleDb.OleDbConnection
                Dim timóteo As New OleDb.OleDbCommand
                '--------------------------------------------
                dalbenia.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
                ' Open runs before the Try, so if opening fails no Finally runs and there is no
                ' reader to close.
                dalbenia.Open()
                ' Declared as Nothing before the reader is created so the Finally block can tell
                ' whether ExecuteReader ever returned one.
                Dim jesus_cristo As OleDb.OleDbDataReader = Nothing
                Try

                Dim sql As String
                Dim Campos As String = "MotivoDaIsensao, CodigoMotivo"
                '--------------------------------------------------------------------
                Dim Filtro As String = " WHERE TaxaDoImpostoDeConsumo = 0 and CodigoVenda = ?"
                '--
                sql = "SELECT distinct " & Campos & " FROM tb03DetalheVendaMercadorias" & Filtro & ""
                ' DISTINCT on reason text plus code merges sale lines that share a reason. Only
                ' lines with a zero consumption-tax rate are read, so a sale without such lines
                ' gives an empty list.
                timóteo.CommandText = sql
                timóteo.CommandType = CommandType.Text
                timóteo.Connection = dalbenia
                ' OleDb binds parameters by position, so "?" is only a label and the sale code
                ' fills the single placeholder in the filter.
                timóteo.Parameters.AddWithValue("?", Codigo_da_Venda50)
                '--------------------------------
                jesus_cristo = timóteo.ExecuteReader


                ' Running row counter for NumeroOrdem; it is raised before use, so the first row
                ' gets 1 and the third gets 3.
                Dim ValorSinalNegativo As Integer = 0
                Dim Numero_De_Elementos As Integer = 0
                '--------------------------------
                While jesus_cristo.Read
                    ValorSinalNegativo = ValorSinalNegativo + 1
                    Dim SaftPorExportarFacVendasMotIseOBJ As New FacVendaMotIseRELATORIO
                    '--
                    SaftPorExportarFacVendasMotIseOBJ.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ValorSinalNegativo, 3)
                    ' Column 0 is MotivoDaIsensao and column 1 is CodigoMotivo, following the
                    ' order in Campos. A NULL in either arrives as DBNull, which cannot convert to
                    ' String and throws.
                    SaftPorExportarFacVendasMotIseOBJ.DescricaoDoMotivo = jesus_cristo.Item(0)
                    SaftPorExportarFacVendasMotIseOBJ.CodigoDoMotivo = jesus_cristo.Item(1)
                    SaftPorExportarFacVendasMotIseOBJ.ObservacaoDoRegimeDoIva = ""
                    '--
                    Numero_De_Elementos = Numero_De_Elementos + 1
                    ' Every row read here is labelled with the general regime and flagged as not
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
                    ' The reader is closed before its connection. This block also runs when
                    ' reading throws, so the connection is released in that case.
                    If jesus_cristo IsNot Nothing Then jesus_cristo.Close()
                    dalbenia.Close()
                End Try
                '--
            Else
                ' Outside the general regime no query runs. One excluded entry is returned, with
                ' empty reason fields and the regime text exactly as stored, not upper-cased.
                Dim SaftPorExportarFacVendasMotIseOBJ As New FacVendaMotIseRELATORIO
                ' The Integer 1 is implicitly converted to the string "1" without passing through
                ' the converter used in the general branch.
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
            Dim alp As New List(Of FacVendaMotIseRELATORIO)
            '--------------------------------
            alp = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50)
            Return alp
            '---------------------------------------
        End If

    End Function

    ''' <summary>
    ''' Produces the same row shapes as the public method without touching the database, branching
    ''' on the same company regime value.
    ''' </summary>
    Private Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50 As String) As List(Of FacVendaMotIseRELATORIO)
        Dim Lista_de_Eventos As New List(Of FacVendaMotIseRELATORIO)
        '--------------------------------
        If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA) = "REGIME GERAL" Then

            Dim ValorSinalNegativo As Integer = 0
            Dim Numero_De_Elementos As Integer = 0
            '--------------------------------
            While ValorSinalNegativo < 2
                ValorSinalNegativo = ValorSinalNegativo + 1
                Dim SaftPorExportarFacVendasMotIseOBJ As New FacVendaMotIseRELATORIO
                '--
                SaftPorExportarFacVendasMotIseOBJ.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ValorSinalNegativo, 3)
                SaftPorExportarFacVendasMotIseOBJ.DescricaoDoMotivo = "xxxxxxxxxxxxxx"
                SaftPorExportarFacVendasMotIseOBJ.CodigoDoMotivo = "0"
                SaftPorExportarFacVendasMotIseOBJ.ObservacaoDoRegimeDoIva = ""
                '--
                Numero_De_Elementos = Numero_De_Elementos + 1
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
            ' Same single excluded entry as the non-general branch of the public method, so both
            ' paths agree for companies outside the general regime.
            Dim SaftPorExportarFacVendasMotIseOBJ As New FacVendaMotIseRELATORIO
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
