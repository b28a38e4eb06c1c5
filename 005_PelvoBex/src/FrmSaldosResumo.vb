''' <summary>
''' Form that shows a yearly summary of income ("Receita"), expenses ("Despesa") and their
''' difference. On load it sets the status strip's visibility from a test flag and then calls
''' CARREGAR_DADOS. CARREGAR_DADOS queries Lanrobex.Gastos for the current year and writes the three
''' formatted totals onto buttons. Two links open FrmEntradaSaidaJustifica as a modal dialog for
''' either nature, passing the date range from the footer labels. The approve button closes the
''' form.
''' </summary>
Public Class FrmSaldosResumo
    Private Sub CARREGAR_DADOS()
        ' The year comes from the local clock when the form loads. Every query below pairs it with
        ' the same third argument.
        Dim Ano As Integer = Now.Year
        Dim NATUREZA_ENTRADA As String = "Receita"
        Dim NATUREZA_SAIDA As String = "Despesa"
        '>>>>>>>>>>>>>>>>>>>>>PRIMEIRO VERIFICA NO SISTEMA>>>>>>>>>>>>>>>>>>>>>>>>>>>>
        Dim classeDeGastos As New Lanrobex.Gastos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Existence is checked first, so a total is queried only for a nature that has entries.
        ' Otherwise that total stays 0.
        Dim EXISTE_NATUREZA_ENTRADA As Boolean = classeDeGastos.EXISTE_ENTRADA_NESTA_NATUREZA(NATUREZA_ENTRADA, Ano, 13)
        Dim EXISTE_NATUREZA_SAIDA As Boolean = classeDeGastos.EXISTE_ENTRADA_NESTA_NATUREZA(NATUREZA_SAIDA, Ano, 13)
        '>>>>>>>>>>>>>>>>>>>>>>>>SE NÃO HÁ RECEITAS...>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
        Dim QUANTO_ENTROU As Double = 0
        If EXISTE_NATUREZA_ENTRADA = True Then
            QUANTO_ENTROU = classeDeGastos.QUANTO_ENTROU_NESTA_NATUREZA(NATUREZA_ENTRADA, Ano, 13)
        Else
            QUANTO_ENTROU = 0
        End If
        '>>>>>>>>>>>>>>>>>>>>>>>>SE NÃO HÁ DESPESAS...>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
        Dim QUANTO_FOI_TIRADO As Double = 0
        If EXISTE_NATUREZA_SAIDA = True Then
            ' Expenses use the same total method as income and differ only by the nature string.
            QUANTO_FOI_TIRADO = classeDeGastos.QUANTO_ENTROU_NESTA_NATUREZA(NATUREZA_SAIDA, Ano, 13)
        Else
            QUANTO_FOI_TIRADO = 0
        End If
        '>>>>>>>>>>>>>>>>>>>>>>>>CALCULAR RECEITAS VS DESPESAS>>>>>>>>>>>>>>>>>>>>>>>>>
        Dim QUANTO_HÁ_DISPONÍVEL As Double = QUANTO_ENTROU - QUANTO_FOI_TIRADO
        '>>>>>>>>>>>>>>>>>>>>>>>>COLOCAR OS VALORES NO DISPLAY>>>>>>>>>>>>>>>>>>>>>>>>
        textoEntradas.ButtonText = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(QUANTO_ENTROU, True, "AOA", 4)
        textoSaidas.ButtonText = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(QUANTO_FOI_TIRADO, True, "AOA", 4)
        textoSaldo.ButtonText = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(QUANTO_HÁ_DISPONÍVEL, True, "AOA", 4)
    End Sub
    Private Sub FrmSaldosResumo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAR_DADOS()
    End Sub

    Private Sub botaoAprovar_Click(sender As System.Object, e As System.EventArgs) Handles botaoAprovar.Click
        Me.Close()
    End Sub

    Private Sub botaoVerReceitas_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoVerReceitas.LinkClicked
        Dim Messag As New FrmEntradaSaidaJustifica
        ' The dialog gets its nature and date range only through these label texts, which are set
        ' before ShowDialog.
        Messag.rodapeNatureza.Text = "Receita"
        Messag.rodapeInicio.Text = rodapeDataInicio.Text
        Messag.rodapeFinal.Text = rodapedataFinal.Text
        Messag.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' explicitly.
        Messag.Dispose()
    End Sub

    Private Sub botaoVerDespesas_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoVerDespesas.LinkClicked
        Dim Messag As New FrmEntradaSaidaJustifica
        Messag.rodapeNatureza.Text = "Despesa"
        Messag.rodapeInicio.Text = rodapeDataInicio.Text
        Messag.rodapeFinal.Text = rodapedataFinal.Text
        Messag.ShowDialog()
        Messag.Dispose()
    End Sub
End Class
