' A Windows Forms screen for warehouse sales. On load it starts the local and remote connections,
' loads the current company's values and privileges, and fills the central container with a
' product menu control. Its buttons open modal dialogs: the sales menu, a category editor, two
' warehouse transfer forms and a stock card. Most dialogs receive their inputs through footer text
' boxes. After either transfer dialog closes, the product menu is rebuilt through MENU_PRODUTO,
' the only method here that replaces the container's content.
Imports Torvalor


Public Class F000021_VENDASARMAZEM
 
    ''' <summary>
    ''' Opens the sales-only menu as a modal child kept off the taskbar, with its back and restart
    ''' buttons made visible first.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim F001 As New frmMenuSoVendas
        F001.ShowInTaskbar = False
        F001.botaoVoltar.Visible = True
        F001.botaoVoltarSeparador.Visible = True
        F001.botaoReiniciar2.Visible = True
        F001.ShowDialog()

    End Sub
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim codigo_da_empresa_local As String


        ' The text of the username box serves as the company code; EU2 and the value loader both
        ' receive it before privileges are applied.
        codigo_da_empresa_local = Me.textoUsername.Text
        EU2.Cria(codigo_da_empresa_local)
        Iniciando.Carregar_Valores(codigo_da_empresa_local)
        'UserPrivilegios
        EUPOSSO.EXECUTAR_PRIVILEGIOS()

    End Sub


    Private Sub F000021_VENDASARMAZEM_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Company values are loaded only after both connection initialisers have run, and the
        ' product menu is built last.
        LIGACOES_LOCAL.INICIALIZAR()
        Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        MENU_PRODUTO()
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs)
    End Sub


    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
    End Sub


    Private Sub MENU_PRODUTO()
        ' Disposing a child control also removes it from Controls, so counting down from the last
        ' index keeps the remaining indices valid; counting up would skip every other control.
        For i As Integer = contentorSala.Controls.Count - 1 To 0 Step -1
            contentorSala.Controls(i).Dispose()
        Next
        contentorSala.Controls.Clear()
        Dim Menu020 As New Fz02MenuProdutos17
        Menu020.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Menu020)
    End Sub

    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
    End Sub


    Private Sub Button19_Click(sender As System.Object, e As System.EventArgs) Handles Button19.Click
        MENU_PRODUTO()
    End Sub

    ''' <summary>
    ''' Nivel50 is compared with the numbers 1, 2 and 3 after numeric conversion, so "2" opens the
    ''' level-two editor and any other number shows the invalid-level message.
    ''' </summary>
    Private Sub BUSCAR_UMA_CATEGORIA(ByVal Nivel50 As String)
        Dim Stringdeconexao As String
        Stringdeconexao = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        Dim estamosEmTeste As Boolean
        estamosEmTeste = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim F02MicroCategoriaProdutoSoN1 As Torvalor.UniversalForms.F02MicroCategoriaProdutoSoN1
        Dim F02MicroCategoriaProdutoSoN2 As Torvalor.UniversalForms.F02MicroCategoriaProdutoSoN2
        Dim F02MicroCategoriaN3 As Torvalor.UniversalForms.F02MicroCategoriaN3

        If Nivel50 = 1 Then
            ' Each branch builds a fresh editor marked "Novo", passes the connection string and
            ' the test flag as text ("True" or "False"), waits for it to close and then disposes
            ' it.
            F02MicroCategoriaProdutoSoN1 = New Torvalor.UniversalForms.F02MicroCategoriaProdutoSoN1
            F02MicroCategoriaProdutoSoN1.rodapeCodigoMicroCategoria.Text = "Novo"
            F02MicroCategoriaProdutoSoN1.rodapeStringDeConexao.Text = Stringdeconexao
            F02MicroCategoriaProdutoSoN1.rodapeEstamosEmTeste.Text = estamosEmTeste
            F02MicroCategoriaProdutoSoN1.ShowDialog()
            F02MicroCategoriaProdutoSoN1.Dispose()

        Else

            If Nivel50 = 2 Then
                F02MicroCategoriaProdutoSoN2 = New Torvalor.UniversalForms.F02MicroCategoriaProdutoSoN2
                F02MicroCategoriaProdutoSoN2.rodapeCodigoMicroCategoria.Text = "Novo"
                F02MicroCategoriaProdutoSoN2.rodapeStringDeConexao.Text = Stringdeconexao
                F02MicroCategoriaProdutoSoN2.rodapeEstamosEmTeste.Text = estamosEmTeste
                F02MicroCategoriaProdutoSoN2.ShowDialog()
                F02MicroCategoriaProdutoSoN2.Dispose()


            Else
                If Nivel50 = 3 Then
                    F02MicroCategoriaN3 = New Torvalor.UniversalForms.F02MicroCategoriaN3
                    F02MicroCategoriaN3.rodapeCodigoMicroCategoria.Text = "Novo"
                    F02MicroCategoriaN3.rodapeStringDeConexao.Text = Stringdeconexao
                    F02MicroCategoriaN3.rodapeEstamosEmTeste.Text = estamosEmTeste
                    F02MicroCategoriaN3.ShowDialog()
                    F02MicroCategoriaN3.Dispose()
                Else
                    MessageBox.Show("Nível de categoria inválido!")
                End If

            End If
        End If

    End Sub

    Private Sub Button8_Click_1(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        ' The category level comes from a shared navigation setting rather than from this form.
        Call BUSCAR_UMA_CATEGORIA(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Nivel_de_categorias)
   
    End Sub

    Private Sub Button40_Click(sender As System.Object, e As System.EventArgs) Handles Button40.Click
        Dim codigodoproduto As String
        ' The product code is fixed at "0001" and handed to the transfer dialog through its footer
        ' text box.
        codigodoproduto = "0001"

        Dim frm As New FrmTransferirParaArmazemB
        frm.rodapeCodigoProduto.Text = codigodoproduto
        frm.ShowDialog()
        frm.Dispose()
        ' Rebuilding the menu after the dialog is disposed replaces the previous product menu
        ' control with a new one.
        MENU_PRODUTO()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim codigodoproduto As String
        codigodoproduto = "0001"

        Dim frm As New FrmTransferirParaArmazemA
        frm.rodapeCodigoProduto.Text = codigodoproduto
        frm.ShowDialog()
        frm.Dispose()
        MENU_PRODUTO()
    End Sub

    Private Sub Button29_Click(sender As System.Object, e As System.EventArgs) Handles Button29.Click
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim F02FichaDeStoqueSuper As New F02FichaDeStoqueSuper
        ' The stock card is opened for the same fixed product code and disposed once closed.
        F02FichaDeStoqueSuper.rodapeCodigoProduto.Text = "0001"
        F02FichaDeStoqueSuper.ShowDialog()
        F02FichaDeStoqueSuper.Dispose()
    End Sub
End Class
