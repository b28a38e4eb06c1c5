' Lists the user's overdue or nearly due billing documents in the grid and lets the user switch
' each document's expiry notification on or off. Loading the form calls LISTAR_TUDO, which fetches
' the documents from DocumentoFacturacaoVencido, fills one row per document and colours the rows.
' Every cell click goes to DESACTIVAR, which reads the hidden columns of the clicked row, saves
' the toggled state and rebuilds the grid. The column positions used by Rows.Add must match the
' indexes read back by PINTAR_TABELA_INSERCAO and DESACTIVAR.
Imports System.Windows.Forms.DataVisualization.Charting
Imports Torvalor.TimeMask
Imports Torvalor.Mes
Imports Torvalor.Datas
Imports Torvalor.String
Imports Torvalor.Macro
Imports VB = Microsoft.VisualBasic
Imports Torvalor.UniversalForms

Public Class FrmDocVencidosFTC
    ''' <summary>
    ''' Colours columns 0 to 4 of each row green when column 8 (days remaining) is above zero, and
    ''' red otherwise. Zero days left counts as red.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim TABELA_DE_EMISSAO As New DataGridViewCellStyle
        Dim linhas As Integer = Tabela.Rows.Count
        For i As Integer = 0 To linhas - 1 Step 1
            Dim cor_de_texto As Color = Color.Black


            Dim cod_do_documento_SIGE As String = Tabela.Rows(i).Cells(1).Value
            Dim codigo_do_documento_AGT As String = Tabela.Rows(i).Cells(12).Value
            Dim nome_tipo_documento As String = Tabela.Rows(i).Cells(9).Value
            Dim valor_notificacao As String = Tabela.Rows(i).Cells(3).Value

            ' Column 8 holds the DiasRestantes value added by LISTAR_TUDO. CInt throws if the cell
            ' is empty.
            Dim notificacao As Integer = CInt(Tabela.Rows(i).Cells(8).Value)

            If notificacao > 0 Then
                cor_de_texto = Color.Green
            Else
                cor_de_texto = Color.Red
            End If

            Tabela.Rows(i).Cells(0).Style.ForeColor = cor_de_texto
            Tabela.Rows(i).Cells(1).Style.ForeColor = cor_de_texto
            Tabela.Rows(i).Cells(2).Style.ForeColor = cor_de_texto
            Tabela.Rows(i).Cells(3).Style.ForeColor = cor_de_texto
            Tabela.Rows(i).Cells(4).Style.ForeColor = cor_de_texto
        Next
    End Sub

    ''' <summary>
    ''' Clears the grid and rebuilds it from the data layer, so it is safe to call again after any
    ''' change.
    ''' </summary>
    Private Sub LISTAR_TUDO()
        Dim USER As String = EU2.USER_NAME


        ' CBool on the footer text accepts "TRUE"/"FALSE" or a number. Any other text throws
        ' InvalidCastException.
        Dim mostrar_tudo As String = UCase(Me.rodapeMostrarTudo.Text)
        Dim LISTA_DE_DOCUMENTOS_VENCIDOS As New List(Of DocumentoFacturacaoVencido)
        LISTA_DE_DOCUMENTOS_VENCIDOS = DocumentoFacturacaoVencido.LISTAR_TODOS_DOCUMENTOS(USER, CBool(mostrar_tudo))
        Dim NUMERO_DE_LINHAS As Integer = 0
        Tabela.Rows.Clear()

        For Each doc As DocumentoFacturacaoVencido In LISTA_DE_DOCUMENTOS_VENCIDOS
            NUMERO_DE_LINHAS += 1
            Dim numero_de_registo As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(NUMERO_DE_LINHAS, 2)
            Dim id_modulos As String = doc.CodigoDocumentoSige
            Dim id_processo As String = doc.CodigoDocumentoAGT
            Dim codigo_documento_AGT As String = doc.CodigoDocumentoAGT
            Dim nome_do_cliente As String = doc.NomeDoCliente
            Dim Telefone_Cliente As String = doc.TelefoneDoCliente
            Dim id_tipo_documento As String = doc.CodigoTipo
            Dim nome_tipo_documento As String = doc.NomeTipo
            Dim nome_modulo As String = doc.CodigoModulo
            Dim restam As Integer = doc.DiasRestantes
            Dim data_de_registo As String = CStr(doc.DataEmissao.Date)
            ' Keeps the first ten characters of the date text. This drops the time part only when
            ' the culture's short date is ten characters long.
            data_de_registo = VB.Left(data_de_registo, 10)
            Dim notificacao As Boolean = doc.NotificacaoActivaEN

            Dim tipo_documento As String = nome_tipo_documento + " [" + codigo_documento_AGT + "]"
            Dim mensagem As String = "Normal"

            ' Exactly one label is chosen. A value of 0 or 1 gives "Faltam (n) dia/s", for example
            ' 1 gives "Faltam (1) dia/s". Any negative value gives "Documento Vencido", and 2 or
            ' more stays "Normal".
            If restam >= 0 And restam < 2 Then
                mensagem = "Faltam (" & restam & ") dia/s"
            ElseIf restam < 0 Then
                mensagem = "" & "Documento Vencido" & ""
            End If

            Dim estado As String = "Desactivar"

            ' The button text names the action the click will perform, so it is the opposite of
            ' the current state.
            If notificacao = True Then
                estado = "Desactivar"
            Else
                estado = "Activar"
            End If

            Dim accao As String = "Pré-Visualizar"

            ' Column order here sets the indexes used elsewhere: 6 action button, 7 preview, 8
            ' days remaining, 9 type code, 12 module code and 13 notification flag.
            Me.Tabela.Rows.Add(numero_de_registo, id_modulos, tipo_documento, mensagem, nome_do_cliente, Telefone_Cliente, estado, accao, restam, id_tipo_documento, id_modulos, codigo_documento_AGT, nome_modulo, notificacao, data_de_registo)

        Next
        ' Colouring must run after all rows exist, because it walks Tabela.Rows by index.
        PINTAR_TABELA_INSERCAO()
        Me.Tabela.ClearSelection()
    End Sub

    ''' <summary>
    ''' Acts only when exactly one cell is selected. Clicking column 6 toggles the notification and
    ''' column 7 previews. Clicks on other columns do nothing.
    ''' </summary>
    Private Sub DESACTIVAR()
        If Me.Tabela.SelectedCells.Count = 1 Then


            Dim linha_selecionada_tabela As Integer = Me.Tabela.SelectedCells(0).RowIndex
            Dim CELULA_ACTIVAR As Integer = 6
            Dim CELULA_PREVISUALIZAR As Integer = 7
            Dim RETORNO_DA_OPERACAO As Boolean
            If Me.Tabela.SelectedCells(0).ColumnIndex = CELULA_ACTIVAR Then

                Dim cod_doc_modulos As String = Me.Tabela.Rows(linha_selecionada_tabela).Cells(1).Value
                Dim cod_agt As String = Me.Tabela.Rows(linha_selecionada_tabela).Cells(12).Value
                Dim tipo_documento As String = Me.Tabela.Rows(linha_selecionada_tabela).Cells(9).Value


                ' UCase turns the stored Boolean into "TRUE" or "FALSE", which then converts back
                ' to Boolean on assignment.
                Dim estado_notificao As Boolean = UCase(Me.Tabela.Rows(linha_selecionada_tabela).Cells(13).Value)

                Dim ACTIVAR As Boolean = Not estado_notificao

                ' The new state is the inverse of the stored flag, so each click flips the
                ' notification.
                RETORNO_DA_OPERACAO = DocumentoFacturacaoVencido.ACTUALIZAR_NOTIFICACAO_DE_VENCIMENTO(cod_agt, tipo_documento, cod_doc_modulos, ACTIVAR)


                If RETORNO_DA_OPERACAO = True Then
                    Dim msn As String = "" & If(ACTIVAR, "NOTIFICAÇÃO ACTIVADA!", "NOTIFICAÇÃO DESACTIVADA!") & ""
                    MessageBox.Show(msn, "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' Reloading after success refreshes the flag and button text that the next
                    ' click will read.
                    LISTAR_TUDO()

                Else
                    Dim msn As String = "" & "Falha ao tentar executar a operação!" & ""
                    MessageBox.Show(msn, "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            ElseIf Me.Tabela.SelectedCells(0).ColumnIndex = CELULA_PREVISUALIZAR Then
                MessageBox.Show("PRÉ-VISUALIZAR")
                Dim cod_modulo As String = Me.Tabela.Rows(linha_selecionada_tabela).Cells(1).Value
                LISTAR_TUDO()
            End If
        Else
            Dim msn As String = "" & "Por favor seleccione um registo!" & ""
            MessageBox.Show(msn, "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    ''' <summary>
    ''' Shows the preview message only when the single selected cell is in column 6.
    ''' </summary>
    Private Sub PREVISUALIZAR()
        If Me.Tabela.SelectedCells.Count = 1 Then


            Dim linha_selecionada_tabela As Integer = Me.Tabela.SelectedCells(0).RowIndex
            Dim CELULA_PREVISUALIZAR As Integer = 6

            If Me.Tabela.SelectedCells(0).ColumnIndex = CELULA_PREVISUALIZAR Then
                MessageBox.Show("pré-visualizar")
                Dim cod_modulo As String = Me.Tabela.Rows(linha_selecionada_tabela).Cells(1).Value
            End If
        Else
            Dim msn As String = "" & "Por favor seleccione um registo!" & ""
            MessageBox.Show(msn, "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub


    Private Sub FrmDocVencidosFTC_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LISTAR_TUDO()
    End Sub

    ''' <summary>
    ''' Every cell click is sent to DESACTIVAR, which decides from the column what to do.
    ''' </summary>
    Private Sub Tabela_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela.CellClick
        DESACTIVAR()
    End Sub
End Class
