' Fills two text boxes on load from the stored preferences "ClientePrivFE" and "ClientePubFE", so
' the user can view or edit the electronic-invoicing keys. Saving first checks that both texts
' look like PEM blocks. It then writes both keys and sets the boolean preference "AderiuNaFE" to
' True, showing one success or failure message for the whole save.
Imports Lanrobex

Public Class FrmAdesaoFE

    Dim constantes As New ConstantesDeTesouraria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Only the load path uses this instance; saving creates its own.
    ''' </summary>
    Dim procurador As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub BUSCAR_E_ESCREVER()
        'Buscar a chave publica e a privada...
        textoChavePrivada.Text = CStr(procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_OBJECTO("ClientePrivFE"))
        textoChavePublica.Text = CStr(procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_OBJECTO("ClientePubFE"))

    End Sub

    Private Sub botaoCalcelar_Click(sender As Object, e As EventArgs) Handles botaoCalcelar.Click
        Me.Close()
    End Sub

    Private Sub GRAVAR_OS_DADOS()
        'Aqui vamos gravar os nossos dados...

        'Obter os dados do formulario..
        Dim chavePrivada As String = textoChavePrivada.Text
        Dim chavePublica As String = textoChavePublica.Text
        Dim sim As Boolean = True
        'Gravar os dados...

        Dim procurador As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim resultado1 As Boolean = procurador.ACTUALIZAR_PREFERENCIA_STRING_BIG("ClientePrivFE", chavePrivada)

        Dim resultado2 As Boolean = procurador.ACTUALIZAR_PREFERENCIA_STRING_BIG("ClientePubFE", chavePublica)

        Dim resultado3 As Boolean = procurador.ACTUALIZAR_PREFERENCIA_booleana("AderiuNaFE", sim)


        ' All three updates have already run before this check, so a failure in one does not stop
        ' the others; any False result gives the failure message.
        Dim resultado4 As Boolean = resultado1 And resultado2 And resultado3

        If resultado4 = True Then
            Dim Texto1 As String = "A ADESÃO À FACTURAÇÃO ELECTRÓNICA FOI REALIZADA COM SUCESSO!"
            MessageBox.Show(Texto1, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form closes only on success, leaving it open so the user can retry after a
            ' failure.
            Me.Close()
        Else
            Dim Texto1 As String = "NÃO FOI POSSÍVEL ADERIR À FACTURAÇÃO ELECTRÓNICA."
            MessageBox.Show(Texto1, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Function ESTA_NO_FORMATO_PEM(ByVal Texto50 As String) As Boolean

        If String.IsNullOrWhiteSpace(Texto50) Then
            Return False
        End If

        ' Trimming first keeps surrounding whitespace from breaking the ^ and $ anchors.
        Dim cadeia As String = Texto50.Trim()

        ' The \1 backreference requires the END label to equal the BEGIN label, so "BEGIN PUBLIC
        ' KEY" paired with "END PRIVATE KEY" fails. Whitespace must separate the body from both
        ' markers. The body itself is not checked as Base64.
        Dim padrao As String = "^-----BEGIN ([A-Z ]+)-----\s+(.+?)\s+-----END \1-----$"

        ' Singleline lets . match newlines, so a multi-line key body still matches.
        Return System.Text.RegularExpressions.Regex.IsMatch(cadeia, padrao, System.Text.RegularExpressions.RegexOptions.Singleline)


    End Function

    Private Sub FrmAdesaoFE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BUSCAR_E_ESCREVER()
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        Dim chavePrivima As String = textoChavePrivada.Text
        ' Both the private and the public key must be in PEM format before saving.
        If ESTA_NO_FORMATO_PEM(chavePrivima) AndAlso ESTA_NO_FORMATO_PEM(textoChavePublica.Text) Then
            GRAVAR_OS_DADOS()
        Else
            Dim Texto1 As String = "As chaves devem estar no formato PEM."
            MessageBox.Show(Texto1, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
