''' <summary>
''' On load, replaces whatever the central container holds with a single FzFacturinha that fills it,
''' and copies this form's footer model, size and via values into that control's footer fields.
''' </summary>
Public Class FrFacturinha01

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        contentorDiteitaCentro.Controls.Clear()
        Dim USERCONTROLS As New FzFacturinha
        USERCONTROLS.Dock = DockStyle.Fill


        'ENVIAR PARA O RODAPÉ 
        USERCONTROLS.rodapeModeloFactura.Text = rodapeModelo.Text
        USERCONTROLS.rodapeTamanho.Text = rodapeTamanho.Text
        USERCONTROLS.rodapeVia.Text = rodapeVia.Text     'VIA

        contentorDiteitaCentro.Controls.Add(USERCONTROLS)


    End Sub
End Class
