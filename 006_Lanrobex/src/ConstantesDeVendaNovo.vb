' Reads and writes sales, order-discount and accounting preferences through
' ProcuradorDePreferencias, choosing the string, Boolean or integer accessor that each key's type
' needs. BUSCAR_TODAS_CONSTANTES fills a fresh instance with three values: invoice orientation,
' the treasury-posting flag and the panel side. ACTUALIZAR_CONSTANTES_DE_TESORARIA writes fourteen
' keys under the VENDA_, VENDAS_ and ENCO_ prefixes and folds their results into one Boolean.
' ACTUALIZAR_CONSTANTES_DE_CTBL writes a single CTBL_ key. Most keys written here are never read
' back by this class.
Imports System.Data.OleDb
''' <summary>
''' Sales settings writer. Each argument maps to one preference key.
''' </summary>
Public Class ConstantesDeVendaNovo


    ''' <summary>
    ''' These fields are filled only on the instance BUSCAR_TODAS_CONSTANTES returns. After New, the
    ''' strings are Nothing and the flag is False.
    ''' </summary>
    Public Orientacao_Factura As String
    Public Tota_Encomenda_Sera_Lancada_na_Tesouraia As Boolean
    Public Lado_do_painel As String

    ''' <summary>
    ''' Connection string set once in the constructor and used by every accessor this class creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function BUSCAR_TODAS_CONSTANTES() As ConstantesDeVendaNovo

        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(Me.String_de_conexao_local80)

        Dim Constantes As New ConstantesDeVendaNovo(Me.String_de_conexao_local80)

        ' Only these three keys are read back. The flag uses the Boolean getter, which matches the
        ' Boolean setter used for the same key in ACTUALIZAR_CONSTANTES_DE_TESORARIA.
        Constantes.Orientacao_Factura = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("VENDA_FacturaOrientacao")
        Constantes.Tota_Encomenda_Sera_Lancada_na_Tesouraia = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_TodasEncoSeraoLancadaNaTesouraria")
        Constantes.Lado_do_painel = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("VENDA_LadoDoPaineldaTela")

        Return Constantes

    End Function

    ''' <summary>
    ''' Arguments are positional. Qtd_Venda_no_menu50 goes to VENDA_QtdVendaNoMenu and
    ''' Qtd_prod_no_Menu50 goes to VENDA_QtdProdNoMenu. Every key is written even after an earlier
    ''' write fails, and nothing is undone.
    ''' </summary>
    Public Function ACTUALIZAR_CONSTANTES_DE_TESORARIA(Lim_Minimo50 As Boolean, Tipo_de_Leitor50 As String, Pref_Fact_Normal50 As String, Qtd_Venda_no_menu50 As Integer, Qtd_prod_no_Menu50 As Integer, Tipo_de_tela50 As String, Lado_do_Painel50 As String, Toda_enco_Sera_Lancada_NaTesouraria50 As Boolean, Nivel_Categoria50 As Integer, Tipo_Tela_Produto50 As String, Permitir_Desconto_de_enco_Inicio50 As Boolean, Permitir_Desconto_de_enco_Final50 As Boolean, AlertaDeVencimento50 As Integer) As Boolean

        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(Me.String_de_conexao_local80)

        Dim T As Boolean


        Dim Lim_Minimo As Boolean
        ' The setter follows the argument type: Boolean arguments go through
        ' ACTUALIZAR_PREFERENCIA_booleana, integers through ACTUALIZAR_PREFERENCIA_Inteiras, and
        ' strings through ACTUALIZAR_PREFERENCIA_STRING.
        Lim_Minimo = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("VENDA_UsarLimiteMinimo", Lim_Minimo50)


        Dim Tipo_de_Leitor As Boolean
        Tipo_de_Leitor = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("VENDA_TipoDeBarCode", Tipo_de_Leitor50)

        Dim Pref_Fact_Normal2 As Boolean
        Pref_Fact_Normal2 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("VENDA_PrefixoFacturaNormal", Pref_Fact_Normal50)

        ' Orientation is not a parameter, so every call stores "Vertical" whatever the caller
        ' passes.
        Dim pré_sigla As String = "Vertical"
        Dim Orientacao_Factura2 As Boolean
        Orientacao_Factura2 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("VENDA_FacturaOrientacao", pré_sigla)

        Dim Toda_Enco_Sera_Lancada_NaTesouraia3 As Boolean
        Toda_Enco_Sera_Lancada_NaTesouraia3 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("VENDA_TodasEncoSeraoLancadaNaTesouraria", Toda_enco_Sera_Lancada_NaTesouraria50)


        Dim Tipo_de_tela As Boolean
        Tipo_de_tela = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("VENDA_TipoDeTela", Tipo_de_tela50)

        Dim Tipo_de_produto_tela As Boolean
        Tipo_de_produto_tela = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("VENDA_TipoDeTelaDoProduto", Tipo_Tela_Produto50)

        Dim Lado_de_painel As Boolean
        Lado_de_painel = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING("VENDA_LadoDoPaineldaTela", Lado_do_Painel50)

        Dim Permitir_Desconto_de_enco_Inicio2 As Boolean
        ' Order-discount permissions are saved by this sales method under the ENCO_ prefix rather
        ' than VENDA_.
        Permitir_Desconto_de_enco_Inicio2 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("ENCO_PermitirDescontoInicial", Permitir_Desconto_de_enco_Inicio50)

        Dim Permitir_Desconto_de_enco_Final4 As Boolean
        Permitir_Desconto_de_enco_Final4 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("ENCO_PermitirDescontoFinal", Permitir_Desconto_de_enco_Final50)

        Dim NiveisDeCategaorias As Boolean
        NiveisDeCategaorias = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_NiveisDeCategorias", Nivel_Categoria50)

        Dim Alerta_de_vencimento As Boolean
        ' This key uses the VENDAS_ prefix, unlike the VENDA_ keys around it. Code that reads it
        ' back must use the same spelling.
        Alerta_de_vencimento = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_Inteiras("VENDAS_AlertaDeVencimento", AlertaDeVencimento50)

        Dim qtd_prod_No_menu As Boolean
        qtd_prod_No_menu = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_QtdVendaNoMenu", Qtd_Venda_no_menu50)

        Dim qtd_prod_no_Menu22 As Boolean
        qtd_prod_no_Menu22 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_Inteiras("VENDA_QtdProdNoMenu", Qtd_prod_no_Menu50)

        Dim Sequencia_Correcta As Boolean

        ' The And here does not short-circuit, so a False from any write listed makes the result
        ' False. For example, a failed VENDA_TipoDeBarCode write returns False even though the
        ' later keys were still saved.
        Sequencia_Correcta = Permitir_Desconto_de_enco_Inicio2 And Permitir_Desconto_de_enco_Final4 And NiveisDeCategaorias And Lim_Minimo And Tipo_de_Leitor And Pref_Fact_Normal2 And qtd_prod_No_menu And qtd_prod_no_Menu22 And Orientacao_Factura2 And Tipo_de_tela And Lado_de_painel And Toda_Enco_Sera_Lancada_NaTesouraia3 And Alerta_de_vencimento

        Return Sequencia_Correcta

    End Function

    ''' <summary>
    ''' Writes a single boolean under CTBL_ODescontoAlteraImpIndustrial. The result is exactly the
    ''' outcome of that write.
    ''' </summary>
    Public Function ACTUALIZAR_CONSTANTES_DE_CTBL(o_DESCONTO_DE_VENDA_DESCONTA_iMP_iNDUST50 As Boolean) As Boolean


        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(Me.String_de_conexao_local80)

        Dim Aquisicao3 As Boolean
        Aquisicao3 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("CTBL_ODescontoAlteraImpIndustrial", o_DESCONTO_DE_VENDA_DESCONTA_iMP_iNDUST50)


        Dim Sequencia_Correcta As Boolean


        Sequencia_Correcta = Aquisicao3

        Return Sequencia_Correcta
    End Function

End Class
