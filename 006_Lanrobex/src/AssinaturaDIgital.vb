''' <summary>
''' Torvalor's signing helpers, with this part's own signing of a document text.
''' </summary>
Public Class AssinaturaDIgital
    Inherits Torvalor.AssinaturaDIgital
    ''' <summary>
    ''' Connection string handed in at construction; the constructor is the only place in this class
    ''' that sets it.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Gives back a status text rather than throwing: a fixed message when signing is switched off,
    ''' and an error text after a failure has been shown to the user.
    ''' </summary>
    Public Function ASSINAT_ESTE_TEXTO77777(ByVal Texto50 As String, ByVal UsarAssinaturaDigital50 As Boolean, ByVal EstamosEmTexte50 As Boolean, ByVal dalbenia_DO_modeloNsabiyame50 As String) As String
        If UsarAssinaturaDigital50 = True Then
            Try


            Catch ex As Exception
                ' The user sees a message box before the error text is returned, so the caller
                ' still receives a string.
                Dim mensagemm As String = "Ocorreu um problema!" + vbCrLf + "O documento não foi assinado." + vbCrLf + "Informe ao desenvolvedor da aplicação"
                MessageBox.Show(mensagemm, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return "Não xtá dar para assinar o texto. Verificar a classe Assinatura digital"
            End Try
        Else
            ' Checked before any signing work, so a disabled flag never reaches the Try block.
            Return "O uso de assinatura está desativado"
        End If
        Return Nothing
    End Function
End Class
