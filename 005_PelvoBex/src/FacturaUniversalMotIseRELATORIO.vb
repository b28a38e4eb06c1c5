''' <summary>
''' Produces the reason rows of one document for the report form, each with a reason code, a
''' description, a VAT-regime note and two exclusion markers, choosing the source from the activity
''' text. An activity that upper-cases to "VD" or "VENDA" reads from FacVendaMotIseRELATORIO. Any
''' other value reads from FactServicoMotIseRELATORIO with False as its first argument. Both
''' branches copy the same fields and give each row a new order number formatted by
''' Torvalor.Converter, so the report binds to one shape.
''' </summary>
Public Class FacturaUniversalMotIseRELATORIO

    '---------------- PROPRIEDADES--------------------------
    Public Property NumeroOrdem As String '003'
    '---------------------------------------------------------------------------------------------- 

    Public Property CodigoDoMotivo As String
    '----------------------------------------------------------------------------------------------   

    Public Property DescricaoDoMotivo As String   'Largura-=30
    '----------------------------------------------------------------------------------------------   

    Public Property ObservacaoDoRegimeDoIva As String 'Largura-=30
    '----------------------------------------------------------------------------------------------   

    Public Property EhRegimeDeExlusaoPT As String 'para dar o toque especial designando "Exluido ao abr 2,ABR 4, ABR 5 ,artg 9 ,etc
    '----------------------------------------------------------------------------------------------   

    Public Property EhRegimeDeExlusaoEN As Boolean
    '----------------------------------------------------------------------------------------------   

    '-------------------------------------------- FIM  DAS PROPRIEDADES (Colunas tabela produtos)--------------------------------------------------------------------------------------------------------------

    '------------------------------------------- OBJECTO PARA ARMASEZAR LINHAS TABELA PRODUTO------------------------------
    ' esse objecto lista  é que vai ser enviadao para a tabela(bunifu ou grid)
    ' a Lista deste objecto é que que vai ser passado para o form de reports----------

    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal Actividade_VD_PS50 As String, ByVal Codigo_da_Venda50 As String) As List(Of FacturaUniversalMotIseRELATORIO)


        ' A new list is created on each call and returned even when no source rows exist.
        Dim ListaDoObjectoFinal As New List(Of FacturaUniversalMotIseRELATORIO)


        ' The activity test is case-insensitive through UCase: "Venda" goes to the sale branch,
        ' while "PS" or an empty string goes to the service branch.
        If UCase(Actividade_VD_PS50) <> "VD" And UCase(Actividade_VD_PS50) <> "VENDA" Then

            Dim ListaOriginalIntermediaria As New List(Of FactServicoMotIseRELATORIO)
            ' The service source is called with False and the document code.
            ListaOriginalIntermediaria = FactServicoMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(False, Codigo_da_Venda50)

            Dim Contador As Integer = 0
            Dim ContadorCorrente As Integer = 0

            For Each Render In ListaOriginalIntermediaria
                Contador += 1

                Dim objDefinitivo As New FacturaUniversalMotIseRELATORIO

                ' The order number comes from the 1-based counter and a width of 3 passed to
                ' Torvalor.Converter, so its text format is set by that converter, not by this
                ' class.
                objDefinitivo.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3) 'largura=3 Diminuir novo
                objDefinitivo.DescricaoDoMotivo = Render.DescricaoDoMotivo '(Marg para Corrigir)
                objDefinitivo.CodigoDoMotivo = Render.CodigoDoMotivo  ' largura=30
                objDefinitivo.ObservacaoDoRegimeDoIva = Render.ObservacaoDoRegimeDoIva
                objDefinitivo.ObservacaoDoRegimeDoIva = Render.ObservacaoDoRegimeDoIva
                ' The two exclusion properties differ in type, Boolean for EN and String for PT,
                ' and each is copied as given with no conversion between them.
                objDefinitivo.EhRegimeDeExlusaoEN = Render.EhRegimeDeExlusaoEN
                objDefinitivo.EhRegimeDeExlusaoPT = Render.EhRegimeDeExlusaoPT
                ListaDoObjectoFinal.Add(objDefinitivo)

            Next


        Else

            Dim ListaOriginalIntermediaria As New List(Of FacVendaMotIseRELATORIO)
            ' The sale source takes only the document code.
            ListaOriginalIntermediaria = FacVendaMotIseRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50)

            Dim Contador As Integer = 0
            Dim ContadorCorrente As Integer = 0

            For Each Render In ListaOriginalIntermediaria
                Contador += 1

                Dim objDefinitivo As New FacturaUniversalMotIseRELATORIO

                ' The counter restarts for this branch, so numbering again begins at 1.
                objDefinitivo.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3) 'largura=3 Diminuir novo
                objDefinitivo.DescricaoDoMotivo = Render.DescricaoDoMotivo '(Marg para Corrigir)
                objDefinitivo.CodigoDoMotivo = Render.CodigoDoMotivo  ' largura=30
                objDefinitivo.ObservacaoDoRegimeDoIva = Render.ObservacaoDoRegimeDoIva
                objDefinitivo.ObservacaoDoRegimeDoIva = Render.ObservacaoDoRegimeDoIva
                objDefinitivo.EhRegimeDeExlusaoEN = Render.EhRegimeDeExlusaoEN
                objDefinitivo.EhRegimeDeExlusaoPT = Render.EhRegimeDeExlusaoPT
                ListaDoObjectoFinal.Add(objDefinitivo)

            Next

        End If

        ' There is one output row per source row, in source order.
        Return ListaDoObjectoFinal
    End Function

End Class
