''' <summary>
''' Shows the treasury posting for one cash box and activity, and posts it when the form loads. The
''' footer labels rodapeCodigoCaixaIndividual, rodapeIdActividade, rodapeData and rodapeAccao must
''' be filled before Load, because every method reads its keys from them. Load runs carregar, which
''' fills the grid (LISTAR) and then computes the totals, category, description and title
''' (BUSCAR_E_ESCREVER). Unless the action is VER, it then runs ADICIONAR, which reads textoTotal,
''' textoComentario and rodapeCategoriaGasto, so it depends on BUSCAR_E_ESCREVER having run first.
''' </summary>
Public Class frmMenuVendaAgrupada
    Dim objecto1 As New Lanrobex.GrupoGeral(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim objecto2 As New Lanrobex.VendaParaGrupo(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Rebuilds tabela2 from scratch on each call. The first column is a 1-based running counter,
    ''' and the Lancada flag is shown as SIM or NÃO.
    ''' </summary>
    Private Sub LISTAR()
        Dim Código_Caixa_Individual As String = rodapeCodigoCaixaIndividual.Text
        Dim Idactividade As String = rodapeIdActividade.Text
        Dim ResumoList As New List(Of Lanrobex.VendaParaGrupo)
        ResumoList = objecto2.LISTAR_VENDAS_OU_ps_NAO_LANCADAS_NA_TESOURAIA_DESTA_CAIXA1(Código_Caixa_Individual, Idactividade)

        Dim COUNT As Integer = 0
        tabela2.Rows.Clear()
        For Each produto As Lanrobex.VendaParaGrupo In ResumoList
            COUNT = COUNT + 1
            Dim iid, tot, vc, vb, vcl, linha As String
            iid = produto.Codigo_Venda
            tot = produto.Valor_Total_Liquidado
            vc = produto.Valor_Caixa
            vb = produto.Valor_Banco
            vcl = produto.Valor_Cliente
            linha = ""
            If produto.Lancada = True Then linha = "SIM" Else linha = "NÃO"
            tabela2.Rows.Add(COUNT, iid, tot, vc, vb, vcl, linha)
        Next
        ' Clears the selection so that no row appears highlighted after the refill.
        tabela2.ClearSelection()
    End Sub
    ''' <summary>
    ''' Builds the totals object from the same cash box and activity keys that LISTAR uses.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER()
        Dim Código_Caixa_Individual As String = rodapeCodigoCaixaIndividual.Text
        Dim Idactividade As String = rodapeIdActividade.Text
        Dim Objecto As New Lanrobex.VendaAgrupadaResumido(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Código_Caixa_Individual, Idactividade)
        ' The raw values go into text boxes because ADICIONAR later reads textoTotal. The
        ' formatted copies below are for display only.
        textoCaixa.Text = Objecto.Valor_Caixa
        textoBanco.Text = Objecto.Valor_Banco
        textoCliente.Text = Objecto.Valor_Cliente
        textoTotal.Text = Objecto.Valor_Total
        rodapeNumerodeVendas.Text = Objecto.Numero_de_Registos
        ' The custom format groups thousands and adds the KZ suffix, so 1234.5 shows as 1,234.50
        ' KZ under the current culture's separators, and 0 shows as .00 KZ.
        legendaCaixa.Text = Objecto.Valor_Caixa.ToString("#,###.00 KZ")
        legendaBanco.Text = Objecto.Valor_Banco.ToString("#,###.00 KZ")
        legendaCliente.Text = Objecto.Valor_Cliente.ToString("#,###.00 KZ")
        legendaTotal.Text = Objecto.Valor_Total.ToString("#,###.00 KZ")

        ' These defaults, with category "Venda", stay in place when the activity id matches none
        ' of the four known ids.
        Dim titulo As String = "Operação não definida"
        Dim comentario As String = "Operação não definida"
        rodapeCategoriaGasto.Text = "Venda"
        Dim Actividde_Data As String = rodapeData.Text

        ' The comparison ignores case. Encomenda also posts under category "Venda", while PS and
        ' Pagamento get "PS" and "Pag".
        If UCase(rodapeIdActividade.Text) = UCase(Moduloteste.Id_Actividade_Venda) Then
            rodapeCategoriaGasto.Text = "Venda"
            comentario = "Conjunto de vendas, em [" & Actividde_Data & "]"

            titulo = "(" & Objecto.Numero_de_Registos & ") VENDAS SERÃO LANÇADAS NA TESOURARIA"
            ' Uses a singular title when exactly one record is counted.
            If Objecto.Numero_de_Registos = 1 Then
                titulo = "UMA VENDA SERÁ LANÇADA NA TESOURARIA"
            End If

        ElseIf UCase(rodapeIdActividade.Text) = UCase(Moduloteste.Id_Actividade_PS) Then
            rodapeCategoriaGasto.Text = "PS"
            comentario = "Conjunto de P. S, em [" & Actividde_Data & "]"

            titulo = "(" & Objecto.Numero_de_Registos & ") P. SERVÍÇOS SERÃO LANÇADAS NA TESOURARIA"
            If Objecto.Numero_de_Registos = 1 Then
                titulo = "UMA P. SERVÍÇO SERÁ LANÇADA NA TESOURARIA"
            End If

        ElseIf UCase(rodapeIdActividade.Text) = UCase(Moduloteste.Id_Actividade_Encomenda) Then
            rodapeCategoriaGasto.Text = "Venda"
            comentario = "Conjunto de vendas, em [" & Actividde_Data & "]"

            titulo = "(" & Objecto.Numero_de_Registos & ") ENCOMENDAS SERÃO LANÇADAS NA TESOURARIA"
            If Objecto.Numero_de_Registos = 1 Then
                titulo = "UMA ENCOMENDA SERÁ LANÇADA NA TESOURARIA"
            End If

        ElseIf UCase(rodapeIdActividade.Text) = UCase(Moduloteste.Id_Actividade_Pagamento) Then
            rodapeCategoriaGasto.Text = "Pag"
            comentario = "Conjunto de vendas, em [" & Actividde_Data & "]"

            titulo = "(" & Objecto.Numero_de_Registos & ") PAGAMENTOS SERÃO LANÇADAS NA TESOURARIA"
            If Objecto.Numero_de_Registos = 1 Then
                titulo = "UM PAGAMENTO SERÁ LANÇADA NA TESOURARIA"
            End If

        End If
        textoComentario.Text = comentario
        legendaTituloDoFormulario.Text = titulo
    End Sub
    Private ggg As New Lanrobex.GrupoDeGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' The order matters: ADICIONAR reads controls that BUSCAR_E_ESCREVER fills.
    ''' </summary>
    Private Sub carregar()
        LISTAR()
        BUSCAR_E_ESCREVER()
        ' Posts silently when the form loads. An action of VER makes the form view-only.
        If UCase(rodapeAccao.Text) <> "VER" Then ADICIONAR(False)
    End Sub
    ''' <summary>
    ''' Posts in two steps. ADICIONAR1 creates an expense record for the total and returns its code,
    ''' with VAZIO (any case) meaning failure. LANCAR_GRUPO_NA_TESOURARIA then posts the group under
    ''' that code, passing the user name twice. Mostrar_sms80 controls only the success message, and
    ''' failures are always reported.
    ''' </summary>
    Private Sub ADICIONAR(ByVal Mostrar_sms80 As Boolean)
        Dim Código_Caixa_Individual As String = rodapeCodigoCaixaIndividual.Text
        Dim Código_Caixa_Geral As String = rodapeCodigoCaixaGeral.Text
        Dim Idactividade As String = rodapeIdActividade.Text
        Dim Categoria_gasto As String = rodapeCategoriaGasto.Text
        Dim Descricao As String = textoComentario.Text
        Dim valor As String = textoTotal.Text
        ' rodapeData must hold text that CDate accepts, or the conversion throws.
        Dim Data_do_Gasto As Date = CDate(rodapeData.Text)
        ' The string is converted to a number for the comparison, so textoTotal must hold numeric
        ' text. A total of 0 skips posting entirely.
        Dim temvalor As Boolean = (valor > 0)
        Dim Código_do_gasto As String = ""
        If temvalor Then
            Código_do_gasto = ggg.ADICIONAR1(CDbl(valor), Idactividade, Descricao, Código_Caixa_Geral, Código_Caixa_Individual, Data_do_Gasto)
            If UCase(Código_do_gasto) <> "VAZIO" Then
                Dim sucesso As Boolean = objecto1.LANCAR_GRUPO_NA_TESOURARIA(Código_Caixa_Individual, Categoria_gasto, Código_do_gasto, EU2.USER_NAME, EU2.USER_NAME)
                If sucesso = True Then
                    If Mostrar_sms80 Then
                        Dim MSG1 As String = "O LANÇAMENTO FOI EFECTUADO COM SUCESSO!"
                        Dim MSG2 As String = ""
                        Dim Msg As String = MSG1 & MSG2
                        MessageBox.Show(Msg, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' The form closes only after both steps succeed.
                    Me.Close()
                Else
                    Dim MSG1 As String = "Não foi possível efectuar o lançamento!"
                    Dim MSG2 As String = ""
                    Dim Msg As String = MSG1 & MSG2
                    MessageBox.Show(Msg, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show("Falha ao cadastrar!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' The no-value notice appears only in test mode, so normal users see nothing when the
            ' total is zero.
            If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then
                Dim MSG1 As String = "Não há valores para registar desta actividade!"
                Dim MSG2 As String = ""
                Dim Msg As String = MSG1 & MSG2
                MessageBox.Show(Msg, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        ' Refreshes the grid so the SIM/NÃO column reflects the outcome when the form stays open.
        LISTAR()
    End Sub
    Private Sub frmMenuVendaAgrupada_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The footer panels holding the key labels are visible only in test mode.
        rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        carregar()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
