' Records a miscellaneous accounting entry across four account slots, A to D. Each slot has a
' debit box, a credit box and an operation caption. Toggle buttons switch which box is enabled and
' keep the caption in step. Hide buttons zero a slot and hide its group, and search buttons open
' an account lookup tagged with the slot letter. The posting button reads each slot's account
' caption and the amount named by its operation caption, then hands all four to
' Lanrobex.LancamentoDiversos; that caption text is the state the toggles and the posting share.
Imports System.Data.SqlClient
Public Class FzLancamentoDiversos

    ''' <summary>
    ''' Writes the requester name and the slot letter into the lookup form's footer labels before
    ''' showing it modally; Dispose runs only after the user closes the dialog, since ShowDialog
    ''' blocks until then.
    ''' </summary>
    Private Sub BUSCAR_CONTA(ByVal Letra50 As Char)

        Dim VISUALIZAR_DOSIER As New F_ctbl_ContaPesquisa
        VISUALIZAR_DOSIER.rodapeFormularioRequerente.Text = "LancamentoDiverso"
        VISUALIZAR_DOSIER.rodapeContaRequerente.Text = Letra50.ToString

        VISUALIZAR_DOSIER.ShowDialog()
        VISUALIZAR_DOSIER.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        BUSCAR_CONTA("A"c)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        BUSCAR_CONTA("B"c)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        BUSCAR_CONTA("C"c)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        BUSCAR_CONTA("D"c)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' Hiding zeroes both boxes first, so a hidden slot is still posted, with its account
        ' caption, but with an amount of 0 rather than whatever was typed before.
        textoDebitoA.Text = "0"
        textoCreditoA.Text = "0"
        grupoA.Visible = False
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        grupoA.Visible = True
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        textoDebitoB.Text = "0"
        textoCreditoB.Text = "0"
        grupoB.Visible = False
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        grupoB.Visible = True
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        textoDebitoC.Text = "0"
        textoCreditoC.Text = "0"
        grupoC.Visible = False
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        grupoC.Visible = True
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        textoDebitoD.Text = "0"
        textoCreditoD.Text = "0"
        grupoD.Visible = False
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        grupoD.Visible = True
    End Sub

    ''' <summary>
    ''' The debit box's Enabled state decides the direction of the switch; the caption must change
    ''' with it because the posting reads the caption, not Enabled.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If textoDebitoD.Enabled = True Then
            textoDebitoD.Enabled = False
            textoCreditoD.Enabled = True
            legendaOperacaoD.Text = "Crédito"
        Else
            textoDebitoD.Enabled = True
            textoCreditoD.Enabled = False
            legendaOperacaoD.Text = "Débito"
        End If
    End Sub

    ''' <summary>
    ''' Same switch as slot D, for slot B.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If textoDebitoB.Enabled = True Then
            textoDebitoB.Enabled = False
            textoCreditoB.Enabled = True
            legendaOperacaoB.Text = "Crédito"
        Else
            textoDebitoB.Enabled = True
            textoCreditoB.Enabled = False
            legendaOperacaoB.Text = "Débito"
        End If
    End Sub

    ''' <summary>
    ''' Same switch, for slot A.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If textoDebitoA.Enabled = True Then
            textoDebitoA.Enabled = False
            textoCreditoA.Enabled = True
            legendaOperacaoA.Text = "Crédito"
        Else
            textoDebitoA.Enabled = True
            textoCreditoA.Enabled = False
            legendaOperacaoA.Text = "Débito"
        End If
    End Sub

    ''' <summary>
    ''' Same switch, for slot C.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If textoDebitoC.Enabled = True Then
            textoDebitoC.Enabled = False
            textoCreditoC.Enabled = True
            legendaOperacaoC.Text = "Crédito"
        Else
            textoDebitoC.Enabled = True
            textoCreditoC.Enabled = False
            legendaOperacaoC.Text = "Débito"
        End If
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click

        Dim lancadorTrans As Lanrobex.LancamentoDiversos

        ' The comment sent with the entry is always this fixed text; no control on the form
        ' supplies one.
        Dim comentario As String = "Sem comentario"
        Dim contaA As String
        Dim contaB As String
        Dim contaC As String
        Dim contaD As String
        Dim autor As String = EU2.USER_NAME


        Dim valorA As Double = 0
        Dim valorB As Double = 0
        Dim valorC As Double = 0
        Dim valorD As Double = 0
        ''Recupera por debito ou credito
        contaA = legandaContaA.Text
        contaB = legandaContaB.Text
        contaC = legandaContaC.Text
        contaD = legandaContaD.Text

        Try
        ' Only a caption of exactly "Débito" reads the debit box; any other text reads the credit
        ' box. For example, caption "Crédito" with credit box "150" gives valorA = 150.
        If (legendaOperacaoA.Text = "Débito") Then
            valorA = CDbl(textoDebitoA.Text)
        Else
            valorA = CDbl(textoCreditoA.Text)
        End If

        If (legendaOperacaoB.Text = "Débito") Then
            valorB = CDbl(textoDebitoB.Text)
        Else
            valorB = CDbl(textoCreditoB.Text)
        End If

        If (legendaOperacaoC.Text = "Débito") Then
            valorC = CDbl(textoDebitoC.Text)
        Else
            valorC = CDbl(textoCreditoC.Text)
        End If


        If (legendaOperacaoD.Text = "Débito") Then
            valorD = CDbl(textoDebitoD.Text)
        Else
            valorD = CDbl(textoCreditoD.Text)
        End If
        Catch ex As InvalidCastException
            MessageBox.Show("Valor inválido.")
            Exit Sub
        End Try

        ' A new poster is built for each click from the shared connection string.
        lancadorTrans = New Lanrobex.LancamentoDiversos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The captions go along so the callee gets each slot's direction; valorA and valorB are
        ' turned into strings by CStr, using the current culture's number format, while valorC and
        ' valorD stay Double.
        lancadorTrans.LANCAR_UMA_UMA_OPERACAO_COM_DUAS_CONTAS(comentario, autor, contaA, contaB, contaC, contaD, legendaOperacaoA.Text, legendaOperacaoB.Text, legendaOperacaoC.Text, legendaOperacaoD.Text, CStr(valorA), CStr(valorB), valorC, valorD)

    End Sub


    ''' <summary>
    ''' Load does no setup, so the slots start in whatever state their controls are created with.
    ''' </summary>
    Private Sub FzLancamentoDiversos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
