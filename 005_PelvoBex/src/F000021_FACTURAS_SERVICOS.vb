' Works as a test launcher for printed-document previews. On load it prepares the local
' connections and a connection, then loads the current company's values from the username box.
' Most button handlers build a fresh viewer form (proforma, large invoice, notes or short service
' invoice), fill its footer text fields with fixed values and show it modally. Those values are
' via, activity, invoice code, model and document-type code. The large-invoice handlers share one
' piece of state: the static dollar-display flag, copied from the selectorDoclar checkbox before
' each viewer is built. The load-time setup runs before any button can be clicked.
Imports Lanrobex

Public Class F000021_FACTURAS_SERVICOS
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        ' The username text box supplies the key for company setup. The same string goes first to
        ' EU2.Cria and then to Iniciando.Carregar_Valores, in that order.
        Dim nome As String = textoUsername.Text

        EU2.Cria(nome)
        Iniciando.Carregar_Valores(nome)
    End Sub
    Private Sub F000021_FACTURAS_SERVICOS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Local connections are initialised first and the connection second. Company values are
        ' loaded last, so they are read only after both connection calls have run.
        LIGACOES_LOCAL.INICIALIZAR()
        Aplicacao.INICIALIZAR_A_CONEXAO21()
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
    End Sub
    ''' <summary>
    ''' Has an empty body, so calling it has no effect.
    ''' </summary>
    Private Sub MENU_PRODUTO()

    End Sub
    ''' <summary>
    ''' Has an empty body, so calling it has no effect.
    ''' </summary>
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()

    End Sub
    'Pronta
    'Testada
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Opens the proforma viewer for model PP01 with document type PP and code PP0001. Every
        ' setting reaches the viewer as footer text, so the viewer gets strings such as "1" and
        ' "True", not typed values.
        Dim i As Integer
        Dim prof As New FrmProformaView2023
        prof.rodapeVia.Text = "1"

        prof.rodapeEstouProgramando.Text = "True"

        prof.rodapeActividade.Text = "PS"
        prof.rodapeCodigoFactura.Text = "PP0001"
        prof.rodapeModelo.Text = "PP01"
        prof.rodapeModelo.Text = "PP01"
        prof.rodapeCodigoTipoDocumento.Text = "PP"

        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        ' solucao gambiarra
        prof.RodapeNumeroDaDuplicidade.Text = "1"
        prof.rodapeEstouProgramando.Text = "True"
        ' ShowDialog blocks this handler until the viewer closes. Dispose then releases the form,
        ' because a form shown modally is not disposed when it is closed.
        prof.ShowDialog()
        prof.Dispose()
    End Sub
    'Pronta
    'Testdo
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Copies the checkbox into the shared flag just before the viewer is created. The flag
        ' then matches what the user sees when the form is built, even though CheckedChanged also
        ' keeps it in sync.
        NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas = selectorDoclar.Checked

        ' One large-invoice form serves both FT and FR documents. The model text picks the layout
        ' and the type code picks the document kind; here that is FT01 with FT, and
        ' rodapeEhProforma is "False".
        Dim bigum As New FrmFacturaBig2023
        bigum.rodapeVia.Text = "1"

        bigum.rodapeEhProforma.Text = "False"

        bigum.rodapeActividade.Text = "PS"
        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        bigum.RodapeNumeroDaDuplicidade.Text = "1"

        bigum.rodapeCodigoFactura.Text = "PS00000001"
        bigum.rodapeModelo.Text = "FT01"
        bigum.rodapeCodigoTipoDocumento.Text = "FT"

        bigum.ShowDialog()
    End Sub
    'Concluida
    'Testada
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Same set-up as the FT01 handler, but the model FR01 and type FR select the FR layout in
        ' the same viewer.
        NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas = selectorDoclar.Checked

        Dim bigum As New FrmFacturaBig2023
        bigum.rodapeVia.Text = "1"

        bigum.rodapeEhProforma.Text = "False"

        bigum.rodapeActividade.Text = "PS"
        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        bigum.RodapeNumeroDaDuplicidade.Text = "1"

        bigum.rodapeCodigoFactura.Text = "PS00000001"
        bigum.rodapeModelo.Text = "FR01"
        bigum.rodapeCodigoTipoDocumento.Text = "FR"

        bigum.ShowDialog()
    End Sub
    'Concluida
    'Testada
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' The notes viewer receives type SNE with model SNE01 and the short code PS0001. These
        ' handlers set no dollar flag and no proforma marker.
        Dim nota As New FrmNotasView2023
        nota.rodapeCodigoFactura.Text = "PS0001"
        nota.rodapeActividade.Text = "PS"
        nota.rodapeVia.Text = "1"
        nota.rodapeCodigoTipoDocumento.Text = "SNE"
        nota.rodapeModelo.Text = "SNE01"
        nota.ShowDialog()
    End Sub
    'Concluida
    'Testada
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Differs from the SNE handler only in type SNG, model SNG01 and the longer code
        ' PS00000001.
        Dim nota As New FrmNotasView2023
        nota.rodapeCodigoFactura.Text = "PS00000001"
        nota.rodapeActividade.Text = "PS"
        nota.rodapeVia.Text = "1"
        nota.rodapeCodigoTipoDocumento.Text = "SNG"
        nota.rodapeModelo.Text = "SNG01"
        nota.ShowDialog()
    End Sub
    'Pronta
    'Testada
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Dim totalDeVias As Integer
        Dim i As Integer
        ' Proforma preview for model PP02. Apart from the model, the footer values match the PP01
        ' handler, including the "True" programming marker.
        Dim prof As New FrmProformaView2023
        prof.rodapeVia.Text = "1"

        prof.rodapeEstouProgramando.Text = "True"

        prof.rodapeActividade.Text = "PS"
        prof.rodapeCodigoFactura.Text = "PP0001"
        prof.rodapeModelo.Text = "PP02"
        prof.rodapeCodigoTipoDocumento.Text = "PP"


        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        prof.RodapeNumeroDaDuplicidade.Text = "1"
        prof.rodapeEstouProgramando.Text = "True"
        prof.ShowDialog()
    End Sub
    'Pronta
    'Testada
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        ' FR02 variant of the large-invoice preview. Only the model text differs from the FR01
        ' handler.
        NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas = selectorDoclar.Checked

        Dim bigum As New FrmFacturaBig2023
        bigum.rodapeVia.Text = "1"

        bigum.rodapeEhProforma.Text = "False"

        bigum.rodapeActividade.Text = "PS"
        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        bigum.RodapeNumeroDaDuplicidade.Text = "1"

        bigum.rodapeCodigoFactura.Text = "PS00000001"
        bigum.rodapeModelo.Text = "FR02"
        bigum.rodapeCodigoTipoDocumento.Text = "FR"

        bigum.ShowDialog()
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' FR03 variant. Model numbers run 01, 02, 03 for the FR type, each on its own button.
        NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas = selectorDoclar.Checked

        Dim bigum As New FrmFacturaBig2023
        bigum.rodapeVia.Text = "1"

        bigum.rodapeEhProforma.Text = "False"

        bigum.rodapeActividade.Text = "PS"
        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        bigum.RodapeNumeroDaDuplicidade.Text = "1"

        bigum.rodapeCodigoFactura.Text = "PS00000001"
        bigum.rodapeModelo.Text = "FR03"
        bigum.rodapeCodigoTipoDocumento.Text = "FR"

        bigum.ShowDialog()
    End Sub
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' FT02 variant of the large-invoice preview with type FT.
        NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas = selectorDoclar.Checked

        Dim bigum As New FrmFacturaBig2023
        bigum.rodapeVia.Text = "1"

        bigum.rodapeEhProforma.Text = "False"

        bigum.rodapeActividade.Text = "PS"
        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        bigum.RodapeNumeroDaDuplicidade.Text = "1"

        bigum.rodapeCodigoFactura.Text = "PS00000001"
        bigum.rodapeModelo.Text = "FT02"
        bigum.rodapeCodigoTipoDocumento.Text = "FT"

        bigum.ShowDialog()
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' FT03 variant. The dollar flag is copied first, as in every large-invoice handler.
        NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas = selectorDoclar.Checked
        Dim bigum As New FrmFacturaBig2023
        bigum.rodapeVia.Text = "1"

        bigum.rodapeEhProforma.Text = "False"

        bigum.rodapeActividade.Text = "PS"
        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        bigum.RodapeNumeroDaDuplicidade.Text = "1"

        bigum.rodapeCodigoFactura.Text = "PS00000001"
        bigum.rodapeModelo.Text = "FT03"
        bigum.rodapeCodigoTipoDocumento.Text = "FT"

        bigum.ShowDialog()
    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim totalDeVias As Integer
        Dim i As Integer
        ' Proforma preview for model PP03. Apart from the model, the footer values match PP01 and
        ' PP02.
        Dim prof As New FrmProformaView2023
        prof.rodapeVia.Text = "1"

        prof.rodapeEstouProgramando.Text = "True"

        prof.rodapeActividade.Text = "PS"
        prof.rodapeActividade.Text = "PS"
        prof.rodapeCodigoFactura.Text = "PP0001"
        prof.rodapeModelo.Text = "PP03"
        prof.rodapeCodigoTipoDocumento.Text = "PP"

        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        prof.RodapeNumeroDaDuplicidade.Text = "1"
        prof.rodapeEstouProgramando.Text = "True"
        prof.ShowDialog()
    End Sub
    'Prontas
    'Testadas
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click

        ' The short service-invoice form takes a usage-mode field, set here to "Teste", and the
        ' code PS0003. It gets no activity field and no dollar flag, so only via, mode, code,
        ' model FR01 and type FR reach it.
        Dim bigum As New FrmFacturaServicoShort23
        bigum.rodapeVia.Text = "1"

        bigum.rodapeModeDeUso.Text = "Teste"

        bigum.rodapeCodigoFactura.Text = "PS0003"
        bigum.rodapeModelo.Text = "FR01"

        bigum.rodapeCodigoTipoDocumento.Text = "FR"

        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        bigum.ShowDialog()
    End Sub
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' FR02 variant of the short service-invoice preview, otherwise identical to the FR01
        ' handler.
        Dim bigum As New FrmFacturaServicoShort23
        bigum.rodapeVia.Text = "1"

        bigum.rodapeModeDeUso.Text = "Teste"

        bigum.rodapeCodigoFactura.Text = "PS0003"
        bigum.rodapeModelo.Text = "FR02"

        bigum.rodapeCodigoTipoDocumento.Text = "FR"

        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        bigum.ShowDialog()
    End Sub

    Private Sub selectorDoclar_CheckedChanged(sender As Object, e As EventArgs) Handles selectorDoclar.CheckedChanged
        ' Writes the checkbox state into the shared flag every time it toggles, so the flag tracks
        ' the box between button clicks too.
        NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas = selectorDoclar.Checked
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Dim i As Integer
        ' Proforma preview with invoice code "0" instead of PP0001, for model PP02.
        ' rodapeEstouProgramando is never set here, so that field keeps whatever value the viewer
        ' starts with.
        Dim prof As New FrmProformaView2023
        prof.rodapeVia.Text = "1"

        prof.rodapeActividade.Text = "PS"
        prof.rodapeCodigoFactura.Text = "0"
        prof.rodapeModelo.Text = "PP02"
        prof.rodapeCodigoTipoDocumento.Text = "PP"

        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        prof.RodapeNumeroDaDuplicidade.Text = "1"
        prof.ShowDialog()
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas = selectorDoclar.Checked
        ' Model text here has three digits, FT006, unlike the two-digit FT01 to FT03 used above.
        ' The exact string is what the viewer receives.
        Dim bigum As New FrmFacturaBig2023
        bigum.rodapeVia.Text = "1"

        bigum.rodapeEhProforma.Text = "False"

        bigum.rodapeActividade.Text = "PS"

        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        bigum.RodapeNumeroDaDuplicidade.Text = "1"

        bigum.rodapeCodigoFactura.Text = "PS00000001"
        bigum.rodapeModelo.Text = "FT006"
        bigum.rodapeCodigoTipoDocumento.Text = "FT"

        bigum.ShowDialog()
    End Sub
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click

        NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas = selectorDoclar.Checked
        ' FR006 variant, with the same three-digit model form as FT006.
        Dim bigum As New FrmFacturaBig2023
        bigum.rodapeVia.Text = "1"

        bigum.rodapeEhProforma.Text = "False"

        bigum.rodapeActividade.Text = "PS"

        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        bigum.RodapeNumeroDaDuplicidade.Text = "1"

        bigum.rodapeCodigoFactura.Text = "PS00000001"
        bigum.rodapeModelo.Text = "FR006"
        bigum.rodapeCodigoTipoDocumento.Text = "FR"

        bigum.ShowDialog()
    End Sub
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Dim totalDeVias As Integer
        Dim i As Integer
        ' The model FP06 is paired with document type PP. Model and type are separate fields, so
        ' the model prefix does not have to match the type.
        Dim prof As New FrmProformaView2023
        prof.rodapeVia.Text = "1"

        prof.rodapeEstouProgramando.Text = "True"

        prof.rodapeActividade.Text = "PS"
        prof.rodapeActividade.Text = "PS"
        prof.rodapeCodigoFactura.Text = "PP0001"
        prof.rodapeModelo.Text = "FP06"
        prof.rodapeCodigoTipoDocumento.Text = "PP"

        Dim totalDeDuplicados As Integer = "1"

        Dim duplicado As Integer = 0

        prof.RodapeNumeroDaDuplicidade.Text = "1"
        prof.rodapeEstouProgramando.Text = "True"
        prof.ShowDialog()

    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click

        ' Notes preview for model SNE06, with the short code PS0001 as in the SNE01 handler.
        Dim nota As New FrmNotasView2023
        nota.rodapeCodigoFactura.Text = "PS0001"
        nota.rodapeActividade.Text = "PS"
        nota.rodapeVia.Text = "1"
        nota.rodapeCodigoTipoDocumento.Text = "SNE"
        nota.rodapeModelo.Text = "SNE06"
        nota.ShowDialog()
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click

        NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas = selectorDoclar.Checked
        ' Same FT01 set-up as the first invoice handler, but the invoice code is "0" instead of
        ' PS00000001.
        Dim bigum As New FrmFacturaBig2023
        bigum.rodapeVia.Text = "1"

        bigum.rodapeEhProforma.Text = "False"

        bigum.rodapeActividade.Text = "PS"

        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        bigum.RodapeNumeroDaDuplicidade.Text = "1"

        bigum.rodapeCodigoFactura.Text = "0"
        bigum.rodapeModelo.Text = "FT01"
        bigum.rodapeCodigoTipoDocumento.Text = "FT"

        bigum.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas = selectorDoclar.Checked
        ' FR01 preview with invoice code "0", pairing with the FT01 handler just above.
        Dim bigum As New FrmFacturaBig2023
        bigum.rodapeVia.Text = "1"

        bigum.rodapeEhProforma.Text = "False"

        bigum.rodapeActividade.Text = "PS"

        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        bigum.RodapeNumeroDaDuplicidade.Text = "1"

        bigum.rodapeCodigoFactura.Text = "0"
        bigum.rodapeModelo.Text = "FR01"
        bigum.rodapeCodigoTipoDocumento.Text = "FR"

        bigum.ShowDialog()
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click

        ' FP06 proforma with invoice code "0". It keeps the "True" programming marker, unlike the
        ' PP02 handler with code "0".
        Dim prof As New FrmProformaView2023
        prof.rodapeVia.Text = "1"

        prof.rodapeEstouProgramando.Text = "True"

        prof.rodapeActividade.Text = "PS"

        prof.rodapeCodigoFactura.Text = "0"
        prof.rodapeModelo.Text = "FP06"
        prof.rodapeCodigoTipoDocumento.Text = "PP"

        Dim totalDeDuplicados As Integer = "1"

        Dim duplicado As Integer = 0

        prof.RodapeNumeroDaDuplicidade.Text = "1"
        prof.rodapeEstouProgramando.Text = "True"
        prof.ShowDialog()
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        ' SNE06 notes preview with invoice code "0" instead of PS0001.
        Dim nota As New FrmNotasView2023
        nota.rodapeCodigoFactura.Text = "0"
        nota.rodapeActividade.Text = "PS"
        nota.rodapeVia.Text = "1"
        nota.rodapeCodigoTipoDocumento.Text = "SNE"
        nota.rodapeModelo.Text = "SNE06"
        nota.ShowDialog()
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        ' Shows only a message saying model 6 does not exist yet; no viewer is opened.
        MessageBox.Show("Ainda não existe modelo 6")
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        ' SNG01 notes preview with invoice code "0".
        Dim nota As New FrmNotasView2023
        nota.rodapeCodigoFactura.Text = "0"
        nota.rodapeActividade.Text = "PS"
        nota.rodapeVia.Text = "1"
        nota.rodapeCodigoTipoDocumento.Text = "SNG"
        nota.rodapeModelo.Text = "SNG01"
        nota.ShowDialog()
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        ' Shows only a message saying model 7 does not exist yet; no viewer is opened.
        MessageBox.Show("Ainda não existe modelo 7")
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click

        ' Notes preview for model SNE07 with code PS0001.
        Dim nota As New FrmNotasView2023
        nota.rodapeCodigoFactura.Text = "PS0001"
        nota.rodapeActividade.Text = "PS"
        nota.rodapeVia.Text = "1"
        nota.rodapeCodigoTipoDocumento.Text = "SNE"
        nota.rodapeModelo.Text = "SNE07"
        nota.ShowDialog()

    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        Dim totalDeVias As Integer
        Dim i As Integer
        ' Proforma preview for model FP07 under type PP, with code PP0001 and the "True"
        ' programming marker.
        Dim prof As New FrmProformaView2023
        prof.rodapeVia.Text = "1"

        prof.rodapeEstouProgramando.Text = "True"

        prof.rodapeActividade.Text = "PS"
        prof.rodapeActividade.Text = "PS"
        prof.rodapeCodigoFactura.Text = "PP0001"
        prof.rodapeModelo.Text = "FP07"
        prof.rodapeCodigoTipoDocumento.Text = "PP"

        Dim totalDeDuplicados As Integer = "1"

        Dim duplicado As Integer = 0


        prof.RodapeNumeroDaDuplicidade.Text = "1"
        prof.rodapeEstouProgramando.Text = "True"
        prof.ShowDialog()
    End Sub


    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas = selectorDoclar.Checked
        ' FR007 large-invoice preview, using the three-digit model form as with FR006.
        Dim bigum As New FrmFacturaBig2023
        bigum.rodapeVia.Text = "1"

        bigum.rodapeEhProforma.Text = "False"

        bigum.rodapeActividade.Text = "PS"


        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0

        bigum.RodapeNumeroDaDuplicidade.Text = "1"


        bigum.rodapeCodigoFactura.Text = "PS00000001"
        bigum.rodapeModelo.Text = "FR007"
        bigum.rodapeCodigoTipoDocumento.Text = "FR"

        bigum.ShowDialog()
    End Sub


    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas = selectorDoclar.Checked
        ' FT007 large-invoice preview. Only the model text differs from FT006.
        Dim bigum As New FrmFacturaBig2023
        bigum.rodapeVia.Text = "1"

        bigum.rodapeEhProforma.Text = "False"

        bigum.rodapeActividade.Text = "PS"

        Dim totalDeDuplicados As Integer = "1"
        Dim duplicado As Integer = 0


        bigum.RodapeNumeroDaDuplicidade.Text = "1"

        bigum.rodapeCodigoFactura.Text = "PS00000001"
        bigum.rodapeModelo.Text = "FT007"
        bigum.rodapeCodigoTipoDocumento.Text = "FT"

        bigum.ShowDialog()
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        ' Uses FrmNotasView2026 rather than FrmNotasView2023, with type SNP and model SNP01.
        ' Unlike the other notes handlers, it also sets rodapeEstouProgramando to "True".
        Dim nota As New FrmNotasView2026
        nota.rodapeCodigoFactura.Text = "PS00000001"
        nota.rodapeActividade.Text = "PS"
        nota.rodapeEstouProgramando.Text = "True"
        nota.rodapeVia.Text = "1"
        nota.rodapeCodigoTipoDocumento.Text = "SNP"
        nota.rodapeModelo.Text = "SNP01"
        nota.ShowDialog()


    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click

        ' Opens the services menu modally and keeps it off the taskbar. Before showing it, the
        ' handler makes its back button, back separator and second restart button visible, so the
        ' user can return from the menu.
        Dim menuServicos As New frmMenuSoServicos23

        menuServicos.ShowInTaskbar = False

        menuServicos.botaoVoltar.Visible = True
        menuServicos.botaoVoltarSeparador.Visible = True
        menuServicos.botaoReiniciar2.Visible = True

        menuServicos.ShowDialog()


    End Sub


End Class
