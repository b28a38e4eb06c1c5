''' <summary>
''' Gathers the payment-method rows of one document for the report form, choosing the data source
''' from the activity text and copying every source row into a new object of this class. An activity
''' that upper-cases to "VD" or "VENDA" reads from FactVenServFormPagmtoRELATORIO13. Any other
''' value, including an empty one, reads from FactServicoFormPagmtoRELATORIO with False as its first
''' argument. Both branches copy the same eleven fields and renumber the rows from 1, so the report
''' sees one shape whichever source was used.
''' </summary>
Public Class FacturaUniversalFormPgmtoRELATORIO

    '---------------- PROPRIEDADES--------------------------

    Public Property NumeroOrdem As String '003'
    '---------------------------------------------------------------------------------------------- 
    Public Property CodigoFormaPgmto As String '01'

    '----------------------------------------------------------------------------------------------  
    Public Property DesignacaoForma As String '04,   Numerario/Cash/Espece'

    '----------------------------------------------------------------------------------------------  
    Public Property ValorPago As Double
    '----------------------------------------------------------------------------------------------   
    Property NarracaoDaForma As String 'largura= 42
    '----------------------------------------------------------------------------------------------   

    Property ValorPagoTexto As String
    '----------------------------------------------------------------------------------------------   

    Property CodigoDaMoeda As String
    ' ------------------------------------------------------------------

    Property DataPagamento As String

    '----------------------------------------------------------------------------------------------   

    Property GlobalDatas As String 'para guadar numa str 
    '----------------------------------------------------------------------------------------------   

    Property GlobalCodigos As String 'para guadar numa str 
    '----------------------------------------------------------------------------------------------   

    Property GlobalNomesDaForma As String 'para guadar numa str 
    '----------------------------------------------------------------------------------------------   

    Property GlobalValores As String 'para guadar numa str 
    '----------------------------------------------------------------------------------------------   


    '-------------------------------------------- FIM  DAS PROPRIEDADES (Colunas tabela produtos)--------------------------------------------------------------------------------------------------------------

    '------------------------------------------- OBJECTO PARA ARMASEZAR LINHAS TABELA PRODUTO------------------------------
    ' esse objecto lista  é que vai ser enviadao para a tabela(bunifu ou grid)
    ' a Lista deste objecto é que que vai ser passado para o form de reports----------
    Public Shared Function LISTAR_TODOS_KILAPI_DADOS(ByVal Actividade_VD_PS50 As String, ByVal Codigo_Venda50 As String) As List(Of FacturaUniversalFormPgmtoRELATORIO)



        ' The result list is built fresh on each call and is returned even when the source yields
        ' no rows, so callers get an empty list rather than Nothing.
        Dim ListaDoObjectoFinal As New List(Of FacturaUniversalFormPgmtoRELATORIO)


        ' UCase makes the test case-insensitive: "vd", "Venda" and "VENDA" take the sale branch,
        ' while "PS", an empty string or any other text falls to the service branch. Both
        ' inequalities must hold for the service path to run.
        If UCase(Actividade_VD_PS50) <> "VD" And UCase(Actividade_VD_PS50) <> "VENDA" Then
            Dim ListaOriginalIntermediaria As New List(Of FactServicoFormPagmtoRELATORIO)
            ' The service source is called with False and the document code; if it returned
            ' Nothing, the For Each below would throw.
            ListaOriginalIntermediaria = FactServicoFormPagmtoRELATORIO.LISTAR_TODOS_KILAPI_DADOS(False, Codigo_Venda50)

            ' The counter restarts at 0 on every call and is incremented before use, so each
            ' returned list is numbered from 1 in source order.
            Dim Contador As Integer = 0
            For Each Rener In ListaOriginalIntermediaria
                Contador += 1
                Dim objecto As New FacturaUniversalFormPgmtoRELATORIO

                ' The Integer counter goes into a String property through implicit conversion,
                ' giving "1", "2", "3" with no zero padding. The sibling report classes format
                ' their order numbers through Torvalor.Converter instead.
                objecto.NumeroOrdem = Contador
                objecto.CodigoFormaPgmto = Rener.CodigoFormaPgmto
                objecto.DesignacaoForma = Rener.DesignacaoForma
                ' ValorPago keeps the numeric amount, and ValorPagoTexto carries the source's
                ' preformatted text; both are copied as given, with no rounding or formatting
                ' here.
                objecto.ValorPago = Rener.ValorPago
                objecto.ValorPagoTexto = Rener.ValorPagoTexto
                objecto.CodigoDaMoeda = Rener.CodigoDaMoeda
                objecto.NarracaoDaForma = Rener.NarracaoDaForma
                objecto.DataPagamento = Rener.DataPagamento
                ' The Global* strings are copied onto each row exactly as the source built them;
                ' this method neither joins nor splits them.
                objecto.GlobalDatas = Rener.GlobalDatas
                objecto.GlobalCodigos = Rener.GlobalCodigos
                objecto.GlobalNomesDaForma = Rener.GlobalNomesDaForma
                objecto.GlobalValores = Rener.GlobalValores
                ListaDoObjectoFinal.Add(objecto)

            Next

        Else


            Dim ListaOriginalIntermediaria As New List(Of FacturaUniversalFormPgmtoRELATORIO)

            ' In the sale branch the source takes only the document code, with no flag argument.
            ListaOriginalIntermediaria = FactVenServFormPagmtoRELATORIO13.LISTAR_TODOS_KILAPI_DADOS(Codigo_Venda50)

            Dim Contador As Integer = 0
            For Each Rener In ListaOriginalIntermediaria
                Contador += 1
                Dim objecto As New FacturaUniversalFormPgmtoRELATORIO

                ' This branch keeps its own counter, so numbering on the sale path also starts at
                ' "1".
                objecto.NumeroOrdem = Contador
                objecto.CodigoFormaPgmto = Rener.CodigoFormaPgmto
                objecto.DesignacaoForma = Rener.DesignacaoForma
                objecto.ValorPago = Rener.ValorPago
                objecto.ValorPagoTexto = Rener.ValorPagoTexto
                objecto.CodigoDaMoeda = Rener.CodigoDaMoeda
                objecto.NarracaoDaForma = Rener.NarracaoDaForma
                objecto.DataPagamento = Rener.DataPagamento
                objecto.GlobalDatas = Rener.GlobalDatas
                objecto.GlobalCodigos = Rener.GlobalCodigos
                objecto.GlobalNomesDaForma = Rener.GlobalNomesDaForma
                objecto.GlobalValores = Rener.GlobalValores
                ListaDoObjectoFinal.Add(objecto)

            Next

        End If


        ' Rows come back in the order the chosen source returned them, one output row per source
        ' row.
        Return ListaDoObjectoFinal

    End Function


End Class
