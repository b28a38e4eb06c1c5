' Windows form that lists exemption reasons in the grid Tabela and lets the user edit a reason or
' switch it between active and inactive. On load, and after each save or state change,
' CARREGAR_TABELA_GERAL reloads every record from dd, colours the rows and resets the buttons.
' EDITAR copies the selected record into the edit fields and shows the top panel, and
' botaoAdicionar then saves through dd. The footer label rodapeIdMotivo holds the code of the
' record being edited, which decides how a save is handled. Grid columns are: 0 running number, 1
' code, 2 designation, 3 state text.
Imports System.Drawing.Color
Imports Lanrobex

Public Class FrmMotivodDeIsencao
    ''' <summary>
    ''' Shared data object that every list, lookup, update and state change in this form goes
    ''' through.
    ''' </summary>
    Dim dd As New MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ii As New Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Sets the text colour of cells 0 to 3 in each row: green when column 3 reads "ACTIVADO", and
    ''' red for any other state text.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim aa As New DataGridViewCellStyle
        Dim cItens As Integer = Tabela.Rows.Count
        For i As Integer = 0 To cItens - 1
            Dim corLinha = Black
            ' UCase lets "Activado" and "activado" both match the green case.
            Select Case CStr(UCase(Tabela.Rows(i).Cells(3).Value))
                Case "ACTIVADO"
                    corLinha = Green
                Case Else
                    corLinha = Red
            End Select
            Tabela.Rows(i).Cells(0).Style.ForeColor = corLinha
            Tabela.Rows(i).Cells(1).Style.ForeColor = corLinha
            Tabela.Rows(i).Cells(2).Style.ForeColor = corLinha
            Tabela.Rows(i).Cells(3).Style.ForeColor = corLinha
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from dd.LISTAR_TODOS. Each row gets the running count a, passed to the
    ''' converter with length 2, followed by the record's code, designation and state.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL()
        Dim aa As New List(Of MotivoDeIsencao)
        aa = dd.LISTAR_TODOS
        Tabela.Rows.Clear()
        Dim a As Integer = 0
        Dim n As Double = 0
        For Each k In aa
            a += 1
            Dim numeroActual As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(a, 2)
            Tabela.Rows.Add(numeroActual, k.Codigo_motivo, k.Designacao1, k.Estado1)
        Next
        ' With no row selected, CONTROLAR_VISIBILIDADE_DOS_BOTOES disables the edit button and the
        ' activation option.
        Tabela.ClearSelection()
        PINTAR_TABELA_INSERCAO()
        CONTROLAR_VISIBILIDADE_DOS_BOTOES()
        ' Save stays disabled until EDITAR loads a record, so a save needs a record opened first.
        botaoAdicionar.Enabled = False
    End Sub
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        contentorTopoMovel.Visible = False
        ' The footer label that carries the record code is shown only while the test flag is set.
        rodapeIdMotivo.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' Saves the edit fields. The footer text chooses between the shared ADICIONAR call and an
    ''' update of an existing code.
    ''' </summary>
    Private Sub botaoAdicionar_Click(sender As System.Object, e As System.EventArgs) Handles botaoAdicionar.Click
        Dim aa As String = textoDesignacao.Text
        Dim descAux As String = textoDescricao.Text
        Dim n As Double = 0.0
        ' The checkbox Boolean is kept as the text "True" or "False" here and turned back into a
        ' Boolean by CBool for the update.
        Dim a As String = selectorActivado.Checked
        Dim t As Double = 0.0
        Dim codigoMotivo As String = rodapeIdMotivo.Text
        ' In this branch the grid is not reloaded, so save stays enabled.
        If codigoMotivo = "Novo" Then
            MotivoDeIsencao.ADICIONAR(aa, descAux, codigoMotivo)
            MessageBox.Show("Por favor seleccione um Imposto!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' The footer holds the code that EDITAR loaded, which tells the update which record to
            ' change.
            Dim k As Boolean = dd.Actualiar(codigoMotivo, aa, descAux, CBool(a))
            Dim msg As String
            If k = True Then
                Dim rr As String() = {"DADOS GRAVADOS COM SUCESSO!"}
                msg = String.Concat(rr)
                MessageBox.Show(msg, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                textoDesignacao.Text = ""
                ' After a successful save the footer is set to "Vazio" and only the designation
                ' box is cleared; the description box and checkbox keep their values.
                rodapeIdMotivo.Text = "Vazio"
                contentorTopoMovel.Visible = False
            Else
                MessageBox.Show("Não foi possível gravas os dados!" & vbNewLine & "Tente novamente!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            ' The grid reloads whether the update worked or not, which disables save again.
            CARREGAR_TABELA_GERAL()
        End If
    End Sub
    ''' <summary>
    ''' Loads the record whose code is in column 1 of the selected row into the edit fields. It does
    ''' nothing when no row is selected.
    ''' </summary>
    Private Sub EDITAR()
        If Tabela.SelectedRows.Count = 0 Then Exit Sub
        Dim aa As String = Tabela.SelectedRows(0).Cells(1).Value
        Dim ll As New MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ll = Me.dd.BUSCAR_UM_MOTIVO_POR_CODIGO(aa)
        rodapeIdMotivo.Text = ll.Codigo_motivo
        textoDesignacao.Text = ll.Designacao1
        textoDescricao.Text = ll.DescricaoCompleta
        selectorActivado.Checked = ll.Esta_Activo
        contentorTopoMovel.Visible = True
        ' The reload clears the grid selection, so the edit button and activation option are set
        ' again right after.
        CARREGAR_TABELA_GERAL()
        botaoEditar.Enabled = False
        botaoAdicionar.Enabled = True
        itemEditar.Enabled = False
    End Sub
    ''' <summary>
    ''' Sets the selected record's state to False after the user confirms. The record is
    ''' deactivated, not deleted.
    ''' </summary>
    Private Sub itemExcluir_Click(sender As System.Object, e As System.EventArgs) Handles itemExcluir.Click
        Dim aa As String = Tabela.SelectedRows(0).Cells(1).Value
        If MessageBox.Show("Tem certeza de que deseja Desactivar este Imposto?", "Confirmação de activação", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Dim k As Boolean = dd.ACTUALIZAR_OU_DESACTIVAR(aa, False)
            If k = True Then
                Dim r As String = "DADOS GRAVADOS COM SUCESSO!"
                MessageBox.Show(r, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                CARREGAR_TABELA_GERAL()
            Else
                MessageBox.Show("Não foi possível excluir o registo!" & vbNewLine & "Por favor tente novamente.", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    Private Sub itemEditar_Click(sender As System.Object, e As System.EventArgs) Handles itemEditar.Click
        EDITAR()
    End Sub


    Private Sub Tabela_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela.CellDoubleClick
        EDITAR()
    End Sub
    ''' <summary>
    ''' Edit and the activation option are enabled only when exactly one row is selected. The
    ''' option's caption is set from that row's state, and OpcaoActivar_Click reads the caption
    ''' back.
    ''' </summary>
    Private Sub CONTROLAR_VISIBILIDADE_DOS_BOTOES()
        If Tabela.SelectedRows.Count = 1 Then
            botaoEditar.Enabled = True
            Dim k As String = UCase(Tabela.SelectedRows(0).Cells(3).Value)
            If k = "ACTIVADO" Then
                OpcaoActivar.Text = "Desactivar"
            Else
                OpcaoActivar.Text = "Activar"
            End If
            OpcaoActivar.Enabled = True
        Else
            botaoEditar.Enabled = False
            OpcaoActivar.Enabled = False
        End If
    End Sub
    Private Sub botaoEditar_Click(sender As System.Object, e As System.EventArgs) Handles botaoEditar.Click
        EDITAR()
    End Sub
    Private Sub Tabela_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela.CellClick
        CONTROLAR_VISIBILIDADE_DOS_BOTOES()
    End Sub
    Private Sub botaoSair_Click(sender As System.Object, e As System.EventArgs) Handles botaoSair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows fixed help text about the state and criterion fields.
    ''' </summary>
    Private Sub botaoAjuda_Click(sender As System.Object, e As System.EventArgs) Handles botaoAjuda.Click
        Dim campoEstado As String = String.Concat(New String() {"=== Campo ESTADO do Imposto ==="})
        Dim msgEstado As String = "1 - Os impostos no estado <INACTIVOS> Serão ignorados pelo sistema" & vbNewLine & "Ou seja, o sistema só vai considerar os impostos <ACTIVOS>"
        Dim msgCampoEstado As String = campoEstado & vbNewLine & msgEstado & vbNewLine
        Dim campoCritério_Do_Imposto = "=== Campo CRITÉRIO DO IMPOSTO ==="
        Dim msgValorFixo = "a) - O critério <MONTANTE> indica que o valor do imposto é estático e não depende da taxa;"
        Dim msgdependeTaxa = "b) - O Critério <TAXA> indica que o valor do imposto depende da taxa definida;"
        Dim msgCampoCriterio As String = campoCritério_Do_Imposto & vbNewLine & msgValorFixo & vbNewLine & msgdependeTaxa
        Dim mensagemCompleta = msgCampoEstado & vbNewLine & msgCampoCriterio
        MessageBox.Show(mensagemCompleta, "Instrutivo", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Toggles the selected record's state based on the caption set by
    ''' CONTROLAR_VISIBILIDADE_DOS_BOTOES.
    ''' </summary>
    Private Sub OpcaoActivar_Click(sender As System.Object, e As System.EventArgs) Handles OpcaoActivar.Click
        Dim nn As String = Tabela.SelectedRows(0).Cells(1).Value
        Dim estado As Boolean = False
        ' For example, a row showing "Activado" gives the caption "Desactivar", so estado stays
        ' False and the record is deactivated.
        If UCase(OpcaoActivar.Text) = "ACTIVAR" Then
            estado = True
        End If
        Dim k As Boolean = dd.ACTUALIZAR_OU_DESACTIVAR(nn, estado)
        If k = True Then
            Dim r As String = "Acção bem sucedida!"
            MessageBox.Show(r, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CARREGAR_TABELA_GERAL()
        Else
            MessageBox.Show("Não foi possível concluir a acção!" & vbNewLine & "Por favor tente novamente.", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub
End Class
