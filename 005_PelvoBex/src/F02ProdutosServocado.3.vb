Imports Lanrobex
Partial Public Class F02ProdutosServocado
    Inherits System.Windows.Forms.Form

    Sub FrmProduto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        rodapeUsarCodigoManual.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_UsarCodigoManual.ToString
        rodapeUsarLeitor.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS
        PREPARAR_CAMPOS()
        LISTAR_MOTIVO_DE_ISENCAO()
        LISTAR_IMPOSTOS()
        LISTAR_MICRO_CATEGORIAS()
        BUSCAR_E_ESCREVER_UM_PRODUTO()
    End Sub
    Private Sub VERIFICAR_EXISTENCIA()
        Dim jaExiste As Boolean = ppdd.JA_EXISTE_UM_PRODUTO_COM_ESTE_NOME_Alem_deste(rodapeCodigoProduto.Text, textoDesignacao.Text)
        Select Case jaExiste
            Case True
                textoDesignacao.ForeColor = Color.Red
                tempoNomeProduto.Enabled = True
                imagemValidaNome.Visible = True
            Case Else
                textoDesignacao.ForeColor = Color.Black
                ' Stopping the timer halts the blinking, and the image is then hidden so it does
                ' not stay stuck visible.
                tempoNomeProduto.Enabled = False
                ' The footer text is converted to Boolean here; it must read as True, False or a
                ' number, or the conversion throws.
                If rodapeInalteravel.Text Then textoDesignacao.ForeColor = Color.Blue
                imagemValidaNome.Visible = False
        End Select
    End Sub
    Private Sub textoDesignacao_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoDesignacao.TextChanged
        VERIFICAR_EXISTENCIA()
        VALIDAR_TODOS_CAMPOS()
        VERIFICAR_EXISTENCIA()
    End Sub
    ''' <summary>
    ''' Each tick flips the warning image: odd counts show it, even counts hide it, so ticks 1, 2, 3
    ''' give shown, hidden, shown. The counter is never reset, so a new warning keeps the old phase.
    ''' </summary>
    Private Sub tempoNomeProduto_Tick(sender As System.Object, e As System.EventArgs) Handles tempoNomeProduto.Tick
        TempoTempo80 += 1
        If TempoTempo80 Mod 2 = 1 Then
            imagemValidaNome.Visible = True
        Else
            imagemValidaNome.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Discarding typed keys means a value can only be picked from the list.
    ''' </summary>
    Private Sub comboMicroCategoria_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles comboMicroCategoria.KeyPress
        e.Handled = True
    End Sub
    Private Sub comboMetodo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub
    Private Sub comboImposto_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles comboImposto.KeyPress
        e.Handled = True
    End Sub
    Private Sub comboMotivoIsencao_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles comboMotivoIsencao.KeyPress
        e.Handled = True
    End Sub

    Private Sub textoTempoDeGarantia_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoTempoDeGarantia.TextChanged
        VALIDAR_TODOS_CAMPOS()
    End Sub
End Class
