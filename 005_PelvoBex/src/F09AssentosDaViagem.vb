''' <summary>
''' Windows form that lists the seats of one trip and adds seats to it, reading the trip code from
''' the rodapeCodigoViagem footer label. On load, PREPARAR_AMBIENTE fetches the trip and copies its
''' bus code into rodapeCodigoAutocarro. LISTAR_ASENTOS then reads that bus code to fill the seat
''' combo, and LISTAR_TODOS_ASSENTOS fills the Tabela2 grid for the trip. The footer labels carry
''' state between steps: choosing a seat writes its code to rodapeCodigoAssento,
''' PREPARAR_PARA_NOVO_REGISTO marks rodapeCodigoAssentoViagem as "Novo", and GRAVAR reads all of
''' these to insert a record. MOSTRAR_ESCONDER switches between the grid view and the edit panel.
''' </summary>
Public Class F09AssentosDaViagem
    ''' <summary>
    ''' Created once with the form and used by GRAVAR to insert a seat record, while the other
    ''' methods build their own instance on each call.
    ''' </summary>
    Dim dd As New Lanrobex.AssentoDaViagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub LISTAR_ASENTOS()
        ' Despite the variable name, this holds the bus code that PREPARAR_AMBIENTE writes into
        ' rodapeCodigoAutocarro, so this method must run after it.
        Dim codigoDaViagem As String = rodapeCodigoAutocarro.Text 'recolhe o codigo
        ' Clearing first means repeated calls replace the combo entries instead of duplicating
        ' them.
        comboAssento.Items.Clear()
        Dim nonme As List(Of String) = New List(Of String)
        Dim dea As New Lanrobex.Assentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        nonme = dea.LISTAR_NOME_DE_ASSENTOS(codigoDaViagem)
        Dim tt As String = ""
        For Each ccd As String In nonme
            comboAssento.Items.Add(ccd)
        Next

    End Sub
    Private Sub LISTAR_TODOS_ASSENTOS()
        ' The grid is filtered by the trip code in rodapeCodigoViagem, despite the variable name.
        Dim CodigoDaAssento As String = rodapeCodigoViagem.Text
        ' Clearing first lets a reload after a save or a bulk add replace the rows rather than
        ' append to them.
        Tabela2.Rows.Clear() 'Limpa a tabela 
        Dim dea As New Lanrobex.AssentoDaViagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim lst As New List(Of Lanrobex.AssentoDaViagem)
        lst = dea.LISTAR_TODOS_ASSENTOS_DESTA_VIAGEM1(CodigoDaAssento)
        ' The counter gives a 1-based row number for the first column, so the third seat returned
        ' is shown as 3.
        Dim numero_de_registo As Integer = 0

        For Each dado As Lanrobex.AssentoDaViagem In lst
            numero_de_registo = numero_de_registo + 1
            Dim Codigo As String = dado.CodigoAssento
            Dim Nome As String = dado.NomeAssento
            Dim Paraomal As String = dado.NomeViagem
            Dim EhParaDeficiente As String = dado.EhParaDeficienetesPT
            Dim EhParaDeficienteEN As Boolean = dado.EstaOcupado
            ' Only EstaOcupado decides the label: True gives "Ocupado", and False gives "Livre".
            Dim EstadoF As String = "Livre"
            If EhParaDeficienteEN = True Then
                EstadoF = "Ocupado"
            End If

            ' Column order matters, because EDITAR_ESTE_REGISTO reads the seat code from column 1.
            Tabela2.Rows.Add(numero_de_registo, Codigo, Nome, EstadoF, EhParaDeficienteEN, EhParaDeficiente)
        Next

        ' No row is left preselected, so editing or deleting needs an explicit pick.
        Tabela2.ClearSelection()
    End Sub
    Private Sub BUSCAR_E_ESCREVER(ByVal Codigo50 As String)
       
    End Sub
    Private Sub MOSTRAR_ESCONDER(ByVal Codigo50 As Boolean)
        ' Exactly one of the two containers is visible. True shows the edit panel and hides the
        ' top bar, and False does the reverse.
        contentorCentralCONTEUDO.Visible = Codigo50
        contentorTOPO.Visible = Not Codigo50
    End Sub
    Private Function VALIDAR_FORMULARIO()
        Dim resultado As Boolean = True
       
        Return resultado
    End Function
    Private Sub GRAVAR()
        Dim validacao As Boolean = VALIDAR_FORMULARIO() : If validacao = True Then


            Dim CodigoDaViagem As String = rodapeCodigoViagem.Text
            Dim Codigoassento As String = rodapeCodigoAssento.Text
            Dim Ehparadeficientes As String = "Bom"
            Dim Codigoautocarro As String = rodapeCodigoAutocarro.Text
            ' Descricao and Estadoparaomal are always sent as the fixed text "Bom". Only the check
            ' box, the seat code and the footer codes vary.
            Dim Estadoparaomal As String = "Bom"
            Dim Descricao As String = "Bom"
            ' Checked is a Boolean, so assigning it to a String stores "True" or "False".
            Dim EhParaDeficienteEN As String = selectorEhParaDeficientes.Checked
            '-------------------- Adicinando um registo
            If UCase(rodapeCodigoAssentoViagem.Text) = "NOVO" Then
                Dim Situação As String = dd.ADICIONAR_UM_ASSENTO(CodigoDaViagem, Codigoassento, Descricao, Codigoautocarro, Estadoparaomal, EhParaDeficienteEN)
                ' Success is judged by the length of the returned text: more than one character
                ' counts as saved, so "" or a single character is reported as a failure.
                If Situação.Length > 1 Then
                    MessageBox.Show("Registo Gravado com sucesso", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The panel is hidden and the grid reloaded so the new seat appears in the
                    ' list.
                    MOSTRAR_ESCONDER(False)
                    LISTAR_TODOS_ASSENTOS()
                    Exit Sub
                Else
                    MessageBox.Show("Falha ao tenta gravar os dados", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' The edit panel stays open so the user can correct the data and retry.
                    MOSTRAR_ESCONDER(True)
                    Exit Sub
                End If
            Else
                'actualizar
                MessageBox.Show("Função actualizar em construção!")
                Exit Sub

            End If

        Else
            Dim mensagem As String = "Por favor preencha correctamento o formulário"
            MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub PREPARAR_AMBIENTE()
        contentorAjustePesquisa1.BackColor = contentorPesquisa.BackColor
        contentorAjustePesquisa2.BackColor = contentorPesquisa.BackColor
        ' The trip code must already be in rodapeCodigoViagem when the form loads, because this
        ' method reads it but never sets it.
        Dim CodigoDaViagem As String = rodapeCodigoViagem.Text

        Dim DadoACarregar As New Lanrobex.Viagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim dados As New Lanrobex.Viagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        DadoACarregar = dados.BUSCAR_UMA_VIAGEM(CodigoDaViagem)

        ' The bus code is stored in the footer, where LISTAR_ASENTOS and the bulk-add handler read
        ' it.
        rodapeCodigoAutocarro.Text = DadoACarregar.CodigoAutocarro
    End Sub
    Private Sub F09AssentosDaViagem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Order matters: PREPARAR_AMBIENTE must fill the bus code before LISTAR_ASENTOS uses it.
        PREPARAR_AMBIENTE()
        LISTAR_ASENTOS()
        LISTAR_TODOS_ASSENTOS()
    End Sub
    Private Sub EDITAR_ESTE_REGISTO()
        ' Exactly one selected row is required. Zero or several rows show the error message
        ' instead.
        If Tabela2.SelectedRows.Count = 1 Then
            ' Column 1 holds the seat code, as laid out by LISTAR_TODOS_ASSENTOS.
            Dim index As String = Tabela2.SelectedRows(0).Cells(1).Value
            BUSCAR_E_ESCREVER(index)
            MOSTRAR_ESCONDER(True)
        Else

            Dim mensagem As String = "Por favor, seleccione um registo"
            MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    Private Sub EXCLUIR_REGISTO()
        ' This uses the same single-row rule as editing, so a multiple selection is rejected.
        If (Tabela2.SelectedRows.Count = 1) Then
            Dim resposta As DialogResult
            Dim titulo As String = "Confirmação de exclusão!"
            Dim mensagen As String = "Tem certeza de que deseja excluir este banco?"
            resposta = MessageBox.Show(mensagen, titulo, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If resposta = DialogResult.Yes Then

            End If
        Else
            Dim mensagem As String = "Por favor, seleccione um registo"
            MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub itemNovo_Click(sender As Object, e As EventArgs) Handles itemNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub
    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        textoDesignacao.Text = ""
        comboAssento.Text = ""
        ' "Novo" is the marker that makes GRAVAR take its insert branch.
        rodapeCodigoAssentoViagem.Text = "Novo"
    End Sub
    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub
    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub Tabela_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        GRAVAR()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        ' Cancelling hides the panel without saving and drops the grid selection.
        MOSTRAR_ESCONDER(False)
        Tabela2.ClearSelection()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        EXCLUIR_REGISTO()
    End Sub
    Private Sub textoPesquisa_TextChanged(sender As Object, e As EventArgs) Handles textoPesquisa.TextChanged

    End Sub

    Private Sub Tabela2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela2.CellDoubleClick
        ' A double-click on any cell behaves like the Editar button and acts on the selected row.
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub EditarEsteBancoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditarEsteBancoToolStripMenuItem.Click
        EDITAR_ESTE_REGISTO()

    End Sub

    Private Sub ExcluirEsteBancoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcluirEsteBancoToolStripMenuItem.Click
        EXCLUIR_REGISTO()

    End Sub

    Private Sub textoDesignacao_TextChanged(sender As Object, e As EventArgs) Handles textoDesignacao.TextChanged
        VALIDAR_FORMULARIO()
    End Sub
    Private Sub textoAbreviatura_TextChanged(sender As Object, e As EventArgs)
        VALIDAR_FORMULARIO()
    End Sub

    Private Sub comboAssento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboAssento.SelectedIndexChanged
        Dim nomeAsenteo As String = comboAssento.Text
        Dim dad As New Lanrobex.Assentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The chosen seat name is turned into its code and kept in rodapeCodigoAssento, which
        ' GRAVAR sends as the seat code.
        Dim codigoAssento As String = dad.BUSCAR_CODIGO_DO_ASSENTO(nomeAsenteo)
        rodapeCodigoAssento.Text = codigoAssento
    End Sub

    Private Sub AdicionarTodosAssentosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdicionarTodosAssentosToolStripMenuItem.Click
        Dim codigoDaViagem As String = rodapeCodigoViagem.Text
        Dim codigoDoAutocarro As String = rodapeCodigoAutocarro.Text
        Dim das As New Lanrobex.AssentoDaViagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Adds seats for the trip using the bus code. On True the grid is reloaded; on False a
        ' message is shown and the grid is left unchanged.
        Dim opera As Boolean = das.ADICIONAR_TODOS_ASSENTOS(codigoDaViagem, codigoDoAutocarro)
        If opera = True Then
            LISTAR_TODOS_ASSENTOS()
        Else
            MessageBox.Show("Não foram adicionados assentos!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
