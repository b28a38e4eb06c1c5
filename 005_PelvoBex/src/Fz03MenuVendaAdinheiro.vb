' A user control that shows a grid of documents filtered by a date range and a user. On load it
' bounds both date pickers between the installation date and today, fills the user combo, enables
' the document actions according to the EUPOSSO privilege flags, and hides test-only grid columns.
' It then resets both dates to today and calls CARREGAR_TABELA_GERAL as the last step.
' PINTAR_TABELA_INSERCAO colours each grid row from its own cell values: cell 8 for the type, cell
' 11 for cancellation, cell 14 for the ITF mark, and cells 9 and 18 for a highlight on cell 1.
Imports Torvalor.UniversalForms
Imports Bunifu.Framework.UI


Partial Public Class Fz03MenuVendaAdinheiro
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Column21 and Column22 are the only checkbox columns declared here; every other grid column
    ''' listed is a text column.
    ''' </summary>
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label

    ''' <summary>
    ''' Rebuilds the user filter list from the database using the shared connection string, so it
    ''' can be called again without leaving duplicates.
    ''' </summary>
    Public Sub LISTAR_UTILIZADORES()

        ' Clearing first means repeated calls replace the list instead of appending to it.
        comboFuncionarios.Items.Clear()

        comboFuncionarios.Items.Add("Todos")

        ' The usernames are added in the order LISTAR_TODOS_USERNAME returns them.
        For Each rem_Obs As String In Torvalor.UniversalForms.Utilizador.LISTAR_TODOS_USERNAME(dalbenia.String_de_Conexao)

            comboFuncionarios.Items.Add(rem_Obs)

        Next

    End Sub

    ''' <summary>
    ''' Copies each privilege flag into the Enabled state of a button and of its menu counterpart,
    ''' so both entry points to an action follow the same right.
    ''' </summary>
    Private Sub CONTROLO_DE_PRIVILEGIOS()

        '----------------------------------------------------RECIBO 

        Me.botaoFacturaRecibo.Enabled = EUPOSSO.EMITIR_FACTURA_recibo

        Me.botaoFactura.Enabled = EUPOSSO.EMITIR_FACTURA

        Me.botaoNotaCredito.Enabled = EUPOSSO.EMITIR_nota_de_credito

        Me.botaoRecibo.Enabled = EUPOSSO.EMITIR_RECIBO

        '----------------------------------------------------RECIBO 

        Me.itemAnularVenda.Enabled = EUPOSSO.ANULAR_DOCUMENTO


        '------------------------------------------------------------------------------------------


        Me.botaoFacturaRecibo.Enabled = EUPOSSO.EMITIR_FACTURA_recibo

        Me.botaoFactura.Enabled = EUPOSSO.EMITIR_FACTURA

        ' Only Enabled is set here; Load sets this item's Visible after this call, so an item can
        ' be enabled yet hidden outside test mode.
        Me.NotaDeCréditoEmAndamentoToolStripMenuItem.Enabled = EUPOSSO.EMITIR_nota_de_credito


        Me.opcaoRecibo.Enabled = EUPOSSO.EMITIR_RECIBO

        '------------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' The order matters: the pickers get their bounds before their values are set, the combo is
    ''' filled before its text is set, and the grid is loaded last.
    ''' </summary>
    Private Sub Fz03MenuVendaAdinheiro_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The installation date becomes the earliest date either picker accepts.
        Dim DATA_INICIACAO As DateTime = Torvalor.LicencaControladorACC.BUSCAR_DATA_DE_INSTALACAO(dalbenia.String_de_Conexao)

        Me.textoDataInicio.MinDate = DATA_INICIACAO    'DO modulo de registo do dia 

        ' DateTimePicker throws if MaxDate is set below MinDate, so this step depends on the
        ' installation date being no later than today.
        Me.textoDataInicio.MaxDate = Now.Date


        Me.textoDataFim.MinDate = DATA_INICIACAO     'DO modulo de registo do dia 

        Me.textoDataFim.MaxDate = Now.Date

        ' The combo must be filled before the current user's name is written into it on the next
        ' lines.
        LISTAR_UTILIZADORES()


        Dim motor_do_carro As String = EU2.USER_NAME

        ' Preselects the logged-in user, so the filter starts on that user's own documents.
        Me.comboFuncionarios.Text = motor_do_carro


        ' The user filter and its label are shown only when the user may administer the system or
        ' sales. Otherwise the combo stays hidden while still holding the user's own name.
        Me.comboFuncionarios.Visible = EUPOSSO.ADMINISTAR_O_SISTEMA Or EUPOSSO.ADMINISTRAR_VENDAS

        Me.Label9.Visible = EUPOSSO.ADMINISTAR_O_SISTEMA Or EUPOSSO.ADMINISTRAR_VENDAS

        '==========================================================================\
        Me.Tabela.Columns(6).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        ' Grid columns 6 through 11 share one test-mode flag, so they appear or hide together.
        Me.Tabela.Columns(7).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Tabela.Columns(8).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Tabela.Columns(9).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Tabela.Columns(10).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Me.Tabela.Columns(11).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        ' The status strip is shown only in test mode.
        Me.StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        '==========================================================================`

        Call CONTROLO_DE_PRIVILEGIOS()

        ' Setting Visible after CONTROLO_DE_PRIVILEGIOS keeps that routine to Enabled states only;
        ' visibility here depends on test mode alone.
        Me.NotaDeCréditoEmAndamentoToolStripMenuItem.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' When this screen setting is on, column widths fit only the rows currently on screen.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda Then
            Me.Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If
        '==================================================ULTIMA_ACTUALIZACAO==========================================================================

        '==============================================DATAS ACTUAIS==================================================================


        Me.textoDataInicio.Value = Now.Date.Date
        ' Today equals MaxDate, so this value is always inside the range set above. Both pickers
        ' start on the same day, giving a one-day range.
        Me.textoDataFim.Value = Now.Date.Date


        '==================================================ULTIMA_ACTUALIZACAO==========================================================================

        '==============================================DATAS ACTUAIS==================================================================


        Me.CARREGAR_TABELA_GERAL()

    End Sub


    ''' <summary>
    ''' Repaints every grid row from its own cell values. Foreground starts black and background
    ''' starts from cell 0's existing colour, and each rule below can override them.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()

        Dim contraste_Da_Letra As Color

        Dim ESTILO_BASE As DataGridViewCellStyle = New DataGridViewCellStyle()

        Dim TOTAL_DE_LINHAS As Integer = Me.Tabela.Rows.Count

        Dim FIXIFICADOR_DE_LINHAS As Integer = 0

        ' Runs over all rows from index 0, so an empty grid makes no changes.
        For indice = FIXIFICADOR_DE_LINHAS To TOTAL_DE_LINHAS - 1

            contraste_Da_Letra = Color.Black

            ' The background is read back from the row, so a row keeps a colour from an earlier
            ' pass unless one of the branches below replaces it.
            Dim contraste_De_fundo As Color = Me.Tabela.Rows(indice).Cells(0).Style.BackColor


            ' Unlike cells 8, 11 and 14, this value is not upper-cased, so the "FT" test further
            ' down is case-sensitive.
            Dim valor_Flag_Descricao As String = Me.Tabela.Rows(indice).Cells(9).Value

            Dim TEM_CODIGO_A_INDICAR As Boolean = Me.Tabela.Rows(indice).Cells(18).Value

            ' Upper-casing lets "tp" and "TP" pick the same colour.
            Dim SE_TIVER_TIPO_DOCUMENTO As String = UCase(Me.Tabela.Rows(indice).Cells(8).Value)

            ' Only the foreground depends on the type, and the checks below can still override it.
            ' For example, "pp" gives green text, but if cell 11 reads "Anulado" the row becomes
            ' white on black.
            Select Case SE_TIVER_TIPO_DOCUMENTO

                Case "TP"
                    contraste_Da_Letra = Color.Blue

                Case "PP"
                    contraste_Da_Letra = Color.Green

                Case "NP"
                    contraste_Da_Letra = Color.Red

                Case Else
                    contraste_Da_Letra = Color.Black

            End Select

            Dim SE_ESTIVER_cancelado As Boolean

            ' A row counts as cancelled when the first letter of cell 11 is "A" in any case.
            SE_ESTIVER_cancelado = Strings.Left(UCase(Me.Tabela.Rows(indice).Cells(11).Value), 1) = "A"

            Dim SE_FOR_ITF_TS As String = UCase(Me.Tabela.Rows(indice).Cells(14).Value)

            ' Cancellation is checked first, so it wins over the ITF mark in cell 14.
            If SE_ESTIVER_cancelado Then

                contraste_Da_Letra = Color.White

                contraste_De_fundo = Color.Black

            ElseIf SE_FOR_ITF_TS = "T" Then ' ([ITF]="T")

                ' An ITF value of "T" (or "t") replaces the type colour with purple text on a
                ' WhiteSmoke background.
                contraste_Da_Letra = Color.Purple

                contraste_De_fundo = Color.WhiteSmoke

            ElseIf SE_FOR_ITF_TS = "P" Then

                ' An ITF value of "P" gives purple text on black.
                contraste_Da_Letra = Color.Purple

                contraste_De_fundo = Color.Black

            End If

            ' The chosen foreground is written to cells 0 through 22, which is 23 cells in every
            ' row.
            Me.Tabela.Rows(indice).Cells(0).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(1).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(2).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(3).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(4).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(5).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(6).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(7).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(8).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(9).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(10).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(11).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(12).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(13).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(14).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(15).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(16).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(17).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(18).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(19).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(20).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(21).Style.ForeColor = contraste_Da_Letra
            Me.Tabela.Rows(indice).Cells(22).Style.ForeColor = contraste_Da_Letra

            '----------------------------------------------------------------------------------------------------------------------

            Me.Tabela.Rows(indice).Cells(0).Style.BackColor = contraste_De_fundo
            ' The background is written to the same 23 cells, which makes cell 0's colour the one
            ' the next pass reads back.
            Me.Tabela.Rows(indice).Cells(1).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(2).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(3).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(4).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(5).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(6).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(7).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(8).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(9).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(10).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(11).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(12).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(13).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(14).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(15).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(16).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(17).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(18).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(19).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(20).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(21).Style.BackColor = contraste_De_fundo
            Me.Tabela.Rows(indice).Cells(22).Style.BackColor = contraste_De_fundo

            ' This runs after the whole-row writes, so the red marker on cell 1 is not
            ' overwritten. It needs both the boolean in cell 18 and an exact "FT" in cell 9.
            If TEM_CODIGO_A_INDICAR And (valor_Flag_Descricao = "FT") Then

                contraste_Da_Letra = Color.White

                contraste_De_fundo = Color.Red

                ' Only cell 1 changes here; the rest of the row keeps the colours chosen above.
                Me.Tabela.Rows(indice).Cells(1).Style.ForeColor = contraste_Da_Letra
                Me.Tabela.Rows(indice).Cells(1).Style.BackColor = contraste_De_fundo

            End If

        Next

    End Sub

End Class
