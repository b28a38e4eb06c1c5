' Reacts to edits on the employee form by refreshing dependent lists or status fields, then
' re-running VALIDAT_TUDO for the whole form. Country and province changes cascade down to the
' province list and then the municipality list.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Torvalor.Numerios
Imports Torvalor
Imports Torvalor.Gestao_de_Senha
Imports Torvalor.UniversalForms


Partial Public Class Frm02Funcionario
    Inherits System.Windows.Forms.Form



    Private Sub botaoGerirBancos_Click(sender As System.Object, e As System.EventArgs) Handles botaoGerirBancos.Click
        Dim cc As New FrmBancos
        cc.ShowDialog()
        ' Reloads bank names after the modal dialog closes, so banks changed there show up.
        CARREGAR_NOME_DE_BANCOS()
    End Sub


    Private Sub textoBi_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoBi.TextChanged

        ' Passes the current employee code along with the ID number, and the footer stores the
        ' outcome as the text "True" or "False".
        Dim BEM_VINDO As Boolean = Not dd.EXISTE_UM_FUNCIONARIO_COM_ESTE_BILHETE(textoBi.Text, rodapeCodigoFuncionario.Text)

        If BEM_VINDO = True Then
            textoBi.ForeColor = Color.Black
            rodapeBiBom.Text = "True"
        Else
            textoBi.ForeColor = Color.Red
            rodapeBiBom.Text = "False"
        End If

        VALIDAT_TUDO()

    End Sub

    Private Sub comboPais_TextChanged(sender As System.Object, e As System.EventArgs) Handles comboPais.TextChanged

        Try
            Dim nome_do_pais As String = Torvalor.Converter.BUSCAR_CODIGO_ISO_DO_PAIS_PELO_NOME(comboPais.Text)
            ' Provinces are listed by country name, and any exception is swallowed, which also
            ' skips VALIDAT_TUDO.
            LISTAR_PROVINCIAS(comboPais.Text)
            VALIDAT_TUDO()

        Catch ex As Exception

        End Try


    End Sub


    Private Sub comboProvincia_TextChanged(sender As System.Object, e As System.EventArgs) Handles comboProvincia.TextChanged
        Try
            Dim _Municipio As String
            Dim _Provincia As New Provincia(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' The province name is turned into its code, and that code drives the municipality
            ' list.
            _Municipio = (_Provincia.BUSCAR_CODIGO_POR_DESIGNACAO(comboProvincia.Text))
            LISTAR_MUNICIPIOS((_Municipio))
            VALIDAT_TUDO()

        Catch EX As Exception

        End Try


    End Sub



    Private Sub textoIbam_MaskInputRejected(sender As System.Object, e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles textoIbam.MaskInputRejected
        VALIDAT_TUDO()
    End Sub

End Class
