''' <summary>
''' Computes the money totals of one service sale during construction, so all public totals are
''' ready when New returns. A flag picks the pro forma or the final detail table. Every detail row
''' of the sale code is then read, and per-line amounts are accumulated into local totals. After the
''' connection closes, the totals are copied into the properties. The constructor then decides
''' withholding from the gross base and an accounting type letter. Last, it derives the amount due
''' in local currency and converts it with the given exchange rate.
''' </summary>
Public Class VendaServRealizadoRESUMO2REAL_Copia23
    Public Property Total_Sem_Imposto_Sem_desconto As Double
    Public Property Total_Sem_Imposto_Com_desconto As Double
    Public Property Total_Com_Imposto_Com_desconto As Double

    Public Property Total_Imposto As Double
    Public Property ValorDebitoOuCredito11 As Double
    Public Property Total_Tributavel As Double
    Public Property Total_CMV As Double
    Public Property Total_a_Pagar_KZ As Double
    Public Property Total_a_Pagar_USD As Double

    Public Property DescontoFinanceiro As Double
    Public Property DescontoComercial As Double
    Public Property RetencaoNaFonte As Double

    ''' <summary>
    ''' Used only inside the constructor to open the connection; nothing reads it after
    ''' construction.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Property NomeDaTabela23 As String
    Public Property EhProforma23 As Boolean

    Sub New(ByVal String_de_conexao_local50 As String, ByVal EhProForma50 As Boolean, ByVal Codigo_da_Venda50 As String, ByVal CambioMoeda50 As Double, TipoCOntab_O_ou_D50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
        Me.EhProforma23 = EhProForma50
        ' The flag only selects the table name. Both tables must expose the nine columns selected
        ' below.
        If Me.EhProforma23 = True Then
            Me.NomeDaTabela23 = "tb011DetalheServicosRealizadosProf"
        Else
            Me.NomeDaTabela23 = "tb011DetalheServicosRealizados"
        End If
        Dim PrecoUnitario As Double
        Dim Quantidade As Double
        Dim CMV As Double
        Dim TotalCMV As Double
        Dim Total_Sem_Imposto_Sem_desconto As Double
        Dim Total_Sem_Imposto_Com_desconto As Double
        Dim Total_Com_Imposto_Com_desconto As Double
        Dim SemImpostoComDescontoLinha As Double
        Dim ComImpostoComDescontoLinha As Double
        Dim TotalImposto As Double
        Dim TotalImpostoComDesconto As Double
        Dim DescontoComercial As Double
        Dim DescontoComercialLinha As Double
        Dim TotalDescontoComercial As Double
        Dim TotalTributavel As Double
        Dim TotalARetirerNaFonte As Double
        Dim TotalSemESemDesco As Double
        Dim ValorTotalICompostoSemDesconto As Double
        Dim ValorTotalIMairPos As Double
        Dim ValorTotalIMairNeg As Double
        Dim ImpostoDeConsumo As Double
        Dim TaxaDoImposto As Double
        Dim ValorDesconto As Double
        Dim TaxaRetencao As Double
        Dim ValorUnitarioRetencao As Double
        Dim ValorRetencao As Double

        Dim TipoCOntab_O_ou_D As String

        Dim TodosOsCampos As String = ""

        Dim sqlConexao As New OleDb.OleDbConnection
        Dim sqlComando As New OleDb.OleDbCommand

        Dim sqlTabela As Data.OleDb.OleDbDataReader = Nothing

        sqlConexao.ConnectionString = String_de_conexao_local80
        Try
        sqlConexao.Open()

        Dim CamposCodigo0 As String
        Dim CamposPreco1 As String
        Dim CamposRetencao3 As String

        ' Nine columns are selected. Indexes 0 to 6 are read by position in the loop, and the last
        ' two are read by name.
        CamposCodigo0 = "PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo,"
        CamposPreco1 = "TaxaDoImpostoDeConsumo, ValorDesconto, DescontoComercial, TaxaRetencao,"
        CamposRetencao3 = "ValorUnitarioRetencao"

        TodosOsCampos = CamposCodigo0 & CamposPreco1 & CamposRetencao3

        Dim ComandoDoWhere As String = " WHERE CodigoVendaServico = ?"
        Dim SqlQuery As String = "SELECT " & TodosOsCampos _
                            & " FROM " & Me.NomeDaTabela23 _
                            & "" _
                            & ComandoDoWhere _
                            & ""

        sqlComando.CommandText = SqlQuery
        sqlComando.CommandType = CommandType.Text
        sqlComando.Connection = sqlConexao
        ' Parameters bind by order to the ? placeholder. A Nothing sale code is sent as an empty
        ' string.
        sqlComando.Parameters.AddWithValue("@CodigoVendaServico", If(Codigo_da_Venda50, ""))
        sqlTabela = sqlComando.ExecuteReader

        ' Totals start at zero, so a sale with no rows ends with every total at 0.
        TotalCMV = 0
        Total_Sem_Imposto_Sem_desconto = 0
        Total_Sem_Imposto_Com_desconto = 0
        Total_Com_Imposto_Com_desconto = 0
        TotalDescontoComercial = 0
        TotalImposto = 0
        TotalSemESemDesco = 0
        TotalTributavel = 0
        TotalARetirerNaFonte = 0

        While sqlTabela.Read = True
            PrecoUnitario = sqlTabela.Item(0)
            Quantidade = sqlTabela.Item(1)
            CMV = sqlTabela.Item(2)
            ImpostoDeConsumo = sqlTabela.Item(3)
            TaxaDoImposto = sqlTabela.Item(4)
            ValorDesconto = sqlTabela.Item(5)
            DescontoComercial = sqlTabela.Item(6)
            ' Read by column name, so this value does not depend on where the column sits in the
            ' SELECT list.
            TaxaRetencao = sqlTabela.Item("TaxaRetencao")
            ValorUnitarioRetencao = sqlTabela.Item("ValorUnitarioRetencao")
            ValorRetencao = ValorUnitarioRetencao * Quantidade

            ' Per-unit example: price 100, commercial discount 10, consumption tax 14, quantity 3.
            ' Net unit is 90 and with tax 104. Line values are 300 gross, 270 net, 312 with tax,
            ' 30 discount and 42 tax. The tax is used as a per-unit amount and is not recomputed
            ' from TaxaDoImposto.
            ValorTotalICompostoSemDesconto = PrecoUnitario - DescontoComercial
            ValorTotalIMairPos = ValorTotalICompostoSemDesconto + ImpostoDeConsumo
            TotalImpostoComDesconto = ImpostoDeConsumo * Quantidade
            ValorTotalIMairNeg = PrecoUnitario * Quantidade
            SemImpostoComDescontoLinha = ValorTotalICompostoSemDesconto * Quantidade
            ComImpostoComDescontoLinha = ValorTotalIMairPos * Quantidade
            DescontoComercialLinha = DescontoComercial * Quantidade

            TotalSemESemDesco = TotalSemESemDesco + sqlTabela.Item(1)

            ' CMV is summed exactly as read from each row; it is not multiplied by the quantity.
            TotalCMV = TotalCMV + CMV
            Total_Sem_Imposto_Sem_desconto = Total_Sem_Imposto_Sem_desconto + ValorTotalIMairNeg

            Total_Sem_Imposto_Com_desconto = Total_Sem_Imposto_Com_desconto + SemImpostoComDescontoLinha
            Total_Com_Imposto_Com_desconto = Total_Com_Imposto_Com_desconto + ComImpostoComDescontoLinha

            TotalDescontoComercial = TotalDescontoComercial + DescontoComercialLinha

            TotalImposto = TotalImposto + TotalImpostoComDesconto
            TotalTributavel = TotalTributavel + 0
            TotalARetirerNaFonte = TotalARetirerNaFonte + ValorRetencao
        End While

        Finally
            ' The reader is checked for Nothing because Open or ExecuteReader can throw before it
            ' is assigned. The reader and connection are closed whether or not the loop completed.
            If sqlTabela IsNot Nothing Then sqlTabela.Close()
            sqlConexao.Close()
        End Try
        ' Only the first letter of the type counts, upper-cased, so "o" and "O" both select
        ' withholding below.
        TipoCOntab_O_ou_D = UCase(Left(TipoCOntab_O_ou_D50, 1))

        Me.Total_CMV = TotalCMV
        ' Set to 0 here, so the with-tax total below loses nothing to it.
        Me.DescontoFinanceiro = 0
        Me.Total_Sem_Imposto_Sem_desconto = Total_Sem_Imposto_Sem_desconto
        Me.Total_Sem_Imposto_Com_desconto = Total_Sem_Imposto_Com_desconto
        Me.Total_Com_Imposto_Com_desconto = Total_Com_Imposto_Com_desconto - Me.DescontoFinanceiro
        Me.DescontoComercial = TotalDescontoComercial
        Me.Total_Imposto = TotalImposto

        ' Withholding is kept only when the gross total is strictly above 20000 and the letter is
        ' "O". For example, 25000 with "O" keeps the summed withholding, while exactly 20000, or
        ' any other letter, sets it to 0.
        If Me.Total_Sem_Imposto_Sem_desconto > 20000 And TipoCOntab_O_ou_D = "O" Then
            Me.RetencaoNaFonte = TotalARetirerNaFonte
        Else
            Me.RetencaoNaFonte = 0
        End If

        Me.Total_Tributavel = TotalTributavel
        ' Amount due is the with-tax total minus withholding; in the example above this is 312 - 0
        ' = 312.
        Me.Total_a_Pagar_KZ = Me.Total_Com_Imposto_Com_desconto - Me.RetencaoNaFonte
        Me.ValorDebitoOuCredito11 = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Me.Total_Sem_Imposto_Com_desconto, 4)
        ' This is a Double division, so a zero exchange rate yields Infinity, or NaN when the
        ' amount is also 0, instead of raising an exception.
        Me.Total_a_Pagar_USD = Me.Total_a_Pagar_KZ / CambioMoeda50

    End Sub
End Class
