' Builds and shows a service invoice as an embedded RDLC report, using hidden footer text boxes
' (the rodape controls) as the form's shared state: sale code, pro forma flag, discount, totals
' and client data. On load, BUSCAR_E_ESCREVER fills the sale totals from the sale code, then calls
' BUSCAR_E_TETALHAR_CLIENTE for the client's credit and address. Every editing action (saving
' comments, adding parts or services through modal dialogs, reloading) ends in
' IR_PARA_RELATORIO_VERTICAL, which rebuilds the report through CARREGAR_RELATORIO. The form
' cannot be closed until rodapeVendaConcluida reads True.
Imports System.Data
Imports System.Data.SqlClient
Imports Torvalor

Partial Public Class FrmFtPsA4b
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fetches the invoice rows for the current sale and binds them to ReportViewer1. The model
    ''' code "FT01" drives two names: the embedded report resource and the dataset name
    ''' "DsFacturaPsFT01". That dataset name must match the one declared inside the RDLC, or the
    ''' report finds no data.
    ''' </summary>
    Private Sub CARREGAR_RELATORIO()

        '--0--0
        Dim NumeroDoModeloString As String = "FT01"

        ' processo de instaciar o relatório RDLC
        Const RdlNamespace As String = "PelvoBex"

        ' processo de seleccionar o relatório RDLC certo
        Dim reporName As String = NumeroDoModeloString
        '---2--- INJECTANDO A INTÊNCIA DE CONSTRUÇÃO DE RELATÓRIO DO TIPO 01 = Lista simples
        ' processo de instaciar o Dataset 
        Dim NomeDoDataset_No_Relatorio As String = "DsFacturaPs" + NumeroDoModeloString
        ' The resource name must match the embedded RDLC exactly, for example
        ' "PelvoBex.RelatorioPsFT01.rdlc".
        Dim Nome_e_RaizDoNamespace As String = RdlNamespace & ".RelatorioPs" & NumeroDoModeloString & ".rdlc"
        '---3--- INJECTANDO A INTÊNCIA DE QUANTO VAI SER REPETIDA A LISTA
        Dim ChaveDaVenda As String = rodapeCodigoVenda.Text
        ' Model number "1" and a repeat count of 1 go to the list builder together with the model
        ' code.
        Dim Numero_Do_Modelo As String = "1"
        Dim Quantas_Vezes_Repetir As Integer = 1
        'necessário
        Dim lista_De_Produtos_de_uma_venda As New List(Of FacturaPsRELATORIO)
        ' Section captions handed to the list builder along with the sale key.
        Dim Label_de_cabeçalho_dos_dados_da_viatura As String = "DADOS DA VIATURA"
        Dim Label_de_cabeçalho_da_avaria As String = "AVARIA"
        Dim Label_de_cabeçalho_outros_dados As String = "OUTROS DADOS"

        ' CBool accepts "True"/"False" or numeric text; any other text in rodapeEhProForma throws
        ' InvalidCastException.
        Dim IsFacturaProForma As Boolean = CBool(Me.rodapeEhProForma.Text)

        ' The comparison uses UCase, so "teste" and "Teste" also match. Both branches make the
        ' same call with the same arguments.
        If UCase(rodapeTipoTesteOuReal.Text) = "TESTE" Then

            '---2.A--- INJECTANDO A LISTA DE PRODUTOS a Serem Vendidos
            lista_De_Produtos_de_uma_venda = FacturaPsRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA23(IsFacturaProForma, ChaveDaVenda, Numero_Do_Modelo, Quantas_Vezes_Repetir, NumeroDoModeloString, Label_de_cabeçalho_dos_dados_da_viatura, Label_de_cabeçalho_da_avaria, Label_de_cabeçalho_outros_dados)

        Else

            '---2 INJECTANDO A LISTA DE PRODUTOS a Serem Vendidos
            lista_De_Produtos_de_uma_venda = FacturaPsRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA23(IsFacturaProForma, ChaveDaVenda, Numero_Do_Modelo, Quantas_Vezes_Repetir, NumeroDoModeloString, Label_de_cabeçalho_dos_dados_da_viatura, Label_de_cabeçalho_da_avaria, Label_de_cabeçalho_outros_dados)

        End If


        ''ESTAS SÃO AS DUAS INTENÇÕES DO RELATÓRIO A SEREM INJECTADAS NO RELATÓRIO NO UNICO LUGAR AUTORIZADO PARA O EFEITO
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        ' Lets the report load images from paths outside the report itself.
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ' The resource is set after clearing the data sources and before adding the new one, so
        ' the report is bound only to this list.
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = Nome_e_RaizDoNamespace
        ''ISTO QUER DIZER QUE O SEU VALOR EM RUN TIME É O MESMO QUE O CARREGADO NO BINDINGSOURCE.
        ''ISTO É VERDADEIRO NO ENTANTO SUSPEITAMOS DE UM BUG EM TEMPO REAL TENDO EM VISTA QUE A LISTAGEM SÓ COMEÇA A FUNCIONAR, QUANDO ADICIONAMOS PARA A SEGUNDA VEZ.
        Dim InstanciaDe_ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoDataset_No_Relatorio, lista_De_Produtos_de_uma_venda)
        ''ISTO SERVE PARA COLOCAR EM MODO RELATÓRIO, POIS SE DO LADO DO C# ESTA EM MODO DESIGN, NÓS COLOCAMOS EM MODO RUN
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ' Added after the Clear above, so the report holds exactly one data source on every
        ' reload.
        Me.ReportViewer1.LocalReport.DataSources.Add(InstanciaDe_ReportDataSource)

        ''ADD DATA TO THE REPORTVIEWER CONTROL
        InstanciaDe_ReportDataSource.Value = lista_De_Produtos_de_uma_venda

        ''REFRESH THE REPORTVIEWER CONTROL
        Me.ReportViewer1.RefreshReport()

    End Sub
    ''' <summary>
    ''' Saves the three comment boxes for the current sale and reports the outcome with a message
    ''' box. A False return shows a warning; exceptions from the save are not caught here.
    ''' </summary>
    Private Sub ACTUALIZAR_DADOS()
        'Preenchendo com os dados
        Dim IsProForma As Boolean = CBool(Me.rodapeEhProForma.Text)
        Dim Codigo_da_fatura As String = Me.rodapeCodigoVenda.Text
        Dim Comentario1 As String = Me.textoComentarioZona1.Text
        Dim Comentario2 As String = Me.textoComentarioZona2.Text
        Dim Comentario3 As String = Me.textoComentarioZona3.Text
        Dim LINHAS_AFECTADAS As Boolean = VendaServicoauxiliarREAL.ACTUALIZAR_TODOS_COMENTARIOS1(IsProForma, Codigo_da_fatura, Comentario1, Comentario2, Comentario3)
        If LINHAS_AFECTADAS Then
            Dim MensagemAApresentar As String
            MensagemAApresentar = "OS COMENTÁRIOS FORAM ACTUALIZADOS COM SUCESSO!" & vbCrLf & _
            "A factura será automáticamenta actualizada."
            'Apresentando a mensagem de OK
            MessageBox.Show(MensagemAApresentar, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            Dim MensagemAApresentar As String
            MensagemAApresentar = "Não foi possível actualizar os comentários!" & vbCrLf & _
            "Verifique os dados e tente novamente."
            'Apresentando a mensagem de erro
            MessageBox.Show(MensagemAApresentar, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub
    ''' <summary>
    ''' Reads the footer values and rebuilds the report. CInt then CStr normalises the model number,
    ''' for example "01" becomes "1", and throws if the text is not an integer.
    ''' </summary>
    Private Sub IR_PARA_RELATORIO_VERTICAL()
        Dim Espacamento, CodigoDaVenda As String
        Dim NumeroDoModelo As String = CStr(CInt(rodapeNumeroModelo.Text))
        CodigoDaVenda = rodapeCodigoVenda.Text
        Dim TipoTesteOuReal As String
        Dim Via As String = rodapeVia.Text
        TipoTesteOuReal = rodapeTipoTesteOuReal.Text
        Espacamento = textoEspacamento.Value.ToString()
        CARREGAR_RELATORIO()
    End Sub
    ''' <summary>
    ''' Loads the client by code, then derives available credit as the credit limit minus what the
    ''' client owes. For example, a limit of 50000 with 20000 owed gives 30000.
    ''' </summary>
    Private Sub BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_Cliente50 As String)
        Dim CreditoActual, CreditoDisponivel As Double
        ' Connects with the shared connection string that the other lookups in this form also use.
        Dim acessoAoKilapi As Lanrobex.KilapiDado = New Lanrobex.KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim NomeDaTabela As String = "Cliente"
        Dim ClienteEncontrado As Lanrobex.Cliente
        Dim acessoAoCliente As Lanrobex.Cliente = New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, NomeDaTabela)
        ClienteEncontrado = New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, NomeDaTabela)
        ClienteEncontrado = acessoAoCliente.BUSCAR_UM_CLIENTE_POR_CODIGO(NomeDaTabela, Codigo_do_Cliente50)
        rodapeCodigoCliente.Text = ClienteEncontrado.Codigo_Cliente
        rodapeApelidoCliente.Text = ClienteEncontrado.Nome_Cliente
        CreditoActual = acessoAoKilapi.QUANTO_DEVE_ESTE_CLIENTE(ClienteEncontrado.Codigo_Cliente)
        CreditoDisponivel = ClienteEncontrado.Limite_de_credito - CreditoActual
        ' The same address XML is stored in two footer fields, and a readable form of it goes to
        ' rodapeEnderecoLegivel.
        rodapeMoradaDoClienteXML.Text = CStr(ClienteEncontrado.MoradaDoClienteXML)
        rodapeCreditoActual.Text = CStr(CreditoActual)
        rodapeVolumeCredito.Text = CStr(ClienteEncontrado.Limite_de_credito)
        rodapeCreditoClienteDisponivel.Text = CStr(CreditoDisponivel)
        rodapeNIFCli.Text = ClienteEncontrado.Contribuinte
        rodapeTelefoneCliente.Text = ClienteEncontrado.Telefones_Todos
        rodapeEnderecoDeDescargaXML.Text = CStr(ClienteEncontrado.MoradaDoClienteXML)
        rodapeEnderecoLegivel.Text = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(ClienteEncontrado.MoradaDoClienteXML)
    End Sub
    ''' <summary>
    ''' Reads the sale and its totals from rodapeCodigoVenda and the pro forma flag, writes the
    ''' amounts to the footer and the total label, and then loads the client's details.
    ''' rodapeDesconto must hold numeric text, or CDbl throws.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER()
        Dim acessoAosTotais As Lanrobex.VendaServicoPRODUTIZADOPROF
        Dim CodigoDaVenda As String
        Dim acessoAVenda As Lanrobex.VendaServicoMecanico013REAL
        Dim Desconto As Double
        Dim IsProForma As Boolean = CBool(rodapeEhProForma.Text)
        acessoAVenda = New Lanrobex.VendaServicoMecanico013REAL(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, IsProForma)
        CodigoDaVenda = rodapeCodigoVenda.Text
        Dim Totalizador As Lanrobex.ServicoTOTALIZADOR
        Dim VendaEncontrada As Lanrobex.VendaServicoMecanico013REAL = New Lanrobex.VendaServicoMecanico013REAL(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, IsProForma)
        VendaEncontrada = acessoAVenda.BUSCAR_UMA_VENDA1(CodigoDaVenda)
        rodapeCodigoCliente.Text = VendaEncontrada.Codigo_Cliente
        rodapeApelidoCliente.Text = VendaEncontrada.Apelido_Cliente
        acessoAosTotais = New Lanrobex.VendaServicoPRODUTIZADOPROF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Totalizador = New Lanrobex.ServicoTOTALIZADOR()
        Totalizador = acessoAosTotais.TOTALIZAR_TUDO1(CodigoDaVenda)
        rodapeTotalSemIVA.Text = CStr(Totalizador.Total_a_pagar)
        ' IVA is fixed at zero, so the total with IVA equals Total_a_pagar.
        rodapeIVA.Text = "0"
        Dim TotalComIva As Double = Totalizador.Total_a_pagar
        rodapeTotalComIva.Text = TotalComIva.ToString()
        Desconto = CDbl(rodapeDesconto.Text)
        ' Amount to pay is the total minus the discount. For example, 10000 - 1500 gives 8500.
        Dim ValorAPagar As Double = TotalComIva - Desconto
        rodapeValorApagar.Text = CStr(ValorAPagar)
        ' Holds the total before the discount is taken off.
        rodapeValorKilapi.Text = CStr(Totalizador.Total_a_pagar)
        ' The format adds group separators, two decimals and the literal " KZ"; the separator
        ' characters follow the current culture.
        legendaTotalAPagar.Text = ValorAPagar.ToString("#,###.00 KZ")
        BUSCAR_E_TETALHAR_CLIENTE(VendaEncontrada.Codigo_Cliente)
    End Sub
    ''' <summary>
    ''' rodapeCodigoVenda and rodapeEhProForma must already hold the sale code and flag when Load
    ''' runs, because BUSCAR_E_ESCREVER reads them.
    ''' </summary>
    Private Sub FrmFtPsA4b_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '1-4444-4
        rodapeCAE.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE


        ' These footer controls are visible only when the test flag is set.
        rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape3.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape5.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        'CARREGANDO RELATÓRIO ESPECÍFICO
        Dim NumeroDoModelo As String = rodapeNumeroModelo.Text
        Dim CodigoDaVenda As String = rodapeCodigoVenda.Text

        'Tudo lançado no Operador de caixa de facto o que estiver
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa

        ' Runs last, after the cash register code has been written to the footer.
        BUSCAR_E_ESCREVER()

    End Sub
    Private Sub itemRecarregarDados_Click(sender As Object, e As EventArgs) Handles itemRecarregarDados.Click
        IR_PARA_RELATORIO_VERTICAL()
    End Sub
    Private Sub botaoGravarDadosDaViatura_Click(sender As Object, e As EventArgs) Handles botaoGravarDadosDaViatura.Click
        ' The comments are saved first, then the report is rebuilt; the rebuild runs whether or
        ' not the save succeeded.
        ACTUALIZAR_DADOS()
        IR_PARA_RELATORIO_VERTICAL()
    End Sub
    Private Sub ADICIONAR_MATERIAIS()
        ' The dialog receives the sale code and a pro forma flag of "False", whatever this form's
        ' own flag says.
        Dim formularioAddPeca As frm013AddPecas = New frm013AddPecas
        Dim CodigoDaVenda As String = rodapeCodigoVenda.Text

        formularioAddPeca.rodapeEhProforma.Text = "False"
        formularioAddPeca.rodapeCodigoVendaServico.Text = CodigoDaVenda
        ' ShowDialog blocks until the dialog closes, so the report is rebuilt only after the parts
        ' have been entered.
        formularioAddPeca.ShowDialog()
        IR_PARA_RELATORIO_VERTICAL()
    End Sub
    Private Sub botaoPecas_Click(sender As Object, e As EventArgs) Handles botaoPecas.Click
        ADICIONAR_MATERIAIS()
    End Sub
    Private Sub AdicionarMateriaisToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdicionarMateriaisToolStripMenuItem.Click
        ADICIONAR_MATERIAIS()
    End Sub
    Private Sub ADICIONAR_SERVICOS()
        ' Works like ADICIONAR_MATERIAIS, but the sale code goes to the dialog's
        ' rodapeCodigoFactura.
        Dim formularioAddPeca As frm013AddServicoRealizado = New frm013AddServicoRealizado
        Dim CodigoDaVenda As String = rodapeCodigoVenda.Text

        formularioAddPeca.rodapeEhProForma.Text = "False"
        formularioAddPeca.rodapeCodigoFactura.Text = CodigoDaVenda
        formularioAddPeca.ShowDialog()
        IR_PARA_RELATORIO_VERTICAL()
    End Sub
    Private Sub botaoServicos_Click(sender As Object, e As EventArgs) Handles botaoServicos.Click
        ADICIONAR_SERVICOS()
    End Sub
    Private Sub AdicionarServiçosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdicionarServiçosToolStripMenuItem.Click
        ADICIONAR_SERVICOS()
    End Sub
