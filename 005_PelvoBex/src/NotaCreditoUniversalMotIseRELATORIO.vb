' Builds the VAT-exemption reason rows of a credit-note report. The company's VAT regime, read
' from shared state and compared in upper case, decides the shape. Under "REGIME GERAL",
' LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA lists the reason text and code of each line of the given
' counter-sale whose consumption tax rate is 0. Those rows are numbered through a length-3 helper
' and marked as not excluded. Under any other regime, it returns one row marked as exclusion that
' carries the regime name. Sale codes "0", "" or "VAZIO" route to
' LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE, which keeps the same regime split but uses fixed data.
Imports Torvalor.Converter

Public Class NotaCreditoUniversalMotIseRELATORIO

    Public Property NumeroOrdem As String
    Public Property CodigoDoMotivo As String
    Public Property DescricaoDoMotivo As String
    Public Property ObservacaoDoRegimeDoIva As String
    Public Property EhRegimeDeExlusaoPT As String
    Public Property EhRegimeDeExlusaoEN As Boolean


    ''' <summary>
    ''' The regime is tested before any database access, so outside the general regime no query runs
    ''' and the sale code only decides between the real and sample branches.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal Codigo_da_Venda50 As String) As List(Of NotaCreditoUniversalMotIseRELATORIO)

        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then

            Dim ListaUniversalMotUni As New List(Of NotaCreditoUniversalMotIseRELATORIO)

            'Lista MOTIVOS-ISENÇÕES

            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA) = "REGIME GERAL" Then


                Dim textoDoRegimeDoIVA As String = ""

                textoDoRegimeDoIVA = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA

                Dim Conexao As New OleDb.OleDbConnection
                Dim Comando As New OleDb.OleDbCommand
                Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
                Conexao.Open()
                ' The Finally closes the connection and disposes the command even when the query
                ' or a row conversion throws.
                Try

                'Iniciando Importação

                Dim criterio2 As String

                ' Only zero-rate lines are returned, so a sale with no such line yields an empty
                ' list under the general regime.
                criterio2 = " WHERE TaxaDoImpostoDeConsumo = 0 and CodigoContraVenda = ?"

                Dim campos As String = "MotivoDaIsensao, CodigoMotivo"
                Dim InstruçãoContraVendaMercadoria As String = "SELECT " & campos & " FROM tb03DetalheContraVendaMercadorias" & criterio2 & ""

                Comando.CommandText = InstruçãoContraVendaMercadoria
                Comando.CommandType = CommandType.Text
                Comando.Connection = Conexao
                ' The value binds to the single ? by position; the name given here plays no part
                ' in matching.
                Comando.Parameters.AddWithValue("@CodigoContraVenda", Codigo_da_Venda50)

                Dim LeitorContraVendas As OleDb.OleDbDataReader
                LeitorContraVendas = Comando.ExecuteReader

                Dim numerador As Integer = 0
                Dim Auxiliador As Integer = 0

                While LeitorContraVendas.Read

                    numerador += 1

                    Dim PraViraReciboUni As New NotaCreditoUniversalMotIseRELATORIO

                    ' numerador starts at 1 for the first row and is passed with length 3 to the
                    ' conversion helper.
                    PraViraReciboUni.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(numerador, 3)
                    ' Both columns must be non-NULL, because CStr of a DBNull value raises
                    ' InvalidCastException and ends the listing.
                    PraViraReciboUni.DescricaoDoMotivo = CStr(LeitorContraVendas(0))
                    PraViraReciboUni.CodigoDoMotivo = CStr(LeitorContraVendas(1))

                    Auxiliador += 1
                    ' Each row starts as general regime and not excluded, with the Boolean flag
                    ' and its Portuguese text ("Não") set together.
                    PraViraReciboUni.ObservacaoDoRegimeDoIva = "Regime Geral"
                    PraViraReciboUni.EhRegimeDeExlusaoEN = False
                    PraViraReciboUni.EhRegimeDeExlusaoPT = "Não"

                    If Auxiliador < 1 Then
                        PraViraReciboUni.EhRegimeDeExlusaoEN = True
                        PraViraReciboUni.EhRegimeDeExlusaoPT = "Sim"
                    End If


                    ListaUniversalMotUni.Add(PraViraReciboUni)

                End While

                Finally
                Conexao.Close()
                Comando.Dispose()
                End Try

                'No tempo que se venda para o regime geral também deve se identificar o produto como
                'sendo de exclusão ou não

            Else

                ' This single row stands for the whole sale; its code and description are empty,
                ' so the report has no per-line reasons to show.
                Dim PraViraReciboUni As New NotaCreditoUniversalMotIseRELATORIO

                ' The integer 1 is converted straight to "1" and does not go through the length-3
                ' helper used above.
                PraViraReciboUni.NumeroOrdem = 1
                PraViraReciboUni.DescricaoDoMotivo = ""
                PraViraReciboUni.CodigoDoMotivo = ""
                PraViraReciboUni.EhRegimeDeExlusaoEN = True
                PraViraReciboUni.EhRegimeDeExlusaoPT = "Sim"
                ' The observation holds the regime text as stored, not the upper-cased form used
                ' in the comparison.
                PraViraReciboUni.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA

                ListaUniversalMotUni.Add(PraViraReciboUni)

            End If


            Return ListaUniversalMotUni

        Else

            Dim ListaUniversalMotUni As New List(Of NotaCreditoUniversalMotIseRELATORIO)
            ListaUniversalMotUni = NotaCreditoUniversalMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE

            Return ListaUniversalMotUni

        End If
    End Function

    ''' <summary>
    ''' Returns either two identical sample reasons under the general regime or the same single
    ''' exclusion row as the real path.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE() As List(Of NotaCreditoUniversalMotIseRELATORIO)

        Dim ListaUniversalMotUni As New List(Of NotaCreditoUniversalMotIseRELATORIO)

        If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA) = "REGIME GERAL" Then

            Dim numerador As Integer = 0
            Dim Auxiliador As Integer = 0

            ' The loop runs exactly twice: numerador goes 0→1, then 1→2, and the test fails at 2.
            While numerador < 2

                numerador += 1

                Dim PraViraReciboUni As New NotaCreditoUniversalMotIseRELATORIO

                PraViraReciboUni.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(numerador, 3)
                PraViraReciboUni.DescricaoDoMotivo = "Isento nos termos da alínea f) do nº1 do artigo 12.º do CIVA"
                ' Both sample rows carry the same code and description; only their order numbers
                ' differ.
                PraViraReciboUni.CodigoDoMotivo = "M15"

                Auxiliador += 1
                PraViraReciboUni.ObservacaoDoRegimeDoIva = "Regime Geral"
                PraViraReciboUni.EhRegimeDeExlusaoEN = False
                PraViraReciboUni.EhRegimeDeExlusaoPT = "Não"

                If Auxiliador < 1 Then
                    PraViraReciboUni.EhRegimeDeExlusaoEN = True
                    PraViraReciboUni.EhRegimeDeExlusaoPT = "Sim"
                End If

                ListaUniversalMotUni.Add(PraViraReciboUni)

            End While

        Else

            Dim PraViraReciboUni As New NotaCreditoUniversalMotIseRELATORIO

            ' As in the real path, the order number here is the plain "1".
            PraViraReciboUni.NumeroOrdem = 1
            PraViraReciboUni.DescricaoDoMotivo = ""
            PraViraReciboUni.CodigoDoMotivo = ""
            PraViraReciboUni.EhRegimeDeExlusaoEN = True
            PraViraReciboUni.EhRegimeDeExlusaoPT = "Sim"
            PraViraReciboUni.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA

            ListaUniversalMotUni.Add(PraViraReciboUni)

        End If


        Return ListaUniversalMotUni
    End Function

End Class
