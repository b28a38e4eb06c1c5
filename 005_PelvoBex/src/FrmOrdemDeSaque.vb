' Lets the user create or edit one withdrawal order, keyed by the code held in the rodapeSaque
' footer box. On load, BUSCAR_E_ESCREVER reads an existing order and fills the destination and
' value boxes, unless the code is "Novo". The save button runs ADICIONAR_OU_EDITAR, which checks
' that the value is numeric. It then calls ADICIONAR or ACCTUALIZAR_VALORES on the shared gg
' instance, depending on the footer code, and opens FrtOrdemSaqueFicha for the resulting code
' before closing. The rodapeSaque code must be set before the form loads, because both the load
' and the save read it.
Imports Lanrobex

Public Class FrmOrdemDeSaque

    ' CONSTRUTOR 
    '==============================================================
    Dim gg As New Lanrobex.OrdemDeSaque(dalbenia.String_de_Conexao)
    Dim cc As New CategoriaGasto(dalbenia.String_de_Conexao)


    Private Sub BUSCAR_E_ESCREVER()
        ' Receber o parametro

        Dim Saque As String = rodapeSaque.Text

        ' Verificar se o parametro é igual a Novo, se for não buscar nada

        If Saque = "Novo" Then

        Else

            ' Construir a instancia e buscar os dados usando a class 
            Dim O As New Lanrobex.OrdemDeSaque(dalbenia.String_de_Conexao)
            ' Only DestinoDoSaque and ValorSaque are shown. The other fields of the fetched order
            ' are not kept, and a save rebuilds them from the fixed values below.
            O = gg.BUSCAR_UMA_ORDEM_DE_SAQUE(Saque)

            ' distribuir dados 


            ' FINALIDADE
            textoDestino.Text = O.DestinoDoSaque

            ' VALOR
            textoValor.Text = O.ValorSaque


        End If

    End Sub


    Private Sub ADICIONAR_OU_EDITAR()
        ' The footer mirrors textoValor through textoValor_TextChanged, so this starts from the
        ' last typed text. The IsNumeric check below replaces it when the box holds a number and
        ' otherwise reports the data as invalid.
        Dim valor_total As Double = Val(rodapeValorTotal.Text)


        ' RECEBER VALOR DO SAQUE CASO FOR ACCTUALIZAR NÂO MUDAR NADA
        If IsNumeric(textoValor.Text) Then
            ' This implicit String-to-Double conversion uses the current culture, as IsNumeric
            ' does. For example, "1500" becomes 1500.
            valor_total = textoValor.Text
        Else
            MessageBox.Show(String.Concat("Os dados não foram gravados!",
                                          vbNewLine,
                                          "Verifique os dados e tente novamente"), "Notificação",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Now.Date drops the time part. Every save, including an update, is stamped with today's
        ' date at midnight.
        Dim DataHora As Date = Now.Date


        ' These fixed literals are sent the same way to ADICIONAR and ACCTUALIZAR_VALORES, so an
        ' update overwrites those columns with the same values each time.
        Dim TipoDeCriterioLogistico As String = "xxxxxx"
        Dim NumeroDoCriterio As String = "xxxxx"
        Dim NomeDoDisponente As String = "Consumidor Final"

        ' The logged-in user is recorded both as the one who registers and the one who reconciles.
        Dim Utilizador_Regista As String = EU2.USER_NAME
        Dim Utilizador_Concilia As String = EU2.USER_NAME


        Dim Documento_nr As String = "0000-0000"
        Dim CodigoContabil As String = "0000.0000.0000.0000.0000.0"
        Dim Destino_ As String = textoDestino.Text
        Dim Meio_Transfencia As String = "Vazio"

        Dim ContaSacada As String = "Vazio"
        Dim CentroDeCusto As String = "Vazio"

        ' The current economic year is passed only to ADICIONAR. The update call has no year
        ' argument.
        Dim EsteAno As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual

        'Conferir se e para adicionar

        If UCase(rodapeSaque.Text) = "NOVO" Then
            Dim Teste As String = gg.ADICIONAR(EsteAno, TipoDeCriterioLogistico, NumeroDoCriterio, NomeDoDisponente,
                                               valor_total, DataHora,
                                               Utilizador_Regista,
                                               Utilizador_Concilia,
                                               Documento_nr, CodigoContabil,
                                               Destino_, Meio_Transfencia,
                                               ContaSacada, ContaSacada, CentroDeCusto)


            ' A non-empty return counts as success and is used as the new order's code for the
            ' record sheet.
            If Teste.Length > 0 Then
                Dim MSG3() As String = {"Dados gravado com sucesso"}
                Dim MSG4 As String = String.Concat(MSG3)
                MessageBox.Show(MSG4, "Confirmação",
                                           MessageBoxButtons.OK,
                                           MessageBoxIcon.Information)

                ' FICHA
                Dim F As New FrtOrdemSaqueFicha()
                F.rodapeCodigoSaque.Text = Teste
                ' ShowDialog blocks until the record sheet is closed, and only then does this form
                ' close.
                F.ShowDialog()

                Me.Close()


            Else
                Dim MSG4 As String = String.Concat("Os dados não foram gravados!",
                                                   vbNewLine,
                                                   "Verifique os dados e tente novamente")
                MessageBox.Show(MSG4, "Notificação",
                                           MessageBoxButtons.OK,
                                           MessageBoxIcon.Error)
            End If

        Else

            ' ACCTUALIZAR
            Dim X As String = rodapeSaque.Text
            ' The update targets the order whose code is in the footer, and it reports success as
            ' a Boolean instead of returning a code.
            Dim MS As Boolean = gg.ACCTUALIZAR_VALORES(X, TipoDeCriterioLogistico, NumeroDoCriterio, NomeDoDisponente,
                                               valor_total, DataHora,
                                               Utilizador_Regista,
                                               Utilizador_Concilia,
                                               Documento_nr, CodigoContabil,
                                               Destino_, Meio_Transfencia,
                                               ContaSacada, ContaSacada, CentroDeCusto)

            If MS = True Then

                Dim MSG3() As String = {"Dados gravados com sucesso!"}
                Dim MSG4 As String = String.Concat(MSG3)

                MessageBox.Show(MSG4, "Confirmação",
                                           MessageBoxButtons.OK,
                                           MessageBoxIcon.Information)

                ' FICHA
                Dim F As New FrtOrdemSaqueFicha()
                F.rodapeCodigoSaque.Text = X
                F.ShowDialog()

                Me.Close()

            Else

                Dim MSG4 As String = String.Concat("Os dados não foram gravados!",
                                                   vbNewLine,
                                                   "Verifique os dados e tente novamente")
                MessageBox.Show(MSG4, "Notificação",
                                           MessageBoxButtons.OK,
                                           MessageBoxIcon.Error)
            End If

        End If

    End Sub


    Private Sub FrmOrdemDeSaque_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer, which holds the code, cash-box and month fields, is visible only when the
        ' testing flag is set.
        Rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        ' This stores the month number, so March shows as "3".
        rodapeMes.Text = Now.Month
        BUSCAR_E_ESCREVER()
    End Sub

    Private Sub legendaCaixa_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Panel4_Paint(sender As Object, e As PaintEventArgs) Handles Panel4.Paint
    End Sub

    Private Sub botaoCancelar2_Click(sender As Object, e As EventArgs) Handles botaoCancelar2.Click
        Me.Close()
    End Sub

    Private Sub botaoGravar2_Click(sender As Object, e As EventArgs) Handles botaoGravar2.Click
        ADICIONAR_OU_EDITAR()
    End Sub

    Private Sub textoValor_TextChanged(sender As Object, e As EventArgs) Handles textoValor.TextChanged
        ' Mirrors each keystroke into rodapeValorTotal, the starting value that
        ' ADICIONAR_OU_EDITAR reads.
        rodapeValorTotal.Text = textoValor.Text
    End Sub
End Class
