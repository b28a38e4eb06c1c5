' Shared helpers move pictures between PictureBox controls and PNG files whose paths are built as
' folder, "/", name and ".png". Loading falls back to 100Foto.png in the startup folder, and then
' to no image. Browsing takes any image the open dialog allows, and saving writes the box's image
' as PNG and returns success as a Boolean. The logo helper moves Logo2.png into the place of
' Logo.png. No state is kept between calls.
Imports Lanrobex
Imports System.Windows.Forms
Imports System.Drawing

Public Class Fotografia

    Public Shared Sub CARREGAR_UMA_IMAGEM_DO_COMPUTADOR_no_PICTURE(ByVal Pasta As String, ByVal Nome_sem_Extensao As String, ByVal Quadro50 As PictureBox)

        Dim Png As String = Pasta & "/" & Nome_sem_Extensao & ".png"
        If My.Computer.FileSystem.FileExists(Png) Then
            ' A copy of the Bitmap is shown and the file is closed at once, so that path can be
            ' overwritten meanwhile.
            Using Arquivo As New Bitmap(Png)
                Dim StringParaBitmap1 As New Bitmap(Arquivo)
                Quadro50.Image = StringParaBitmap1
            End Using
        Else

            ' The default picture is loaded straight from its path, without the copy step used
            ' above.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/100Foto.png") Then
                Dim StringParaBitmap1 As New Bitmap(Application.StartupPath & "/100Foto.png")
                Quadro50.Image = StringParaBitmap1
            Else
                Quadro50.Image = Nothing
            End If


        End If

    End Sub

    Public Shared Sub BUSCAR_E_CARRGAR_UMA_FOTOGRAFIA(ByVal Quadro As PictureBox)
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "Arquivos de Imagem|*.jpg; *.jpeg; *.png; *.gif; *.tif"

        If ofd.ShowDialog() = DialogResult.OK Then
            Dim LOCAL_DO_DOCUMENTO As String = ofd.FileName

            Dim StringParaBitmap1 As New Bitmap(LOCAL_DO_DOCUMENTO)
            Quadro.Image = StringParaBitmap1
        Else
            ' On cancel only a message is shown, and the box keeps its current image.
            MessageBox.Show("A operação foi cancelada!", "Relato: Operação cancelada pelo usuário")

        End If
    End Sub

    Public Shared Function SALVAR_UMA_IMAGEM_PNG_A_PARTIR_DE_UM_PICTURBOX(ByVal Quadro As PictureBox, ByVal Pasta As String, ByVal Nome_sem_Extensao50 As String) As Boolean
        Try
            Dim Png As String = Pasta & "/" & Nome_sem_Extensao50 & ".png"
            ' An empty box (Image is Nothing) makes this constructor throw, so the call lands in
            ' Catch and returns False.
            Dim StringParaBitmap As New Bitmap(Quadro.Image)
            StringParaBitmap.Save(Png, Imaging.ImageFormat.Png)
            Return True
        Catch ex As Exception

            ' The message appears only while the test flag is set; otherwise the failure is silent
            ' and the caller sees only False.
            If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then
                MessageBox.Show("Ocorreu um erro ao guardar a imagem!" & vbCrLf & "(Parece que a foto já existe!)" & vbCrLf & "Verifique se inseriu correctamente a imagem e tente novamente!", "Notificação: Exclusiva para o programador", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Puts the alternative logo (Logo2.png, saved when Logo.png was in use) in place of Logo.png.
    ''' </summary>
    Public Shared Function RENOMEAR_A_LOGO_ALTERNATIVA(ByVal Pasta As String) As Boolean
        Try
            Dim Alternativa As String = Pasta & "/Logo2.png"
            Dim Logo As String = Pasta & "/Logo.png"
            ' With no Logo2.png nothing is touched, and the current Logo.png stays.
            If Not My.Computer.FileSystem.FileExists(Alternativa) Then Return False
            ' The old logo is deleted first because RenameFile throws when a file with the target
            ' name already exists.
            If My.Computer.FileSystem.FileExists(Logo) Then My.Computer.FileSystem.DeleteFile(Logo)
            My.Computer.FileSystem.RenameFile(Alternativa, "Logo.png")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
