' A test menu that opens document viewer forms as modal dialogs. Each loader or button handler
' creates a new viewer and fills its footer text controls with an activity code, this form's
' rodapeCodigoFactura, the via "1", a model code and a document type, then calls ShowDialog. The
' viewers get their input only through these controls, so every value has to be set before the
' dialog opens. The FrmFacturaBig2023 loaders also refresh the server path footer from
' dalbenia.Servidor and empty contentorSala first.
Imports PelvoBex.VARIAVEIS_DE_CONEXAO


Public Class MenuTesteNewFactura2021


    ''' <summary>
    ''' Shows the current server in the footer as soon as the form loads.
    ''' </summary>
    Private Sub MenuTesteNewFactura2021_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        rodapeCaminhoDoServidor.Text = dalbenia.Servidor

    End Sub


    ''' <summary>
    ''' Opens FrmFacturaBig2023 with activity "VD". Unlike the parameterised loaders below, it takes
    ''' the model from this form's own rodapeModelo footer.
    ''' </summary>
    Private Sub CARREGAR_RELATORIO()
        rodapeCaminhoDoServidor.Text = dalbenia.Servidor
        ' Removes any controls left in contentorSala before the dialog opens, so the container is
        ' empty while the viewer is up.
        Me.contentorSala.Controls.Clear()
        Dim Act = New FrmFacturaBig2023
        Act.rodapeActividade.Text = "VD"
        Act.rodapeCodigoFactura.Text = rodapeCodigoFactura.Text
        Act.rodapeVia.Text = "1"
        Act.rodapeModelo.Text = rodapeModelo.Text
        Act.RodapeNumeroDaDuplicidade.Text = rodapeNumeroDaCopia.Text
        Act.rodapeCodigoTipoDocumento.Text = rodapeCodigoTipoDocumento.Text
        ' ShowDialog blocks here until the viewer closes. Assignments after it would not reach the
        ' open viewer.
        Act.ShowDialog()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        CARREGAR_RELATORIO()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub

    ''' <summary>
    ''' Only the document code comes from this form. The model "SNG01" and type "GARANTIA" are
    ''' fixed.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim Act = New FrmNotasView2023
        Act.rodapeActividade.Text = "PS"
        Act.rodapeCodigoFactura.Text = rodapeCodigoFactura.Text
        Act.rodapeVia.Text = "1"
        Act.rodapeModelo.Text = "SNG01"
        Act.rodapeCodigoTipoDocumento.Text = "GARANTIA"
        Act.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same viewer as Button4, but with activity "GERAL", model "SNE01" and type "ENTREGA".
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim Act = New FrmNotasView2023
        Act.rodapeActividade.Text = "GERAL"
        Act.rodapeCodigoFactura.Text = rodapeCodigoFactura.Text
        Act.rodapeVia.Text = "1"
        Act.rodapeModelo.Text = "SNE01"
        Act.rodapeCodigoTipoDocumento.Text = "ENTREGA"
        Act.ShowDialog()
    End Sub


    ''' <summary>
    ''' Opens the same viewer as CARREGAR_RELATORIO, but with activity "PS" and the model taken from
    ''' the argument.
    ''' </summary>
    Private Sub CARREGAR_FACTURA(ByVal Modelo50 As String)
        rodapeCaminhoDoServidor.Text = dalbenia.Servidor
        Me.contentorSala.Controls.Clear()
        Dim Act = New FrmFacturaBig2023

        Act.rodapeActividade.Text = "PS"
        Act.rodapeCodigoFactura.Text = rodapeCodigoFactura.Text
        Act.rodapeVia.Text = "1"
        Act.rodapeModelo.Text = Modelo50
        Act.rodapeCodigoTipoDocumento.Text = rodapeCodigoTipoDocumento.Text
        Act.RodapeNumeroDaDuplicidade.Text = rodapeNumeroDaCopia.Text
        Act.ShowDialog()
    End Sub

    ''' <summary>
    ''' Line for line the same as CARREGAR_VENDA_A_DINHEIRO: activity "VD", with the model taken
    ''' from the argument.
    ''' </summary>
    Private Sub CARREGAR_FACTURA_RECIBO(ByVal Modelo50 As String)
        rodapeCaminhoDoServidor.Text = dalbenia.Servidor
        Me.contentorSala.Controls.Clear()
        Dim Act = New FrmFacturaBig2023
        Act.rodapeActividade.Text = "VD"
        Act.rodapeCodigoFactura.Text = rodapeCodigoFactura.Text
        Act.rodapeVia.Text = "1"
        Act.rodapeModelo.Text = Modelo50
        Act.rodapeCodigoTipoDocumento.Text = rodapeCodigoTipoDocumento.Text
        Act.RodapeNumeroDaDuplicidade.Text = rodapeNumeroDaCopia.Text
        Act.ShowDialog()
    End Sub


    Private Sub CARREGAR_VENDA_A_DINHEIRO(ByVal Modelo50 As String)
        rodapeCaminhoDoServidor.Text = dalbenia.Servidor
        Me.contentorSala.Controls.Clear()
        Dim Act = New FrmFacturaBig2023
        Act.rodapeActividade.Text = "VD"
        Act.rodapeCodigoFactura.Text = rodapeCodigoFactura.Text
        Act.rodapeVia.Text = "1"
        Act.rodapeModelo.Text = Modelo50
        Act.rodapeCodigoTipoDocumento.Text = rodapeCodigoTipoDocumento.Text
        Act.RodapeNumeroDaDuplicidade.Text = rodapeNumeroDaCopia.Text
        Act.ShowDialog()
    End Sub
    Private Sub carregar_recibo()


    End Sub

    ''' <summary>
    ''' Uses FrmNCView2023 with the fixed document code "001" rather than this form's field. It does
    ''' not touch the server path, contentorSala or the copy number.
    ''' </summary>
    Private Sub CARREGAR_NOTA_DE_CREDITO(ByVal Modelo50 As String)
        Dim Act = New FrmNCView2023
        Act.rodapeActividade.Text = "GERAL"
        Act.rodapeCodigoFactura.Text = "001"
        Act.rodapeModelo.Text = Modelo50
        Act.rodapeVia.Text = "1"
        Act.ShowDialog()
    End Sub


    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        carregar_recibo()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        carregar_recibo()

    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        carregar_recibo()

    End Sub

    ''' <summary>
    ''' Differs from Button12 only in the model, which is "NC01" here and "NC02" there.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        CARREGAR_NOTA_DE_CREDITO("NC01")
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        CARREGAR_NOTA_DE_CREDITO("NC02")
    End Sub
End Class
