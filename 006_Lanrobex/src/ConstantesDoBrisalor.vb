' Holds company-wide settings in public fields, such as password and backup intervals, currency
' nickname, usage mode, VAT regime, invoice series and barcode use, and saves them from a settings
' screen. ACTUALIZAR_VARIAVEIS_DE_ECRA sends each value to ProcuradorDePreferencias under a fixed
' key. It sends the VD and FR series codes to TiposDeDocumentos, then folds every write result
' into one Boolean. The connection string given to the constructor is the only shared state, and
' it is handed to each helper that the method creates.
Imports System.Data.OleDb
Imports Torvalor.Buscas
Public Class ConstantesDoBrisalor
    ''' <summary>
    ''' Set only by the constructor, and passed unchanged to every helper object and to any instance
    ''' built by this class.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public U1_Tempo_da_senha As Integer
    Public U1_Tempo_da_Back_up As Integer
    Public ApelidoDaMoeda As String
    Public ModoDeUsoDoJALNEVAN As String
    Public Regime_do_IVA As String
    Public SerieDasFacturas_Aplicacao As String
    Public SerieDasFacturas_Manual As String
    Public SerieDasFacturas_Integrado As String
    Public SerieDasFR_Aplicacao As String
    Public SerieDasFR_Manual As String
    Public SerieDasFR_Integrado As String
    Public UsarCodigoDeBarras As String
    Public M1_A_tabela_Cexto_Nas_telas_de_Venda As Boolean
    ''' <summary>
    ''' Builds a new instance on the same connection string as this one and returns it.
    ''' </summary>
    Public Function BUSCAR_VARIAVEIS_DO_BRISALOR() As ConstantesDoBrisalor
        Dim Objecto As New ConstantesDoBrisalor(String_de_conexao_local80)

        Return Objecto
    End Function

    ''' <summary>
    ''' Runs every write in sequence, whatever the earlier ones returned, because each result is
    ''' stored in its own variable and combined only at the end. It returns True only if all 13
    ''' writes report success. For example, if only the VENDA_TipoDeBarCode write returns False, the
    ''' method returns False, but the other twelve values are already stored and are not undone
    ''' here.
    ''' </summary>
    Public Function ACTUALIZAR_VARIAVEIS_DE_ECRA(ByVal TempoDeSenha50 As Integer, ByVal TempoDeCopia50 As Integer, _
                                                 ByVal ModeloFactura50 As String, ByVal Modelo_Fac_Rec50 As String, _
                                                 ByVal ApeliDaMoeda50 As String, ByVal ModeDeuso50 As String, _
                                                 ByVal RegimeDoIVA50 As String, ByVal NivelDeCategoria50 As Integer, _
                                                 ByVal AlertaDeVencimento50 As Integer, ByVal TipoDeBarcode50 As String, _
                                                 ByVal Serie_Aplicacao500 As String, ByVal Serie_Manual50 As String, _
                                                 ByVal Serie_Integrado50 As String, ByVal SerieAplicacaoFR50 As String, _
                                                 ByVal SerieManualFR50 As String, ByVal SerieIntegradoFR50 As String, _
                                                 ByVal Ajustar_Tabelas50 As Boolean) As Boolean
        'ESTA FUNCAO SERVE Para ajustar as variaveis do brisalor

        Dim _ProcuradorDePreferencias As New ProcuradorDePreferencias(String_de_conexao_local80)


        Dim resultado1, resultado2, resultado3, resultado4, resultado5 As Boolean
        Dim resultado6, resultado7, resultado8 As Boolean
        Dim ResultadoGeralDeModoDoJalnevan, ResultadoGeralDeRegimeDoIVA As Boolean

        Dim Resultado_geral As Boolean

        Dim Resultado_Geral1, Resultado_Geral2 As Boolean
        ' Series codes belong to document types rather than to the preference store, so they go
        ' through a separate helper on the same connection.
        Dim _TipoDocumento As New TiposDeDocumentos(String_de_conexao_local80)

        resultado3 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_Inteiras("User_DaysToUpdatePassword", TempoDeSenha50)
        resultado4 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_Inteiras("User_DaysToBackUp", TempoDeCopia50)

        resultado5 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_VD", ModeloFactura50)
        resultado6 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Venda_FR", Modelo_Fac_Rec50)

        ' ResultadoGeralDeModoDoJalnevan holds the result of the currency nickname write, not the
        ' usage mode; the mode result is resultado7.
        ResultadoGeralDeModoDoJalnevan = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_ApelidoDaMoeda", ApeliDaMoeda50)
        resultado7 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_STRING("GERAL_ModoDeUsoDoJALNEVAN", ModeDeuso50)
        ResultadoGeralDeRegimeDoIVA = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_RegimeDoIVA", RegimeDoIVA50)
        resultado2 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NiveisDeCategorias", NivelDeCategoria50)
        resultado1 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_Inteiras("VENDAS_AlertaDeVencimento", AlertaDeVencimento50)
        resultado8 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_STRING("VENDA_TipoDeBarCode", TipoDeBarcode50)

        Dim _ajustar_Tabelas50 As Boolean
        ' The only Boolean preference here; its result joins the final combination like the
        ' others.
        _ajustar_Tabelas50 = _ProcuradorDePreferencias.ACTUALIZAR_PREFERENCIA_booleana("RPG_ajustarTabelasAoEcra", Ajustar_Tabelas50)

        ' Updates the application, manual and integrated series of the VD document type in one
        ' call, so the three arguments must stay in that order.
        Resultado_Geral1 = _TipoDocumento.ACTUALIZAR_SO_O_CODIGO_DA_SERIE_DO_TIPO_DE_DOCUMENTO("VD", Serie_Aplicacao500, Serie_Manual50, Serie_Integrado50)
        ' Does the same for the FR document type, using the three FR series arguments in the same
        ' order.
        Resultado_Geral2 = _TipoDocumento.ACTUALIZAR_SO_O_CODIGO_DA_SERIE_DO_TIPO_DE_DOCUMENTO("FR", SerieAplicacaoFR50, SerieManualFR50, SerieIntegradoFR50)


        ' And on already computed Booleans: one False result anywhere makes the whole save report
        ' failure.
        Resultado_geral = Resultado_Geral1 And Resultado_Geral2 And _ajustar_Tabelas50 And resultado3 And resultado4 And resultado5 And resultado6 And ResultadoGeralDeModoDoJalnevan And resultado7 And ResultadoGeralDeRegimeDoIVA And resultado2 And resultado1 And resultado8
        Return Resultado_geral
    End Function
End Class
