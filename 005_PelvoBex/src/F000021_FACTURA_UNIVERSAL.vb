''' <summary>
''' Sets up database connections when the form loads, loads the values of the company named in the
''' username box, and prints a fixed PS sale. On load, local connections are opened first and then
''' the application connection. Next, the text in textoUsername is passed to EU2.Cria and then to
''' Iniciando.Carregar_Valores, and the footer shows the resulting connection string. Button18
''' chooses a paper size and report model from the service invoice settings and opens the PS report.
''' </summary>
Public Class F000021_FACTURA_UNIVERSAL
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim data_de_venda As String

        'data como texto
        data_de_venda = textoUsername.Text

        'define que esta empresa esta activa
        EU2.Cria(data_de_venda)

        ' Receives the same text as EU2.Cria and runs after it.
        Iniciando.Carregar_Valores(data_de_venda)
    End Sub


    Private Sub F000021_FACTURA_UNIVERSAL_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LIGACOES_LOCAL.INICIALIZAR()

        Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()

        ' Runs after both connection setups above.
        Call INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

        ' Read last, so the footer shows the connection string as the setup calls above left it.
        Me.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
    End Sub

    Private Sub MENU_PRODUTO()


    End Sub

    Private Sub CONCLUIR_UMA_VENDA_ABERTA()


    End Sub

    Private Sub Button19_Click(sender As System.Object, e As System.EventArgs)
        Dim ANO As Integer
        Dim serie, Numero As String
        Dim serieFR, tipoDocFR, DOC_proprio As String
        Dim Viatura As Integer

        'flag de viatura
        Viatura = 1

        'serie e modo de impressao
        serie = "PS"
        Numero = "PS0001"
        serieFR = "AG10"
        tipoDocFR = "FR01"
        DOC_proprio = "FR"

        'flag de concorrencia
        ANO = 1
        ' Passes the same fixed PS, FR and AG10 values that Button18 uses.
        Call ModuloFACTURINHA.CARREGAR_FACTURA(serie, DOC_proprio, Numero, Viatura, serieFR, tipoDocFR, ANO)

    End Sub

    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        Dim ANO As Integer
        Dim serie, Numero As String
        Dim serieFR, tipoDocFR, DOC_proprio As String
        Dim Viatura As Integer

        'flag de viatura
        Viatura = 1

        'serie e modo de impressao

        serie = "PS"
        Numero = "PS0001"

        serieFR = "AG10"
        tipoDocFR = "FR01"
        DOC_proprio = "FR"


        'flag de concorrencia
        ANO = 1

        'facturar FR
        Dim reprintir As Boolean


        Dim TAMANHO_DO_PAPEL, MODELO_DO_RELATORIO As String

        TAMANHO_DO_PAPEL = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_SERVICO
        MODELO_DO_RELATORIO = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO

        ' UCase$ makes the test ignore case; with DOC_proprio fixed to "FR", the FR service
        ' settings stay in effect.
        If UCase$(DOC_proprio) = "FT" Then
            TAMANHO_DO_PAPEL = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FT_SERVICO
            MODELO_DO_RELATORIO = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_SERVICO
        End If

        reprintir = False
        ' Passes PS0001, the literal 1, vehicle flag 1, no reprint and "FR".
        ModuloFacturadorPS.AbreRelatorio_de_PS(Numero, 1, Viatura, reprintir, DOC_proprio)

    End Sub

End Class
