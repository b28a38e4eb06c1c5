' Form for creating or editing one entry made of an account, its designation, an operation and a
' value. The label rodapeId holds either "Novo" for a new entry or the id of an existing one. On
' load, an existing entry is fetched and written into the fields. Typing an account looks up its
' designation. The button then saves with ADICIONAR or ACTUALIZAR, depending on rodapeId, and
' closes the form.
Imports Lanrobex

Public Class FLancamentoPersonal


    Dim dd As New Ajuda80(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub ADICIONAR_CONTA()
        Dim conta As String, designacao As String, operacao As String, debito As Double, credito As Double
        conta = textoConta.Text
        designacao = textoDesignacao.Text
        operacao = comboOperação.Text
        debito = 0.0
        credito = 0.0

        ' Only the exact text "D" counts as debit; any other text, even empty, sends the value to
        ' credit. For example, "D" with value "150" gives debito 150 and credito 0. The implicit
        ' String-to-Double conversion throws on non-numeric text.
        If operacao = "D" Then
            debito = textoValor.Text
            credito = 0.0
        Else
            credito = textoValor.Text
            debito = 0.0
        End If

        dd.ADICIONAR(conta, operacao, debito, credito)
    End Sub

    Private Sub ACTUALIZAR_CONTA()
        Dim conta As String, designacao As String, operacao As String, debito As Double, credito As Double
        conta = textoConta.Text
        designacao = textoDesignacao.Text
        operacao = comboOperação.Text
        debito = 0.0
        credito = 0.0

        If operacao = "D" Then
            debito = textoValor.Text
            credito = 0.0
        Else
            credito = textoValor.Text
            debito = 0.0
        End If

        dd.ACTUALIZAR(rodapeId.Text, conta, operacao, debito, credito)
    End Sub

    Private Sub BUSCAR_E_ESCREVER()
        ' "Novo" means there is no stored entry to load, so the fields stay blank.
        If rodapeId.Text <> "Novo" Then
            Dim conta As New Ajuda80(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            conta = dd.BUSCAR_UMA_CONTA(rodapeId.Text)

            textoConta.Text = conta.Conta_
            textoDesignacao.Text = conta.Designacao

            ' Index 0 of comboOperação is treated as the debit choice and index 1 as the other,
            ' mirroring the "D" test used when saving.
            If (conta.Operacao = "D") Then
                comboOperação.SelectedIndex = 0
                textoValor.Text = conta.Debito
            Else
                comboOperação.SelectedIndex = 1
                textoValor.Text = conta.Credito
            End If
        End If
    End Sub

    Private Sub BUSCAR_CONTA()
        Try
            Dim conta As New Conta(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim conta_ = textoConta.Text
            Dim designacao As String = conta.BUSCAR_DESIGNACAO_DE_UMA_CONTA_de_qualquer_nivel_POR_CONTA(conta_)
            textoDesignacao.Text = designacao
            textoDesignacao.ForeColor = Color.Blue
        Catch ex As Exception
            textoDesignacao.Text = "NENHUMA CONTA VÁLIDA"
            textoDesignacao.ForeColor = Color.Red
        End Try
    End Sub

    Private Sub FLancamentoPersonal_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        BUSCAR_E_ESCREVER()
    End Sub

    ''' <summary>
    ''' This fires on every keystroke, so partial account numbers show red until the lookup
    ''' succeeds.
    ''' </summary>
    Private Sub textoConta_TextChanged_1(sender As System.Object, e As System.EventArgs) Handles textoConta.TextChanged
        BUSCAR_CONTA()
    End Sub

    Private Sub Button1_Click_1(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If rodapeId.Text = "Novo" Then
            ADICIONAR_CONTA()
            Close()
        Else
            ACTUALIZAR_CONTA()
            Close()
        End If
    End Sub
End Class
