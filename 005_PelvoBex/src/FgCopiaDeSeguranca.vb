' Lists backup copies in a grid, creates new backups and restores the database from a chosen copy.
' A row click and the Buscar file dialog both end in BUSCAR_E_ESCREVER_UMA_COPIA_PARA_RESTAURO,
' which writes the file path into the rodapeCaminho label only when that file exists. The restore
' button then reads that label, the copy code in rodapeCodigoCopia and the motive in ComboBox1.
' The description checkbox and text box keep a "True"/"False" string in rodapeComentarioCorrecto,
' which EXECUTAR_A_COPIA converts with CBool before backing up. A successful restore restarts the
' application.
Imports Lanrobex
Imports Lanrobex.CopiasSigenatica
Imports Torvalor.Validar

Public Class FgCopiaDeSeguranca
    ''' <summary>
    ''' Shared by the listing, the lookup of one copy and the backup run; CARREGAR_RESTAURO declares
    ''' its own local rr, which hides this field there.
    ''' </summary>
    Dim rr As New CopiasSigenatica(LIGACOES_LOCAL.USCAR_STRING_DE_CONEXAO_LOCAL())

    Private Sub SELECCIONAR_COPIA_INTERNA(ByVal Linha As Integer)
        Dim Id As String
        Dim tipo As String

        ' The row is the clicked one: Mono raises CellClick before it selects the row.
        If Linha >= 0 Then
            ' RowIndex is -1 for a header click, which is skipped; cells follow the column order
            ' CARREGAR_TABELA adds, so cell 1 is the copy code and cell 5 is "Local" or "Externo",
            ' and a local row compares as "LOCAL".
            Id = tabela2.Rows(Linha).Cells(1).Value
            tipo = tabela2.Rows(Linha).Cells(5).Value
            If UCase(tipo) = "LOCAL" Then
                Dim r As New CopiasSigenatica(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                r = rr.Buscar_uma_copia(Id)
                ' The path is the configured copies folder joined by "/" to the file name stored
                ' for that code; whether that file exists decides which buttons show.
                Dim Caminho50 As String = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Copias & "/" & r.Nome_do_Ficheiro
                rodapeCodigoCopia.Text = Id
                BUSCAR_E_ESCREVER_UMA_COPIA_PARA_RESTAURO(Caminho50)
            Else
                ' An external copy cannot be restored from its row, so only the Buscar button is
                ' offered; rodapeCaminho and rodapeCodigoCopia keep whatever they last held.
                botaoBuscar.Visible = True
                botaoRestaurar.Visible = False
                fotoDoWinRar.Text = "INDISPONÍVEL!"
                fotoDoWinRar.ForeColor = Color.Red
            End If
        End If
    End Sub

    Private Sub BUSCAR_DADOS_PARA_COPIA_EXTERNA()
        ' Shows why an external copy cannot be restored.
        Dim Aviso As String = "não é possível fazer o restauro desta cópia." & vbNewLine & "Porque ela se encontra noutro dispositivo"
        MessageBox.Show(Aviso)
    End Sub

    Private Sub CARREGAR_TABELA()
        tabela2.Rows.Clear()
        Dim lista As New List(Of CopiasSigenatica)
        lista = rr.LISTAR_SUBSSIDIOS_RESUMIDAMENTE
        ' Running row number shown in column 0, starting at 1 for the first copy.
        Dim iii As Integer = 0
        For Each p As CopiasSigenatica In lista
            iii = iii + 1
            Dim ID As String
            Dim Descricao, DataRegisto, Restaurar, Hora As String
            ID = p.Codigo
            Descricao = p.Descricao
            DataRegisto = p.DataRegisto
            ' Hour and minute each go through the integer-to-string conversion with length 2 and
            ' are joined as hour, ": ", minute.
            Hora = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(p.Hora, 2)
            Dim Minuto = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(p.Minuto, 2)
            Hora = Hora + ": " + Minuto

            Dim Local As String = "Local"
            ' Eh_Externo holds -1, the VB value of True, for copies kept on another device; any
            ' other value is shown as Local.
            If p.Eh_Externo = -1 Then
                Local = "Externo"
            End If
            Restaurar = "Restaurar a partir daqui"
            tabela2.Rows.Add(iii, ID, Descricao, DataRegisto, Hora, Local)

        Next
        ' No row starts selected, so a copy becomes the restore target only through a click.
        tabela2.ClearSelection()
    End Sub

    Private Sub BUSCAR_E_ESCREVER_UMA_COPIA_PARA_RESTAURO(Caminho50 As String)

        ' rodapeCaminho changes only when the file exists; on a missing or empty path it keeps its
        ' previous text while the restore button is hidden.
        If My.Computer.FileSystem.FileExists(Caminho50) Then
            fotoDoWinRar.Visible = True
            rodapeCaminho.Text = Caminho50
            fotoDoWinRar.Text = "PRONTO"
            fotoDoWinRar.ForeColor = Color.Green
            botaoRestaurar.Visible = True
            botaoBuscar.Visible = False

        Else
            botaoBuscar.Visible = True
            fotoDoWinRar.Visible = True
            fotoDoWinRar.Text = "INDISPONÍVEL!"
            fotoDoWinRar.ForeColor = Color.Red
            botaoRestaurar.Visible = False
        End If

    End Sub

    Private Sub EXECUTAR_RESTAURO()
        ' A path longer than 10 characters counts as chosen; the placeholder "VAZIO" (5
        ' characters) or an empty label fails and shows the no-selection message.
        If rodapeCaminho.Text.Length > 10 Then
            Dim motivo As String = ComboBox1.Text
            Dim usuario As String = EU2.USER_NAME
            ' The code comes from the last row click; a file picked with Buscar does not change
            ' it.
            Dim Codigo As String = rodapeCodigoCopia.Text
            Dim Caminho As String = rodapeCaminho.Text
            Dim retorno As Boolean
            ' ADICIONAR returns whether the restore succeeded; only True leads to the restart.
            retorno = RestauroSigenatico.ADICIONAR(Codigo, motivo, usuario, Caminho)
            If retorno Then
                Dim texto As String
                texto = "O restauro foi efectuado!" & vbNewLine & vbNewLine & "Para concluir a operação, o sistema será reiniciado"
                MessageBox.Show(texto, "JALNEVAN/Restauro de dados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' After a successful restore the application restarts and this process ends: under
                ' Mono, Application.Exit ends only the innermost of the nested ShowDialog loops.
                Application.Restart()
                End
            Else
                MessageBox.Show("O restauro falhou. tente novamente!", "Restauro de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Nenhum ponto de restauro foi seleccionado!", "Restauro de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub FgCopiaDeSeguranca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer labels that carry the path, the code and the validation flag are shown only
        ' in test mode; they still hold that state when hidden.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAR_TABELA()
        CARREGAR_RESTAURO()
    End Sub

    Private Sub tabela2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela2.CellClick
        SELECCIONAR_COPIA_INTERNA(e.RowIndex)
    End Sub

    Private Sub EXECUTAR_A_COPIA()
        ' Used when no description is asked for.
        Dim descricao As String = "Sem descrição"
        If selectorAddDescricao.Checked Then
            ' The flag is the text "True" or "False" written by the checkbox and text-change
            ' handlers; CBool turns it into the Boolean.
            If CBool(rodapeComentarioCorrecto.Text) Then
                descricao = textoDescricao.Text
                ' Runs the backup with the description, the customise option, the user, the
                ' database path, the copies folder and the secondary backup location; afterwards
                ' the form either closes or reloads the grid so the new copy appears.
                rr.EXECTAR_UM_BACK_UP_DO_SERVIDOR33(descricao, selectorPersonalizar.Checked, True, EU2.USER_NAME, VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_Completo_do_Banco, VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Copias, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Local_do_BackUp_Secundario)
                If selectorFecharNoFinal.Checked Then
                    Me.Close()
                Else
                    CARREGAR_TABELA()
                End If
            Else
                Dim TextoGeral, Texto2, ComentarioErrado As String
                TextoGeral = "Optou por digitar descrição. Então por favor, digite uma descrição " & vbNewLine
                Texto2 = "válida (de 7 à 55 dígitos) ou desctive a opção de adicionar descrição."
                ComentarioErrado = TextoGeral + Texto2
                MessageBox.Show(ComentarioErrado, "JALNEVAN/Validação de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            rr.EXECTAR_UM_BACK_UP_DO_SERVIDOR33(descricao, selectorPersonalizar.Checked, True, EU2.USER_NAME, VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_Completo_do_Banco, VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Copias, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Local_do_BackUp_Secundario)
            If selectorFecharNoFinal.Checked Then
                Me.Close()
            Else
                CARREGAR_TABELA()
            End If

        End If
    End Sub

    Private Sub botaoRestaurar_Click(sender As Object, e As EventArgs) Handles botaoRestaurar.Click
        ' The restore needs three things first: a path other than "VAZIO", a motive other than the
        ' placeholder (both compared upper-case), and a Yes in the confirmation.
        If UCase(rodapeCaminho.Text) <> "VAZIO" Then
            If UCase(ComboBox1.Text) <> "SELECCIONE UM MOTIVO" Then
                Dim Mensagem As String
                Mensagem = EU2.Adjectivo & "Tem certeza de que deseja fazer o restauro do sistema?"
                If MessageBox.Show(Mensagem, "JALNEVAN/Confirmação de restauro!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim certezAbsoluta As Boolean = True

                    'INICIAR O RESTAURO
                    EXECUTAR_RESTAURO()
                End If
            Else
                Dim meg As String = EU2.Adjectivo & "Por favor, seleccione o motivo do Restauro do sistema"
                MessageBox.Show(meg, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim meg As String = EU2.Adjectivo & "Por favor, Seleccione um ponto de restauro na lista" & vbNewLine
            Dim mmm As String = "Ou Busque uma cópia num local específico" & vbNewLine & "Clicando no botão <<Buscar>>"
            Dim mega As String = meg + mmm
            MessageBox.Show(mega, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub botaoBuscar_Click(sender As Object, e As EventArgs) Handles botaoBuscar.Click
        Dim ext As String = AGORAMEMOLocal.Extensao_do_ficheiro_de_Back_up
        Dim abrirJanelaDeBusca As New OpenFileDialog
        ' With ext as the configured extension, the filter offers *.ext first and then all files.
        abrirJanelaDeBusca.Filter = "Cópia de segurança (*." + ext + ")|*." + ext + "|All files (*.*)|*.*"
        abrirJanelaDeBusca.ShowDialog()
        Dim Caminho50 As String
        ' The dialog result is not checked; on cancel FileName is empty, FileExists fails and the
        ' unavailable state is shown.
        Caminho50 = abrirJanelaDeBusca.FileName

        BUSCAR_E_ESCREVER_UMA_COPIA_PARA_RESTAURO(Caminho50)
    End Sub

    Private Sub textoDescricao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoDescricao.KeyPress
        ' Enter (character 13) in the description box starts the backup, the same as the button.
        If e.KeyChar = Chr(13) Then
            EXECUTAR_A_COPIA()
        End If
    End Sub

    Private Sub selectorAddDescricao_CheckedChanged(sender As Object, e As EventArgs) Handles selectorAddDescricao.CheckedChanged
        If selectorAddDescricao.Checked = True Then
            ' Clearing the text may raise TextChanged, which sets the flag to "False" and shows
            ' the length message; the assignments after it decide the final state, so the
            ' unchecked branch still ends with the legend hidden and the flag "True".
            textoDescricao.Text = ""
            legendaDescricao.Visible = True
            legendaValidacaoComentario.Visible = True
            textoDescricao.Visible = True
            rodapeComentarioCorrecto.Text = "False"
        Else
            textoDescricao.Text = ""
            legendaDescricao.Visible = False
            legendaValidacaoComentario.Visible = False
            textoDescricao.Visible = False
            rodapeComentarioCorrecto.Text = "True"
        End If
    End Sub

    Private Sub CARREGAR_RESTAURO()
        Dim rr As New RestauroSigenatico
        ' If no restore exists, the three text boxes keep their designer text.
        rr = RestauroSigenatico.BUSCAR_ULTIMO_RESTAURO()
        If rr.Este_restauro_existe Then
            textoNumeroDeReposicoes.Text = RestauroSigenatico.QUANTOS_RESTAUROS_EXISTEM()
            textoDataUltimaReposicao.Text = rr.Tempo_completo
            textoDescricaMotivoRestauro.Text = rr.Descricao
        End If
    End Sub

    Private Sub textoDescricao_TextChanged(sender As Object, e As EventArgs) Handles textoDescricao.TextChanged
        Dim strinTexto As String = textoDescricao.Text
        Dim EstadoDosCagacteres As Boolean = Nao_existem_Caracteres_estranhos(strinTexto)
        ' Valid means 6 to 50 characters inclusive and no character rejected by
        ' Nao_existem_Caracteres_estranhos; for example, "abcde" (5 characters) fails on length
        ' and sets the flag to "False" whatever its characters.
        If strinTexto.Length >= 6 And strinTexto.Length <= 50 Then
            If EstadoDosCagacteres Then
                legendaValidacaoComentario.Visible = False
                rodapeComentarioCorrecto.Text = "True"
            Else
                legendaValidacaoComentario.Text = "Digitou caracteres não permitidos. Use caracteres simples."
                legendaValidacaoComentario.Visible = True
                rodapeComentarioCorrecto.Text = "False"
            End If
        Else
            legendaValidacaoComentario.Text = "O comentáriodeve conter ente 6 e 50 dígitos."
            legendaValidacaoComentario.Visible = True
            rodapeComentarioCorrecto.Text = "False"
        End If
    End Sub

    Private Sub botaoEfectuarCopia_Click(sender As Object, e As EventArgs) Handles botaoEfectuarCopia.Click
        ' Same path as pressing Enter in the description box.
        EXECUTAR_A_COPIA()
    End Sub
End Class
