' Lets the user view and edit stored tax, profit, dollar exchange, withholding and currency
' settings. On Load the form fills its text boxes from storage through the shared dd object. On a
' Gravar click it sends all seven box values back through dd and reports the outcome in a message
' box. After a successful save it reloads the system values for the current user.
Imports Lanrobex
Public Class Fz00ConfiguracaoDeConstantes
    ''' <summary>
    ''' One instance is made per form and shared by both loading and saving, so both use the same
    ''' connection string.
    ''' </summary>
    Dim dd As New ConstantesDoEstado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Fills the tax, profit, dollar and withholding fields and the currency name and abbreviation
    ''' from storage, so a save writes back what is stored unless the user changed it.
    ''' </summary>
    Private Sub BUSCAR_CONSTANTES_DO_ESTADOVALORES()

        Dim constantes As New ConstantesDoEstado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        constantes = dd.BUSCAR_TODAS_CONSTANTES

        Me.textoImpostoDeSelos.Text = constantes.A1_Imposto_de_Selo
        Me.textoImpostoIndustrial.Text = constantes.A2_Imposto_Industrial
        Me.textoTaxaDeLucro.Text = constantes.A4_TaxaDeLucro
        Me.textoDolar.Text = constantes.A7_Cambi_do_Dolar1
        Me.textoTaxaRetencaoNaFonte.Text = constantes.TaxaRetencaoNaFonte
        Me.textoNomeMoeda.Text = constantes.NomeDaMoeda
        Me.textoApelidoMoeda.Text = constantes.ApelidoDaMoeda

    End Sub
    Private Sub ACTUALIZAR()

        Dim a, b As String
        Dim resposta As String

        ' The values stay as raw text: nothing here parses or checks them, so whatever is typed
        ' reaches ACTUALIZAR_CONSTANTES_DO_ESTADO unchanged.
        Dim Imposto_de_Selo As String = Me.textoImpostoDeSelos.Text
        Dim Imposto_Industrial As String = Me.textoImpostoIndustrial.Text
        Dim taxaDeLucro As String = Me.textoTaxaDeLucro.Text
        Dim Cambi_do_Dolar1 As String = Me.textoDolar.Text
        Dim taxaRetencaoNaFonte As String = Me.textoTaxaRetencaoNaFonte.Text
        b = Me.textoNomeMoeda.Text
        a = Me.textoApelidoMoeda.Text

        ' In the argument order the currency name (b) comes before the abbreviation (a), and the
        ' withholding rate comes last, unlike the order the boxes are read.
        resposta = dd.ACTUALIZAR_CONSTANTES_DO_ESTADO(Imposto_de_Selo,
                            Imposto_Industrial,
                            taxaDeLucro,
                            Cambi_do_Dolar1, b, a, taxaRetencaoNaFonte)
        ' The String result is converted to Boolean here, so text such as "True" or "False"
        ' decides the branch.
        If (resposta) Then
            Dim resposta2 As String = "AS DEFINIÇÕES FORAM ACTUALIZADAS!" &
                vbNewLine & "E já estão disponíveis em todo sistema."

            ' MessageBox.Show blocks, so the reload below runs only after the user closes this
            ' notice.
            MessageBox.Show(resposta2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'ACTUALIZAR AS DEFINICOES DO SISTEMA
            Iniciando.Carregar_Valores(EU2.USER_NAME)

        Else
            Dim resposta2 As String = "Algumas constantes não foram actualizadas!" &
             vbNewLine & "Por favor, revê os dados e tente novamente."

            MessageBox.Show(resposta2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If

    End Sub

    Private Sub Fz00ConfiguracaoDeConstantes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        BUSCAR_CONSTANTES_DO_ESTADOVALORES()
    End Sub

    ''' <summary>
    ''' Each click saves all seven fields together, not only the ones the user changed.
    ''' </summary>
    Private Sub botaoGravar_Click(sender As System.Object, e As System.EventArgs) Handles botaoGravar.Click
        ACTUALIZAR()

    End Sub

    Private Sub Label5_Click(sender As System.Object, e As System.EventArgs) Handles Label5.Click

    End Sub
End Class