#Region "BOTÕES LADO ESQUERDO"
    Private Sub botaoConfirmar_Click(sender As Object, e As EventArgs) Handles botaoConfirmar.Click
        'o cliente está pronto para pagar a conta
        CONTINUAR_COM_A_VENDA_NOVA()
    End Sub
    Private Sub CANCELAR_A_VENDA()


    End Sub
    ''' <summary>
    ''' Strips dots before storing the discount, for example "1.500" becomes "1500", so CDbl later
    ''' reads it as a plain number.
    ''' </summary>
    Private Sub textoDesconto_TextChanged(sender As Object, e As EventArgs) Handles textoDesconto.TextChanged
        rodapeDesconto.Text = textoDesconto.Text.Replace(".", "")
        CALCULAR_VALORES()
    End Sub
    Private Sub textoValorCaixa_TextChanged(sender As Object, e As EventArgs) Handles textoValorCaixa.TextChanged
        CALCULAR_VALORES()
    End Sub
    Private Sub textoValorBanco_TextChanged(sender As Object, e As EventArgs) Handles textoValorBanco.TextChanged
        CALCULAR_VALORES()
    End Sub
    Private Sub comboPrestacoes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboPrestacoes.SelectedIndexChanged
        ' The term in days is 30 per instalment, for example 3 instalments give 90. CDbl throws if
        ' the combo text is not numeric.
        comboPrazo.Text = CDbl(comboPrestacoes.Text) * 30
    End Sub
    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        'Para cancelar a venda
        CANCELAR_A_VENDA()
    End Sub
#End Region
    Private Sub FrmFtPsA4b_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' CBool throws if rodapeVendaConcluida holds text other than True/False or a number.
        If CBool(rodapeVendaConcluida.Text) Then

        Else

            ' Setting Cancel keeps the form open until the invoice is marked as concluded.
            e.Cancel = True

            Dim MensagemAApresentar As String
            MensagemAApresentar = "Não poderá sair desta tela agora!" & vbCrLf & _
            "Porque a emissão da factura não foi concluída."

            'Apresentando a mensagem de erro
            MessageBox.Show(MensagemAApresentar, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End If
    End Sub
End Class
