Imports Lanrobex.ConversaoPARAELIMINAR
Imports Torvalor

Public Class F03MenuProdutosExpirados
    Private dd As Lanrobex.LoteExpiracao
    Private pp As Lanrobex.ProdutoExpirador
    Private eeee As Lanrobex.Estoque
    Sub New()
        ' A chamada a esta rotina de inicialização é necessária para o Windows Form Designer.
        dd = New Lanrobex.LoteExpiracao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        pp = New Lanrobex.ProdutoExpirador(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        eeee = New Lanrobex.Estoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Adicione qualquer tarefa de inicialização após a chamada InitializeComponent().
        InitializeComponent()
    End Sub

    '============================================================================================================================
    '===========================================PINTAR TABELA==================================================================== 
    '============================================================================================================================
    Private Sub PINTAR_TABELA_INSERCAO()
        '===(1)===DEFINIÇÃO DOS CAMPOS QUE TRASNPORTAM INFORMAÇÃO INTELIGENTE DO bd PARA A Grelha.
        Dim diasDeAlertaDeVencimento As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_dias_de_alerta_de_vencimento
        ' VB "/" gives a Double, and storing it in an Integer rounds half to even. For example, 15
        ' alert days give 7.5, which becomes 8, and 13 give 6.5, which becomes 6.
        Dim MetadeDeDiasDeAlerta As Integer = diasDeAlertaDeVencimento / 2
        '===(2)===CRIANDO UMA ENTIDADE DA CLASE ESTILO DE CELDA
        Dim Estilo_de_celda As New DataGridViewCellStyle
        '===(3)===CONTAGEM DO NÚMEROS DE LINHAS DA TABELA
        Dim nums As Integer = Tabela.Rows.Count()
        '===(5)===DECLARANDO SE A LINHA JÁ VENCEU
        Dim Já_Venceu As Boolean

        '===(6)===DELEGAR UMA COLOR QUE SERÁ USADO NO CICLO PARA TINTAR O ENVELOPE DA CELDA
        Dim COLOR_PADRAO As Color
        Dim COLUNA_eCOMPROMETIDO As Integer
        Dim colunaContagemDias As Integer
        For i = 0 To nums - 1 Step 1
            '===(7)==CONFIGURAÇÃO DOS ESTILOS
            COLOR_PADRAO = Color.Black
            ' These indexes follow the value order of Rows.Add in CARREGAR_TABELA_GERAL. Index 7
            ' is the hidden "Dias" column and 6 is the hidden "EXPIRADO" column, so both places
            ' must change together.
            colunaContagemDias = 7 'Coluna invisível que conta os dias.
            COLUNA_eCOMPROMETIDO = 6
            'ALTERAÇÃO DO STRING DO BD PARA INT32 BENÉFICO PARA O RELATÓRIO.
            Dim DIASrestantes As String = CInt(Tabela.Rows(i).Cells(colunaContagemDias).Value)
            '===================dados===================
            Já_Venceu = Tabela.Rows(i).Cells(COLUNA_eCOMPROMETIDO).Value
            ' An expired row is red. Otherwise, with an alert of 30 days (half = 15), 20 days left
            ' is green and 10 days left is orange. Exactly 15 is still green.
            If Not Já_Venceu Then
                If DIASrestantes >= MetadeDeDiasDeAlerta Then
                    COLOR_PADRAO = Color.Green
                Else
                    COLOR_PADRAO = Color.Orange
                End If
            Else
                COLOR_PADRAO = Color.Red
            End If
            '======execuçãode Tintagem=====
            Tabela.Rows(i).Cells(0).Style.ForeColor = COLOR_PADRAO
            Tabela.Rows(i).Cells(1).Style.ForeColor = COLOR_PADRAO
            Tabela.Rows(i).Cells(2).Style.ForeColor = COLOR_PADRAO
            Tabela.Rows(i).Cells(3).Style.ForeColor = COLOR_PADRAO
            Tabela.Rows(i).Cells(4).Style.ForeColor = COLOR_PADRAO
            Tabela.Rows(i).Cells(5).Style.ForeColor = COLOR_PADRAO
            Tabela.Rows(i).Cells(6).Style.ForeColor = COLOR_PADRAO
        Next
    End Sub
    '============================================================================================================================
    '======(PRONTO=BD)=============CARREGAR TODA A LISTA DE PRODUTOS NA GRELHA=============================================================== 
    '============================================================================================================================
    Private Sub CARREGAR_TABELA_GERAL()
        '===(1)== Declaração dos dados que serão usados em todo o processo.    
        Dim diasDeAlertaDeVencimento As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_dias_de_alerta_de_vencimento
        Dim principal As New Lanrobex.ProdutoExpirador(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        '===(2)=== Declaração da lista para receber  os itens que serão expirados.
        Dim lista As New List(Of Lanrobex.ProdutoExpirador)
        '===(3)=== A lista receberá os itens que contém lotes expirados 
        lista = principal.LISTAR_PRODUTOS_COMPROMETIDOS(diasDeAlertaDeVencimento)
        '===(4)=== Limpeza da tabela para receber os itens do ciclo
        Tabela.Rows.Clear()
        '===(5)=== Preparação do contador para servir e receber dados do ciclo
        Dim contador As Integer = 0
        '===(6)=== Preparação do contador especial para servir e receber dados do ciclo  
        Dim contador_ESPECIAL_Double As Double = 0
        '===(7)=== Início dos lotes
        Dim numero As String
        Dim codigoProduto As String
        Dim nome As String
        Dim dataExp As String = ""
        Dim diasRestant As String = ""
        Dim diasRestantint As Integer
        Dim estadoExpirado As String = ""
        Dim Expirado As Boolean
        Dim detalhes As String
        ' An empty list leaves the grid empty and the footer at 0.
        For Each it As Lanrobex.ProdutoExpirador In lista
            '===(8)=== Início do ciclo
            contador = contador + 1
            numero = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)
            codigoProduto = it.CodigoProduto
            nome = it.NomeProduto
            dataExp = it.DataDeExpiracao
            diasRestant = it.DiasRestantes & " DIAS"
            diasRestantint = it.DiasRestantes
            Expirado = it.EstadoDeExpiracaoEN
            detalhes = "Ver Lotes"
            estadoExpirado = it.EstadoDeExpiracaoPT()
            '===(9)=== Adição dos Items a Tabela
            Tabela.Rows.Add(numero, codigoProduto, nome, diasRestant, dataExp, estadoExpirado, Expirado, diasRestantint, detalhes)
            '===(10)==Prosseguindo ao próximo item do ciclo
        Next

        ' This keeps any cell from starting selected. A selected cell would show its selection
        ' colours instead of the row colour.
        Tabela.ClearSelection()
        '===(11)=== Execução do método que coloca as cores nas tabelas
        PINTAR_TABELA_INSERCAO()

        ' The footer holds only the row count. VER_LOTES_EXPIRADOS reads it back as a number to
        ' decide whether to close the form.
        rodapeTotal.Text = Tabela.Rows.Count()
    End Sub

    '============================================================================================================================
    '===========================================RECEBER OS DADOS DO UTILIZADOR============================================================ 
    '============================================================================================================================
    Private Sub buscar_e_escreve()
        '===(1)== Declaração de Strings=========================
        Dim Nome_Do_Utilizador_Primeiro_Nome_String As String
        Dim Sauda_aos_usuario_String As String
        Dim Prefix_e_Nome As String
        '===(12)==Método que carrega a string com o nome do utilizador=========================
        Nome_Do_Utilizador_Primeiro_Nome_String = USER_NAME
        Sauda_aos_usuario_String = Adjectivo
        Prefix_e_Nome = Sauda_aos_usuario_String & Nome_Do_Utilizador_Primeiro_Nome_String
        '===(13)==Interação e associação das Strings aos objeectos que são responsáveis por receber a informação
        legendaNomeDoUtilizador.Text = Prefix_e_Nome
    End Sub

    '====================================================== ===========================
    '===========================================CARREGAMENTO DO FORMULÁRIO ============  
    '============================================================================================================================
    Private Sub F03MenuProdutosExpirados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call buscar_e_escreve()
        ' The strip is shown only in test mode, but rodapeTotal is still filled and read while it
        ' is hidden.
        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAR_TABELA_GERAL()
        Call buscar_e_escreve()
    End Sub

    Private Sub VER_LOTES_EXPIRADOS()
        ' The grid uses CellSelect, so this asks for a single clicked cell. Any other count shows
        ' the validation message.
        If Tabela.SelectedCells.Count = 1 Then
            Dim linha As Integer = Tabela.SelectedCells.Item(0).RowIndex
            Dim NomeColunaDosDias As Integer = 8
            Dim numeroColunaDias As Integer = 5
            ' Column 8 is the "Resolver" button. A click on any other single cell does nothing.
            If Tabela.SelectedCells.Item(0).ColumnIndex = NomeColunaDosDias Then
                ' Cell 1 is the hidden Id column, which holds the product code.
                Dim ProdutoSeleccionadoCodigo As String = Tabela.Rows(linha).Cells(1).Value
                Dim Expirado As Boolean
                Expirado = True
                '=============PROCEDIMENTO DE ACÇÃO Inicio
                Dim F03ProdutosExpirados As New F03ProdutosExpirados
                F03ProdutosExpirados.rodapeCodigoProduto.Text = ProdutoSeleccionadoCodigo
                F03ProdutosExpirados.rodapeExpira.Text = True
                F03ProdutosExpirados.ShowDialog()
                '=============PROCEDIMENTO DE ACÇÃO Fim
                Call CARREGAR_TABELA_GERAL()
                ' The default of 10 keeps the form open if the footer text is not numeric.
                Dim totalRodape As Integer = 10
                'Verificação para prever produtos expirados que poderá resultar em erro de subscrição.
                If IsNumeric(rodapeTotal.Text) Then
                    totalRodape = rodapeTotal.Text
                End If
                ' When no compromised products remain, the form closes, for example after the last
                ' product is resolved.
                If totalRodape <= 0 Then
                    Me.Close()
                End If
            End If
        Else
            Dim msg As String
            msg = "Por favor seleccione um produto para Ver os Lotes!"
            MessageBox.Show(msg, "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub RecarregarTabelaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        Call CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub botaoRemover_Click(sender As Object, e As EventArgs) Handles botaoRemover.Click

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The form closes without changing any batch.
    ''' </summary>
    Private Sub botaoIgnorar_Click(sender As Object, e As EventArgs) Handles botaoIgnorar.Click
        Me.Close()
    End Sub

    Private Sub Tabela_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela.CellClick
        Call VER_LOTES_EXPIRADOS()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim F03MAPA As New Frm02MapaDeProdutosEXP
        F03MAPA.rodapeModelo.Text = "Modelo01"
        F03MAPA.ShowDialog()
    End Sub
End Class
