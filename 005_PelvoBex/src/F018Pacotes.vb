' Edits one package lot through a form whose label rodapeIdPacoteLote picks the mode: "Novo" means
' a new lot, and any other text is taken as an existing lot's id. On load, an existing lot's
' factory, name, designation, quantity and notes fill the fields. The save button then either adds
' a lot or updates only its quantity through dd, shows the result and closes the form.
Imports Lanrobex

Public Class F018Pacotes

    ''' <summary>
    ''' The load and save handlers share this object, built from one connection string.
    ''' </summary>
    Dim dd As New Pacote(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub F018Pacotes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The label must hold its value before the form loads, because this check runs only here.
        If rodapeIdPacoteLote.Text <> "Novo" Then
            Dim ff As New Pacote(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ff = dd.BUSCAR_UM_PACOTE(rodapeIdPacoteLote.Text)
            rodapeFabrica1.Text = ff.Codigo_Fabrica
            textoNomeFabrica.Text = ff.Nome_Fabrica
            textoDesignacaoLote.Text = "LOTE Nº " + ff.Designacao
            textoQuantidade.Text = ff.Quantidade
            txtObservacao.Text = ff.Observacao
        End If
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' Empty notes become this default text, and the add path passes it as the designation.
        Dim msg As String = "Nenhum comentário"
        If txtObservacao.Text <> "" Then
            msg = txtObservacao.Text
        End If
        If rodapeIdPacoteLote.Text = "Novo" Then
            Dim P_CodleFabrica As String
            Dim P_Quantidade As String
            Dim P_Data As Date
            Dim p_Designacao As String
            Dim EFETUADO As Boolean

            P_CodleFabrica = rodapeFabrica1.Text
            P_Quantidade = textoQuantidade.Text
            ' Today's date, with the time at midnight.
            P_Data = Now.Date.Date
            p_Designacao = msg
            EFETUADO = dd.ADICIONAR_OU_COMPRAR(P_CodleFabrica, P_Quantidade, P_Data, p_Designacao)
            If EFETUADO = True Then
                MessageBox.Show("UM LOTE FOI ADICIONADO COM SUCESSO!", "Inserção de dados", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("FALHA AO TENTAR ADICIONAR UM LOTE!", "Inserção de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Me.Close()
        Else
            Dim EFETUADO As Boolean
            Dim iD As String
            Dim Quantidade_Fabrica As Integer
            iD = rodapeIdPacoteLote.Text
            ' The text is converted to Integer here, so non-numeric text raises an exception
            ' before any update runs.
            Quantidade_Fabrica = textoQuantidade.Text
            EFETUADO = dd.ACTUALIZAR_CAPACIDADE_DO_LOTE(iD, Quantidade_Fabrica)
            If EFETUADO = True Then
                MessageBox.Show("A CAPACIDADE DO LOTE FOI ACTUALIZADA COM SUCESSO!", "Actualização de dados", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("FALHA AO TENTAR ACTUALIZAR!", "Actualização de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Me.Close()
        End If
    End Sub

End Class
