' Lists the licensable modules in a grid and lets the user activate, deactivate, register or
' initialize them. Load first sets footer visibility and the initialize button, then fills the
' grid through CARREGAR_TABELA, which always ends by calling PINTAR_TABELA_INSERCAO to colour the
' rows. The painting reads the grid by column position, so it depends on the column order
' CARREGAR_TABELA writes. Activation changes and closing the registration dialog both reload the
' grid afterwards.
Imports Torvalor

Public Class F00MenuModulos

    ''' <summary>
    ''' Colours every row from two cells: column 7 holds the active flag written as "Sim"/"Não", and
    ''' column 8 holds the remaining days as a plain integer.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estilo As New DataGridViewCellStyle
        Dim linhas As Integer = Tabela.Rows.Count - 1

        For linha As Integer = 0 To linhas
            Dim corLetras As System.Drawing.Color = Color.Black
            Dim corCelula As System.Drawing.Color = Color.Black

            Dim StrActivo As String = UCase(Tabela.Rows(linha).Cells(7).Value)
            Dim strDiasRestante As String = UCase(Tabela.Rows(linha).Cells(8).Value)

            ' UCase turns the "Sim" written by CARREGAR_TABELA into "SIM", so the match does not
            ' depend on letter case; only column 7 gets this blue/red colour.
            If StrActivo = "SIM" Then
                corCelula = Color.Blue
            Else
                corCelula = Color.Red
            End If

            ' The uppercased day count is converted back to a number for this comparison, so a
            ' cell holding 15 gives green text and 0 or a negative count gives red.
            If strDiasRestante > 0 Then
                corLetras = Color.Green
            Else
                corLetras = Color.Red
            End If

            Me.Tabela.Rows(linha).Cells(0).Style.ForeColor = corLetras
            Me.Tabela.Rows(linha).Cells(1).Style.ForeColor = corLetras
            Me.Tabela.Rows(linha).Cells(2).Style.ForeColor = corLetras
            Me.Tabela.Rows(linha).Cells(3).Style.ForeColor = corLetras
            Me.Tabela.Rows(linha).Cells(4).Style.ForeColor = corLetras
            Me.Tabela.Rows(linha).Cells(5).Style.ForeColor = corLetras
            Me.Tabela.Rows(linha).Cells(6).Style.ForeColor = corLetras

            Me.Tabela.Rows(linha).Cells(7).Style.ForeColor = corCelula
            Me.Tabela.Rows(linha).Cells(8).Style.ForeColor = corLetras
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch on every call, so it can be rerun after any change without
    ''' duplicating rows.
    ''' </summary>
    Private Sub CARREGAR_TABELA()
        Tabela.Rows.Clear()
        Dim controlador As New LicencaControladorACC
        Dim lista As New List(Of LicencaControladorACC)

        lista = LicencaControladorACC.LISTAR_MODULOS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada)
        Dim contador As Integer

        ' The counter gives each row a running position starting at 1, in the order the list is
        ' returned.
        For Each itm As LicencaControladorACC In lista
            contador += 1
            Dim número As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(contador, 2)
            Dim codigoModulo As String = itm.Codigo_Modulo
            Dim nomeModulo As String = itm.Nome_Modulo
            Dim NomeComputador As String = itm.NomeComputador
            Dim serial As String = itm.Serial
            Dim dataAtivação As String = itm.Data_Registo_Serial
            ' The remaining days are stored twice: as display text in column 5 and as a bare
            ' integer in column 8, which the colouring reads.
            Dim tempoRestanteStr As String = itm.Tempo_Restante & " (dias)"
            Dim tempoRestanteInt As Integer = itm.Tempo_Restante
            Dim estado As String = "Não"
            If itm.Activado = True Then
                estado = "Sim"
            Else
                estado = "Não"
            End If

            ' The column order here (number, code, name, serial, date, days text, computer, state,
            ' days integer) is what the other methods index by position: 1 for the code, 7 for the
            ' state, 8 for the days.
            Tabela.Rows.Add(contador, codigoModulo, nomeModulo, serial, dataAtivação, tempoRestanteStr, NomeComputador, estado, tempoRestanteInt)
        Next

        Tabela.ClearSelection()
        PINTAR_TABELA_INSERCAO()
    End Sub

    Private Sub PREPARAR_DADOS()
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' The initialize button is enabled when the footer text field reads as True or the program
        ' is in test mode.
        botaoInicializar.Enabled = rodapeEditavel.Text = True Or NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
    End Sub

    Private Sub F00MenuModulos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        PREPARAR_DADOS()
        CARREGAR_TABELA()
    End Sub

    ''' <summary>
    ''' Acts on the first selected row only, sending its module code (column 1) and the wanted
    ''' state; the grid is reloaded only when the update succeeds.
    ''' </summary>
    Private Sub ACTIVAR_DESACTIVAR(ByVal Activar_ou_Desctivar50 As Boolean)
        Dim controlador As New LicencaControladorACC

        If Tabela.SelectedRows.Count >= 1 Then
            Dim codigoModulo As String = Tabela.SelectedRows(0).Cells(1).Value
            Dim resultado As Boolean = LicencaControladorACC.Activar_ou_desactivar(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, codigoModulo, Activar_ou_Desctivar50)
            If resultado = True Then
                Dim mensagem As String = "Acção bem sucedida!"
                MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                CARREGAR_TABELA()
            Else
                MessageBox.Show("Falha ao actualizar os dados", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mensagem As String = "Por favor seleccione um módulo."
            MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub ActivarEsteMóduloToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ActivarEsteMóduloToolStripMenuItem.Click
        ACTIVAR_DESACTIVAR(True)
    End Sub

    Private Sub DesactivarEsteMóduloToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DesactivarEsteMóduloToolStripMenuItem.Click
        ACTIVAR_DESACTIVAR(False)
    End Sub

    Private Sub Tabela_Click(sender As System.Object, e As System.EventArgs) Handles Tabela.Click
        ' Runs only when exactly one row is selected and enables just the action that would change
        ' the row's current state, so an active module can only be deactivated and vice versa.
        If Tabela.SelectedRows.Count = 1 Then
            Dim ActivoDesactivo As String = UCase(Tabela.SelectedRows(0).Cells(7).Value)
            If UCase(ActivoDesactivo) = "SIM" Then
                ActivarEsteMóduloToolStripMenuItem.Enabled = False
                DesactivarEsteMóduloToolStripMenuItem.Enabled = True
            Else
                ActivarEsteMóduloToolStripMenuItem.Enabled = True
                DesactivarEsteMóduloToolStripMenuItem.Enabled = False
            End If
        End If
    End Sub

    Private Sub botaoRegistar_Click(sender As System.Object, e As System.EventArgs) Handles botaoRegistar.Click
        If Tabela.SelectedRows.Count < 1 Then
            MessageBox.Show("Por favor seleccione um módulo.", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Column 1 holds the module code that the registration form needs.
        Dim código As String = Tabela.SelectedRows(0).Cells(1).Value

        Dim FrmRegisto As New UniversalForms.FrmRegistoDeLicenca
        FrmRegisto.rodapeCodigoModuloInformado.Text = código
        FrmRegisto.rodapeNifDoCliente.Text = NAVEGANDO.NÓS_SOMOS.Contribuinte
        FrmRegisto.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' The same connection string is passed both as the data connection and as the licence
        ' connection.
        FrmRegisto.rodapeStringDeConexaoDeLicencas.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' The dialog is modal, so the reload below runs only after the form is closed, picking up
        ' any new serial or activation.
        FrmRegisto.ShowDialog()
        CARREGAR_TABELA()
    End Sub

    Private Sub botaoInicializar_Click(sender As System.Object, e As System.EventArgs) Handles botaoInicializar.Click
        ' Initializes all modules with today's date and gets back how many were initialized; a
        ' count of zero is reported as a warning.
        Dim numeroInicializados As Integer = LicencaControladorACC.INICIALIZAR_TODOS_MODULOS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Now.Date)
        If numeroInicializados > 0 Then
            Dim mensagem As String = "(" & numeroInicializados & ") Módulos foram ninicializados"
            MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim mensagem As String = "Nenhum módulo foi inicializado!"
            MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
End Class
