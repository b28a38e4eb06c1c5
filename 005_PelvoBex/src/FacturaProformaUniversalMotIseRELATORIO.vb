' Builds the list of VAT exemption-reason rows for one document and picks the data source from the
' activity code. An activity of "VD" or "VENDA", in any letter case, reads rows from
' FacVendaProfMotIseRELATORIO. Every other value reads from FactServicoMotIseRELATORIO with a True
' flag. Each source row is copied into a new instance, in source order, with a running order
' number, so the report binds one row type whatever the source.
Imports System.Data.OleDb
Imports Torvalor.Converter

Public Class FacturaProformaUniversalMotIseRELATORIO

    Public Property NumeroOrdem As String
    Public Property CodigoDoMotivo As String
    Public Property DescricaoDoMotivo As String
    Public Property ObservacaoDoRegimeDoIva As String
    Public Property EhRegimeDeExlusaoPT As String
    ''' <summary>
    ''' Unlike the String-typed PT flag above, this one is Boolean; both are copied unchanged from
    ''' whichever source is read.
    ''' </summary>
    Public Property EhRegimeDeExlusaoEN As Boolean

    ''' <summary>
    ''' Returns an empty list when the source yields no rows, and NumeroOrdem restarts at 1 on every
    ''' call.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Actividade_VD_PS50 As String, Codigo_da_Venda50 As String) As List(Of FacturaProformaUniversalMotIseRELATORIO)
        Dim Lista_Factura As New List(Of FacturaProformaUniversalMotIseRELATORIO)

        ' UCase makes the test case-insensitive, so "vd" or "Venda" go to the Else branch, while
        ' an empty activity code lands here in the service source.
        If UCase(Actividade_VD_PS50) <> "VD" And UCase(Actividade_VD_PS50) <> "VENDA" Then
            Dim PRODUTO As FactServicoMotIseRELATORIO
            Dim Lista_PRODUTO_db As New List(Of FactServicoMotIseRELATORIO)
            Lista_PRODUTO_db = FactServicoMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(True, Codigo_da_Venda50)
            Dim CONTAGEM_LINHAS As Integer = 0
            Dim CONTAGEM_colunas As Integer = 0
            Dim ASSINATURA As FacturaProformaUniversalMotIseRELATORIO
            For Each PRODUTO In Lista_PRODUTO_db
                CONTAGEM_LINHAS += 1
                ASSINATURA = New FacturaProformaUniversalMotIseRELATORIO
                ' The first row passes counter 1, the second 2, and so on, each with a width
                ' argument of 3.
                ASSINATURA.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(CONTAGEM_LINHAS, 3)
                ASSINATURA.DescricaoDoMotivo = PRODUTO.DescricaoDoMotivo
                ASSINATURA.CodigoDoMotivo = PRODUTO.CodigoDoMotivo
                ASSINATURA.ObservacaoDoRegimeDoIva = PRODUTO.ObservacaoDoRegimeDoIva
                ASSINATURA.ObservacaoDoRegimeDoIva = PRODUTO.ObservacaoDoRegimeDoIva
                ASSINATURA.EhRegimeDeExlusaoEN = PRODUTO.EhRegimeDeExlusaoEN
                ASSINATURA.EhRegimeDeExlusaoPT = PRODUTO.EhRegimeDeExlusaoPT
                Lista_Factura.Add(ASSINATURA)
            Next
        Else
            Dim PRODUTO As FacVendaProfMotIseRELATORIO
            Dim Lista_PRODUTO_db As New List(Of FacVendaProfMotIseRELATORIO)
            Lista_PRODUTO_db = FacVendaProfMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50)
            Dim CONTAGEM_LINHAS As Integer = 0
            Dim CONTAGEM_colunas As Integer = 0
            Dim ASSINATURA As FacturaProformaUniversalMotIseRELATORIO
            For Each PRODUTO In Lista_PRODUTO_db
                CONTAGEM_LINHAS += 1
                ASSINATURA = New FacturaProformaUniversalMotIseRELATORIO
                ' This branch passes a width of 2 instead of the 3 used for the service source, so
                ' the two sources format NumeroOrdem differently.
                ASSINATURA.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(CONTAGEM_LINHAS, 2)
                ASSINATURA.DescricaoDoMotivo = PRODUTO.DescricaoDoMotivo
                ASSINATURA.CodigoDoMotivo = PRODUTO.CodigoDoMotivo
                ASSINATURA.ObservacaoDoRegimeDoIva = PRODUTO.ObservacaoDoRegimeDoIva
                ASSINATURA.EhRegimeDeExlusaoEN = PRODUTO.EhRegimeDeExlusaoEN
                ASSINATURA.EhRegimeDeExlusaoPT = PRODUTO.EhRegimeDeExlusaoPT
                ASSINATURA.EhRegimeDeExlusaoEN = PRODUTO.EhRegimeDeExlusaoEN
                ASSINATURA.EhRegimeDeExlusaoPT = PRODUTO.EhRegimeDeExlusaoPT
                Lista_Factura.Add(ASSINATURA)
            Next
        End If

        Return Lista_Factura
    End Function
End Class
