' Records a guest's purchase of a room service. On load, the service combo is filled with the
' services for the room category held in a footer label. Choosing a service writes its code and
' sale price into footer labels. The save button reads those footer labels and passes them to
' ADICIONAR_UMA_COMPRA. The footer labels are the only state shared between the handlers, so a
' service must be chosen before saving.
Imports Lanrobex
Public Class Frm17CompraDoHospede
	Private rr As New CompraDoHospede(dalbenia.String_de_Conexao)
	Private esteServicoDoQuarto80 As New ServicosDoQuarto(dalbenia.String_de_Conexao)

	Private Sub LISTAR_SERVICOS_DESTA_ACTEGORIA()
		Dim actualizar As Boolean = True
		Dim codigoDestaCategoria As String = rodapeCodigoCategoriaQuarto.Text
		Me.comboServico.Items.Clear()
		Dim lista As New List(Of String)
		' The category code comes from the footer, so that label must be filled before the form
		' loads for the list to match the room.
		lista = esteServicoDoQuarto80.LISTAR_TODOS_NOMES_DE_SERVICOS_DO_QUARTO_DESTA_CATEGORIA(codigoDestaCategoria)
		For Each m As String In lista
			' Each name also goes into the autocomplete source, so typing in the combo completes
			' to a listed service.
			Me.comboServico.Items.Add(m)
			Me.comboServico.AutoCompleteCustomSource.Add(m)
		Next
	End Sub

	Private Sub botaoGravar_Click(sender As System.Object, e As System.EventArgs) Handles botaoGravar.Click

		Dim codigong As String = (Me.rodapeCodigoQuarto.Text)
		Dim codigoOcupacao As String = (Me.rodapeCodigoOcupacao.Text)
		Dim codigoUtilizador As String = USER_NAME
		Dim val_total As Double = 0.0
		Dim sucessoOuInsucesso As String
		Dim codigoDoServicoDoQuarto As String = (Me.rodapeCodigoServicoDoQuarto.Text)
		Dim categoria As String = (Me.rodapeCodigoCategoriaQuarto.Text)
		Dim cliente As String = (Me.rodapeCodigoCliente.Text)
		Dim datentr As DateTime = (Me.textoDataEntrada.Value)
		Dim datsai As DateTime = (Me.textoDataEntrada.Value)
		' Until a service is picked the footer still reads "Vazio", which is not a number.
		Dim val_total0 As Double
		If Not Double.TryParse(Me.rodapeValorTotal.Text, val_total0) Then
			MessageBox.Show("Escolha um serviço!")
			Exit Sub
		End If
		Dim val_total1 As Double = 0.0
		Double.TryParse(Me.textoValorAdiantado.Text, val_total1)

		sucessoOuInsucesso = rr.ADICIONAR_UMA_COMPRA(codigoOcupacao, val_total0, cliente, codigong, codigoDoServicoDoQuarto, codigoUtilizador)
		' Any result longer than one character counts as success; an empty or one-character result
		' is reported as failure and the form stays open.
		If sucessoOuInsucesso.Length > 1 Then
			MessageBox.Show("Sucesso!")
			Me.Close()
		Else
			MessageBox.Show("Falha!")
		End If
	End Sub

	Private Sub Frm17CompraDoHospede_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
		LISTAR_SERVICOS_DESTA_ACTEGORIA()
	End Sub

	Private Sub comboServico_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboServico.SelectedIndexChanged
		Dim codigoDestaCategoria As String = rodapeCodigoCategoriaQuarto.Text
		Dim nomeDestaCategoria As String = comboServico.Text
		' The displayed name alone may not be unique, so the code is looked up by category plus
		' name, and the full record is then fetched by that code to get its price.
		Dim esteServicoDoQuartoCode As String = esteServicoDoQuarto80.BUSCAR_CODIGO_DO_SERVICO_DO_QUARTO_POR_NOME_E_categoria(codigoDestaCategoria, nomeDestaCategoria)
		Dim esteServicoDoQuarto As New ServicosDoQuarto(dalbenia.String_de_Conexao)
		esteServicoDoQuarto = esteServicoDoQuarto80.BUSCAR_UM_SERVICO_DO_QUARTO_POR_CODIGO(esteServicoDoQuartoCode)
		rodapeCodigoServicoDoQuarto.Text = esteServicoDoQuartoCode
		' CStr and the later Double.TryParse both use the current culture, so the price round-trips.
		rodapeValorTotal.Text = CStr(esteServicoDoQuarto.PrecoDeVenda)

	End Sub
End Class
