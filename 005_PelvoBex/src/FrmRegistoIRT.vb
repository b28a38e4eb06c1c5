' Lets the user list, add and edit the brackets of a TabelaDeIRT table: the values are shown in
' the grid tabela2, and one bracket at a time is edited in a panel. CARREGAR_TABELA fills the grid
' through qq, while dd fetches, inserts and updates single records. MOSTRAR_ESCONDER switches
' between the grid's container and the edit container. rodapeCodigoFuncao carries the state
' between opening the panel and saving: it holds either "Novo" (set by PREPARAR_PARA_NOVO_REGISTO)
' or the code of the fetched record (set by BUSCAR_E_DETALHAR_UMA_CATEGORIA). GRAVAR reads it to
' choose between insert and update.
Imports Lanrobex

Public Class FrmRegistoIRT
    ''' <summary>
    ''' Used only to list the brackets for the grid; single-record fetch and save go through dd.
    ''' </summary>
    Dim qq As TabelaDeIRT = New TabelaDeIRT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Success text shown by VALIDAR_FORMULARIO when every field passes.
    ''' </summary>
    Dim Pronto80 As String = "Pronto!"

    Private Sub PINTAR_TABELA_INSERCAO()

    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch, so it can be called after every save or reload without
    ''' leaving duplicate rows. The added column order is ordem, codigo, minimo, maximo, parcela,
    ''' taxaPF, excesso. BUSCAR_E_DETALHAR_UMA_CATEGORIA depends on the code sitting at cell index
    ''' 1.
    ''' </summary>
    Private Sub CARREGAR_TABELA()
        tabela2.Rows.Clear()

        Dim ListaEscala As List(Of TabelaDeIRT) = New List(Of TabelaDeIRT)
        ListaEscala = qq.LISTAR_FAIXAR_DE_IRT
        ' Running position in the list, starting at 1 for the first bracket and passed with a
        ' length of 2 to build the display order.
        Dim i As Integer = 0
        For Each escala As TabelaDeIRT In ListaEscala
            i = i + 1
            Dim ordem As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 2)
            Dim codigo As String = escala.Codigo
            Dim minimo As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(escala.Minimo, False, "AOA", 4)
            Dim maximo As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(escala.Maximo, False, "AOA", 4)
            Dim parcela As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(escala.Parcela_Fixa, False, "AOA", 4)
            Dim excesso As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(escala.Excesso, False, "AOA", 4)
            Dim taxaPF As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(escala.TaxaPF, False, "AOA", 4)
            tabela2.Rows.Add(ordem, codigo, minimo, maximo, parcela, taxaPF, excesso)
        Next
        ' Leaves no row preselected, so editing needs an explicit pick by the user.
        tabela2.ClearSelection()
    End Sub

    ''' <summary>
    ''' Checks the five fields in the order minimo, maximo, parcela fixa, taxa, excesso, and stops
    ''' at the first failure with a red message naming that field. The dots are stripped as
    ''' thousands separators before IsNumeric. For example, "1.234,56" becomes "1234,56", and
    ''' whether the comma is then read as a decimal separator follows the current culture. An empty
    ''' field fails, since IsNumeric("") is False.
    ''' </summary>
    Private Function VALIDAR_FORMULARIO() As Boolean
        If IsNumeric(textoMinimo.Text.Replace(".", "")) Then
            If IsNumeric(textoMaximo.Text.Replace(".", "")) Then
                If IsNumeric(textoParcelaFixa.Text.Replace(".", "")) Then
                    If IsNumeric(textoTaxa.Text.Replace(".", "")) Then
                        If IsNumeric(textoExcesso.Text.Replace(".", "")) Then
                            legendaValidacao.Text = Pronto80
                            legendaValidacao.ForeColor = Color.Green
                            Return True
                        Else
                            legendaValidacao.Text = "O valor do Excesso informado não é válido!"
                            legendaValidacao.ForeColor = Color.Red
                            Return False
                        End If
                    Else
                        legendaValidacao.Text = "O valor da taxa informado não é válido!"
                        legendaValidacao.ForeColor = Color.Red
                        Return False
                    End If
                Else
                    legendaValidacao.Text = "O valor da parcela fixa informado não é válido!"
                    legendaValidacao.ForeColor = Color.Red
                    Return False
                End If
            Else
                legendaValidacao.Text = "O valor máximo informado não é válido!"
                legendaValidacao.ForeColor = Color.Red
                Return False
            End If
        Else
            legendaValidacao.Text = "O valor mínimo informado não é válido!"
            legendaValidacao.ForeColor = Color.Red
            Return False
        End If
    End Function

    ''' <summary>
    ''' Needs exactly one selected row. With none, or with several, it only warns and the edit panel
    ''' stays hidden.
    ''' </summary>
    Private Sub BUSCAR_E_DETALHAR_UMA_CATEGORIA()
        If tabela2.SelectedRows.Count = 1 Then
            Dim codigo As String

            ' Cell 1 is the codigo column as laid out by CARREGAR_TABELA; the value must convert
            ' with CInt below.
            codigo = tabela2.SelectedRows(0).Cells(1).Value
            Dim cc As TabelaDeIRT = New TabelaDeIRT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            cc = dd.buscar_uma_Escala(CInt(codigo))
            rodapeCodigoFuncao.Text = cc.Codigo
            ' "#,###.00" groups thousands using the culture's separator, and spaces are then
            ' turned into dots. For example, when the group separator is a space, 1234567.5 gives
            ' "1 234 567,50" and then "1.234.567,50". This matches the dot stripping in
            ' VALIDAR_FORMULARIO.
            textoMinimo.Text = cc.Minimo.ToString("#,###.00").Replace(" ", ".")
            textoMaximo.Text = cc.Maximo.ToString("#,###.00").Replace(" ", ".")
            textoParcelaFixa.Text = cc.Parcela_Fixa.ToString("#,###.00").Replace(" ", ".")
            textoTaxa.Text = cc.TaxaPF.ToString("#,###.00").Replace(" ", ".")
            textoExcesso.Text = cc.Excesso.ToString("#,###.00").Replace(" ", ".")

            ' With the "#" pattern a zero value has no integer digit, so exact zeros are written
            ' out as "0,00" instead.
            If cc.Minimo = 0.0 Then textoMinimo.Text = "0,00"
            If cc.Maximo = 0.0 Then textoMaximo.Text = "0,00"
            If cc.Parcela_Fixa = 0.0 Then textoParcelaFixa.Text = "0,00"
            If cc.TaxaPF = 0.0 Then textoTaxa.Text = "0,00"
            If cc.Excesso = 0.0 Then textoExcesso.Text = "0,00"

            ' Storing the code in rodapeCodigoFuncao above is what makes GRAVAR take the update
            ' path.
            MOSTRAR_ESCONDER(True)

        Else
            MessageBox.Show("Por favor, seleccione um registo!", "JALNEVAN", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If
    End Sub

    ''' <summary>
    ''' Exactly one of the two containers is visible at a time: True shows the edit panel and hides
    ''' the top container, False does the reverse.
    ''' </summary>
    Private Sub MOSTRAR_ESCONDER(ByVal Mostrar50 As Boolean)
        contentorCentralCONTEUDO.Visible = Mostrar50

        contentorTOPO.Visible = Not (Mostrar50)

    End Sub

    ''' <summary>
    ''' Nothing is read or saved unless validation passes. The comparison is case-insensitive, so
    ''' "Novo" from PREPARAR_PARA_NOVO_REGISTO matches "NOVO"; any other text is passed to
    ''' ACTUALIZAR1 as the record code. On success the panel closes and the grid reloads. On failure
    ''' the panel stays open with the entered values so the user can correct them.
    ''' </summary>
    Private Sub GRAVAR()
        If VALIDAR_FORMULARIO() Then
            ' Gravar
            Dim Op As String = rodapeCodigoFuncao.Text
            ' Turns the masked text back into a number.
            Dim minimo As Double = ValidacaoCamposNumericos.Desmascarar_Numero(textoMinimo.Text)
            Dim maximo As Double = ValidacaoCamposNumericos.Desmascarar_Numero(textoMaximo.Text)
            Dim parcelafixa As Double = ValidacaoCamposNumericos.Desmascarar_Numero(textoParcelaFixa.Text)
            Dim taxa As Double = ValidacaoCamposNumericos.Desmascarar_Numero(textoTaxa.Text)
            Dim excesso As Double = ValidacaoCamposNumericos.Desmascarar_Numero(textoExcesso.Text)
            If UCase(rodapeCodigoFuncao.Text) = "NOVO" Then
                Dim Inserido As Boolean = dd.ADICIONAR(minimo, maximo, parcelafixa, taxa, excesso)
                If Inserido Then
                    Dim Frase As String = "Registo adicionado com sucesso!"
                    Dim msgInfo As String = Frase
                    MessageBox.Show(msgInfo, "JALNEVAN", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.MOSTRAR_ESCONDER(False)
                    Me.CARREGAR_TABELA()
                Else
                    Dim ErroUsuario As String = "Não foi possível registar o escalão!"
                    Dim ResultadoEsperado As String = "Reveja os dados e tente novamente"
                    Dim msgInfo As String = ErroUsuario & vbNewLine & ResultadoEsperado
                    MessageBox.Show(msgInfo, "JALNEVAN", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            Else
                Dim Actualizado As Boolean = dd.ACTUALIZAR1(Op, minimo, maximo, parcelafixa, taxa, excesso)
                If Actualizado Then
                    Dim Frase As String = "Dados gravados com sucesso!"
                    Dim msgInfo As String = Frase
                    MessageBox.Show(msgInfo, "JALNEVAN", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.MOSTRAR_ESCONDER(False)
                    Me.CARREGAR_TABELA()
                Else
                    Dim ErroUsuario As String = "Não foi possível actualizar o registo!"
                    Dim ResultadoEsperado As String = "Reveja os dados e tente novamente"
                    Dim msgInfo As String = ErroUsuario & vbNewLine & ResultadoEsperado
                    MessageBox.Show(msgInfo, "JALNEVAN", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Else
            Dim msgInfo As String = "Existem campos mal preenchidos!" + vbNewLine + vbNewLine + "Por favor preencha correctamente o campo com o texto vermelho e tente gravar novamente"
            MessageBox.Show(msgInfo, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub FrmRegistoIRT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer, which includes the rodapeCodigoFuncao label, is visible only when this flag
        ' is set; the label still holds its text when hidden.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.CARREGAR_TABELA()

    End Sub

    Private Sub EXCLUIR_REGISTO()

    End Sub

    Private Sub itemNovo_Click(sender As System.Object, e As System.EventArgs) Handles itemNovo.Click

    End Sub
    ''' <summary>
    ''' Shared by fetch, insert and update.
    ''' </summary>
    Dim dd As TabelaDeIRT = New TabelaDeIRT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Clears every field so no values remain from a previously edited record, and marks the panel
    ''' as an insert before showing it.
    ''' </summary>
    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        rodapeCodigoFuncao.Text = "Novo"
        textoExcesso.Text = ""
        textoMinimo.Text = ""
        textoMaximo.Text = ""
        textoTaxa.Text = ""
        textoParcelaFixa.Text = ""
        MOSTRAR_ESCONDER(True)
    End Sub


    Private Sub botaoNovo_Click(sender As System.Object, e As System.EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()

    End Sub

    Private Sub botaoEditar_Click(sender As System.Object, e As System.EventArgs) Handles botaoEditar.Click
        BUSCAR_E_DETALHAR_UMA_CATEGORIA()
    End Sub

    Private Sub botaoGravar_Click(sender As System.Object, e As System.EventArgs) Handles botaoGravar.Click
        GRAVAR()
    End Sub

    ''' <summary>
    ''' Only hides the panel. The fields keep their text until the next new or edit action
    ''' overwrites them.
    ''' </summary>
    Private Sub botaoCancelar_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar.Click
        MOSTRAR_ESCONDER(False)
        tabela2.ClearSelection()

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        EXCLUIR_REGISTO()
    End Sub

    Private Sub botaoPesquisa_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub textoDesignacao_Enter(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub textoDesignacao_Leave(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub Label4_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub EditarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditarToolStripMenuItem.Click
        BUSCAR_E_DETALHAR_UMA_CATEGORIA()
    End Sub

    Private Sub RecarregarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RecarregarToolStripMenuItem.Click
        CARREGAR_TABELA()
    End Sub


    ''' <summary>
    ''' Lets through digits, '.', ',' and the Backspace/Delete characters. Any other key is marked
    ''' Handled so the text box ignores it. The four KeyPress handlers below repeat this same rule
    ''' for their fields.
    ''' </summary>
    Private Sub textoMinimo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim A As Char = e.KeyChar

        Dim BackSpace As Boolean = e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Or e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Delete)

        If Char.IsNumber(e.KeyChar) Or A = "." Or A = "," Or BackSpace Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub textoExcesso_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim A As Char = e.KeyChar

        Dim BackSpace As Boolean = e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Or e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Delete)

        If Char.IsNumber(e.KeyChar) Or A = "." Or A = "," Or BackSpace Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub textoTaxa_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim A As Char = e.KeyChar

        Dim BackSpace As Boolean = e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Or e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Delete)

        If Char.IsNumber(e.KeyChar) Or A = "." Or A = "," Or BackSpace Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub textoParcelaFixa_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim A As Char = e.KeyChar

        Dim BackSpace As Boolean = e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Or e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Delete)

        If Char.IsNumber(e.KeyChar) Or A = "." Or A = "," Or BackSpace Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub textoMaximo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim A As Char = e.KeyChar

        Dim BackSpace As Boolean = e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Or e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Delete)

        If Char.IsNumber(e.KeyChar) Or A = "." Or A = "," Or BackSpace Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a cell selects its row first, so it meets the single-selection requirement
    ''' of BUSCAR_E_DETALHAR_UMA_CATEGORIA.
    ''' </summary>
    Private Sub tabela2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabela2.CellDoubleClick
        BUSCAR_E_DETALHAR_UMA_CATEGORIA()
    End Sub

End Class
