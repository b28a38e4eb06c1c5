' Shows the expiry lots of one product in a grid, colours each row by how close it is to expiring,
' and lets the user remove an expired lot or change a lot's expiry date. The product code and a
' visibility flag are read from footer labels on the form. CARREGAR_TABELA_GERAL fills the grid,
' then PINTAR_TABELA_INSERCAO colours it. Both actions take the lot code from column 1 of the
' single selected row and reload the grid after the change.
Imports Lanrobex
Public Class F03ProdutosExpirados
  Private dd As New LoteExpiracao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
  Private pp As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
  Private eeee As New Estoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
  ''' <summary>
  ''' Colours every row by the state text in column 7, the last column filled by
  ''' CARREGAR_TABELA_GERAL, so it must run after the rows are added.
  ''' </summary>
  Private Sub PINTAR_TABELA_INSERCAO()
    Dim c As New DataGridViewCellStyle
    For R As Integer = 0 To Tabela.Rows.Count - 1
      Dim coluna_com_estados2 As Integer = 7
      Dim Cor As Color = Color.Black
      Dim EstadoDoProduto As String = Tabela.Rows(R).Cells(coluna_com_estados2).Value
      ' "Expirado" gives red, "Quase" gives purple, and any other text, such as "Em dia", gives
      ' black.
      Select Case EstadoDoProduto
        Case "Expirado" : Cor = Color.Red
        Case "Quase" : Cor = Color.Purple
        Case Else : Cor = Color.Black
      End Select
      ' All eight cells, columns 0 to 7, get the same colour, so the whole row reads as one state.
      Tabela.Rows(R).Cells(0).Style.ForeColor = Cor
      Tabela.Rows(R).Cells(1).Style.ForeColor = Cor
      Tabela.Rows(R).Cells(2).Style.ForeColor = Cor
      Tabela.Rows(R).Cells(3).Style.ForeColor = Cor
      Tabela.Rows(R).Cells(4).Style.ForeColor = Cor
      Tabela.Rows(R).Cells(5).Style.ForeColor = Cor
      Tabela.Rows(R).Cells(6).Style.ForeColor = Cor
      Tabela.Rows(R).Cells(7).Style.ForeColor = Cor
    Next
  End Sub
  Private Sub CARREGAR_TABELA_GERAL()
    Dim COdigoProduto As String = rodapeCodigoProduto.Text
    Dim Visivelel As Boolean = False
    ' Any footer text other than "VAZIO" (any letter case) is converted implicitly to Boolean, so
    ' it must hold a value that converts. "VAZIO" leaves the flag False and shows Label1 instead
    ' of loading.
    If UCase(rodapeExpira.Text) <> "VAZIO" Then Visivelel = rodapeExpira.Text
    If Visivelel = True Then
      Dim LoteExpiracao As New LoteExpiracao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
      Dim DadosLote As New List(Of LoteExpiracao)
      DadosLote = dd.LISTAR(COdigoProduto)
      ' Existing rows are cleared before the refill, so each reload replaces the grid instead of
      ' appending to it.
      Tabela.Rows.Clear()
      Dim Contador As Integer = 0
      Dim Existente As Double = 0
      For Each l As LoteExpiracao In DadosLote
        Contador = Contador + 1
        ' The running counter becomes the display number in column 0, formatted to a length of 2.
        Dim Nr_Registo As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2)
        Dim CodigoLote As String = l.Id_Lote
        Dim NomeLote As String = l.Nome
        Dim Data_Expposi As String = l.Data_Expiracao
        Dim Tempo_Faltante As String = l.Disa_Restantes
        Dim Existente2 As String = l.Existencia
        Dim DataPosi As String = l.Data_Compra1
        Dim estadoP As String = "Em dia"
        ' The expired flag takes priority. A lot with 5 days left and an alert threshold of 10 is
        ' "Quase", while a lot with 15 days left stays "Em dia".
        If l.Esta_Expirado Then
          estadoP = "Expirado"
        ElseIf l.Disa_Restantes < NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_dias_de_alerta_de_vencimento Then
          estadoP = "Quase"
        End If
        Dim quantidadeRestante As Integer = 0
        ' A zero or negative day count is shown as 0.
        If l.Disa_Restantes > 0 Then
          quantidadeRestante = l.Disa_Restantes
        End If
        ' Column order: 0 number, 1 lot code, 2 name, 3 days left, 4 purchase date, 5 expiry date,
        ' 6 existence, 7 state. The other methods read cells by these indexes.
        Tabela.Rows.Add(Nr_Registo, CodigoLote, NomeLote, quantidadeRestante, DataPosi, Data_Expposi, Existente2, estadoP)
      Next
      Tabela.ClearSelection()
      PINTAR_TABELA_INSERCAO()
      Dim PROD As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
      Dim s As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
      ' Stock total and designation come from the product record, not from summing the lot rows.
      s = PROD.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(COdigoProduto, False)
      legendaTotalExistente.Text = "Stock: " & s.STOCK
      Label2.Text = s.Designacao
      Label1.Visible = False
    Else
      Label1.Visible = True
    End If

  End Sub
  Private Sub F03ProdutosExpirados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
    CARREGAR_TABELA_GERAL()
  End Sub
  Private Sub REMOVER_PRODUTOS_DE_UM_LOTE()
    If Tabela.SelectedRows.Count = 1 Then
      ' The quantity reduced is the lot's existence shown in column 6, so the lot's whole
      ' remaining quantity is taken out.
      Dim NúmeroDeRegisto As Integer = Tabela.SelectedRows(0).Cells(6).Value
      Dim CódigoDolote2 As String = Tabela.SelectedRows(0).Cells(1).Value
      Dim estadoLote As String = UCase(Tabela.SelectedRows(0).Cells(7).Value)
      ' Only rows that CARREGAR_TABELA_GERAL marked "Expirado" can be removed. Rows marked "Quase"
      ' or "Em dia" are rejected.
      If estadoLote <> "EXPIRADO" Then
        MessageBox.Show("O Lote seleccionado não está expirado!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Exit Sub
      End If
      Dim CódigoDoproduto2 As String = rodapeCodigoProduto.Text
      Dim Operação2 As String = "Remoção de lote expirado"
      Dim resultado As Double = 0
      Dim ññ As New Lote(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
      resultado = ññ.REDUIR_PRODUTO_NUM_LOTE1(CódigoDolote2, NúmeroDeRegisto, EU2.USER_NAME, EU2.USER_NAME, Operação2, True)
      Dim Est As New LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
      ' The product's figures are refreshed after the reduction. If this step fails, the reduction
      ' has already happened and only a warning is shown, with no reload.
      Dim ok As Boolean = Est.ACTUALIZAR_ESTATISTICA23(CódigoDoproduto2)
      If ok = True Then
        Dim MEnsagem As String = "O Lote expirado foi removido!"
        MessageBox.Show(MEnsagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        CARREGAR_TABELA_GERAL()
      Else
        MessageBox.Show("Reduzido com sucesso, mas a data não", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      End If
    Else
      Dim MENSA As String = "Por favor, seleccione um Lote para remover!"
      MessageBox.Show(MENSA, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End If
  End Sub
  Private Sub RecarregarTabelaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
    CARREGAR_TABELA_GERAL()
  End Sub
  Private Sub botaoRemover_Click(sender As Object, e As EventArgs) Handles botaoRemover.Click
    REMOVER_PRODUTOS_DE_UM_LOTE()
  End Sub
  Private Sub ACTUALIZAR_DATA_DE_EXPIRACAO(CodigoLote50 As String)
    Dim Data As String = "Informe a nova data. No Formato [Dia-Mês-Ano]"
    Dim Data1 As String = "Exemplo: 25-04-2023"
    Dim TituloJanela As String = "JALNEVAN/Alterando a data de Expiração do Lote"
    Dim Mensagem1 As String = ""
    Mensagem1 = Data & vbCrLf & vbCrLf & Data1
    ' The current expiry date in column 5 pre-fills the input box. Callers must make sure a row is
    ' selected.
    Dim asss As String = Tabela.SelectedRows(0).Cells(5).Value
    Dim DadoEdatahora As String = InputBox(Mensagem1, TituloJanela, asss)
    ' Text that IsDate rejects, including an empty result from a cancelled input box, gives the
    ' format error.
    If IsDate(DadoEdatahora) = True Then
      Dim DataHoraConvertida As Date = DadoEdatahora
      Dim DiaDeHOje As Date = Now.Date
      ' The new date must be strictly after today, so today's date is rejected.
      If DataHoraConvertida > DiaDeHOje Then
        Dim Expiracao1 As New LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim OK As Boolean = Expiracao1.ACTUALIZAR_DATA_DE_EXPIRACAO(CodigoLote50, DataHoraConvertida)
        If OK Then
          Dim q As String = "A data de expiração foi alterada com sucesso!"
          MessageBox.Show(q, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
          Dim GaraGardevan1 As String = "A data não foi actualizada!" & vbCrLf & "Tente novamente."
          MessageBox.Show(GaraGardevan1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
      Else
        Dim Cybeza As String = "A data não deve ser inferior à Hoje!" & vbCrLf & "Informe uma data Futura"
        MessageBox.Show(Cybeza, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If
    Else
      Dim PPP As String = "Esta date está num formato incorrecto!"
      MessageBox.Show(PPP, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End If
  End Sub
  Private Sub botaoDataExpiracao_Click(sender As Object, e As EventArgs) Handles botaoDataExpiracao.Click
    If Tabela.SelectedRows.Count = 1 Then
      Dim CodigoDoLote As String = Tabela.SelectedRows(0).Cells(1).Value
      ACTUALIZAR_DATA_DE_EXPIRACAO(CodigoDoLote)
      ' The grid is reloaded whatever the update's outcome, including after validation errors.
      CARREGAR_TABELA_GERAL()
    Else
      Dim MENSA As String = "Por favor, seleccione um registo!"
      MessageBox.Show(MENSA, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End If
  End Sub
End Class
