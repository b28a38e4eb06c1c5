''' <summary>
''' Builds a spending report for a chosen date range: it creates an FzRelatorioGastosMes control,
''' writes the two dates and the option switches into that control's footer text boxes, and places
''' it in ContentorSala. Loading the form and pressing reload both rebuild the report this way.
''' </summary>
Public Class frmRelatorioGastosDiaMes
    Private Sub CARREGAR_PEQUENO_FORMULARIO()
        'varia
        Dim gerirbancos As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_TesourariaControlaBanco
        ' Date strips the time of day, so both limits are whole calendar days.
        Dim datainicio As Date = textoDataCompleta1.Value.Date
        Dim datafim As Date = textoDataCompleta2.Value.Date
        'novo doc
        Dim rex As New FzRelatorioGastosMes
        rex.Dock = DockStyle.Fill
        rex.rodapeInicio.Text = datainicio
        rex.rodapeFim.Text = datafim
        ' Dates and booleans are stored as their string forms, such as True or False.
        rex.rodapeDiferenciarSaldos.Text = selectorSepararBancoeCaixa.Checked
        rex.rodapeMostraEntradasSaidas.Text = selectorMostraEntradasSaidas.Checked
        rex.rodapeMostrarMoeda.Text = selectorMostrarMoeda.Checked
        rex.rodapeGerirBancos.Text = gerirbancos
        'limpar sala
        LIMPAR_CONTENTOR(ContentorSala)
        ContentorSala.Controls.Add(rex)
        ' The bank and cash switch stays usable only when treasury controls the bank account.
        If gerirbancos = True Then
            Me.selectorSepararBancoeCaixa.Enabled = True
            legendaGeriBanco.Text = "Estes valores incluem a conta banco."
        Else
            Me.selectorSepararBancoeCaixa.Checked = False
            Me.selectorSepararBancoeCaixa.Enabled = False
            legendaGeriBanco.Text = "Estes valores não ncluem a conta banco."
        End If
    End Sub
    Private Sub Form4_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Rodape1 is visible only while the test flag is set.
        Rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        'recarregar
        CARREGAR_PEQUENO_FORMULARIO()
    End Sub

    Private Sub botaoRecarregar_Click(sender As System.Object, e As System.EventArgs) Handles botaoRecarregar.Click
        CARREGAR_PEQUENO_FORMULARIO()
    End Sub

    Private Sub botaoSair_Click(sender As System.Object, e As System.EventArgs) Handles botaoSair.Click
        Me.Close()
    End Sub
End Class
