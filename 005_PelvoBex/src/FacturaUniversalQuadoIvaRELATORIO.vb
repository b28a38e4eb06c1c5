Public Class FacturaUniversalQuadoIvaRELATORIO

    '---------------- PROPRIEDADES--------------------------

    Public Property NumeroOrdem As String '003'
    '---------------------------------------------------------------------------------------------- 

    Public Property CodigoDoImposto As String '01
    '----------------------------------------------------------------------------------------------   

    Public Property NomeDoImposto As String
    '----------------------------------------------------------------------------------------------   

    Public Property TaxaDoImposto As String '04 

    '----------------------------------------------------------------------------------------------   

    Public Property TaxaDoImpostoTexto As String '07 caracte padronizados
    '----------------------------------------------------------------------------------------------   

    Public Property IncidenciaDoImposto As Double
    '----------------------------------------------------------------------------------------------   

    Public Property IncidenciaDoImpostoTexto As String
    '----------------------------------------------------------------------------------------------   

    Public Property ValorDoImposto As Double 'cham 8 
    '----------------------------------------------------------------------------------------------   
    Public Property ValorDoImpostoTexto As String 'cham 8 

    '----------------------------------------------------------------------------------------------   

    Public Property GlobalDesignacoes As String
    '----------------------------------------------------------------------------------------------   

    Public Property GlobalTaxas As String
    '----------------------------------------------------------------------------------------------   

    Public Property GlobalIncidencias As String
    '----------------------------------------------------------------------------------------------   

    Public Property GlobalValores As String

    '----------------------------------------------------------------------------------------------   

    Public Property TodasTaxasResumo As String = "xxxxxxxxxxxxxxxxxxx"
    '----------------------------------------------------------------------------------------------   

    Public Property TodasIncidencias As String = "xxxxxxxxxxxxxxxxxxx"
    '----------------------------------------------------------------------------------------------   

    Public Property TodosValores As String = "xxxxxxxxxxxxxxxxxxx"
    '----------------------------------------------------------------------------------------------   

    Public Property TotalIncidencias As String '(Coluna8)

    '----------------------------------------------------------------------------------------------   
    Public Property TotalValores As String '(Coluna6)


    '------------------------------------------- OBJECTO PARA ARMASEZAR LINHAS TABELA PRODUTO------------------------------
    ' esse objecto lista  é que vai ser enviadao para a tabela(bunifu ou grid)
    ' a Lista deste objecto é que que vai ser passado para o form de reports----------

    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal Actividade_VD_PS50 As String, ByVal Codigo_da_Venda50 As String) As List(Of FacturaUniversalQuadoIvaRELATORIO)


        ' The list is returned even when the source gives no rows, so the report receives an empty
        ' list rather than Nothing.
        Dim ListaDoObjectoFinal As New List(Of FacturaUniversalQuadoIvaRELATORIO)


        ' The comparison is case-insensitive: "venda" takes the sale branch, while "FT" or an
        ' empty string takes the service branch.
        If UCase(Actividade_VD_PS50) <> "VD" And UCase(Actividade_VD_PS50) <> "VENDA" Then

            Dim ListaOriginalIntermediaria As New List(Of FactServicoQuadroIvaRELATORIO)
            ' The service source receives False plus the document code; if it returned Nothing,
            ' the For Each below would throw.
            ListaOriginalIntermediaria = FactServicoQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(False, Codigo_da_Venda50)

            ' The counter starts at 0 and is incremented before use, so the first row is numbered
            ' from 1.
            Dim Contador As Integer = 0

            Dim IvaINcide As String = ""
            Dim IvaValor As String = ""

            Dim IvaTaxa As String = ""
            Dim IvaIvaIncide As String = ""

            For Each Render In ListaOriginalIntermediaria
                Contador += 1

                Dim objDefinitivo As New FacturaUniversalQuadoIvaRELATORIO

                ' The counter and a width of 3 go to Torvalor.Converter, which produces the
                ' order-number text; how counts above 999 are rendered depends on that converter.
                objDefinitivo.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3) 'largura=3 Diminuir novo
                objDefinitivo.NomeDoImposto = Render.NomeDoImposto '(Marg para Corrigir)
                objDefinitivo.CodigoDoImposto = Render.CodigoDoImposto  ' largura=30
                ' The numeric base and amount are kept alongside their preformatted text copies.
                ' This method computes nothing, so any mismatch between a number and its text
                ' comes from the source.
                objDefinitivo.IncidenciaDoImposto = Render.IncidenciaDoImposto
                objDefinitivo.IncidenciaDoImpostoTexto = Render.IncidenciaDoImpostoTexto
                ' TaxaDoImposto is a String in this class, so the rate is copied as text rather
                ' than parsed into a number.
                objDefinitivo.TaxaDoImposto = Render.TaxaDoImposto
                objDefinitivo.TaxaDoImpostoTexto = Render.TaxaDoImpostoTexto
                objDefinitivo.ValorDoImposto = Render.ValorDoImposto
                objDefinitivo.ValorDoImpostoTexto = Render.ValorDoImpostoTexto
                objDefinitivo.TaxaDoImpostoTexto = Render.TaxaDoImpostoTexto
                objDefinitivo.ValorDoImpostoTexto = Render.ValorDoImpostoTexto
                ' The Global* strings hold whatever combined text the source built, and they are
                ' copied onto each row untouched.
                objDefinitivo.GlobalDesignacoes = Render.GlobalDesignacoes
                objDefinitivo.GlobalTaxas = Render.GlobalTaxas
                objDefinitivo.GlobalIncidencias = Render.GlobalIncidencias
                objDefinitivo.GlobalValores = Render.GlobalValores
                ' Totals are copied onto every row as the source supplies them, not summed here,
                ' so changing a row's base or amount in this method would leave these totals
                ' unchanged.
                objDefinitivo.TotalIncidencias = Render.TotalIncidencias
                objDefinitivo.TotalValores = Render.TotalValores
                ListaDoObjectoFinal.Add(objDefinitivo)
            Next

        Else

            Dim ListaOriginalIntermediaria As New List(Of FacVendaQuadroIvaRELATORIO)
            ' The sale source takes only the document code, with no flag.
            ListaOriginalIntermediaria = FacVendaQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50)

            Dim Contador As Integer = 0

            Dim IvaINcide As String = ""
            Dim IvaValor As String = ""

            Dim IvaTaxa As String = ""
            Dim IvaIvaIncide As String = ""

            For Each Render In ListaOriginalIntermediaria
                Contador += 1

                Dim objDefinitivo As New FacturaUniversalQuadoIvaRELATORIO

                ' Numbering works as in the service branch, restarting at 1 for this call.
                objDefinitivo.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3) 'largura=3 Diminuir novo
                objDefinitivo.NomeDoImposto = Render.NomeDoImposto '(Marg para Corrigir)
                objDefinitivo.CodigoDoImposto = Render.CodigoDoImposto  ' largura=30
                objDefinitivo.IncidenciaDoImposto = Render.IncidenciaDoImposto
                objDefinitivo.IncidenciaDoImpostoTexto = Render.IncidenciaDoImpostoTexto
                objDefinitivo.TaxaDoImposto = Render.TaxaDoImposto
                objDefinitivo.TaxaDoImpostoTexto = Render.TaxaDoImpostoTexto
                objDefinitivo.ValorDoImposto = Render.ValorDoImposto
                objDefinitivo.ValorDoImpostoTexto = Render.ValorDoImpostoTexto
                objDefinitivo.TaxaDoImpostoTexto = Render.TaxaDoImpostoTexto
                objDefinitivo.ValorDoImpostoTexto = Render.ValorDoImpostoTexto
                objDefinitivo.GlobalDesignacoes = Render.GlobalDesignacoes
                objDefinitivo.GlobalTaxas = Render.GlobalTaxas
                objDefinitivo.GlobalIncidencias = Render.GlobalIncidencias
                objDefinitivo.GlobalValores = Render.GlobalValores
                objDefinitivo.TotalIncidencias = Render.TotalIncidencias
                objDefinitivo.TotalValores = Render.TotalValores
                ListaDoObjectoFinal.Add(objDefinitivo)
            Next

        End If


        ' The output order and row count match the chosen source list exactly.
        Return ListaDoObjectoFinal
    End Function



End Class
