' Registers a new document series before the main menu opens. On load, the form suggests a series
' for the current year, shows the count returned by DESCONTINUAR_TUDO23 and writes "Não" to the
' system variable "RestauroPorOrganizar". Every edit to the series re-checks it and colours it
' blue if it is new or red if it already exists. Continue checks it again, creates it, assigns it
' to documents and then opens the menu for the current user.
Imports Lanrobex
Public Class FrmInformacaoDeSerieBanidas
    ''' <summary>
    ''' Shared by the load step and by VALIDAR_SERIE.
    ''' </summary>
    Dim dd As New Lanrobex.SerieDeDocumento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ff As New Lanrobex.TiposDeDocumentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub CRIAR_NOVAS_SERIES()


    End Sub

    Private Sub FrmInformacaoDeSerieBanidas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sggnova As String = dd.BUSCAR_SUGESTAO_DE_SERIE(Now.Year)
        Me.textoSerie.Text = sggnova

        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None


        Dim x As Integer
        Dim t As Boolean

        x = dd.DESCONTINUAR_TUDO23()
        t = Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("RestauroPorOrganizar", "Não")

        ' The Integer count is implicitly converted to text for the footer.
        Me.rodapeTotalSeries.Text = x
    End Sub

    Private Sub botaoContinuar_Click(sender As Object, e As EventArgs) Handles botaoContinuar.Click


        If VALIDAR_SERIE() = True Then

            ' The form is hidden while the series is created and is shown again only if creation
            ' fails.
            Me.Visible = False
            Me.ShowInTaskbar = False


            Dim SERIE1 As String = Me.textoSerie.Text
            Dim BOLSE1 As Boolean
            BOLSE1 = CRIAR_NOVA_SERIE_DE_DOCUMENTOS(SERIE1)
            If BOLSE1 = True Then

                ModuloModulos.ABRIR_O_MENU_SELECCIONADO(EU2.USER_NAME)

            Else

                Dim PrimeiraLinha As String = "Não foi possível criar novas séries!"
                Dim cabecalho As String = String.Concat(PrimeiraLinha)
                MessageBox.Show(cabecalho, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.ShowInTaskbar = True
                Me.Visible = True
            End If
        Else

            Dim PrimeiraLinha As String = String.Concat("A série que informou já existe!")
            Dim SegundaLinha As String = String.Concat("Informe oura série, diferente.")
            Dim msg As String =
            PrimeiraLinha + vbCrLf +
                       SegundaLinha
            MessageBox.Show(msg, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Runs two steps in order, and the document assignment runs only after the series insert
    ''' succeeds. Each failed step shows its own message, so the caller's error box appears as a
    ''' second message.
    ''' </summary>
    Private Function CRIAR_NOVA_SERIE_DE_DOCUMENTOS(DimSerie80 As String) As Boolean

        Dim CComentario200 As String = "Sem comentário"

        Dim Validade103 As Integer = 12
        Dim DataInicio83 As Date = Now.Date
        ' Twelve years of validity: a series started today ends on the same day twelve years
        ' later.
        Dim DataTermino84 As Date = DataInicio83.AddYears(Validade103)
        Dim EEstadDoc82 As String = "Profissional"
        Dim DECREATTOTALCHECK83 As String = "P"
        Dim ss As New Lanrobex.SerieDeDocumento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


        ' CChar turns "P" into the single character 'P'.
        Dim BOL7 As Boolean = ss.ADICIONAR33(DimSerie80, CComentario200, Validade103, DataInicio83, DataTermino84, EEstadDoc82, CChar(DECREATTOTALCHECK83))


        If BOL7 = True Then


            Dim ddd As New Lanrobex.TiposDeDocumentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim BOL8 As Boolean = ddd.ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P(DimSerie80)

            If BOL8 = True Then

                Return True
            Else
                MessageBox.Show("Falha AO ATRIBUIR SÉRIE À TODOS DOCUMENTOS")
                Return False
            End If
        Else
            MessageBox.Show("Falha no cadastro das séries")
            Return False
        End If
    End Function

    Private Function VALIDAR_SERIE() As Boolean
        Dim bb As Boolean
        Dim Validado As Boolean = False
        ' True means no series with this text exists yet.
        bb = dd.ESTA_SERIE_AINDA_NAO_EXISTE(Me.textoSerie.Text)

        If bb = True Then
            Me.textoSerie.ForeColor = Color.Blue
            Validado = True
        Else
            Me.textoSerie.ForeColor = Color.Red
            Validado = False
        End If

        Return Validado
    End Function

    Private Sub textoSerie_TextChanged(sender As Object, e As EventArgs) Handles textoSerie.TextChanged
        ' The result is discarded here; the colour is the only feedback while typing.
        VALIDAR_SERIE()
    End Sub
End Class
