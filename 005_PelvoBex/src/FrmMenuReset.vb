' Runs a developer reset screen: it lists every reset entry from Ressetador in the grid Tabela,
' colours each row by its state and totals the errors in the footer. From here one selected table
' can be emptied, or the whole database can be wiped. The chosen module's package code goes
' through the label rodapeCodigoModulo, which botaoLimpar reads before it wipes and saves that
' code. Form load must run first, because it loads the picture in Foto1 that later becomes the
' default employee's photo, then fills the module list and the grid, then sets the visibility of
' the root-reset link.
Imports Lanrobex

Public Class FrmMenuReset

    ''' <summary>
    ''' These two fields are built when the form is created, so dalbenia.String_de_Conexao must
    ''' already be set before FrmMenuReset is opened.
    ''' </summary>
    Dim dd As New Lanrobex.ReciboEmitido(dalbenia.String_de_Conexao)
    Dim dd44 As New Lanrobex.Diario(dalbenia.String_de_Conexao)

    Private Sub LISTAR_MODULOS()
        ' The combo is cleared before it is filled, so calling this again does not add the package
        ' names twice.
        comboModulo.Items.Clear()
        Dim Dom As New List(Of String)
        Dom = RegistoLocal.LISTAR_TODOS_NOMES_DE_PACOTES
        For Each valor As String In Dom
            comboModulo.Items.Add(valor)
        Next
    End Sub
    ''' <summary>
    ''' Relies on the column order set by Rows.Add in CARREGAR_TABELA, so it must run after that
    ''' fills the grid. Column 6 holds Estado and column 7 holds ehPadrao, whatever the local names
    ''' say. For example, a row with state "normal" and ehPadrao False turns green, the same state
    ''' with True turns blue, and any other state turns red.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim Coliune As New DataGridViewCellStyle
        Dim conta2 = Tabela.Rows.Count
        For i As Integer = 0 To conta2 - 1 Step 1
            Dim Cor As Color = Color.Black
            Dim nsei As String
            Dim colunaTotalInternamento = 5

            Dim colunaNomeForma = 7
            Dim colunaAtivo = 8
            Dim colunaDescricao = 6
            Dim ValorTotal = CInt(Tabela.Rows(i).Cells(colunaTotalInternamento).Value)
            Dim Estado = CBool(Tabela.Rows(i).Cells(colunaNomeForma).Value)
            Dim pago = CStr(CInt(Tabela.Rows(i).Cells(colunaAtivo).Value))
            nsei = UCase(Tabela.Rows(i).Cells(colunaDescricao).Value)
            If UCase(nsei) = "NORMAL" Then
                If Estado = True Then
                    Cor = Color.Blue
                Else
                    Cor = Color.Green
                End If
            Else
                Cor = Color.Red
            End If
            ' Only cells 0 to 8 are recoloured; cells 9 to 11 keep the grid's default colour.
            Tabela.Rows(i).Cells(0).Style.ForeColor = Cor
            Tabela.Rows(i).Cells(1).Style.ForeColor = Cor
            Tabela.Rows(i).Cells(2).Style.ForeColor = Cor
            Tabela.Rows(i).Cells(3).Style.ForeColor = Cor
            Tabela.Rows(i).Cells(4).Style.ForeColor = Cor
            Tabela.Rows(i).Cells(5).Style.ForeColor = Cor
            Tabela.Rows(i).Cells(6).Style.ForeColor = Cor
            Tabela.Rows(i).Cells(7).Style.ForeColor = Cor
            Tabela.Rows(i).Cells(8).Style.ForeColor = Cor
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from Ressetador.LISTAR_TODOS_RESSET, numbering the rows from 1. It also
    ''' computes the footer totals. TotalCerto counts every row. ErrosTotal counts the rows whose
    ''' state is not NORMAL, and each of those is also counted as either a padrão error or a general
    ''' error.
    ''' </summary>
    Private Sub CARREGAR_TABELA()
        Dim Dom As New List(Of Ressetador)
        Dom = Ressetador.LISTAR_TODOS_RESSET()

        Tabela.Rows.Clear()
        Dim COntador As Integer = 0
        Dim percentagem As Double
        Dim ErrosTotal As Integer
        Dim ErrosGeral As Integer = 0
        Dim ErrosPadrao As Integer = 0
        Dim TotalCerto As Integer = 0
        Dim TotalErrado As Integer = 0
        For Each valor As Ressetador In Dom
            COntador = COntador + 1
            Dim Codigo As String = valor.CodigoResset
            Dim NomeTabela As String = valor.NomeTabela
            Dim ChavePrimaria As String = valor.ChavePrimaria
            Dim Descricao As String = valor.Descricao
            Dim Estado As String = valor.Estado
            Dim ehPadrao As Boolean = valor.EhPadrao
            Dim BuscaGeral As Integer = valor.TotalRegistosGeral1
            Dim BuscaPadrao As Integer = valor.TotalRegistosPadrao1
            Dim MensagemDeErro As String = valor.MensagemDeErro
            Dim Dinabilel As Boolean = valor.Padrinizavel
            Dim Padronizados As Integer = valor.TotalRegistosPadronizados1
            ' The order of these values sets the column indexes that PINTAR_TABELA_INSERCAO and
            ' ZERRAR_UMA_TABELA read.
            Tabela.Rows.Add(COntador, Codigo, NomeTabela, ChavePrimaria, Descricao, BuscaGeral, Estado, ehPadrao, BuscaPadrao, MensagemDeErro, Dinabilel, Padronizados)
            TotalCerto = TotalCerto + 1
            If UCase(Estado) <> "NORMAL" Then
                ErrosTotal = ErrosTotal + 1
                If ehPadrao Then
                    ErrosPadrao = ErrosPadrao + 1
                Else
                    ErrosGeral = ErrosGeral + 1
                End If
            End If
        Next
        ' Example: 20 rows with 3 non-NORMAL states gives 17 correct rows, and the next line turns
        ' that into 85.00, rounded to two decimals by FormatNumber.
        Dim resultado As Double = TotalCerto - ErrosTotal
        percentagem = FormatNumber(((resultado / TotalCerto) * 100), 2)
        rodapeRegistos.Text = TotalCerto
        rodapeCertos.Text = resultado
        rodapeErrosTotal.Text = ErrosTotal
        rodapeErrosGerais.Text = ErrosGeral
        rodapeErrosPadrao.Text = ErrosPadrao
        rodapeTaxa.Text = percentagem

        textoPecentagem.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(percentagem, True, "%", 4)
        ' The percentage text turns blue at 10 or more and red below that.
        If percentagem >= 10 Then
            textoPecentagem.ForeColor = Color.Blue
        Else
            textoPecentagem.ForeColor = Color.Red
        End If

        PINTAR_TABELA_INSERCAO()
        ' Clearing the selection means the user must pick a row before ZERRAR_UMA_TABELA will act,
        ' since it needs exactly one selected row.
        Tabela.ClearSelection()
    End Sub
    Private Sub FrmMenuReset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' The picture loaded here is the one zerrar_foto_do_funcionario_padrao writes to the
        ' database, so it has to be loaded before any full reset.
        Foto1.Load(Application.StartupPath + "/100Foto.png")

        If selectorAjustar.Checked Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If

        ' The order matters: first the module combo, then the grid and its footer, then the link
        ' visibility, which depends on the stored system variables.
        LISTAR_MODULOS()
        CARREGAR_TABELA()
        CARREGAR_OURAS_DICAS()
    End Sub

    Private Sub Tabela_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela.CellClick

    End Sub


    Private Sub botaoSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoSair.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs all four reset steps in sequence, whatever the earlier ones return. The success message
    ''' needs the preference reset, the table wipe and the photo update to have returned True. The
    ''' grid is reloaded in both branches, so it shows what was left after a partial failure.
    ''' </summary>
    Private Sub ZERRAR_TODA_BASE_DE_DADOS()
        Dim contaTb As New Lanrobex.Funcionario(dalbenia.String_de_Conexao)
        Dim tabela1 As Boolean = contaTb.PADRONIZAR_OS_DADOS_DO_FUNCIONARIO_PADRAO
        Dim tabela2 As Boolean = FAZER_RESSET_DAS_VARIÁVEIS()
        Dim tabela3 As Boolean = Ressetador.ZERRAR_TODAS_TABELAS
        Dim tabelafoto As Boolean = zerrar_foto_do_funcionario_padrao()
        If tabela2 And tabela3 And tabelafoto Then
            Dim linyha1 = "Todas as variáveis foram zerradas!"
            Dim linyha2 = ""
            Dim mensagem As String = linyha1 & linyha2
            MessageBox.Show(mensagem, "JALNEVAN/Notificação para o programador", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CARREGAR_TABELA()
        Else
            Dim linyha1 = "Não foi possível zerrar todas as tabelas!"
            Dim linyha2 = ""
            Dim mensagem As String = linyha1 & linyha2
            MessageBox.Show(mensagem, "JALNEVAN/Notificação para o programador", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CARREGAR_TABELA()
        End If
    End Sub
    ''' <summary>
    ''' Puts the preferences back as a new install has them: the 'Inicializacao' switches off and
    ''' their dates to now, the 'AutoActivas' switches on. All three run; True only if all did.
    ''' </summary>
    Private Function FAZER_RESSET_DAS_VARIÁVEIS() As Boolean
        Dim Procurador As New ProcuradorDePreferencias(dalbenia.String_de_Conexao)
        Dim Booleanas As Boolean = Procurador.ZERRAR_PREFERENCIAS_BOOLEANAS()
        Dim Activas As Boolean = Procurador.ZERRAR_PREFERENCIAS_BOOLEANAS_ACTIVAS1()
        Dim Datas As Boolean = Procurador.ZERRAR_PREFERENCIAS_DATAS()
        Return Booleanas And Activas And Datas
    End Function
    ''' <summary>
    ''' Cell 1 holds CodigoResset, so the lookup is by reset code, not by table name. ZERRAR_TABELA
    ''' returns the number of deleted records shown in the message, and the grid is then reloaded so
    ''' the counts stay current.
    ''' </summary>
    Private Sub ZERRAR_UMA_TABELA()
        If Tabela.SelectedRows.Count = 1 Then
            Dim nometabela As String = Tabela.SelectedRows(0).Cells(1).Value
            Dim obj As New Ressetador
            obj = Ressetador.BUSCAR_UM_RESSET(nometabela)
            Dim reultado As Integer = Ressetador.ZERRAR_TABELA(obj)
            Dim mensagem As String = "(" & reultado & ") Registos excluídos"
            MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CARREGAR_TABELA()
        Else
            Dim mensagem As String = "Por favor, seleccione um registo!"
            MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub RecarregarTabelaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        CARREGAR_TABELA()
    End Sub

    Private Sub botaoZerrarTabela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoZerrarTabela.Click
        ZERRAR_UMA_TABELA()
    End Sub
    Private Sub ZERRARTUDOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZERRARTUDOToolStripMenuItem.Click
        ZERRAR_TODA_BASE_DE_DADOS()
    End Sub
    ''' <summary>
    ''' Stores the image in Foto1 into the tb02Funcionarios row whose CodigoFuncionario is "0".
    ''' </summary>
    Private Function zerrar_foto_do_funcionario_padrao() As Boolean
        Dim Tabela1 As String
        Dim Coluna As String
        Dim resultado As Boolean
        Tabela1 = "tb02Funcionarios"
        Coluna = "CodigoFuncionario"
        resultado = FotografiaNova17.Actalizar_Foto_Num_Banco_com_quadro(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Tabela1, Foto1, Coluna, "0")
        Return resultado
    End Function

    ''' <summary>
    ''' Works only once a module is chosen, because comboModulo sets rodapeCodigoModulo, and "VAZIO"
    ''' is checked without regard to case. It wipes everything first, then saves the package code as
    ''' the "Package" system variable, exactly as it was typed, not in upper case. Both the save and
    ''' the root reset run before their results are checked.
    ''' </summary>
    Private Sub botaoLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoLimpar.Click
        Dim CodigoModulo As String = UCase(rodapeCodigoModulo.Text)
        If CodigoModulo <> "VAZIO" Then
            ZERRAR_TODA_BASE_DE_DADOS()
            Dim gHC1 As Boolean = Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("Package", rodapeCodigoModulo.Text)
            Dim gHC2 As Boolean = ZERRAR_A_RAIZ()
            If Not (gHC1 And gHC2) Then
                MessageBox.Show("Não foi possível guardar o módulo ou zerrar as configurações da Raíz!", "JALNEVAN/Notificação para o programador", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            CARREGAR_OURAS_DICAS()
        Else
            MessageBox.Show("Por favor, seleccione um módulo")
        End If
    End Sub
    ''' <summary>
    ''' The root-reset link shows when PrimeiraVez is "NÃO" or Servidor is anything but LOCAL,
    ''' ignoring case. Right after ZERRAR_A_RAIZ stores "Sim" and "Local", the link is hidden.
    ''' </summary>
    Private Sub CARREGAR_OURAS_DICAS()
        Dim primeiraVez As String = UCase(Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("PrimeiraVez"))
        Dim Servidor As String = UCase(Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("Servidor"))
        If primeiraVez = "NÃO" Or Servidor <> "LOCAL" Then
            Me.botaoZerratTbConfig1.Visible = True
        Else
            Me.botaoZerratTbConfig1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Sets PrimeiraVez to "Sim" and Servidor to "Local", empties BackUp and Restores, and then
    ''' counts what is left in them.
    ''' </summary>
    Private Function ZERRAR_A_RAIZ() As Boolean
        Dim estadoZerrarVars As Boolean = Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("PrimeiraVez", "Sim")
        Dim estadoZerrarServidor As Boolean = Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("Servidor", "Local")
        Dim estado1 As Boolean = Aplicacao.ZERRAR_UMA_TABELA("BackUp")
        Dim estado2 As Boolean = Aplicacao.ZERRAR_UMA_TABELA("Restores")
        Dim estadoExisteRestore As Boolean = (Aplicacao.CONTAR_REGISTOS_EMUMA_TABELA("Restores") <> 0)
        Dim estadoExisteBackUp As Boolean = (Aplicacao.CONTAR_REGISTOS_EMUMA_TABELA("BackUp") <> 0)
        ' CShort(True) is -1 in VB, so resultado is 0, -1 or -2, and it is 0 only when both tables
        ' are empty.
        Dim resultado As Short = CShort(estadoExisteRestore) + CShort(estadoExisteBackUp)

        ' And binds tighter than Or, so the table part passes if both wipe calls succeeded or if
        ' both tables are now empty. For example, if the wipes report False but both counts are 0,
        ' the result is still True.
        If estadoZerrarVars And estadoZerrarServidor And (estado1 And estado2 Or resultado = 0) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' DisplayedCells sizes columns to fit the visible cells, while None keeps them at fixed
    ''' widths. Form load applies the same rule.
    ''' </summary>
    Private Sub selectorAjustar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorAjustar.CheckedChanged
        If selectorAjustar.Checked Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub

    Private Sub botaoZerratTbConfig1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoZerratTbConfig1.LinkClicked
        ' The link visibility is refreshed only on success, since that is when the stored
        ' variables are known to have changed.
        Dim resultado As Boolean = ZERRAR_A_RAIZ()
        If resultado Then
            Dim linyha1 = "A configurações da Raíz foram zerradas!"
            Dim linyha2 = ""
            Dim mensagem As String = linyha1 & linyha2
            MessageBox.Show(mensagem, "JALNEVAN/Notificação para o programador", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CARREGAR_OURAS_DICAS()
        Else
            Dim linyha1 = "Não foi possível Zerrar a BD de configurações!"
            Dim linyha2 = ""
            Dim mensagem As String = linyha1 & linyha2
            MessageBox.Show(mensagem, "JALNEVAN/Notificação para o programador", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Turns the module name shown in the combo into its package code, for botaoLimpar to check and
    ''' save.
    ''' </summary>
    Private Sub comboModulo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboModulo.SelectedIndexChanged
        Dim NomeMo As String = comboModulo.Text
        Dim CodigoPacote As String = RegistoLocal.BUSCAR_CODIGO_PACOTE_POR_NOME(NomeMo)
        Me.rodapeCodigoModulo.Text = CodigoPacote
    End Sub

End Class
