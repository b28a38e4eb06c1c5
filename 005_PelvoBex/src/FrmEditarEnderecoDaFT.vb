''' <summary>
''' Loads the unloading address stored as XML for a sale, lets the user edit it, and saves the
''' rebuilt XML both to the sale and to the AGT document record before opening the invoice form. On
''' load, BUSCAR_UM_ENDERECO_ATG fills the text boxes, and the Continue button runs
''' CONTINUAR_PARA_FACTURA, which validates the fields and then saves. The footer fields (sale code,
''' AGT document id, client code, via, model, document type) carry all the keys, so they must be
''' filled before the form loads.
''' </summary>
Public Class FrmEditarEnderecoDaFT

    ''' <summary>
    ''' vd and gt share one connection string; vd updates the sale by its code, while gt receives
    ''' the same address XML keyed by the AGT document id.
    ''' </summary>
    Dim vd As New Lanrobex.Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim gt As New Lanrobex.VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Checks run in a fixed order: bairro needs more than 1 character, rua must be non-empty and
    ''' not "S/N" in any case (UCase), and cidade, provincia and referência each need more than 2;
    ''' the first failure shows its message and nothing is saved, e.g. bairro "Ab" passes and "A"
    ''' fails.
    ''' </summary>
    Private Sub CONTINUAR_PARA_FACTURA()
        If textoBairro.Text.Length > 1 Then
            If textoRua.Text.Length > 0 And UCase(textoRua.Text) <> "S/N" Then


                If textoCidade.Text.Length > 2 Then
                    If textoProvincia.Text.Length > 2 Then
                        If textoPontoDeReferencia.Text.Length > 2 Then

                            Dim CodigoPostal As String = ""
                            Dim idDocumentoAGT As String = rodapeIdDocumentoAGT.Text
                            Dim EnderecoXML = Lanrobex.EnderecoAGT.CRIAR_ENDERECO_XML_A_PARTIR_DOS_ATRIBUTOS(textoNumeroDaPorta.Text, textoRua.Text, textoCidade.Text, textoCodigoPostal.Text, CodigoPostal, textoProvincia.Text, textoPais.Text, textoBairro.Text, textoPontoDeReferencia.Text)
                            ' Both updates run whatever the first one returns, so the sale can
                            ' hold the new address even when the AGT update fails and the error
                            ' message is shown.
                            Dim resultado = vd.ACTUALIZAR_ENDERECO_DE_DESCARGA_XML(rodapeCodigoVenda.Text, EnderecoXML)
                            Dim resultadoFinal = gt.ACTUALIZAR_UM_ENDERECO_DE_DESCARGAXML(rodapeIdDocumentoAGT.Text, EnderecoXML)

                            ' The code continues to the invoice only when both updates report
                            ' True.
                            If (resultado And resultadoFinal) = True Then
                                ' The invoice form is opened with activity "GERAL" and takes its
                                ' sale code, via, model and document type from this form's footer.
                                Dim novaftfinal As New FrmFacturaBig2023()
                                novaftfinal.rodapeActividade.Text = "GERAL"
                                novaftfinal.rodapeCodigoFactura.Text = rodapeCodigoVenda.Text
                                novaftfinal.rodapeVia.Text = rodapeVia.Text
                                novaftfinal.rodapeModelo.Text = rodapeModelo.Text
                                novaftfinal.rodapeCodigoTipoDocumento.Text = rodapeCodigoTipoDocumento.Text
                                Dim msg As String = "Os dados foram correctamente alteradoa!"
                                MessageBox.Show(msg, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                ' ShowDialog blocks until the invoice form closes, and only then
                                ' is this editor closed.
                                novaftfinal.ShowDialog()
                                Me.Close()
                            Else
                                Dim msg As String = "Não foi possível concluir a operação!"
                                MessageBox.Show(msg, "para o programador", MessageBoxButtons.OK, MessageBoxIcon.Error)

                            End If

                        Else

                            Dim msg As String = "Queira por favor, Informar o ponto de referência!" & vbNewLine & vbNewLine & "Exemplo: Pracinha da rotunda, detrás da escola primária."
                            MessageBox.Show(msg, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)

                        End If

                    Else
                        Dim msg As String = "Queira por favor, Informar a Província!"
                        MessageBox.Show(msg, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim msg As String = "Queira por favor, Informar o nome da Cidade!"
                    MessageBox.Show(msg, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim msg As String = "Queira por favor, Informar o nome da Rua!"
                MessageBox.Show(msg, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim msg As String = "Queira por favor, Informar o nome do Bairro!"
            MessageBox.Show(msg, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub BUSCAR_UM_ENDERECO_ATG()
        ' This reads the "EnderecoDeDescargaXML" field of the current sale and converts it into
        ' address parts for the text boxes.
        Dim EnderecoDeDescargaXML = vd.BUSCAR_UM_ENDERECO_XML_DESTA_VENDA("EnderecoDeDescargaXML", rodapeCodigoVenda.Text)
        Dim EnderecoAGT_DESCARGA As New Lanrobex.EnderecoAGT
        Dim EnderecoAGT_CARGA As New Lanrobex.EnderecoAGT
        'Convertendo o endereço de xml para AGT
        EnderecoAGT_DESCARGA = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(EnderecoDeDescargaXML)
        textoNumeroDaPorta.Text = EnderecoAGT_DESCARGA.Porta
        textoRua.Text = EnderecoAGT_DESCARGA.Rua
        textoBairro.Text = EnderecoAGT_DESCARGA.Bairro
        textoCidade.Text = EnderecoAGT_DESCARGA.Cidade
        textoCodigoPostal.Text = EnderecoAGT_DESCARGA.CodigoPostal
        textoProvincia.Text = EnderecoAGT_DESCARGA.Provincia
        textoPais.Text = EnderecoAGT_DESCARGA.NomePais
        textoPontoDeReferencia.Text = EnderecoAGT_DESCARGA.Referecia

        ' For client code "0", only cidade, província and país are kept, the door is set to "S/N"
        ' and the rest are cleared, so validation forces the user to type bairro, rua and
        ' referência.
        If rodapeCodigoCliente.Text = "0" Then
            textoNumeroDaPorta.Text = "S/N"
            textoRua.Text = ""
            textoBairro.Text = ""
            textoCidade.Text = EnderecoAGT_DESCARGA.Cidade
            textoCodigoPostal.Text = ""
            textoProvincia.Text = EnderecoAGT_DESCARGA.Provincia
            textoPais.Text = EnderecoAGT_DESCARGA.NomePais
            textoPontoDeReferencia.Text = ""
        End If


    End Sub
    Private Sub botaoContinuar_Click(sender As System.Object, e As System.EventArgs) Handles botaoContinuar.Click
        CONTINUAR_PARA_FACTURA()
    End Sub

    Private Sub botaoSair_Click(sender As System.Object, e As System.EventArgs) Handles botaoSair.Click
        Close()
    End Sub

    Private Sub FrmEditarEnderecoDaFT_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The footer holding the keys is visible only while the test flag is set, but its values
        ' are read either way.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        BUSCAR_UM_ENDERECO_ATG()
    End Sub

End Class
