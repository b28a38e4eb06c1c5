' Shows and records the entry and exit signatures of one signer on one attendance-book page, and
' keeps a clock label current from a timer. The hidden footer labels hold the state.
' BUSCAR_DADOS_DO_FUNCIONARIO reads the signer and page codes from them and writes the employee
' code back. Both sign buttons then read all three, so a lookup must have run before signing does
' anything useful. Each successful signature runs the lookup again, so the labels, icons and
' button visibility match the stored record.
Imports Torvalor

''' <summary>
''' Attendance-book screen for one signer on one page. The signer and page codes come from the
''' hidden footer labels: the caller sets the page before Load; the signer's code is the one typed
''' in textoCodigoAssinante (Enter), so the form opens with "Vazio" and no employee.
''' </summary>
Public Class FrmAssinaturaDigital

    ''' <summary>
    ''' Employee lookup reused by every refresh, only to check that a signer code exists and to read
    ''' single attributes by that code.
    ''' </summary>
    Private dd As New Lanrobex.Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Builds the long date followed by the time and writes it to textoHoraActual. Go by the
    ''' values, not the local names: Dia_abreviado holds the hour, segundos_actuais the minute and
    ''' Minutos_actuais the second. The time therefore reads hour: minute: second, and each part is
    ''' requested with length 2.
    ''' </summary>
    Private Sub MOSTRAR_DATA()

        Dim Minutos_actuais As String
        Minutos_actuais = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Second, 2)

        Dim segundos_actuais As String
        segundos_actuais = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Minute, 2)

        Dim Dia_abreviado As String
        Dia_abreviado = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Hour, 2)

        Dim dia_do_mes As String
        dia_do_mes = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)

        ' The weekday name comes from Lumingo, built on today's date; the month name comes from
        ' Soldevan, looked up by the month number.
        Dim df As New Lanrobex.Lumingo(Now.Date, True)
        Dim nome_do_dia As String
        nome_do_dia = df.Nome_do_Dia


        Dim Numero_do_mes As String
        Numero_do_mes = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)

        Dim nome_do_mes As String
        nome_do_mes = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

        Dim ano_actual As String
        ano_actual = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Year, 2)

        Dim data_por_extenso As String
        data_por_extenso = nome_do_dia & ", " & dia_do_mes & " DE " & nome_do_mes & " DE " & ano_actual

        Dim hora As String
        hora = Dia_abreviado & ": " & segundos_actuais & ": " & Minutos_actuais

        Dim data_e_hora As String
        data_e_hora = data_por_extenso & "   " & hora

        textoHoraActual.Text = data_e_hora

    End Sub
    ''' <summary>
    ''' Each tick rebuilds the whole string from Now, so the label only changes as often as Timer1
    ''' fires.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        MOSTRAR_DATA()
    End Sub

    ''' <summary>
    ''' Refreshes the whole screen for the signer code held in rodapeCodigoAssinatura and the page
    ''' in rodapeCodigoPagina. It is called at load, on Enter, and after each successful signature.
    ''' </summary>
    Private Sub BUSCAR_DADOS_DO_FUNCIONARIO()
        Dim codigo_assinante As String
        codigo_assinante = rodapeCodigoAssinatura.Text
        Dim existe As Boolean
        existe = dd.ESTE_ASSINATE_EXISTE(codigo_assinante)
        Dim nome_directo As String = ""
        Dim codigofuncionario As String = ""

        Dim codigo_pagina As String = rodapeCodigoPagina.Text

        ' Name and employee code are fetched as separate single-attribute reads keyed by the
        ' signer code.
        If existe = True Then
            nome_directo = dd.BUSCAR_UM_ATRIBUTO_DE_UM_FUNCIONARIO_CODIGO_DE_ASSINATURA("Nome", codigo_assinante)
            codigofuncionario = dd.BUSCAR_UM_ATRIBUTO_DE_UM_FUNCIONARIO_CODIGO_DE_ASSINATURA("CodigoFuncionario", codigo_assinante)
            textoNomeCompleto.Text = nome_directo
            ' This label is the employee code that both sign buttons send, so it must be filled
            ' before either is clicked.
            rodapeCodigoFuncionario.Text = codigofuncionario

            Dim assinaturance As New Lanrobex.FuncionarioAssinante(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim assinador As New Lanrobex.AssinaturaDoLivroDePontos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' Fetches the stored signature state for this page and employee; its two flags drive
            ' the entry and exit rows independently.
            assinaturance = assinador.BUSCAR_ASSINATURA_DE_UM_FUNCIONARIO(codigo_pagina, codigofuncionario)

            ' Image 0 marks a signed slot and image 1 an unsigned one. Each sign button is visible
            ' only while its slot is unsigned.
            If assinaturance.Assinoua_entrada = True Then
                textoHoraEntrada.Text = assinaturance.TempoCompletoEntradaTEXTO
                textoHoraEntrada.ForeColor = Color.Green
                imagemEntrada.Image = ImageList1.Images(0)
                botaoEntrada.Visible = False
            Else
                textoHoraEntrada.Text = "Sem assinatura"
                textoHoraEntrada.ForeColor = Color.Red
                imagemEntrada.Image = ImageList1.Images(1)
                botaoEntrada.Visible = True
            End If

            If assinaturance.Assinou_a_saida = True Then
                textoHoraSaida.Text = assinaturance.TempoCompletoSaidaTEXTO
                textoHoraSaida.ForeColor = Color.Green
                imagemSaida.Image = ImageList1.Images(0)
                botaoSaida.Visible = False
            Else
                textoHoraSaida.Text = "Sem assinatura"
                textoHoraSaida.ForeColor = Color.Red
                imagemSaida.Image = ImageList1.Images(1)
                botaoSaida.Visible = True
            End If
        Else
            ' For an unknown code, both icons show unsigned and the footer employee code becomes
            ' "Vazio".
            imagemEntrada.Image = ImageList1.Images(1)
            imagemSaida.Image = ImageList1.Images(1)
            nome_directo = "Vazio"
            codigofuncionario = "Vazio"


            textoNomeCompleto.Text = "Nenhum funcionário encontrado"
            rodapeCodigoFuncionario.Text = "Vazio"
            textoHoraEntrada.Text = "Sem assinatura"
            textoHoraSaida.Text = "Sem assinatura"
            textoHoraEntrada.ForeColor = Color.Red
            textoHoraSaida.ForeColor = Color.Red


        End If


    End Sub
    ''' <summary>
    ''' Runs once at load with whatever the footer labels hold at that moment.
    ''' </summary>
    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BUSCAR_DADOS_DO_FUNCIONARIO()

    End Sub

    Private Sub textoCodigoAssinante_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoCodigoAssinante.KeyPress
        ' Char 13 is Enter. Only then is the typed code copied to the footer and the lookup rerun;
        ' other keystrokes change nothing.
        If e.KeyChar = Convert.ToChar(13) Then
            rodapeCodigoAssinatura.Text = textoCodigoAssinante.Text
            BUSCAR_DADOS_DO_FUNCIONARIO()
        End If

    End Sub

    Private Sub botaoEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEntrada.Click
        Dim codigo_assinante As String = rodapeCodigoAssinatura.Text
        Dim codigo_funcionario As String = rodapeCodigoFuncionario.Text
        Dim codigo_pagina As String = rodapeCodigoPagina.Text
        ' Hour and minute are captured once before the call, so both come from the same moment.
        Dim horas_assinatura As Integer = Now.Hour
        Dim minutos_assinatura As Integer = Now.Minute
        Dim assinador As New Lanrobex.AssinaturaDoLivroDePontos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim assinourCCaaO As Boolean
        ' True means the entry was stored. The refresh that follows then hides botaoEntrada,
        ' because the entry slot now reads as signed.
        assinourCCaaO = assinador.ASSINAR_ENTRADA_CORRECTO(codigo_funcionario, codigo_pagina, horas_assinatura, minutos_assinatura, codigo_assinante)
        ' assinou entrada correcto

        If assinourCCaaO = True Then
            Dim mensagem As String
            mensagem = "ASSINATURA CONFIRMADA!"
            MessageBox.Show(mensagem, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            BUSCAR_DADOS_DO_FUNCIONARIO()
        Else
            Dim mensagem As String
            mensagem = "Não foi possível concluir a operação!"
            MessageBox.Show(mensagem, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub botaoSaida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoSaida.Click
        Dim codigo_assinante As String = rodapeCodigoAssinatura.Text
        Dim codigo_funcionario As String = rodapeCodigoFuncionario.Text
        Dim codigo_pagina As String = rodapeCodigoPagina.Text
        Dim assinador As New Lanrobex.AssinaturaDoLivroDePontos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The last False: the final exit of the day, not one taken only for a break.
        If assinador.ASSINAR_SAIDA_DO_FUNCIONARIO_PELO_FUNCIONARIO(codigo_funcionario, codigo_pagina, Now.Hour, Now.Minute, codigo_assinante, NÓS_GOSTAMOS.DE_ESTADO.HoraExtraAutomatica, False) = True Then
            MessageBox.Show("ASSINATURA CONFIRMADA!", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            BUSCAR_DADOS_DO_FUNCIONARIO()
        Else
            MessageBox.Show("Não foi possível concluir a operação!", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closes only this form.
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

    End Sub
End Class
