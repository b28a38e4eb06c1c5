' Windows form that loads security and backup settings from the stored state constants, then saves
' each one as a preference when its control loses focus or is validated. On load, the shared `dd`
' instance fetches the constants that fill the three numeric fields, the backup path box and the
' path mode combo. Each save routine opens its own `ProcuradorDePreferencias` on the same
' connection string and writes one key. The matching label turns green when that write returns
' True and black otherwise. The backup path is chosen through the combo and the folder dialog, and
' is saved only when it is a keyword or an existing directory.
Imports Lanrobex
Public Class FzConfiguracaoDeSeguranca

    ''' <summary>
    ''' Holds the connection used to read the constants when the form loads; the save routines do
    ''' not use it.
    ''' </summary>
    Dim dd As New ConstantesDoEstado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub BUSCAR_CONSTANTES_DO_ESTADOVALORES()
        Dim AlvoxeConstante As New ConstantesDoEstado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        AlvoxeConstante = dd.BUSCAR_TODAS_CONSTANTES

        textoLimiteDeTentativas.Value = AlvoxeConstante.U1_Limite_de_tentativas_de_login
        textoTempoDaSenha.Value = AlvoxeConstante.U1_Tempo_da_senha
        textoTempoDeCopia.Value = AlvoxeConstante.U1_Tempo_da_Back_up

        textoLocal.Text = AlvoxeConstante.Local_do_BackUp_Secundario

        ' The combo shows "Personalizado" only when a secondary backup location is flagged as
        ' configured, otherwise "Sistema".
        If AlvoxeConstante.Local_do_BackUp_Secundario_Esta_Configurado = True Then
            comboLocalGeral.Text = "Personalizado"
        Else
            comboLocalGeral.Text = "Sistema"
        End If

    End Sub

    Private Sub FzConfiguracaoDeSeguranca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call BUSCAR_CONSTANTES_DO_ESTADOVALORES()
    End Sub
    Private Sub ACTUAALIZAR_NUMERO_DE_TENTATIVAS()
        ' The field value is converted to an integer before being stored under the preference key
        ' below.
        Dim NTentativas As Integer = Convert.ToInt32(textoLimiteDeTentativas.Value)
        Dim resposta As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        If resposta.ACTUALIZAR_PREFERENCIA_Inteiras("LimiteDeTentativasDeLogin", NTentativas) = True Then
            Label10.ForeColor = Color.Green
        Else
            Label10.ForeColor = Color.Black
        End If
    End Sub
    Private Sub ACTUAALIZAR_TEMPO_DE_SENHAS()
        Dim NTentativas As Integer = Convert.ToInt32(textoTempoDaSenha.Value)
        Dim resposta As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        If resposta.ACTUALIZAR_PREFERENCIA_Inteiras("User_DaysToUpdatePassword", NTentativas) = True Then
            Label9.ForeColor = Color.Green
        Else
            Label9.ForeColor = Color.Black
        End If
    End Sub
    Private Sub ACTUAALIZAR_TEMPO_DE_COPIA_DE_SEGURANCA()
        Dim NTentativas As Integer = Convert.ToInt32(textoTempoDeCopia.Value)
        Dim resposta As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        If resposta.ACTUALIZAR_PREFERENCIA_Inteiras("User_DaysToBackUp", NTentativas) = True Then
            Label3.ForeColor = Color.Green
        Else
            Label3.ForeColor = Color.Black
        End If
    End Sub
    Private Sub ACTUAALIZAR_CAMINHO_DA_COPIA_DE_SEGURANCA()
        ' Upper-casing makes the keyword test case-insensitive, so "sistema" or "Local" count as
        ' keywords.
        Dim nome_caminho As String = UCase(textoLocal.Text) 'como se for um nome validador
        Dim DIRECTORIOS_EXISTE As Boolean = My.Computer.FileSystem.DirectoryExists(textoLocal.Text)
        ' Keywords are accepted without touching the disk; any other text must name an existing
        ' directory, or nothing is saved and the label turns black.
        If nome_caminho = "SISTEMA" Or nome_caminho = "LOCAL" Or DIRECTORIOS_EXISTE = True Then
            Dim freterno As String = textoLocal.Text
            Dim resposta As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            If resposta.ACTUALIZAR_PREFERENCIA_STRING("BK_LocalSecundarioDeCopias", freterno) = True Then
                Label8.ForeColor = Color.Green
            Else
                Label8.ForeColor = Color.Black
            End If
        Else
            Label8.ForeColor = Color.Black
        End If


    End Sub

    ''' <summary>
    ''' This value is saved on Leave, while the two duration fields save on Validating.
    ''' </summary>
    Private Sub textoLimiteDeTentativas_Leave(sender As Object, e As EventArgs) Handles textoLimiteDeTentativas.Leave
        Call ACTUAALIZAR_NUMERO_DE_TENTATIVAS()
    End Sub

    Private Sub textoTempoDaSenha_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles textoTempoDaSenha.Validating
        Call ACTUAALIZAR_TEMPO_DE_SENHAS()
    End Sub

    Private Sub textoTempoDeCopia_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles textoTempoDeCopia.Validating
        Call ACTUAALIZAR_TEMPO_DE_COPIA_DE_SEGURANCA()
    End Sub

    Private Sub comboLocalGeral_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboLocalGeral.SelectedIndexChanged
        Dim nome_caminho As String = UCase(comboLocalGeral.Text)

        ' "VAZIO" is treated like the keywords: the path resets to "Sistema" and the browse button
        ' is hidden.
        If nome_caminho = "SISTEMA" Or nome_caminho = "LOCAL" Or nome_caminho = "VAZIO" Then
            textoLocal.Text = "Sistema"
            botaoBuscarLocal.Visible = False
        Else

            ' The check uses the current path text rather than the combo text, so an existing
            ' custom directory is kept unchanged.
            Dim DIRECTORIOS_EXISTE As Boolean = My.Computer.FileSystem.DirectoryExists(textoLocal.Text)

            ' Clearing the path and showing the browse button makes the user pick a folder before
            ' a custom location can be saved.
            If DIRECTORIOS_EXISTE = False Then
                botaoBuscarLocal.Visible = True
                textoLocal.Text = ""
            End If

        End If
    End Sub

    Private Sub botaoBuscarLocal_Click(sender As Object, e As EventArgs) Handles botaoBuscarLocal.Click
        Dim Resposta As DialogResult = FolderBrowserDialog1.ShowDialog

        ' Cancelling the dialog, or choosing a folder that does not exist, resets the path to
        ' "Sistema".
        If Resposta = Windows.Forms.DialogResult.OK Then
            Dim Caminho As String = FolderBrowserDialog1.SelectedPath

            Dim DIRECTORIOS_EXISTE As Boolean = My.Computer.FileSystem.DirectoryExists(Caminho)

            If DIRECTORIOS_EXISTE = True Then

                textoLocal.Text = Caminho
            Else

                Dim MENSAGEM1 As String = "Não escolheu um director válido!"
                Dim TITULO As String = "JALNEVAN/Notificação"
                MessageBox.Show(MENSAGEM1, TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)

                textoLocal.Text = "Sistema"

            End If

        Else

            textoLocal.Text = "Sistema"
        End If

    End Sub

    ''' <summary>
    ''' The combo and the browse button both save on Validating, so the path is written whichever of
    ''' them the user leaves.
    ''' </summary>
    Private Sub comboLocalGeral_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles comboLocalGeral.Validating
        Call ACTUAALIZAR_CAMINHO_DA_COPIA_DE_SEGURANCA()
    End Sub

    Private Sub botaoBuscarLocal_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles botaoBuscarLocal.Validating
        Call ACTUAALIZAR_CAMINHO_DA_COPIA_DE_SEGURANCA()
    End Sub
End Class
