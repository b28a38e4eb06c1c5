' Opens frmVendasNaoLancadasNaTeso modally to close cash registers. Today's register is closed
' only when the current one is open. Otherwise an error is shown. Earlier registers are closed by
' looping while CaixaIndividual reports one still open before today, passing each one's date and
' code with the late flag set.
Imports Lanrobex
Imports Lanrobex.CONTROLADOR_DE_CONEXAO_DA_BASE_DE_DADOS
Module ModuloCAIXA

    Public Sub IR_FECHAR_A_CAIXA_DE_HOJE()
        If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto = True Then

            Dim F As New frmVendasNaoLancadasNaTeso

            ' The date is converted to text implicitly, so its format follows the current culture.
            F.rodapeDataCaixa.Text = Now.Date
            F.rodapeActividade.Text = "Todas"
            F.rodapeEmAtrazo.Text = "False"
            F.ShowDialog()
        Else
            Dim MENSAGENS_DO_APP As String() = New String() {"Notamos que este turno já foi encerrado!"}
            Dim MENSAGEM As String = (String.Join(vbCrLf, MENSAGENS_DO_APP))

            MessageBox.Show(MENSAGEM, "Caro programador!", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub
    Public Sub IR_FECHAR_A_CAIXA_DE_ONTEM(ByVal Username50 As String)

        Dim BASE_DE_DADOS1 As New CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim CAIXA_ABERTA As Boolean = BASE_DE_DADOS1.EXISTE_UMA_CAIXA_ABERTA_ANTES_DE_HOJE(Username50)
        Dim CONTADOR_DE_IMPORTANCIA As Integer = 0

        ' The loop runs at most three times. After the third dialog the counter reaches 3, which
        ' is above 2, so it stops even if registers remain open. Earlier passes query the database
        ' again.
        Do While CAIXA_ABERTA = True
            CONTADOR_DE_IMPORTANCIA = CONTADOR_DE_IMPORTANCIA + 1

            Dim Data_Caixa_Aberta As Date = BASE_DE_DADOS1.BUSCAR_DATA_DA_CAIXA_ABERTA(Username50)
            Dim codigo_Caixa_Aberta As String = BASE_DE_DADOS1.BUSCAR_CODIGO_CAIXA_POR_DATA(Username50, Data_Caixa_Aberta)

            Dim F As New frmVendasNaoLancadasNaTeso

            F.rodapeDataCaixa.Text = Data_Caixa_Aberta
            F.rodapeCodigoCaixaIndividual.Text = codigo_Caixa_Aberta
            F.rodapeActividade.Text = "Todas"
            F.rodapeEmAtrazo.Text = "True"

            ' For late closures the close-app option is forced off and hidden.
            F.selectorFecharApp.Checked = False
            F.selectorFecharApp.Visible = False
            F.ShowDialog()

            If CONTADOR_DE_IMPORTANCIA > 2 Then
                CAIXA_ABERTA = False
            Else
                CAIXA_ABERTA = BASE_DE_DADOS1.EXISTE_UMA_CAIXA_ABERTA_ANTES_DE_HOJE(Username50)
            End If
        Loop

    End Sub
End Module
