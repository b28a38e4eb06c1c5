' Serves as a launcher form for sales documents. On load it prepares the connections and loads the
' current company's values for the user name held in textoUsername. After that, each button builds
' a new FrmFacturaBig2023, FrmProformaView2023 or FrmNotasView2023 and writes fixed strings into
' its rodape text fields: via, activity, code, model, document type and duplicate number. It then
' opens that form modally. The handlers share no fields; the dollar switch writes its state to
' NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS, outside this class, whenever it changes.
Imports System.Data.SqlClient
Imports Bunifu
Imports System.Drawing.Text


Public Class F000021_FACTURAS_PRODUTOS

    ''' <summary>
    ''' Reads the user name once and passes the same string first to EU2.Cria and then to
    ''' Iniciando.Carregar_Valores, so both calls see identical input even if the text box changes
    ''' later.
    ''' </summary>
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim username As String = textoUsername.Text
        EU2.Cria(username)
        Iniciando.Carregar_Valores(username)
    End Sub

    ''' <summary>
    ''' Sets up the local connections, then the connection from Lanrobex.Aplicacao, and only then
    ''' loads the company values, so the company lookup runs after both connection setups have
    ''' returned.
    ''' </summary>
    Private Sub F000021_FACTURAS_PRODUTOS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LIGACOES_LOCAL.INICIALIZAR()

        Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
    End Sub
    Private Sub MENU_PRODUTO()


    End Sub
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()

    End Sub

    ''' <summary>
    ''' Opens the FT document with model FT01 and code "001". All settings are strings, including
    ''' the flag "False" and the numbers "1", and they are written before ShowDialog. A form's Load
    ''' runs when it is first shown, so every value is already in place by then.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim factura As New FrmFacturaBig2023
        factura.rodapeVia.Text = "1"
        factura.rodapeEhProforma.Text = "False"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "001"
        factura.rodapeModelo.Text = "FT01"
        factura.rodapeCodigoTipoDocumento.Text = "FT"
        ' The string "1" becomes the Integer 1 through implicit conversion at run time, which is
        ' only allowed with Option Strict Off. The same pattern appears in most of the handlers
        ' below.
        Dim ContOpias As Integer = "1"
        Dim Contadorcopias As Integer = 0
        factura.RodapeNumeroDaDuplicidade.Text = "1"
        ' ShowDialog blocks until the user closes the document form. A form shown modally is
        ' hidden rather than disposed on close, so the following Dispose call is what releases
        ' this instance.
        factura.ShowDialog()
        factura.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the same fields as Button8, with model FT00 in place of FT01.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim factura As New FrmFacturaBig2023
        factura.rodapeVia.Text = "1"
        factura.rodapeEhProforma.Text = "False"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "001"
        factura.rodapeModelo.Text = "FT00"
        factura.rodapeCodigoTipoDocumento.Text = "FT"
        Dim ContOpias As Integer = "1"
        Dim Contadorcopias As Integer = 0
        factura.RodapeNumeroDaDuplicidade.Text = "1"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the same FT fields as Button8, with model FT02.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim factura As New FrmFacturaBig2023
        factura.rodapeVia.Text = "1"
        factura.rodapeEhProforma.Text = "False"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "001"
        factura.rodapeModelo.Text = "FT02"
        factura.rodapeCodigoTipoDocumento.Text = "FT"
        Dim ContpiAS As Integer = "1"
        Dim Contadorcopias As Integer = 0
        factura.RodapeNumeroDaDuplicidade.Text = "1"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the same FT fields as Button8, with model FT03.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim factura As New FrmFacturaBig2023
        factura.rodapeVia.Text = "1"
        factura.rodapeEhProforma.Text = "False"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "001"
        factura.rodapeModelo.Text = "FT03"
        factura.rodapeCodigoTipoDocumento.Text = "FT"
        Dim ContOpias As Integer = "1"
        Dim Contadorcopias As Integer = 0
        factura.RodapeNumeroDaDuplicidade.Text = "1"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the same FT fields as Button8, with model FT04.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim factura As New FrmFacturaBig2023
        factura.rodapeVia.Text = "1"
        factura.rodapeEhProforma.Text = "False"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "001"
        factura.rodapeModelo.Text = "FT04"
        factura.rodapeCodigoTipoDocumento.Text = "FT"
        Dim ContpiAS As Integer = "1"
        Dim Contadorcopias As Integer = 0
        factura.RodapeNumeroDaDuplicidade.Text = "1"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds an FR document with model FR00. rodapeCodigoFactura is "0" here, where most of the FR
    ''' buttons below use "001".
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim factura As New FrmFacturaBig2023
        factura.rodapeVia.Text = "1"
        factura.rodapeEhProforma.Text = "False"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "0"
        factura.rodapeModelo.Text = "FR00"
        factura.rodapeCodigoTipoDocumento.Text = "FR"
        Dim ContOpias As Integer = "1"
        Dim Contadorcopias As Integer = 0
        factura.RodapeNumeroDaDuplicidade.Text = "1"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds an FR document with code "001" and model FR001. Button22 below uses the same model,
    ''' and the two differ only in the code, "001" here against "0" there.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim nota As New FrmFacturaBig2023
        nota.rodapeVia.Text = "1"
        nota.rodapeEhProforma.Text = "False"
        nota.rodapeActividade.Text = "VD"
        nota.rodapeCodigoFactura.Text = "001"
        nota.rodapeModelo.Text = "FR001"
        nota.rodapeCodigoTipoDocumento.Text = "FR"
        Dim ContOpias As Integer = "1"
        Dim Contadorcopias As Integer = 0
        nota.RodapeNumeroDaDuplicidade.Text = "1"
        nota.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the same FR fields as Button4, with model FR002.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim nota As New FrmFacturaBig2023

        nota.rodapeVia.Text = "1"
        nota.rodapeEhProforma.Text = "False"
        nota.rodapeActividade.Text = "VD"
        nota.rodapeCodigoFactura.Text = "001"
        nota.rodapeModelo.Text = "FR002"
        nota.rodapeCodigoTipoDocumento.Text = "FR"
        Dim ContOpias As Integer = "1"
        Dim Contadorcopias As Integer = 0
        nota.RodapeNumeroDaDuplicidade.Text = "1"
        nota.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the same FR fields as Button4, with model FR003.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim nota As New FrmFacturaBig2023
        nota.rodapeVia.Text = "1"
        nota.rodapeEhProforma.Text = "False"
        nota.rodapeActividade.Text = "VD"
        nota.rodapeCodigoFactura.Text = "001"
        nota.rodapeModelo.Text = "FR003"
        nota.rodapeCodigoTipoDocumento.Text = "FR"
        Dim ContOpias As Integer = "1"
        Dim Contadorcopias As Integer = 0

        nota.RodapeNumeroDaDuplicidade.Text = "1"
        nota.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the same FR fields as Button4, with model FR004.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim nota As New FrmFacturaBig2023
        nota.rodapeVia.Text = "1"
        nota.rodapeEhProforma.Text = "False"
        nota.rodapeActividade.Text = "VD"
        nota.rodapeCodigoFactura.Text = "001"
        nota.rodapeModelo.Text = "FR004"
        nota.rodapeCodigoTipoDocumento.Text = "FR"
        Dim ContOpias As Integer = "1"
        Dim Contadorcopias As Integer = 0

        nota.RodapeNumeroDaDuplicidade.Text = "1"
        nota.ShowDialog()

    End Sub

    ''' <summary>
    ''' Sets the same FR fields as Button4, with model FR005.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim nota As New FrmFacturaBig2023
        nota.rodapeVia.Text = "1"
        nota.rodapeEhProforma.Text = "False"
        nota.rodapeActividade.Text = "VD"
        nota.rodapeCodigoFactura.Text = "001"
        nota.rodapeModelo.Text = "FR005"
        nota.rodapeCodigoTipoDocumento.Text = "FR"
        Dim ContOpias As Integer = "1"
        Dim Contadorcopias As Integer = 0

        nota.RodapeNumeroDaDuplicidade.Text = "1"
        nota.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies the check state into the shared MostrarValorEmDolarNasFacturas flag on every change.
    ''' The value in effect is therefore whatever the box showed at the moment a document button is
    ''' pressed, and it persists after this form closes.
    ''' </summary>
    Private Sub selectorDoclar_CheckedChanged(sender As Object, e As EventArgs) Handles selectorDoclar.CheckedChanged
        NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MostrarValorEmDolarNasFacturas = selectorDoclar.Checked
    End Sub

    ''' <summary>
    ''' Builds the same FR001 document as Button4, but with rodapeCodigoFactura set to "0" instead
    ''' of "001".
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Dim nota As New FrmFacturaBig2023
        nota.rodapeVia.Text = "1"
        nota.rodapeEhProforma.Text = "False"
        nota.rodapeActividade.Text = "VD"
        nota.rodapeCodigoFactura.Text = "0"
        nota.rodapeModelo.Text = "FR001"
        nota.rodapeCodigoTipoDocumento.Text = "FR"
        Dim ContOpias As Integer = "1"
        Dim Contadorcopias As Integer = 0

        nota.RodapeNumeroDaDuplicidade.Text = "1"
        nota.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens FrmNotasView2023 with type SNE, model SNE01 and code "001". No rodapeEhProforma or
    ''' duplicate number is written to this form, only code, activity, via, type and model.
    ''' </summary>
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Dim Guia As New FrmNotasView2023
        Guia.rodapeCodigoFactura.Text = "001"
        Guia.rodapeActividade.Text = "VD"
        Guia.rodapeVia.Text = "1"
        Guia.rodapeCodigoTipoDocumento.Text = "SNE"
        Guia.rodapeModelo.Text = "SNE01"

        Guia.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same as Button27 but with type SNG, model SNG01 and code "002".
    ''' </summary>
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Dim Guia As New FrmNotasView2023
        Guia.rodapeCodigoFactura.Text = "002"
        Guia.rodapeActividade.Text = "VD"
        Guia.rodapeVia.Text = "1"
        Guia.rodapeCodigoTipoDocumento.Text = "SNG"
        Guia.rodapeModelo.Text = "SNG01"

        Guia.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the same fields as Button8, with model FT01, but with code "0" in place of "001".
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Dim factura As New FrmFacturaBig2023
        factura.rodapeVia.Text = "1"
        factura.rodapeEhProforma.Text = "False"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "0"
        factura.rodapeModelo.Text = "FT01"
        factura.rodapeCodigoTipoDocumento.Text = "FT"
        Dim Contopia As Integer = "1"
        Dim Contadorcopias As Integer = 0
        factura.RodapeNumeroDaDuplicidade.Text = "1"
        factura.ShowDialog()
    End Sub


    ''' <summary>
    ''' Builds FT model FT006. Unlike the FT buttons above, it does not write rodapeEhProforma, so
    ''' that field keeps whatever the form itself sets.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Dim factura As New FrmFacturaBig2023
        factura.rodapeVia.Text = "1"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "001"
        factura.rodapeModelo.Text = "FT006"
        factura.rodapeCodigoTipoDocumento.Text = "FT"
        Dim ContpiAS As Integer = "1"
        Dim Contadorcopias As Integer = 0
        factura.RodapeNumeroDaDuplicidade.Text = "1"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' The FR counterpart of Button17, with model FR006; it likewise leaves rodapeEhProforma unset.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Dim factura As New FrmFacturaBig2023
        factura.rodapeVia.Text = "1"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "001"
        factura.rodapeModelo.Text = "FR006"
        factura.rodapeCodigoTipoDocumento.Text = "FR"
        Dim Contopia As Integer = "1"
        Dim Contadorcopias As Integer = 0
        factura.RodapeNumeroDaDuplicidade.Text = "1"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens FrmProformaView2023 with type PP and model FP06. After the usual fields it writes the
    ''' text "True" into rodapeEstouProgramando, a field the invoice form is not given.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Dim factura As New FrmProformaView2023
        factura.rodapeVia.Text = "1"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "001"
        factura.rodapeModelo.Text = "FP06"
        factura.rodapeCodigoTipoDocumento.Text = "PP"

        factura.RodapeNumeroDaDuplicidade.Text = "1"
        factura.rodapeEstouProgramando.Text = "True"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the same PP fields as Button20, with model FP00.
    ''' </summary>
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        Dim factura As New FrmProformaView2023
        factura.rodapeVia.Text = "1"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "001"
        factura.rodapeModelo.Text = "FP00"
        factura.rodapeCodigoTipoDocumento.Text = "PP"
        factura.RodapeNumeroDaDuplicidade.Text = "1"

        factura.rodapeEstouProgramando.Text = "True"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the same PP fields as Button20, with model FP01.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Dim factura As New FrmProformaView2023
        factura.rodapeVia.Text = "1"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "001"
        factura.rodapeModelo.Text = "FP01"
        factura.rodapeCodigoTipoDocumento.Text = "PP"
        factura.RodapeNumeroDaDuplicidade.Text = "1"

        factura.rodapeEstouProgramando.Text = "True"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the same PP fields as Button20, with model FP02.
    ''' </summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Dim factura As New FrmProformaView2023
        factura.rodapeVia.Text = "1"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "001"
        factura.rodapeModelo.Text = "FP02"
        factura.rodapeCodigoTipoDocumento.Text = "PP"
        factura.RodapeNumeroDaDuplicidade.Text = "1"

        factura.rodapeEstouProgramando.Text = "True"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Matches Button27 (SNE01), except that rodapeCodigoFactura is "0" rather than "001".
    ''' </summary>
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        Dim guia As New FrmNotasView2023
        guia.rodapeCodigoFactura.Text = "0"
        guia.rodapeActividade.Text = "VD"
        guia.rodapeVia.Text = "1"
        guia.rodapeCodigoTipoDocumento.Text = "SNE"
        guia.rodapeModelo.Text = "SNE01"

        guia.ShowDialog()
    End Sub

    ''' <summary>
    ''' Matches Button26 (SNG01), except that rodapeCodigoFactura is "0" rather than "002".
    ''' </summary>
    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        Dim guia As New FrmNotasView2023
        guia.rodapeCodigoFactura.Text = "0"
        guia.rodapeActividade.Text = "VD"
        guia.rodapeVia.Text = "1"
        guia.rodapeCodigoTipoDocumento.Text = "SNG"
        guia.rodapeModelo.Text = "SNG01"

        guia.ShowDialog()
    End Sub

    ''' <summary>
    ''' Matches Button21 (PP, FP00), except that rodapeCodigoFactura is "0" rather than "001".
    ''' </summary>
    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        Dim factura As New FrmProformaView2023
        factura.rodapeVia.Text = "1"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "0"
        factura.rodapeModelo.Text = "FP00"
        factura.rodapeCodigoTipoDocumento.Text = "PP"
        factura.RodapeNumeroDaDuplicidade.Text = "1"

        factura.rodapeEstouProgramando.Text = "True"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' FrmProformaView2023 gets no rodapeActividade. Only via, code, model, type NE and duplicate
    ''' number are set.
    ''' </summary>
    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        Dim boleto As New FrmProformaView2023
        boleto.rodapeVia.Text = "1"
        boleto.rodapeCodigoFactura.Text = "001"
        boleto.rodapeModelo.Text = "NE00"
        boleto.rodapeCodigoTipoDocumento.Text = "NE"
        boleto.RodapeNumeroDaDuplicidade.Text = "1"

        boleto.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same fields as Button33, with model NE01.
    ''' </summary>
    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        Dim boleto As New FrmProformaView2023
        boleto.rodapeVia.Text = "1"
        boleto.rodapeCodigoFactura.Text = "001"
        boleto.rodapeModelo.Text = "NE01"
        boleto.rodapeCodigoTipoDocumento.Text = "NE"
        boleto.RodapeNumeroDaDuplicidade.Text = "1"
        boleto.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same fields as Button33, with model NE02.
    ''' </summary>
    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        Dim boleto As New FrmProformaView2023
        boleto.rodapeVia.Text = "1"
        boleto.rodapeCodigoFactura.Text = "001"
        boleto.rodapeModelo.Text = "NE02"
        boleto.rodapeCodigoTipoDocumento.Text = "NE"
        boleto.RodapeNumeroDaDuplicidade.Text = "1"
        boleto.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same fields as Button33, model NE00, except that rodapeCodigoFactura is given an empty
    ''' string rather than "001".
    ''' </summary>
    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        Dim boleto As New FrmProformaView2023
        boleto.rodapeVia.Text = "1"
        boleto.rodapeCodigoFactura.Text = ""
        boleto.rodapeModelo.Text = "NE00"
        boleto.rodapeCodigoTipoDocumento.Text = "NE"
        boleto.RodapeNumeroDaDuplicidade.Text = "1"
        boleto.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds FT model FT007 without rodapeEhProforma, following the same pattern as Button17.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim factura As New FrmFacturaBig2023
        factura.rodapeVia.Text = "1"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "001"
        factura.rodapeModelo.Text = "FT007"
        factura.rodapeCodigoTipoDocumento.Text = "FT"
        Dim Contopia As Integer = "1"
        Dim Contadorcopias As Integer = 0
        factura.RodapeNumeroDaDuplicidade.Text = "1"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds FR model FR007 without rodapeEhProforma, following the same pattern as Button16.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim factura As New FrmFacturaBig2023
        factura.rodapeVia.Text = "1"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "001"
        factura.rodapeModelo.Text = "FR007"
        factura.rodapeCodigoTipoDocumento.Text = "FR"
        Dim ContOpias As Integer = "1"
        Dim Contadorcopias As Integer = 0
        factura.RodapeNumeroDaDuplicidade.Text = "1"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the same PP fields as Button20, with model FP07, including rodapeEstouProgramando set
    ''' to "True".
    ''' </summary>
    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        Dim factura As New FrmProformaView2023
        factura.rodapeVia.Text = "1"
        factura.rodapeActividade.Text = "VD"
        factura.rodapeCodigoFactura.Text = "001"
        factura.rodapeModelo.Text = "FP07"
        factura.rodapeCodigoTipoDocumento.Text = "PP"
        factura.RodapeNumeroDaDuplicidade.Text = "1"

        factura.rodapeEstouProgramando.Text = "True"
        factura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens FrmNotasView2023 with type SNE and model SNE06. The field order differs from Button27,
    ''' but the values written are the same kinds: via, activity, code "001", model and type.
    ''' </summary>
    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        Dim Guia As New FrmNotasView2023
        Guia.rodapeVia.Text = "1"
        Guia.rodapeActividade.Text = "VD"
        Guia.rodapeCodigoFactura.Text = "001"
        Guia.rodapeModelo.Text = "SNE06"
        Guia.rodapeCodigoTipoDocumento.Text = "SNE"
        Dim ContOpias As Integer = "1"
        Dim Contadorcopias As Integer = 0

        Guia.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same as Button36, with model SNE07.
    ''' </summary>
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        Dim Guia As New FrmNotasView2023
        Guia.rodapeVia.Text = "1"
        Guia.rodapeActividade.Text = "VD"
        Guia.rodapeCodigoFactura.Text = "001"
        Guia.rodapeModelo.Text = "SNE07"
        Guia.rodapeCodigoTipoDocumento.Text = "SNE"
        Dim ContOpias As Integer = "1"
        Dim Contadorcopias As Integer = 0

        Guia.ShowDialog()
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click

    End Sub
End Class
