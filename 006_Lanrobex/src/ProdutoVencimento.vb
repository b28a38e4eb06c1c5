' Works out whether a product's stock is expired or close to expiry. BUSCAR_DETALHES_DE_EXPIRACAO
' first asks LoteEstoque for the current quantity. With stock, it reads the earliest-expiring lot
' that still has units, joined to its product and micro-category for the Expira flag, and compares
' the days left from today against the caller's alert threshold. Without stock, it returns a
' record that reports nothing expired. Dates and counts are held in String properties and filled
' by implicit conversion.
Imports System.Data.OleDb
Imports Torvalor

Public Class ProdutoVencimento

#Region "PROPRIEDADES"
    Public Property Codigo_Produto As String
    Public Property Expira As Boolean
    Public Property Esta_expirado As Boolean
    Public Property Esta_quase_a_espirar As Boolean
    Public Property Data_de_expiracao As String
    Public Property Data_de_Registo As String
    ''' <summary>
    ''' Holds a day count as text; the comparisons below convert it back to a number.
    ''' </summary>
    Public Property Dias_restantes As String
    Public Property Estoque_Actual As String
    Private Property String_de_conexao_local80 As String
#End Region

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function BUSCAR_DETALHES_DE_EXPIRACAO(ByVal Codigo_Produto50 As String, ByVal TemposAlerta50 As Integer) As ProdutoVencimento
        Dim _lt As New LoteEstoque(Me.String_de_conexao_local80)

        Dim estoque As Integer = _lt.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(Codigo_Produto50)
        ' Zero or negative stock skips the query and goes to the default record in the Else
        ' branch.
        If estoque > 0 Then


            Using _OleDbConnection1 As New OleDbConnection
            Dim _OleDbcComando As New OleDbCommand

            _OleDbConnection1.ConnectionString = Me.String_de_conexao_local80
            _OleDbConnection1.Open()

            Dim _CamposRetornar1 As String
            Dim _CamposRetornar2 As String
            Dim CamposRetornar10 As String

            _CamposRetornar1 = "L.PrecoCompraUnitario, L.DataExpiracao, L.Existencia, L.DataRegistoDiario, "
            _CamposRetornar2 = "L.CodigoFornecedor, L.NomeLote, P.CodigoProduto, C.Expira"
            CamposRetornar10 = _CamposRetornar1 & _CamposRetornar2

            Dim _CamposCriterio1 As String
            Dim _CamposCriterio2 As String
            Dim CamposCriterio10 As String
            Dim Preco_de_Compra10 As Double
            Dim Data_de_expiracao10 As String
            Dim Data_de_Registo10 As String

            ' The three tables are joined through WHERE conditions: each lot to its product by
            ' code, and the product to its micro-category, whose Expira column decides whether
            ' expiry applies at all.
            _CamposCriterio2 = "P.CodigoProduto = L.CodigoProduto and P.CodigoMicroCategoriaProduto = C.CodigoMicroCategoriaProduto"
            ' Requiring Existencia > 0 and ordering by DataExpiracao ascending makes the first row
            ' the lot with units left that expires soonest.
            _CamposCriterio1 = " and L.CodigoProduto = ? AND L.Existencia > 0"
            CamposCriterio10 = _CamposCriterio2 & _CamposCriterio1

            _OleDbcComando.CommandText = "SELECT " & CamposRetornar10 & " FROM tb03LoteProdutos as L, tb03Produtos AS P, tb03MicroCategoriaProdutos as C WHERE " & CamposCriterio10 & " ORDER BY L.DataExpiracao asc"
            _OleDbcComando.CommandType = CommandType.Text
            _OleDbcComando.Connection = _OleDbConnection1
            _OleDbcComando.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))

            Using _OleDbDataReaderRetorno As OleDb.OleDbDataReader = _OleDbcComando.ExecuteReader()
            ' Only the first row is read. The positive stock check above is what the code relies
            ' on for at least one matching lot to exist.
            _OleDbDataReaderRetorno.Read()

            Dim PVencimento As New ProdutoVencimento(Me.String_de_conexao_local80)

            Preco_de_Compra10 = _OleDbDataReaderRetorno.GetDouble(0)
            PVencimento.Data_de_expiracao = _OleDbDataReaderRetorno.GetDateTime(1)
            PVencimento.Estoque_Actual = _OleDbDataReaderRetorno.GetInt32(2)
            PVencimento.Data_de_Registo = _OleDbDataReaderRetorno.GetDateTime(3)

            Data_de_expiracao10 = _OleDbDataReaderRetorno.GetString(4)
            Data_de_Registo10 = _OleDbDataReaderRetorno.GetString(5)
            PVencimento.Codigo_Produto = _OleDbDataReaderRetorno.GetString(6)
            PVencimento.Expira = _OleDbDataReaderRetorno.GetBoolean(7)

            ' TempoNovo's result for today and the lot's expiry date becomes the days-left value
            ' tested below.
            PVencimento.Dias_restantes = TempoNovo.Dias_Restantes_desta_data_para_aquela_data(Now.Date.Date, PVencimento.Data_de_expiracao)

            ' Worked cases with an alert threshold of 7: 0 or fewer days sets both flags True; 5
            ' days gives not expired but nearly expiring; 10 days sets both False. When the
            ' category does not expire, both flags are False whatever the date.
            If PVencimento.Expira = True Then
                If PVencimento.Dias_restantes <= 0 Then
                    PVencimento.Esta_expirado = True
                    PVencimento.Esta_quase_a_espirar = True

                Else
                    PVencimento.Esta_expirado = False

                    If PVencimento.Dias_restantes <= TemposAlerta50 Then
                        PVencimento.Esta_quase_a_espirar = True
                    Else
                        PVencimento.Esta_quase_a_espirar = False
                    End If


                End If
            Else

                PVencimento.Esta_expirado = False
                PVencimento.Esta_quase_a_espirar = False

            End If

            _OleDbConnection1.Close()

            ' Returning inside both Using blocks still disposes the reader and the connection.
            Return PVencimento
            End Using
            End Using


        Else

            Dim PVencimento As New ProdutoVencimento(Me.String_de_conexao_local80)

            Dim Preco_de_Compra10 As Double = 0
            PVencimento.Data_de_expiracao = Now.Date.Date
            PVencimento.Estoque_Actual = 0
            PVencimento.Data_de_Registo = Now.Date.Date

            Dim Data_de_expiracao10 As String = "Erro"
            Dim Data_de_Registo10 As String = "Erro"
            PVencimento.Codigo_Produto = Codigo_Produto50
            PVencimento.Expira = False

            ' Dias_restantes is 1 and both flags are False, so a product without stock never
            ' appears expired. Both dates are set to today.
            PVencimento.Dias_restantes = 1
            PVencimento.Esta_expirado = False
            PVencimento.Esta_quase_a_espirar = False

            Return PVencimento


        End If
    End Function

    ''' <summary>
    ''' Returns a fixed record without touching the database, and both arguments are ignored. The
    ''' final flags are Esta_expirado False and Esta_quase_a_espirar True, because the second pair
    ''' of assignments overrides the first.
    ''' </summary>
    Public Function BUSCAR_DETALHES_DE_EXPIRACAO_RAPIDO_TESTE(ByVal Codigo_Produto50 As String, ByVal TemposAlerta50 As Integer) As ProdutoVencimento

        Dim PVencimento As New ProdutoVencimento(Me.String_de_conexao_local80)

        Dim Preco_de_Compra10 As Double = 7777
        PVencimento.Data_de_expiracao = Now.Date
        PVencimento.Estoque_Actual = 777
        PVencimento.Data_de_Registo = Now.Date

        Dim Data_de_expiracao10 As String = 0
        Dim Data_de_Registo10 As String = "nOVO"
        PVencimento.Codigo_Produto = 0
        PVencimento.Expira = False

        PVencimento.Esta_expirado = True
        PVencimento.Esta_quase_a_espirar = True

        PVencimento.Esta_expirado = False
        PVencimento.Esta_quase_a_espirar = True

        Return PVencimento


    End Function
End Class
