' A main menu form that, once loaded, makes sure a diary exists for today and shows the expenses
' panel inside its content area. Most buttons open another form as a modal dialog, so the menu
' waits until that form closes. The sales button depends on the user's individual cash box held in
' NÓS_A_MINHA_CAIXA. That box counts as ready when it exists and is open, is reopened on request
' when closed, or is set up through the cash-box form when missing.
Imports System.Data.SqlClient
Imports Lanrobex


Class F000021_DIVERSOS

    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim objDiario As New Diario(dalbenia.String_de_Conexao)
        Carregar_Valores(SucessoKkkkkk.NomeCompleto)
        Dim DataCorrente As DateTime = Now.Date.Date
        Dim DiaCorrente As Boolean = True
        Dim DataForTest As DateTime = Now.Date
        ' A diary is added for today's date only when the check returns False, so reloading the
        ' form on a day that already has its diary adds nothing.
        If objDiario.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(DataForTest) = False Then
            objDiario.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, True, USER_NAME)
        End If
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim os = New frmMenuSoTesouraria
        os.ShowDialog()
    End Sub

    Private Sub IR_PARA_REGISTOS()
        ' Clearing first keeps exactly one panel in the container, so each call replaces the
        ' previous expenses panel with a fresh instance instead of stacking them.
        Me.contentorSala.Controls.Clear()


        Dim acçãoAUsar = New Fz02MenuGastos


        acçãoAUsar.Dock = DockStyle.Fill


        contentorSala.Controls.Add(acçãoAUsar)
    End Sub
    ''' <summary>
    ''' The connection is set up before INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL creates a Diario on
    ''' dalbenia.String_de_Conexao, and the expenses panel is loaded last.
    ''' </summary>
    Private Sub F000021_DIVERSOS_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        INICIALIZAR()
        Aplicacao.INICIALIZAR_A_CONEXAO21()
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        IR_PARA_REGISTOS()
    End Sub

    Private Sub CARREGAR_RELATORIO()
        Dim objValores As DateTime = Now.Date.Date
        ' Both footer dates get the same string, today's date, so the report covers a single day.
        Dim inicio As String = objValores
        Dim fim As String = objValores

        Dim relatorio = New FrtVendaAdminVertical
        relatorio.rodapeInicio.Text = fim
        relatorio.rodapeFim.Text = inicio
        relatorio.rodapeUsername.Text = "0"
        relatorio.rodapeTipo.Text = "ExternoDia"
        relatorio.rodapeTipo.Text = "ExternoMes"
        ' Each assignment overwrites the previous one, so the report opens with "ExternoGeralA" as
        ' its type.
        relatorio.rodapeTipo.Text = "ExternoGeralA"
        relatorio.ShowDialog()
    End Sub


    Private Sub Button17_Click(sender As System.Object, e As System.EventArgs) Handles Button17.Click
        IR_PARA_REGISTOS()
    End Sub

    Private Sub Button20_Click(sender As System.Object, e As System.EventArgs) Handles Button20.Click
        Dim os = New frmMenuSoVendas
        os.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim acç = New FrmBancos
        acç.ShowDialog()
    End Sub

    ''' <summary>
    ''' Returns True only when the user's cash box ends up open: already open, reopened on request,
    ''' or opened through the cash-box form.
    ''' </summary>
    Private Function SOLICITAR_VENDA() As Boolean

        Dim objC As New CaixaIndividual(dalbenia.String_de_Conexao)

        If NÓS_A_MINHA_CAIXA.Existe = True Then
            If NÓS_A_MINHA_CAIXA.EstaAberto = False Then
                Dim mensage = "A sua caixa se encontra fechada." & vbNewLine & "Desja Reabrir?"
                If MessageBox.Show(mensage, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' When the user agrees, the result of REABRIR decides the return value, so a
                    ' failed reopen gives False even after a Yes.
                    Dim res As Boolean = objC.REABRIR(NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, NÓS_A_NOSA_CAIXA.Codigo_Caixa)

                    If res = True Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return True
            End If
        Else
            ' The box is missing here, so the cash-box form opens modally and its outcome is read
            ' afterwards from NÓS_A_MINHA_CAIXA.EstaAberto.
            Dim os As New FrmCaixaIndividual
            os.ShowDialog()
            If NÓS_A_MINHA_CAIXA.EstaAberto = True Then
                Return True
            Else
                Return False
            End If
        End If

    End Function

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        ' The Boolean result is dropped, so this button only runs the open or reopen prompts.
        SOLICITAR_VENDA()
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' An error message appears both when the box is already closed and when no box exists yet
        ' for today.
        If NÓS_A_MINHA_CAIXA.Existe = True Then
            If NÓS_A_MINHA_CAIXA.EstaAberto = True Then
                Dim objC As New CaixaIndividual(dalbenia.String_de_Conexao)
            Else
                Dim MASSAGE2 As String = "A caixa já se encontra fechada! Esta notificação só aparece na fase de testes"

                MessageBox.Show(MASSAGE2, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim MASSAGE2 As String = "A caixa de hoje para este usuário ainda não foi aberta!"

            MessageBox.Show(MASSAGE2, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click

    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        SAIR_DO_APLICATIVO()
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        Dim S = New frmMenuSoLavandariaMesmo()
        S.ShowDialog()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim F1 = New F00Empresa1()
        F1.ShowDialog()
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Dim F1 = New FrmContaBancarias()
        F1.ShowDialog()
    End Sub
End Class
