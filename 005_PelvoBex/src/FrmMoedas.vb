''' <summary>
''' A Windows Forms screen that lists currency records in the grid Tabela and lets the user edit
''' one. CARREGAR_TABELA_GERAL loads every record through Lanrobex.Moeda and fills six columns, then
''' calls the row painter and the button-state check; it runs on load and again after each edit or
''' save. EDITAR copies the selected row's record into the text boxes and shows the edit panel.
''' botaoAdicionar_Click then uses rodapeIdImposto.Text as shared state: the value "Novo" leads to
''' ADICIONAR, and any other value is treated as the code to update.
''' </summary>
Public Class FrmMoedas

    ''' <summary>
    ''' This runs after rows are added and colours the first six cells of each row. Column 4 holds
    ''' estado, which CARREGAR_TABELA_GERAL fills with "Sim" or "Não", so "Sim" becomes "SIM" and
    ''' paints green, while "Não" paints red.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim celula_activo_paraIntensidade As New DataGridViewCellStyle
        Dim pintura As Color
        For i As Integer = 0 To Tabela.Rows.Count - 1 Step 1

            Dim valor_coluna As Integer
            Dim caixa_alta As String

            valor_coluna = 4
            pintura = Color.Black
            ' The colour depends only on the text of cell 4, upper-cased. Any value other than
            ' "SIM" paints the row red.
            caixa_alta = UCase(Tabela.Rows(i).Cells(valor_coluna).Value)

            If caixa_alta = "SIM" Then
                pintura = Color.Green
            Else
                pintura = Color.Red
            End If

            Tabela.Rows(i).Cells(0).Style.ForeColor = pintura
            Tabela.Rows(i).Cells(1).Style.ForeColor = pintura
            Tabela.Rows(i).Cells(2).Style.ForeColor = pintura
            Tabela.Rows(i).Cells(3).Style.ForeColor = pintura
            Tabela.Rows(i).Cells(4).Style.ForeColor = pintura
            Tabela.Rows(i).Cells(5).Style.ForeColor = pintura

        Next
    End Sub
    ''' <summary>
    ''' The grid is cleared before refilling so rows are not duplicated. The column order (number,
    ''' code, name, rate, estado, default) must stay fixed, because EDITAR reads cell 1 and the
    ''' painter reads cell 4.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL()
        'CRIAR UM LIST DE OBJECTO
        Dim gestao As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim registos As New List(Of Lanrobex.Moeda)
        registos = gestao.LISTAR_TODOS()

        Tabela.Rows.Clear()
        Dim contador As Integer = 0
        Dim total As Double = 0
        For Each item In registos
            contador += 1
            ' The counter gives each row its display position (1, 2, 3 and so on), passed with
            ' length 2 to the conversion helper. It is not the stored currency code.
            Dim numero As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)
            Dim codigo As String = item.CodigoMoeda
            Dim nome As String = item.NomeMoeda
            Dim taxaDeCambio As String = item.TaxaDeCambio
            Dim estado As String

            Dim ehPadrao As String = "Não"
            If item.EhPadrao = True Then ehPadrao = "Sim"
            estado = "Não"
            If item.EstaActivo = True Then estado = "Sim"

            Tabela.Rows.Add(numero, codigo, nome, taxaDeCambio, estado, ehPadrao)
        Next
        ' With no row selected, CONTROLAR_VISIBILIDADE_DOS_BOTOES disables botaoEditar, so every
        ' reload leaves editing off until the user picks a row again.
        Tabela.ClearSelection()
        Call PINTAR_TABELA_INSERCAO()
        Call CONTROLAR_VISIBILIDADE_DOS_BOTOES()
        'IMPEDE DE SER ADICIONADO UM NOVO IMPOSTO ENQUANTO NÃO FAZES ROLLBACK
        botaoAdicionar.Enabled = False
    End Sub
    Private Sub CONTROLAR_VISIBILIDADE_DOS_BOTOES()
        ' Editing is enabled only when exactly one row is selected.
        If Tabela.SelectedRows.Count = 1 Then
            botaoEditar.Enabled = True
        Else
            botaoEditar.Enabled = False
        End If
    End Sub
    Private Sub EDITAR()
        Dim gestao As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' With no selected row, the method returns before any lookup or panel change.
        If Tabela.SelectedRows.Count = 0 Then Exit Sub
        ' The code in column 1 is both the lookup key and the value put into rodapeIdImposto. A
        ' value other than "Novo" there makes the save button update this record.
        Dim codigo As String = Tabela.SelectedRows(0).Cells(1).Value
        Dim objecto As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        objecto = gestao.BUSCAR_UM_IMPOSTO_POR_CODIGO(codigo)
        rodapeIdImposto.Text = objecto.CodigoMoeda
        textoDesignacao.Text = objecto.NomeMoeda
        textoTaxaOuMontante.Text = objecto.TaxaDeCambio
        contentorTopoMovel.Visible = True
        ' The reload disables botaoAdicionar, so the re-enabling below must come after this call.
        Call CARREGAR_TABELA_GERAL()
        botaoEditar.Enabled = False
        botaoAdicionar.Enabled = True
        itemEditar.Enabled = False
    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The edit panel stays hidden until EDITAR shows it, and rodapeIdImposto, which holds the
        ' record key, is visible only in test mode.
        contentorTopoMovel.Visible = False
        'Para Testes
        If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
            rodapeIdImposto.Visible = True

        Else
            rodapeIdImposto.Visible = False
        End If
        'Para Testes

        Call CARREGAR_TABELA_GERAL()
    End Sub
    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        Dim designacao As String = textoDesignacao.Text
        Dim taxaOuMontante As Double = 0.0
        ' A non-numeric rate is saved as 0.0 instead of failing. For example, "abc" is sent as
        ' 0.0.
        If IsNumeric(textoTaxaOuMontante.Text) Then
            taxaOuMontante = textoTaxaOuMontante.Text
        End If
        Dim id As String = rodapeIdImposto.Text ' Recuperei daqui.....< primeiro era o Hidenificador.Text>
        Dim gestao As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        If id = "Novo" Then
            gestao.ADICIONAR(id, designacao, taxaOuMontante)
            CARREGAR_TABELA_GERAL()
            MessageBox.Show("Por favor seleccione um Imposto!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            '1. Instanciar o objecto 
            '2. Tenta Chamar o Actualizar para o Metodo do Gestor na BD
            '3. De acordo com o resultado da Inserção, mando uma caixa de alerta!
            Dim resultado As Boolean = gestao.ACTUALIZAR(id, designacao, taxaOuMontante)
            ' On success the fields are cleared, the key is set back to "Novo" and the panel is
            ' hidden. On failure the typed values stay so the user can retry. The grid is reloaded
            ' in both cases.
            If resultado = True Then
                Dim msg As String = String.Concat("DADOS GRAVADOS COM SUCESSO!")
                MessageBox.Show(msg, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                textoDesignacao.Text = ""
                textoTaxaOuMontante.Text = ""
                rodapeIdImposto.Text = "Novo"
                contentorTopoMovel.Visible = False
            Else
                Dim msg As String = String.Concat("Não foi possível gravas os dados!", vbCrLf, "Tente novamente!")
                MessageBox.Show(msg, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            CARREGAR_TABELA_GERAL()
        End If

    End Sub

    Private Sub itemExcluir_Click(sender As Object, e As EventArgs) Handles itemExcluir.Click
    End Sub

    Private Sub itemEditar_Click(sender As Object, e As EventArgs) Handles itemEditar.Click
        Call EDITAR()
    End Sub

    Private Sub Tabela_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela.CellDoubleClick
        Call EDITAR()
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        Call EDITAR()
    End Sub

    Private Sub Tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela.CellClick
        ' Clicking a cell rechecks the selection count so botaoEditar follows the current
        ' selection.
        Call CONTROLAR_VISIBILIDADE_DOS_BOTOES()
    End Sub

    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
        Close()
    End Sub

    Private Sub botaoAjuda_Click(sender As Object, e As EventArgs) Handles botaoAjuda.Click
        ' The help text is built in two sections, estado and criterion, joined by line breaks and
        ' shown in one message box.
        Dim top As String
        Dim razaoCriterio As String
        Dim montante As String
        Dim taxa As String
        Dim razaoEstado As String
        Dim razao As String
        Dim informacao As String

        top = String.Concat("=== Campo ESTADO do Imposto ===")
        razaoEstado = String.Concat("1 - Os impostos no estado <INACTIVOS> Serão ignorados pelo sistema", vbCrLf, "Ou seja, o sistema só vai considerar os impostos <ACTIVOS>")
        razao = top & vbCrLf & razaoEstado & vbCrLf

        top = "=== Campo CRITÉRIO DO IMPOSTO ==="
        montante = "a) - O critério <MONTANTE> indica que o valor do imposto é estático e não depende da taxa;"
        taxa = "b) - O Critério <TAXA> indica que o valor do imposto depende da taxa definida;"
        razaoCriterio = top & vbCrLf & montante & vbCrLf & taxa
        informacao = razao & vbCrLf & razaoCriterio
        MessageBox.Show(informacao, "Instrutivo", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub
End Class
