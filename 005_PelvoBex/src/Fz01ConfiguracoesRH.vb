' Windows form for viewing and saving the HR settings held by a ConstantesDoEstado object. On load
' it reads every stored constant into checkboxes, combos, numeric boxes and text boxes, and builds
' entry and exit times as "HH" + "H" + "MM" text. Editing either time box re-runs
' VALIDAR_HORA_DE_ENTRADA, which parses both boxes and writes the hour and minute parts into the
' rodape labels. ACTUALIZAR saves from those labels rather than from the time boxes, so it runs
' validation first and writes only when every check passes.
Option Explicit On
Imports Lanrobex
Public Class Fz01ConfiguracoesRH
    ''' <summary>
    ''' Shared by the load and save paths; both read and write through this one instance.
    ''' </summary>
    Dim dd As New ConstantesDoEstado(dalbenia.String_de_Conexao)


    Private Sub BUSCAR_CONSTANTES_DO_ESTADOVALORES()
        Dim constante As New ConstantesDoEstado(dalbenia.String_de_Conexao)
        ' The local object is replaced by the returned one, so every value shown below comes from
        ' this call.
        constante = dd.BUSCAR_TODAS_CONSTANTES()
        textoINSS.Text = constante.A5_INSS
        textoInss2.Text = constante.A8_InssEmpregador
        selectorUsarescalao.Checked = constante.B1_Usar_escalao
        selectorTributarSubssidioDaFuncao.Checked = constante.B1_Tributar_Subssidio_da_funcao
        selectorMultiProcessamentoSalarial.Checked = constante.MultiProcessamentoSalarial
        selectorHoraExtraAuto.Checked = constante.HoraExtraAutomatica
        rodapeHoraEntrada.Text = constante.Hora_de_Entrada
        rodapeHoraSaida.Text = constante.Hora_de_Saida
        rodapeMinutoEntrada.Text = constante.Minuto_de_Entrada
        rodapeMinutoSaida.Text = constante.Minuto_de_Saida

        ' Each time part is converted with a requested length of 2, so the joined text has a form
        ' that the 'H' split in VALIDAR_HORA_DE_ENTRADA can take apart again.
        Dim HE As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(constante.Hora_de_Entrada, 2)
        Dim HS As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(constante.Hora_de_Saida, 2)
        Dim [ME] As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(constante.Minuto_de_Entrada, 2)
        Dim MS As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(constante.Minuto_de_Saida, 2)

        Dim HMSEntrada As String = HE & "H" & [ME]
        Dim HMSSaida As String = HS & "H" & MS
        ' Setting these Text properties raises TextChanged, which runs validation. After the entry
        ' line runs, the exit box may still hold old or empty text and briefly show as invalid.
        ' The next line sets it, and validation then rewrites the rodape labels from both boxes.
        textoHoraEntrada1.Text = HMSEntrada
        textoHoraSaida1.Text = HMSSaida
        comboTipoDeCalculo.Text = constante.A10_TipoCalculoSalarial
        textoIdadeMinima.Value = constante.IdadeMinimaRH
        textoIdadeMaxima.Value = constante.IdadeMaximaRH
        comboFolha.Text = constante.ModeloDaFolha
        selectorColectarINSS.Checked = constante.B1_Colectar_INSS
        selectorControlarHorasNasPresencas.Checked = constante.Controlar_Horas
        selectorAssinantePodeRubricar.Checked = constante.Qualquer_assinate_rubrica_o_livro


    End Sub

 
    Private Sub ACTUALIZAR()
        ' Validation is called first so the rodape labels are refreshed. They hold numbers only
        ' when it returns True; otherwise they hold "Vazio", which would fail the Integer
        ' conversions below. VB's And evaluates every operand, so the validation call runs even
        ' when an INSS box is not numeric.
        If VALIDAR_HORA_DE_ENTRADA() = True And IsNumeric(textoINSS.Text) And IsNumeric(textoInss2.Text) Then
            Dim INSSfuncionario As Double = textoINSS.Text
            Dim INSSEmpresa As Double = textoInss2.Text
            Dim subsidio As Boolean = selectorTributarSubssidioDaFuncao.Checked
            Dim escalao As Boolean = selectorUsarescalao.Checked
            Dim INSS As Boolean = selectorColectarINSS.Checked
            ' Hour and minute come from the rodape labels, not the time boxes. The labels carry
            ' the parts split out by the validation call above.
            Dim HE As Integer = rodapeHoraEntrada.Text
            Dim HS As Integer = rodapeHoraSaida.Text
            Dim [ME] As Integer = rodapeMinutoEntrada.Text
            Dim MS As Integer = rodapeMinutoSaida.Text
            Dim IdadeMinima As Integer = Convert.ToInt32(textoIdadeMinima.Value)
            Dim IdadeMaxima As Integer = Convert.ToInt32(textoIdadeMaxima.Value)
            Dim Horas As Boolean = selectorControlarHorasNasPresencas.Checked
            Dim Assinatura As Boolean = selectorAssinantePodeRubricar.Checked
            Dim MultiProcessamentoSalarial As Boolean = selectorMultiProcessamentoSalarial.Checked
            Dim HoraExtraAutomatica As Boolean = selectorHoraExtraAuto.Checked
            Dim ModeloDaFolha As String = comboFolha.Text
            Dim TipoDeCalculoSalarial As String = comboTipoDeCalculo.Text
            ' The call passes all seventeen values by position, so the order must match the
            ' parameter order of ACTUALIZAR_CONSTANTES_RH.
            Dim resposta As String = dd.ACTUALIZAR_CONSTANTES_RH(INSSfuncionario, INSSEmpresa, subsidio, escalao, INSS, HE, HS, [ME], MS, Horas, Assinatura, IdadeMinima, IdadeMaxima, ModeloDaFolha, MultiProcessamentoSalarial, TipoDeCalculoSalarial, HoraExtraAutomatica)
            If resposta = True Then
                Dim resp = "AS DEFINIÇÕES FORAM ACTUALIZADAS!" & vbNewLine & "E já estão disponíveis em todo sistema."
                MessageBox.Show(resp, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Called only after a successful save, with the current user name.
                Carregar_Valores(USER_NAME)
            Else
                Dim resp = "Algumas constantes não foram actualizadas!" & vbNewLine & "Por favor, revê os dados e tente novamente."
                MessageBox.Show(resp, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            ' A one-element array, so the joined text is just this message.
            Dim resp = {"Existem campos que não foram correctamente preenchidos!"}
            Dim erro = String.Concat(resp)
            MessageBox.Show(erro, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub Fz01ConfiguracoesRH_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer's visibility follows this flag. Its rodape labels are still written and read
        ' when it is hidden.
        Rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        BUSCAR_CONSTANTES_DO_ESTADOVALORES()
    End Sub
    ''' <summary>
    ''' Despite its name, it checks both times and returns True only if both pass. Example: "08 H
    ''' 30" loses its spaces to give "08H30", which splits on 'H' into "08" and "30"; 8 &lt; 24 and
    ''' 30 &lt; 60, so the entry labels become "08" and "30".
    ''' </summary>
    Private Function VALIDAR_HORA_DE_ENTRADA() As Boolean
        Dim HoraEntradaIsValid As Boolean = False
        Dim HoraSaidaIsValid As Boolean = False
        Try
            Dim h_minuto As String = textoHoraEntrada1.Text.Replace(" ", "")
            ' The split is on uppercase 'H' only. Text without it, such as "08h30", gives one
            ' element, and indexing element 1 throws, which the Catch turns into a False result.
            Dim Separador_de_hora As Array = h_minuto.Split("H"c)
            Dim this_Found_hora As String = Separador_de_hora(0)
            Dim this_Found_Minuto As String = Separador_de_hora(1)
            If IsNumeric(this_Found_hora) = True And IsNumeric(this_Found_Minuto) = True Then
                If CType(this_Found_hora, Integer) < 24 And CType(this_Found_Minuto, Integer) < 60 Then
                    rodapeHoraEntrada.Text = this_Found_hora
                    rodapeMinutoEntrada.Text = this_Found_Minuto
                    validacaoHoraEntrada.Visible = False
                    textoHoraEntrada1.ForeColor = Color.Black
                    HoraEntradaIsValid = True
                Else
                    rodapeHoraEntrada.Text = "Vazio"
                    rodapeMinutoEntrada.Text = "Vazio"
                    validacaoHoraEntrada.Visible = True
                    textoHoraEntrada1.ForeColor = Color.Red
                End If
            Else
                rodapeHoraEntrada.Text = "Vazio"
                rodapeMinutoEntrada.Text = "Vazio"
                validacaoHoraEntrada.Visible = True
                textoHoraEntrada1.ForeColor = Color.Red
            End If

            Dim hs_minuto As String = textoHoraSaida1.Text.Replace(" ", "")
            Dim separador_de_hora_saida As Array = hs_minuto.Split("H"c)
            Dim this_Found_hora_saida As String = separador_de_hora_saida(0)
            Dim this_Found_Minuto_Saida As String = separador_de_hora_saida(1)
            If IsNumeric(this_Found_hora_saida) = True And IsNumeric(this_Found_Minuto_Saida) = True Then
                ' Only hours are compared, so entry 08H00 and exit 08H30 is rejected. Minutes need
                ' only be below 60.
                If CType(this_Found_hora_saida, Integer) < 24 And CType(this_Found_Minuto_Saida, Integer) < 60 And CType(this_Found_hora_saida, Integer) > CType(this_Found_hora, Integer) Then
                    rodapeHoraSaida.Text = this_Found_hora_saida
                    rodapeMinutoSaida.Text = this_Found_Minuto_Saida
                    validacaoHoraSaida.Visible = False
                    textoHoraSaida1.ForeColor = Color.Black
                    HoraSaidaIsValid = True
                Else
                    rodapeHoraSaida.Text = "Vazio"
                    rodapeMinutoSaida.Text = "Vazio"
                    validacaoHoraSaida.Visible = True
                    textoHoraSaida1.ForeColor = Color.Red
                End If
            Else
                rodapeHoraSaida.Text = "Vazio"
                rodapeMinutoSaida.Text = "Vazio"
                validacaoHoraSaida.Visible = True
                textoHoraSaida1.ForeColor = Color.Red
            End If
        Catch ex As Exception
            HoraEntradaIsValid = False
            HoraSaidaIsValid = False
        End Try

        Return HoraEntradaIsValid And HoraSaidaIsValid
    End Function
    Private Sub textoHoraEntrada1_TextChanged(sender As Object, e As EventArgs) Handles textoHoraEntrada1.TextChanged
        VALIDAR_HORA_DE_ENTRADA()
    End Sub
    ''' <summary>
    ''' Both boxes run the same full check, so editing one also updates the state shown for the
    ''' other.
    ''' </summary>
    Private Sub textoHoraSaida1_TextChanged(sender As Object, e As EventArgs) Handles textoHoraSaida1.TextChanged
        VALIDAR_HORA_DE_ENTRADA()
    End Sub

    Private Sub botaoGravar1_Click(sender As Object, e As EventArgs) Handles botaoGravar1.Click
        ACTUALIZAR()
    End Sub

    Private Sub botaoVerFolha_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoVerFolha.LinkClicked
        Dim tela = New FrmNossaFolhaSalarial()
        tela.comboModelo.Text = comboFolha.Text
        ' The dialog opens with the selected sheet model and processing code "0".
        tela.rodapeCodigoProcessamento.Text = "0"
        tela.ShowDialog()
    End Sub
End Class
