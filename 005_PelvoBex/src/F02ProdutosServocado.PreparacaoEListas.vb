' Prepares the product form's fields and fills its combo boxes. PREPARAR_CAMPOS shows the debug
' footers only in test mode, sets whether the barcode-reader footer is enabled from a setting, and
' then hands stock-field visibility to another routine. Each listing routine clears its combo box
' and adds one item per string in a returned list. LISTAR_IMPOSTOS chooses the tax and exemption
' defaults from the uppercased VAT regime name and records the chosen values in footer labels.
Imports System.Data.SqlClient

Partial Public Class F02ProdutosServocado
    Inherits System.Windows.Forms.Form

    Private Sub PREPARAR_CAMPOS()
        'Os rodapés de depuração só aparecem em modo de teste
        rodape1.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape3.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape4.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape5.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        rodapeUsarLeitor.Enabled = NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS

        MOSTRAR_OU_ESCONDER_CAMPOS_DE_ESTOQUE()
    End Sub

    Private Sub LISTAR_MICRO_CATEGORIAS()
        ' Clearing first stops repeated calls from stacking duplicate categories.
        comboMicroCategoria.Items.Clear()
        Dim CATEG As New List(Of String)
        CATEG = mc.LISTAR_NOME_DE_CATEGORIA()
        For Each Linha In CATEG
            comboMicroCategoria.Items.Add(Linha)
        Next
    End Sub

    Private Sub LISTAR_IMPOSTOS()
        ' UCase makes the comparison case-insensitive, so "Regime Simplificado" still takes the
        ' first branch; any other value, including an empty one, falls to the Else branch.
        Dim TipoDoRegime As String = UCase(NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)

        'Inicialmente os campos de imposto e de motivo devem estar desabilitados
        comboImposto.Enabled = False
        comboMotivoIsencao.Enabled = False

        If TipoDoRegime = "REGIME SIMPLIFICADO" Then

            ' This new object is replaced straight away by the lookup result on the next line.
            Dim IM As New Lanrobex.Imposto(dalbenia.String_de_Conexao)

            IM = ii.BUSCAR_UM_IMPOSTO_POR_CODIGO_DA_CATEGORIA_E_CODIGO_IMPOSTO_AGT("IVA", "ISE")
            comboImposto.Text = IM.DescricaoDoImposto
            rodapeNomeDoImposto.Text = IM.DescricaoDoImposto
            rodapeCodigoCategoriaImposto.Text = IM.CodigoCategoriaImposto
            rodapeCodigoImpostoSige.Text = IM.CodigoDoImpostoJalnevan1
            rodapeCodigoImpostoAGT.Text = IM.CodigoDoImpostoAGT1
            rodapeTaxaImposto.Text = IM.TaxaDoImposto

            Dim MOTIVO As New Lanrobex.MotivoDeIsencao(dalbenia.String_de_Conexao)

            MOTIVO = mi.BUSCAR_UM_MOTIVO_POR_CODIGO("M00")
            ' The combo shows a fixed label here, while the footer still stores the description
            ' that was looked up.
            comboMotivoIsencao.Text = "Regime simplificado"
            rodapeCidgoMotivo.Text = MOTIVO.Codigo_motivo
            rodapeNomeMotivo.Text = MOTIVO.DescricaoCompleta

            'Imposto SimplificadoSe o Imposto não e IVA o rodape ValeIVA = Falso
            rodapeValeIva.Text = "False"

        ElseIf TipoDoRegime = "REGIME DE EXCLUSÃO" Then

            Dim IM As New Lanrobex.Imposto(dalbenia.String_de_Conexao)

            IM = ii.BUSCAR_UM_IMPOSTO_POR_CODIGO_DA_CATEGORIA_E_CODIGO_IMPOSTO_AGT("IVA", "ISE")
            comboImposto.Text = IM.DescricaoDoImposto
            rodapeNomeDoImposto.Text = IM.DescricaoDoImposto
            rodapeCodigoCategoriaImposto.Text = IM.CodigoCategoriaImposto
            rodapeCodigoImpostoSige.Text = IM.CodigoDoImpostoJalnevan1
            rodapeCodigoImpostoAGT.Text = IM.CodigoDoImpostoAGT1
            rodapeTaxaImposto.Text = IM.TaxaDoImposto

            Dim MOTIVO As New Lanrobex.MotivoDeIsencao(dalbenia.String_de_Conexao)

            ' This branch uses the same IVA/ISE tax as the simplified branch; only the exemption
            ' code, "M04" instead of "M00", differs.
            MOTIVO = mi.BUSCAR_UM_MOTIVO_POR_CODIGO("M04")
            comboMotivoIsencao.Text = MOTIVO.DescricaoCompleta
            rodapeCidgoMotivo.Text = MOTIVO.Codigo_motivo
            rodapeNomeMotivo.Text = MOTIVO.DescricaoCompleta

            'Imposto de ExclusãoSe o Imposto não e IVA o rodape ValeIVA = Falso
            rodapeValeIva.Text = "False"

        Else

            'Fresh Load Imposto
            comboImposto.Items.Clear()

            Dim nomeImpostos As New List(Of String)
            nomeImpostos = ii.LISTAR_SO_NOMES_DE_IMPOSTOS_DA_CATEGORIA_IVA()
            For Each Linha In nomeImpostos
                comboImposto.Items.Add(Linha)
            Next

            comboImposto.Enabled = True

            'Habilitar o motivo da isencao
            comboMotivoIsencao.Enabled = True

            'Imposto normal (Com tavas)Se o Imposto é IVA o rodape ValeIVA = True
            rodapeValeIva.Text = "True"

        End If
    End Sub


    Private Sub LISTAR_MOTIVO_DE_ISENCAO()
        'Tire tudo da Combobox
        comboMotivoIsencao.Items.Clear()

        Dim MISS As New List(Of String)
        MISS = mi.LISTAR_DESCRICOES_COMPLETAS_DOS_MOTIVOS_DE_ISENCAO()

        For Each Linha In MISS
            comboMotivoIsencao.Items.Add(Linha)
        Next
    End Sub


End Class
