' Builds the VAT summary rows (tax, rate, base and amount) for one document and picks the source
' from the activity code, in the same way as the exemption-reason list. Sale activities ("VD" or
' "VENDA", any case) read FacVendaProfQuadroIvaRELATORIO. All others read
' FactServicoQuadroIvaRELATORIO with a True flag. Each source row becomes a new instance that
' carries its per-tax values, the Global strings and the totals as the source supplied them, plus
' a running order number. No arithmetic happens here: numeric and text forms are copied side by
' side.
Imports System.Data.OleDb
Imports Torvalor.Converter

Public Class FacturaProformaUniversalQuadroIvaRELATORIO

    ''' <summary>
    ''' Position of the row in the returned list, counted from 1 on each call.
    ''' </summary>
    Public Property NumeroOrdem As String

    Public Property CodigoDoImposto As String
    Public Property NomeDoImposto As String
    ''' <summary>
    ''' The rate is held as a String while the base and the amount are Double, and each has a
    ''' formatted Texto companion taken straight from the source.
    ''' </summary>
    Public Property TaxaDoImposto As String
    Public Property TaxaDoImpostoTexto As String
    Public Property IncidenciaDoImposto As Double
    Public Property IncidenciaDoImpostoTexto As String
    Public Property ValorDoImposto As Double
    Public Property ValorDoImpostoTexto As String
    ''' <summary>
    ''' The Global and Total values pass through unchanged, so each row carries whatever
    ''' document-wide figures the source put on it.
    ''' </summary>
    Public Property GlobalDesignacoes As String
    Public Property GlobalTaxas As String
    Public Property GlobalIncidencias As String
    Public Property GlobalValores As String
    ''' <summary>
    ''' LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA never assigns these three, so every row it returns keeps
    ''' this default text.
    ''' </summary>
    Public Property TodasTaxasResumo As String = "xxxxxxxxxxxxxxxxxxx"
    Public Property TodasIncidencias As String = "xxxxxxxxxxxxxxxxxxx"
    Public Property TodosValores As String = "xxxxxxxxxxxxxxxxxxx"
    Public Property TotalValores As String
    Public Property TotalIncidencias As String

    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade_VD_PS50 As String, Codigo_da_Venda50 As String) As List(Of FacturaProformaUniversalQuadroIvaRELATORIO)
        Dim Lista_Factura As New List(Of FacturaProformaUniversalQuadroIvaRELATORIO)


        ' The match is case-insensitive, so "venda" or "Vd" select the Else branch, and any other
        ' code, empty included, selects the service source.
        If UCase(Actividade_VD_PS50) <> "VD" And UCase(Actividade_VD_PS50) <> "VENDA" Then
            Dim PRODUTO As FactServicoQuadroIvaRELATORIO
            Dim Lista_PRODUTO_db As New List(Of FactServicoQuadroIvaRELATORIO)
            Lista_PRODUTO_db = FactServicoQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(True, Codigo_da_Venda50)
            Dim CONTAGEM_LINHAS As Integer = 0
            Dim ASSINATURA As FacturaProformaUniversalQuadroIvaRELATORIO
            Dim GlobalDesignacoes00 As String = "", GlobalIncidencias00 As String = "", GlobalTaxas00 As String = ""
            Dim GlobalValores00 As String = ""
            For Each PRODUTO In Lista_PRODUTO_db
                CONTAGEM_LINHAS += 1
                ASSINATURA = New FacturaProformaUniversalQuadroIvaRELATORIO
                ' Both branches pass a width of 3, unlike the exemption-reason list, whose sale
                ' branch uses 2; for example, the fourth row passes 4.
                ASSINATURA.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(CONTAGEM_LINHAS, 3)
                ASSINATURA.NomeDoImposto = PRODUTO.NomeDoImposto
                ASSINATURA.CodigoDoImposto = PRODUTO.CodigoDoImposto
                ASSINATURA.IncidenciaDoImposto = PRODUTO.IncidenciaDoImposto
                ASSINATURA.IncidenciaDoImpostoTexto = PRODUTO.IncidenciaDoImpostoTexto

                ASSINATURA.TaxaDoImposto = PRODUTO.TaxaDoImposto
                ASSINATURA.TaxaDoImpostoTexto = PRODUTO.TaxaDoImpostoTexto
                ASSINATURA.ValorDoImposto = PRODUTO.ValorDoImposto
                ASSINATURA.ValorDoImpostoTexto = PRODUTO.ValorDoImpostoTexto

                ASSINATURA.TaxaDoImpostoTexto = PRODUTO.TaxaDoImpostoTexto
                ASSINATURA.ValorDoImpostoTexto = PRODUTO.ValorDoImpostoTexto

                ASSINATURA.GlobalDesignacoes = PRODUTO.GlobalDesignacoes
                ASSINATURA.GlobalTaxas = PRODUTO.GlobalTaxas
                ASSINATURA.GlobalIncidencias = PRODUTO.GlobalIncidencias
                ASSINATURA.GlobalValores = PRODUTO.GlobalValores

                ASSINATURA.TotalIncidencias = PRODUTO.TotalIncidencias
                ASSINATURA.TotalValores = PRODUTO.TotalValores

                Lista_Factura.Add(ASSINATURA)
            Next
        Else
            Dim PRODUTO As FacVendaProfQuadroIvaRELATORIO
            Dim Lista_PRODUTO_db As New List(Of FacVendaProfQuadroIvaRELATORIO)
            ' If this returns no rows, the loop does not run and the method returns an empty list.
            Lista_PRODUTO_db = FacVendaProfQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50)
            Dim CONTAGEM_LINHAS As Integer = 0
            Dim ASSINATURA As FacturaProformaUniversalQuadroIvaRELATORIO
            Dim CALC_CODE As Lanrobex.Imposto
            CALC_CODE = New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            For Each PRODUTO In Lista_PRODUTO_db
                CONTAGEM_LINHAS += 1
                ASSINATURA = New FacturaProformaUniversalQuadroIvaRELATORIO
                ASSINATURA.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(CONTAGEM_LINHAS, 3)
                ASSINATURA.NomeDoImposto = PRODUTO.NomeDoImposto
                ASSINATURA.CodigoDoImposto = PRODUTO.CodigoDoImposto
                ASSINATURA.IncidenciaDoImposto = PRODUTO.IncidenciaDoImposto
                ASSINATURA.IncidenciaDoImpostoTexto = PRODUTO.IncidenciaDoImpostoTexto
                ASSINATURA.TaxaDoImposto = PRODUTO.TaxaDoImposto
                ASSINATURA.TaxaDoImpostoTexto = PRODUTO.TaxaDoImpostoTexto
                ASSINATURA.ValorDoImposto = PRODUTO.ValorDoImposto
                ASSINATURA.ValorDoImpostoTexto = PRODUTO.ValorDoImpostoTexto

                ASSINATURA.GlobalDesignacoes = PRODUTO.GlobalDesignacoes
                ASSINATURA.GlobalTaxas = PRODUTO.GlobalTaxas
                ASSINATURA.GlobalIncidencias = PRODUTO.GlobalIncidencias
                ASSINATURA.GlobalValores = PRODUTO.GlobalValores

                ASSINATURA.TotalIncidencias = PRODUTO.TotalIncidencias
                ASSINATURA.TotalValores = PRODUTO.TotalValores

                Lista_Factura.Add(ASSINATURA)
            Next
        End If

        ' Rows come back in the order the source list supplied them.
        Return Lista_Factura
    End Function

End Class
