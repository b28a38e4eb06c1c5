''' <summary>
''' Shows the payment methods in the Tabela grid and lets the user switch one in or out of use, make
''' an active one the default, and set its discount rate. CARREGAR_TODAS_FORMAS fills the grid from
''' vv and then has PINTAR_TABELA_INSERCAO colour every row. Each button handler reads the id from
''' cell 1 and the in-use flag from cell 5 of the selected row, calls vv, and reloads the grid on
''' success. The column order given to Rows.Add must therefore match the cell indices used by the
''' painter and the handlers.
''' </summary>
Public Class FrmFormasPgmto
    Dim dd As New Lanrobex.FuncionarioResumo1(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ff As New Lanrobex.Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Every read and write of payment methods in this form goes through this object; the other two
    ''' fields are not referenced here.
    ''' </summary>
    Dim vv As New Lanrobex.FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Colours the text of each row from its default flag (cell 4) and in-use flag (cell 5): blue
    ''' if both are "SIM", green if only in use, red otherwise.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estilo As New DataGridViewCellStyle
        Dim fim As Integer = Tabela.Rows.Count - 1
        For ROW As Integer = 0 To fim
            Dim ColRow_Estado_Padrao As Integer = 4
            Dim ColRow_Estado_Usado As Integer = 5
            Dim ESTADO_PADRAO As String
            Dim ESTADO_USADO As String
            Dim COR As System.Drawing.Color = Color.Black
            ' The comparisons are case-insensitive, so "sim" and "Sim" both count as "SIM".
            ESTADO_PADRAO = Strings.UCase(Tabela.Rows(ROW).Cells(ColRow_Estado_Padrao).Value)
            ESTADO_USADO = Strings.UCase(Tabela.Rows(ROW).Cells(ColRow_Estado_Usado).Value)
            ' For example, in use "sim" with default "não" gives green, and any in-use value other
            ' than "SIM", such as "NÃO", gives red whatever the default says.
            If Strings.UCase(ESTADO_USADO) = "SIM" Then
                If Strings.UCase(ESTADO_PADRAO) = "SIM" Then
                    COR = Color.Blue
                Else
                    COR = Color.Green
                End If

            Else
                COR = Color.Red
            End If

            ' Only cells 0 to 4 are coloured; the rate column keeps its default colour.
            Tabela.Rows(ROW).Cells(0).Style.ForeColor = COR
            Tabela.Rows(ROW).Cells(1).Style.ForeColor = COR
            Tabela.Rows(ROW).Cells(2).Style.ForeColor = COR
            Tabela.Rows(ROW).Cells(3).Style.ForeColor = COR
            Tabela.Rows(ROW).Cells(4).Style.ForeColor = COR
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch and repaints it, so every successful change is shown by
    ''' calling this again.
    ''' </summary>
    Private Sub CARREGAR_TODAS_FORMAS()
        Dim cc As New List(Of Lanrobex.FormasDePagamentoBD)
        cc = vv.LISTAR_TODAS_FORMAS(False)
        ' Clearing first keeps a reload from appending duplicate rows.
        Tabela.Rows.Clear()
        For Each x As Lanrobex.FormasDePagamentoBD In cc
            Dim padrao As Integer = 0
            ' Selects image 1 for a default method and image 0 otherwise.
            If Strings.UCase(x.EhPadraoPortugues) = "SIM" Then
                padrao = 1
            End If
            ' The rate is added as a formatted string, not as a number.
            Dim Taxa As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(x.TaxaDesconto, False, "AOA", 4)
            Tabela.Rows.Add(
               x.Numeracao,
               x.CodigoAGT,
               x.Designacao,
               Imagensadrao.Images.Item(padrao),
               x.EhPadraoPortugues,
               x.EmUsoPortugues,
               Taxa
               )
        Next
        ' Painting has to run after all rows exist, and clearing the selection leaves the buttons
        ' inactive until the user picks a row.
        PINTAR_TABELA_INSERCAO()
        Tabela.ClearSelection()
    End Sub

    Private Sub FrmFormasPgmto_Load(sender As Object, e As EventArgs) Handles Me.Load
        CARREGAR_TODAS_FORMAS()
    End Sub

    ''' <summary>
    ''' Sets the label and image of botaoMudar to the action it will perform: an in-use row offers
    ''' "Desactivar", any other row offers "Activar".
    ''' </summary>
    Private Sub Tabela_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela.CellClick
        If Tabela.SelectedRows.Count = 1 Then
            Dim FlagUSO As String = UCase(Tabela.SelectedRows(0).Cells(5).Value())

            If UCase(FlagUSO) = "SIM" Then
                botaoMudar.Image = ImagensParaBotao.Images.Item(1)
                botaoMudar.Text = "Desactivar"
            Else
                botaoMudar.Image = ImagensParaBotao.Images.Item(0)
                botaoMudar.Text = "Activar"
            End If
        End If

    End Sub

    Private Sub botaoMudar_Click(sender As Object, e As EventArgs) Handles botaoMudar.Click
        If Tabela.SelectedRows.Count = 0 Then Exit Sub
        Dim id As String = Tabela.SelectedRows(0).Cells(1).Value()
        Dim FlagUSO As String = UCase(Tabela.SelectedRows(0).Cells(5).Value())
        ' This is True only when the upper-cased flag equals "NÃO" exactly. A stored "Não"
        ' activates the method, while "SIM" or any other value passes False.
        Dim FlagParaModificar As Boolean = FlagUSO = "NÃO"

        ' The grid is reloaded only when the call succeeds, so on failure the rows keep their old
        ' values.
        Dim RESULT As Boolean = vv.USAR_ESTA_FORMA(id, FlagParaModificar)
        If RESULT Then
            Dim mss As String = "ACÇÃO BEM SUCEDIDA!"
            MessageBox.Show(mss, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CARREGAR_TODAS_FORMAS()
        Else
            Dim mss As String = "Não foi possível concluir a operação!"
            MessageBox.Show(mss, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub botaoPadronizar_Click(sender As Object, e As EventArgs) Handles botaoPadronizar.Click
        If Tabela.SelectedRows.Count = 0 Then Exit Sub

        Dim id As String = Tabela.SelectedRows(0).Cells(1).Value()
        Dim FlagUSO As String = Tabela.SelectedRows(0).Cells(5).Value()
        ' Only an in-use method can become the default; otherwise an error message is shown and
        ' nothing is changed.
        If UCase(FlagUSO) = "SIM" Then
            ' All defaults are cleared before this one is set, so at most this method ends up
            ' marked as default.
            Dim RESULT1 As Boolean = vv.DESPADRONIZAR_TUDO()
            If RESULT1 Then
                Dim RESULT As Boolean = vv.PADRONIZAR_ESTA_FORMA(id)
                If RESULT Then
                    Dim mss As String = "ACÇÃO BEM SUCEDIDA!"
                    MessageBox.Show(mss, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    CARREGAR_TODAS_FORMAS()
                Else
                    Dim mss As String = "Não foi possível torná-la padrão!"
                    MessageBox.Show(mss, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                MessageBox.Show("Não foi possível despadronizar tudo!")
            End If
        Else
            Dim texto As String = "Para tornar padrão uma forma de pagamento," & vbNewLine & "ela deve estar activa. Clique no botão <<Activar>>"
            Dim mss As String = texto
            MessageBox.Show(mss, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Tabela.SelectedRows.Count = 0 Then Exit Sub
        Dim id As String = Tabela.SelectedRows(0).Cells(1).Value()
        Dim FlagUSO As String = UCase(Tabela.SelectedRows(0).Cells(5).Value())

        ' Cancelling the box returns an empty string, which fails IsNumeric and shows the "informe
        ' um número" warning.
        Dim Valor As String = InputBox("Informe a taxa.", "Taxa de desconto/Imposto", "1")
        Dim digito As Double = 0
        If IsNumeric(Valor) Then
            digito = CDbl(Valor)
            ' Both ends are accepted: "0" and "100" pass, while "100.5" or "-1" get the range
            ' warning.
            If digito >= 0 And digito <= 100 Then
                Dim RES As Boolean = vv.ACTUALIZAR_TAXA_DE_DESCONTO(id, digito)
                If RES Then
                    Dim mss As String = "A taxa de desconto foi actualizada com sucesso!"
                    MessageBox.Show(mss, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    CARREGAR_TODAS_FORMAS()
                Else
                    Dim mss As String = "Não foi possível concluir a operação!"
                    MessageBox.Show(mss, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                Dim mss As String = "O Valor deve estar entre 0 e 100%"
                MessageBox.Show(mss, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            Dim mss As String = "Por favor, informe um número!"
            MessageBox.Show(mss, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
End Class
