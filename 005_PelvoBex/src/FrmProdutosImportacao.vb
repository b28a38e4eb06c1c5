' Imports products or services from an Excel sheet into the database through the grid Tabela. A
' sheet is loaded into the grid, and then PINTAR_TABELA_DO_MODELO_COMPLETO checks each row. It
' compares the row's name and barcode with the database and with earlier rows, and checks its tax
' codes against the active tax lists. It colours cells, writes flags into grid columns 0 to 2 and
' fills the footer totals. The footer labels (rodape…) act as shared state: they hold the counts,
' the fallback tax and exemption reason, and the entity text PRODUTO or SERVICO that every step
' branches on. Saving through ADICIONAR_TUDO depends on painting having run, because it reads
' column 2 and the footer values, and VALIDAR_IMPOSTO gates it first.
#Region "Imports's"
Imports System.Data.OleDb
Imports Bunifu.Framework.Lib
Imports Bunifu.Framework.UI

Imports PelvoBex.Referencias
#End Region

''' <summary>
''' Grid columns are read by fixed index: 4 is the barcode, 5 the name, 6 the category, 7 the
''' margin, 8 the stock, 9 the price, 10 the expiry date, 11 the tax code, 12 the tax category and
''' 13 the exemption reason. Painting overwrites columns 0 to 2 with the name-exists, barcode-exists
''' and tax-check flags. CONTROLAR_FORMATO and VALIDAR_IMPOSTO accept a grid only when it has
''' exactly 14 columns.
''' </summary>
Public Class FrmProdutosImportacao
#Region "Declaraçôes"
    ''' <summary>
    ''' These data objects are built once per form instance on the shared connection string and are
    ''' reused by every lookup and insert below.
    ''' </summary>
    Private aa As New Torvalor.UniversalForms.ProdutoMicroCategoria22(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private YY As New Lanrobex.CategoriaServico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private cc As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ppsspspspsps As New Lanrobex.ProdutoAndServico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ss As New Lanrobex.Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private mm As New Lanrobex.MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ii As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Totals from the last painting pass. They are copied into footer labels, and Button1_Click
    ''' and ADICIONAR_TUDO read those labels rather than these fields.
    ''' </summary>
    Dim Total_encontrados40 As Integer = 0
    Dim Total_Codigos_duplicados40 As Integer = 0
    Dim Total_Nomes_duplicados40 As Integer = 0
    Dim Total_Disponiveis40 As Integer = 0

    ''' <summary>
    ''' Builds a Jet 4.0 OLE DB string with Excel 8.0 extended properties, inserting the file path
    ''' as is after "Data Source= "; for a file p.xls the result contains "Data Source=
    ''' p.xls;Extended Properties=Excel 8.0;".
    ''' </summary>
    Private Function Criar_string_de_conexao(ByVal Camibho50 As String) As String
        Dim path As String

        path = "provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Camibho50 & ";Extended Properties=Excel 8.0;"

        Return (path)

    End Function
    ''' <summary>
    ''' Plays the success sound by assigning the file path under the startup folder to Tocador1.URL.
    ''' Any exception is swallowed, so a missing sound never stops the save.
    ''' </summary>
    Private Sub tocar()
        Try
            Dim TOC As String
            TOC = Application.StartupPath & "/Sucess01.mp3"
            Tocador1.URL = TOC
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Turns the whole form into a waiting screen before saving starts. It makes the window
    ''' borderless, hides the grid, the format text and both panels, and docks Label2 over the
    ''' client area with the composed message.
    ''' </summary>
    Private Sub ANIMAR_ENQUANTO_COPIA()
        Dim StrANIMAR1 As String = "GRAVANDO..." & vbNewLine & vbNewLine & vbNewLine
        Dim StrANIMAR2 As String = EU2.Adjectivo & "Por favor, aguarde enquanto o sistema grava os dados!" & vbNewLine & vbNewLine
        Dim StrANIMAR3 As String = vbNewLine & "Será notificado quando a gravação terminar."
        Dim StrANIMAR As String = StrANIMAR1 & StrANIMAR2 & StrANIMAR3
        Label2.Text = StrANIMAR
        tocar()
        Me.FormBorderStyle = FormBorderStyle.None
        Tabela.Visible = False
        textoValidaModeloDaTabela.Visible = False
        painelEsquerda.Visible = False
        painelTopo.Visible = False
        Label2.Visible = True
        Label2.Dock = DockStyle.Fill

    End Sub
    ''' <summary>
    ''' Fills the tax combo from the IVA-category tax names and applies defaults from the company's
    ''' IVA regime. It must run after LISTAR_MOTIVO_DE_ISENCAO, because it writes into the reason
    ''' combo and the footer labels that ADICIONAR_TUDO later uses as the fallback tax.
    ''' </summary>
    Private Sub LISTAR_IMPOSTOS()
        comboImposto.Items.Clear()
        Dim lista As New List(Of String)
        lista = ii.LISTAR_SO_NOMES_DE_IMPOSTOS_DA_CATEGORIA_IVA
        For Each a As String In lista
            comboImposto.Items.Add(a)
        Next
        Dim Regime22 As String

        ' The regime is upper-cased so the comparisons below ignore case. Both combos start locked
        ' and are unlocked only in the final Else.
        Regime22 = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)
        comboImposto.Enabled = False
        comboMotivoIsencao.Enabled = False

        ' Under the simplified regime, every fallback tax is the exemption "ISE" in category "IVA"
        ' with reason "M00". The reason combo gets a fixed label instead of the reason
        ' description, and the product is marked as not bearing IVA.
        If Regime22 = "REGIME SIMPLIFICADO" Then
            Dim aa As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            aa = ii.BUSCAR_UM_IMPOSTO_POR_CODIGO_DA_CATEGORIA_E_CODIGO_IMPOSTO_AGT("IVA", "ISE")
            comboImposto.Text = aa.DescricaoDoImposto
            rodapeNomeDoImposto.Text = aa.DescricaoDoImposto
            rodapeCodigoCategoriaImposto.Text = aa.CodigoCategoriaImposto
            rodapeCodigoImpostoSige.Text = aa.CodigoDoImpostoJalnevan1
            rodapeCodigoImpostoAGT.Text = aa.CodigoDoImpostoAGT1
            rodapeTaxaImposto.Text = aa.TaxaDoImposto
            Dim bb As New Lanrobex.MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            bb = mm.BUSCAR_UM_MOTIVO_POR_CODIGO("M00")
            comboMotivoIsencao.Text = "Regime simplificado"
            rodapeCidgoMotivo.Text = bb.Codigo_motivo
            rodapeNomeMotivo.Text = bb.DescricaoCompleta
            rodapeValeIva.Text = "False"
        ElseIf Regime22 = "REGIME DE EXCLUSÃO" Then
            Dim gg As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            gg = ii.BUSCAR_UM_IMPOSTO_POR_CODIGO_DA_CATEGORIA_E_CODIGO_IMPOSTO_AGT("IVA", "ISE")
            comboImposto.Text = gg.DescricaoDoImposto
            rodapeNomeDoImposto.Text = gg.DescricaoDoImposto
            rodapeCodigoCategoriaImposto.Text = gg.CodigoCategoriaImposto
            rodapeCodigoImpostoSige.Text = gg.CodigoDoImpostoJalnevan1
            rodapeCodigoImpostoAGT.Text = gg.CodigoDoImpostoAGT1
            rodapeTaxaImposto.Text = gg.TaxaDoImposto
            Dim vv As New Lanrobex.MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            vv = mm.BUSCAR_UM_MOTIVO_POR_CODIGO("M04")
            comboMotivoIsencao.Text = vv.DescricaoCompleta
            rodapeCidgoMotivo.Text = vv.Codigo_motivo
            rodapeNomeMotivo.Text = vv.DescricaoCompleta
            rodapeValeIva.Text = "False"

        Else
            ' Any other regime leaves the choice to the user and marks the fallback as bearing
            ' IVA. rodapeValeIva holds the text "True" or "False", which ADICIONAR_TUDO converts
            ' back to Boolean.
            comboImposto.Enabled = True
            comboMotivoIsencao.Enabled = True
            rodapeValeIva.Text = "True"

        End If

    End Sub
    ''' <summary>
    ''' Refills the exemption-reason combo from the full descriptions. ESCOLHER_MOTIVOS_DE_ISENCAO
    ''' later looks a reason up by that same text.
    ''' </summary>
    Private Sub LISTAR_MOTIVO_DE_ISENCAO()
        comboMotivoIsencao.Items.Clear()
        Dim lista As New List(Of String)
        lista = mm.LISTAR_DESCRICOES_COMPLETAS_DOS_MOTIVOS_DE_ISENCAO
        For Each a As String In lista
            comboMotivoIsencao.Items.Add(a)
        Next
    End Sub
    ''' <summary>
    ''' Runs when a tax is picked. It reloads the reason list, looks the tax up by the combo text
    ''' and copies its category, rate, codes and description into the footer, from which
    ''' ADICIONAR_TUDO takes the fallback tax.
    ''' </summary>
    Private Sub BUSCAR_UM_IMPOSTO()
        LISTAR_MOTIVO_DE_ISENCAO()
        Dim a As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        a = ii.BUSCAR_UM_IMPOSTO_POR_NOME(comboImposto.Text)
        rodapeCodigoCategoriaImposto.Text = a.CodigoCategoriaImposto
        rodapeTaxaImposto.Text = a.TaxaDoImposto
        rodapeCodigoImpostoSige.Text = a.CodigoDoImpostoJalnevan1
        rodapeCodigoImpostoAGT.Text = a.CodigoDoImpostoAGT1
        rodapeNomeDoImposto.Text = a.DescricaoDoImposto
        ' Shows the rate formatted with a "%" sign and 4 decimal places next to the combo.
        legendataXaDoIva.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(a.TaxaDoImposto, True, "%", 4)
        ' An exempt tax ("ISE") requires a reason. The footer code becomes "Vazio", and
        ' VALIDAR_IMPOSTO keeps refusing to save until a reason picked in the combo replaces it.
        If a.CodigoDoImpostoAGT1 = "ISE" Then
            comboMotivoIsencao.Text = ""
            rodapeCidgoMotivo.Text = "Vazio"
            rodapeNomeMotivo.Text = "Vazio"
            comboMotivoIsencao.Enabled = True
            ' Assigning False to Text stores the string "False".
            rodapeValeIva.Text = False

        Else
            Dim ee As New Lanrobex.MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' A non-exempt tax takes the default IVA reason and locks the reason combo.
            ee = mm.BUSCAR_MOTIVO_PADRAO_do_iva
            comboMotivoIsencao.Text = ee.DescricaoCompleta
            rodapeCidgoMotivo.Text = ee.Codigo_motivo
            rodapeNomeMotivo.Text = ee.DescricaoCompleta
            comboMotivoIsencao.Enabled = False
            rodapeValeIva.Text = True
            ' When the default reason reads "SEM ISENÇÃO", "VAZIO" or "-", only the visible combo
            ' text is cleared; the footer still keeps the reason's code and description.
            If UCase(ee.DescricaoCompleta) = "SEM ISENÇÃO" Or UCase(ee.DescricaoCompleta) = "VAZIO" Or ee.DescricaoCompleta = "-" Then
                comboMotivoIsencao.Text = ""

            End If

        End If

    End Sub
#End Region

#Region "Métodos"
    ''' <summary>
    ''' Loads a sheet chosen in a file dialog straight into the grid, trying several sheet names in
    ''' turn. It is used by the two deletion routines to reload after deleting; it does not repaint
    ''' the grid.
    ''' </summary>
    Public Sub CARREGAR_PRODUTOS_A_PARTIR_DO_PROCURADOR11()

        Dim Procurador11 As New OpenFileDialog
        Procurador11.Multiselect = False
        Procurador11.Title = "Selecionar Arquivos"
        Procurador11.InitialDirectory = Application.StartupPath
        Procurador11.Filter = "Excel (*.xls;*.xlsx)|*.xls;*.xlsx|All files (*.*)|*.*"
        Procurador11.CheckFileExists = True
        Procurador11.CheckPathExists = True
        ' FilterIndex is 1-based, so 2 pre-selects the "All files" filter rather than the Excel
        ' one.
        Procurador11.FilterIndex = 2
        Procurador11.RestoreDirectory = True
        Procurador11.ReadOnlyChecked = True
        Procurador11.ShowReadOnly = True
        Dim PPPPP As DialogResult = Procurador11.ShowDialog()
        If PPPPP = Windows.Forms.DialogResult.OK Then
            Dim strNFicheiro50 As String

            strNFicheiro50 = Procurador11.FileName

            ' The existence check is repeated after the dialog. When it fails, the user sees the
            ' "not found" notice.
            If My.Computer.FileSystem.FileExists(strNFicheiro50) Then
                Dim Camibho50, strName As String
                Camibho50 = Criar_string_de_conexao(strNFicheiro50)
                strName = strNFicheiro50

                rodapeCaminhoDoExcel.Text = strName

                Dim CaminhoAmigavel As String = strName

                Dim cn As OleDbConnection = Nothing
                Try
                    ' The first attempt reads sheet "Folha1". A failure, for example because the
                    ' sheet is missing, falls to "Produtos", then "Planilha1", then "Serviços".
                    ' The first sheet that fills becomes the grid's data source.
                    Dim l_sSheet As String = "Folha1" & "$"

                    cn = New OleDbConnection(Camibho50)
                    Dim da As New OleDbDataAdapter("Select * from [" & l_sSheet & "]", cn)
                    ' Maps the adapter's default source table name to "tabelaExcel"; the grid
                    ' still binds to Tables(0).
                    da.TableMappings.Add("Table", "tabelaExcel")
                    Dim ds As New DataSet()

                    da.Fill(ds)
                    Tabela.DataSource = ds.Tables(0)
                    '<<<---ESTATÍSTICA
                    Dim t As Integer = Tabela.RowCount

                    '>>>--
                Catch ex1 As Exception
                    Try
                        Dim l_sSheet As String = "Produtos" & "$"

                        cn = New OleDbConnection(Camibho50)
                        Dim da As New OleDbDataAdapter("Select * from [" & l_sSheet & "]", cn)
                        da.TableMappings.Add("Table", "tabelaExcel")
                        Dim ds As New DataSet()

                        da.Fill(ds)
                        Tabela.DataSource = ds.Tables(0)
                        '<<<---ESTATÍSTICA
                        Dim y As Integer = Tabela.RowCount

                    Catch ex2 As Exception
                        Try
                            Dim l_sSheet As String = "Planilha1" & "$"

                            cn = New OleDbConnection(Camibho50)
                            Dim da As New OleDbDataAdapter("Select * from [" & l_sSheet & "]", cn)
                            da.TableMappings.Add("Table", "tabelaExcel")
                            Dim ds As New DataSet()

                            da.Fill(ds)
                            Tabela.DataSource = ds.Tables(0)
                            '<<<---ESTATÍSTICA
                            Dim y As Integer = Tabela.RowCount

                        Catch ex3 As Exception
                            Try
                                Dim l_sSheet As String = "Serviços" & "$"

                                cn = New OleDbConnection(Camibho50)
                                Dim da As New OleDbDataAdapter("Select * from [" & l_sSheet & "]", cn)
                                da.TableMappings.Add("Table", "tabelaExcel")
                                Dim ds As New DataSet()

                                da.Fill(ds)
                                Tabela.DataSource = ds.Tables(0)
                                '<<<---ESTATÍSTICA
                                Dim y As Integer = Tabela.RowCount

                            Catch ex4 As Exception
                                ' Only the fourth failure is reported to the user. The three
                                ' earlier exceptions are swallowed by their fallbacks.
                                MessageBox.Show(ex4.ToString, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try
                        End Try


                    End Try
                Finally
                    ' Closes the connection on every path, including after a successful Fill.
                    cn.Close()
                End Try
            Else
                Dim a As String = "A planília não foi encontrada!"
                Dim c As String = "Carregue novamente o ficheiro"
                Dim b As String = a & c
                MessageBox.Show(b, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim a As String = "Por favor seleccione um ficheiro EXCEL válido!"
            Dim b As String = ""
            Dim c As String = a & b
            MessageBox.Show(c, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
        ' Runs whether or not a file was loaded, so no row starts highlighted.
        Tabela.ClearSelection()
        Dim CCCC As Integer = Tabela.Rows.Count

    End Sub
    ''' <summary>
    ''' Checks every grid row, colours the cells and sets the footer totals and legends. The counts
    ''' it leaves in rodapeLegendaDisponivel and rodapeIvaIncorrecto decide whether Button1_Click
    ''' and VALIDAR_IMPOSTO let a save proceed.
    ''' </summary>
    Private Sub PINTAR_TABELA_DO_MODELO_COMPLETO()

        Dim imposto As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim CAtegoria As New Lanrobex.CategoriaImposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim ListaCodigoDeImposto As List(Of String)
        Dim Lista_codigo_AGT As List(Of String)

        Dim pastor As New Lanrobex.MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' The active tax codes, the category AGT codes and the reason AGT codes are fetched once,
        ' before the loop. Every row is checked against these three lists.
        ListaCodigoDeImposto = imposto.LISTAR_TODOS_CODIGO_DE_IMPOSTOS_ACTIVOS
        Lista_codigo_AGT = CAtegoria.LISTAR_TODOS_CODIGO_AGT
        Dim Lista_codigo_motivos As List(Of String) = pastor.LISTAR_TODOS_CODIGOS_AGT

        Dim estiloDaCelulaDaGradeDeProdutos As New DataGridViewCellStyle
        Dim TotalNomes_Codigos As Integer
        TotalNomes_Codigos = Tabela.Rows.Count
        ' Several counters are Doubles. They become Integers when they are assigned to the form
        ' fields after the loop.
        Dim TotalDuplicados50 As Double = 0
        Dim Total_Ivas_incooercto As Integer = 0
        Dim TotadDuplicados_Codigos5 As Double = 0
        Dim Total_encontrados11 As Double = 0
        Dim Total_nomes_êpsotes As Double = 0
        Dim Total_codigos_pstens As Double = 0
        Dim ListaDeNomes As New List(Of String)
        Dim Listadecodigos As New List(Of String)
        Dim NumeroDeDuplicados As Double = 0
        Dim Total_Disponiveis01 As Double = 0
        For Y As Integer = 0 To TotalNomes_Codigos - 1 Step 1
            Dim cor_do_nome As Color = Color.Black
            Dim cor_do_codigo As Color = Color.Black
            Dim cor_da_celular_codigo_do_produto As Color = Color.Black

            ' The name is read from column 5 and the barcode from column 4. A DBNull cell leaves
            ' the value empty.
            Dim indexNomeDoProduto As Integer = 5
            Dim indexCodigoDeBarras As Integer = 4
            '>---->Codigo_de_barras_procurado
            Dim Codigo_de_barras_procurado As String = ""
            If Not IsDBNull(Tabela.Rows(Y).Cells(indexCodigoDeBarras).Value) Then
                Codigo_de_barras_procurado = Tabela.Rows(Y).Cells(indexCodigoDeBarras).Value
            End If
            '>---->Nome_do_produto_procurado
            Dim Nome_do_produto_procurado As String = ""
            If Not IsDBNull(Tabela.Rows(Y).Cells(indexNomeDoProduto).Value) Then
                Dim nome_da_celula As String = Tabela.Rows(Y).Cells(indexNomeDoProduto).Value
                ' Apostrophes in the name are replaced by spaces before the database check and the
                ' in-sheet comparison. For example, "D'Ouro" is looked up as "D Ouro".
                Dim nome_sem_aspas As String = Replace(nome_da_celula, "'", " ")
                Nome_do_produto_procurado = nome_sem_aspas
            End If
            Dim Entidade55 As String = rodapeEntidade.Text
            ' Two database checks run per row, both scoped by the entity text. The barcode check
            ' passes "Novo" as the first argument.
            Dim nome_ja_existe As Boolean = ppsspspspsps.JA_EXISTE_UM_PRODUTO__OU_SERVICO_COM_ESTE_nome_Realmente50(Nome_do_produto_procurado, Entidade55)
            Dim codigo_ja_existe As Boolean = ppsspspspsps.EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE("Novo", Codigo_de_barras_procurado, Entidade55)

            Dim indexCodigoImposto As Integer = 11
            Dim indexCategoriaImposto As Integer = 12
            Dim indexMotivoIsencao As Integer = 13
            Dim Codigo_do_imposto01 As String = ""
            If Not IsDBNull(Tabela.Rows(Y).Cells(indexCodigoImposto).Value) Then
                Codigo_do_imposto01 = Tabela.Rows(Y).Cells(indexCodigoImposto).Value
            End If
            Dim Codigo_categoria01 As String = ""
            If Not IsDBNull(Tabela.Rows(Y).Cells(indexCategoriaImposto).Value) Then
                Codigo_categoria01 = Tabela.Rows(Y).Cells(indexCategoriaImposto).Value
            End If
            Dim Codigo_motivo01 As String = ""
            If Not IsDBNull(Tabela.Rows(Y).Cells(indexMotivoIsencao).Value) Then
                Codigo_motivo01 = Tabela.Rows(Y).Cells(indexMotivoIsencao).Value
            End If
            Dim ivaFoiEncontrado As Boolean

            ' The row passes the tax check when its three codes from columns 11, 12 and 13 are
            ' accepted by Verificar_Ivabilidade against the three lists. Each failing row adds 1
            ' to the incorrect-IVA count.
            ivaFoiEncontrado = ModuloExposicao.Verificar_Ivabilidade(Codigo_do_imposto01, Codigo_categoria01, Codigo_motivo01, ListaCodigoDeImposto, Lista_codigo_AGT, Lista_codigo_motivos)
            ' The starting colour is the reason cell's current background, so a passing row keeps
            ' whatever background it had, while a failing row turns yellow.
            Dim COR_IVA As Color = Tabela.Rows(Y).Cells(indexMotivoIsencao).Style.BackColor
            If ivaFoiEncontrado = False Then
                COR_IVA = Color.Yellow
                Total_Ivas_incooercto = Total_Ivas_incooercto + 1
            End If

            ' A name or barcode already in the database paints that cell's text red and adds 1 to
            ' its own counter. One row can add to both counters.
            If nome_ja_existe = False Then
                cor_do_nome = Color.Black
            Else
                cor_do_nome = Color.Red
                TotalDuplicados50 = TotalDuplicados50 + 1
            End If
            If codigo_ja_existe = False Then
                cor_do_codigo = Color.Black

            Else
                cor_do_codigo = Color.Red
                TotadDuplicados_Codigos5 = TotadDuplicados_Codigos5 + 1

            End If

            '___________>>>>>>>>>>>>>>>Retoques finais
            Dim NOme_Exemplo As String = "NOME: " & Nome_do_produto_procurado
            Dim NOme_existe_De_Por_si As String = "MOME EXISTE: " & nome_ja_existe
            Dim codigo_existe_de_por_si01 As String = "CODIGO EXISTE: " & codigo_ja_existe

            Dim lista50 As String = "ESTÁ DUPLICADO: " & (codigo_ja_existe Or nome_ja_existe)
            Dim test44 As String = NOme_Exemplo & vbNewLine & NOme_existe_De_Por_si & vbNewLine & codigo_existe_de_por_si01 & vbNewLine & lista50
            ' Counts rows that hit the database on the name, the barcode or both. For example, a
            ' row hitting on both adds 1 here but 1 to each of the two counters above.
            If codigo_ja_existe Or nome_ja_existe Then
                Total_encontrados11 += 1.0
            End If
            ' Counts every row processed. This total becomes Total_encontrados40 and is shown as
            ' the number found.
            Total_nomes_êpsotes = Total_nomes_êpsotes + 1.0
            ' Counts rows with no database hit at all. The in-sheet repeats among them are
            ' subtracted later.
            If codigo_ja_existe = False And nome_ja_existe = False Then

                Total_codigos_pstens = Total_codigos_pstens + 1.0
            End If
            '___>>>>APLICANDO O PROCESSAMENTO DO VOALORES MOSTRADOS
            Tabela.Rows(Y).Cells(indexCodigoDeBarras).Style.ForeColor = cor_do_codigo
            Tabela.Rows(Y).Cells(indexNomeDoProduto).Style.ForeColor = cor_do_nome
            Tabela.Rows(Y).Cells(indexCodigoImposto).Style.BackColor = COR_IVA 'As células que que não apresentam codigos do imposto serão pintadas de amarelo


            Dim Duplicacao As Boolean
            Dim Duplicacao_codigo As Boolean
            ' A repeat within the sheet is a name already seen in an earlier row, ignoring empty
            ' names, or a barcode already seen, ignoring empty barcodes and "0". For names A, B,
            ' A, only the third row is a repeat; the first occurrence is never flagged.
            Duplicacao = ListaDeNomes.Contains(Nome_do_produto_procurado) And Nome_do_produto_procurado <> ""
            Duplicacao_codigo = Listadecodigos.Contains(Codigo_de_barras_procurado) And Codigo_de_barras_procurado <> "" And Codigo_de_barras_procurado <> "0"
            ListaDeNomes.Add(Nome_do_produto_procurado)
            Listadecodigos.Add(Codigo_de_barras_procurado)
            ' Repeats repaint the affected text blue after the red pass, so blue wins on a cell
            ' that is both a repeat and already in the database.
            If Duplicacao = False And Duplicacao_codigo = False Then

            Else
                NumeroDeDuplicados = NumeroDeDuplicados + 1
                If Duplicacao = True And Duplicacao_codigo = False Then
                    cor_do_nome = Color.Blue
                ElseIf Duplicacao = False And Duplicacao_codigo = True Then
                    cor_do_codigo = Color.Blue
                Else
                    cor_do_nome = Color.Blue
                    cor_do_codigo = Color.Blue
                End If
                ' A repeat that had no database hit was counted as available above, so it is
                ' tallied here to be subtracted at the end.
                If codigo_ja_existe = False And nome_ja_existe = False Then
                    Total_Disponiveis01 = Total_Disponiveis01 + 1
                End If

                Tabela.Rows(Y).Cells(indexCodigoDeBarras).Style.ForeColor = cor_do_codigo
                Tabela.Rows(Y).Cells(indexNomeDoProduto).Style.ForeColor = cor_do_nome
            End If


            ' The three flags overwrite the sheet's first three columns. ADICIONAR_TUDO later
            ' reads column 2 to decide whether a row keeps the tax codes from its own sheet.
            Tabela.Rows(Y).Cells(0).Value = nome_ja_existe
            Tabela.Rows(Y).Cells(1).Value = codigo_ja_existe
            Tabela.Rows(Y).Cells(2).Value = ivaFoiEncontrado

        Next

        Dim Total_Disponiveis22 As Integer
        Total_Disponiveis22 = Total_Disponiveis01
        Total_encontrados40 = Total_nomes_êpsotes
        Total_Nomes_duplicados40 = TotalDuplicados50
        Total_Codigos_duplicados40 = TotadDuplicados_Codigos5
        ' Ready rows are the rows with no database hit minus the in-sheet repeats among them. For
        ' example, with 10 rows, 3 database hits and 2 of the other 7 repeating an earlier row, 7
        ' − 2 = 5 are ready.
        Total_Disponiveis40 = Total_codigos_pstens - Total_Disponiveis01

        rodapeTotalEncontrados.Text = Total_encontrados40
        rodapeotalNomesDuplicados.Text = Total_Nomes_duplicados40
        rodapeTotalCodigoDuplicados.Text = Total_Codigos_duplicados40
        rodapeIvaIncorrecto.Text = Total_Ivas_incooercto

        rodapeTotalPronto.Text = Total_Disponiveis40
        rodapeDuplicadosNaPlanilha.Text = NumeroDeDuplicados
        rodapeTotalItensDuplicados.Text = Total_encontrados11


        rodapeLegendaDisponivel.Text = Total_Disponiveis40
        ' This must follow the assignment of rodapeIvaIncorrecto, because VISIBILIDADE_DO_IMPOSTO
        ' converts that label with CInt.
        VISIBILIDADE_DO_IMPOSTO()
        ' Each colour legend is shown only when at least one cell of that colour exists.
        If Total_Nomes_duplicados40 > 0 Then
            legendaProdutoNomeVermelho.Visible = True
        Else
            legendaProdutoNomeVermelho.Visible = False
        End If
        If Total_Codigos_duplicados40 > 0 Then
            legendaProdutoCodigoVermelho.Visible = True
        Else
            legendaProdutoCodigoVermelho.Visible = False
        End If
        If NumeroDeDuplicados > 0 Then
            legendaProdutoNomeAzul.Visible = True
        Else
            legendaProdutoNomeAzul.Visible = False
        End If
        Dim Totaldeprodutosencontraramduplicados As Integer
        Totaldeprodutosencontraramduplicados = TotadDuplicados_Codigos5 + TotalDuplicados50
        If Totaldeprodutosencontraramduplicados > 0 Then


        End If


        Tabela.ClearSelection()
        AJUSTAMENTO_DA_TABELA()
    End Sub
    ''' <summary>
    ''' Unlocks the fallback tax and reason controls only when at least one row failed the tax
    ''' check; otherwise it locks them. This runs after painting, so it overrides the locking that
    ''' LISTAR_IMPOSTOS applied for the regime at load.
    ''' </summary>
    Private Sub VISIBILIDADE_DO_IMPOSTO()


        Dim aa As Integer = CInt(rodapeIvaIncorrecto.Text)
        If aa > 0 Then
            Label23.Enabled = True
            comboImposto.Enabled = True
            legendataXaDoIva.Enabled = True
            legendaMotivoDeIsencao.Enabled = True
            comboMotivoIsencao.Enabled = True
        Else
            Label23.Enabled = False
            comboImposto.Enabled = False
            legendataXaDoIva.Enabled = False
            legendaMotivoDeIsencao.Enabled = False
            comboMotivoIsencao.Enabled = False

        End If
    End Sub
    ''' <summary>
    ''' Shows the grid only when a file has been loaded and the grid has exactly 14 columns.
    ''' Otherwise it hides the grid behind a message: a red format error, or a green description of
    ''' the expected layout.
    ''' </summary>
    Private Sub CONTROLAR_FORMATO()
        ' The path label reading "VAZIO" in any case means that no sheet is loaded.
        Dim localizacao_valida As Boolean = UCase(rodapeCaminhoDoExcel.Text) <> "VAZIO"
        Dim x As Integer = Tabela.ColumnCount
        textoNumeroColunas.Text = x
        Dim numero_de_colunas As Boolean = x = 14

        If localizacao_valida = True Then
            If numero_de_colunas = True Then
                Tabela.Visible = True
                textoValidaModeloDaTabela.Visible = False
            Else
                Tabela.Visible = False
                textoValidaModeloDaTabela.Visible = True
                textoValidaModeloDaTabela.Text = "A planília seleccionada não está no formato correcto"
                textoValidaModeloDaTabela.ForeColor = Color.Red
            End If

        Else
            ' The expected-layout help text, shown while nothing is loaded.
            Dim texto1 As String = "POR FAVOR, CARREGUE A PLANÍLIA DE PRODUTOS" & vbNewLine
            Dim texto2 As String = "No seguinte Formato:" & vbNewLine & vbNewLine & vbNewLine
            Dim texto31 As String = "(Nº, Côdigo de Barras, Nomde do Produto, Categoria," & ""
            Dim texto32 As String = "Stock, M. Lucro, Data Expiração, Côdigo do Imposto,"
            Dim texto33 As String = "Côdigo Categoria Imposto, Côdigo do Motivo de Isenção)."
            Dim texto344 As String = texto1 & texto2 & texto31 & texto32 & texto33
            Tabela.Visible = False
            textoValidaModeloDaTabela.Visible = True
            textoValidaModeloDaTabela.Text = texto344
            textoValidaModeloDaTabela.ForeColor = Color.Green

        End If
    End Sub
    ''' <summary>
    ''' The main load path, used by both load buttons. It fills the grid through
    ''' EXPORTAR_DA_PLANILIA_PARA_O_DATA_GRID, keeps the returned path for CONTROLAR_FORMATO, paints
    ''' when the column count allows, and then lets CONTROLAR_FORMATO hide a grid with the wrong
    ''' width.
    ''' </summary>
    Private Sub CARREGAR_DADOS1()
        Dim n_Caminho_Base_Excel50 As String = Torvalor.EmigracaoProdutos.EXPORTAR_DA_PLANILIA_PARA_O_DATA_GRID(Tabela)
        rodapeCaminhoDoExcel.Text = n_Caminho_Base_Excel50 '<-- Só para ajudar no controlo de formatação
        ' Painting runs only when the grid has the columns read by the fixed indexes up to 13.
        If Tabela.ColumnCount >= 14 Then
            PINTAR_TABELA_DO_MODELO_COMPLETO()
        End If
        ' Setting Checked raises CheckedChanged only when it was unchecked. The explicit
        ' AJUSTAMENTO_DA_TABELA call at the end covers the case where it was already checked.
        selectorAjustarTabela.Checked = True
        Tabela.Visible = True
        textoValidaModeloDaTabela.Visible = False
        CONTROLAR_FORMATO()
        Dim CCCC As Integer = Tabela.Rows.Count

        AJUSTAMENTO_DA_TABELA()

    End Sub
    ''' <summary>
    ''' Saves every grid row as a new product or service, depending on the entity text, and skips
    ''' rows whose name already exists, rows with an empty name and rows whose barcode is already
    ''' registered. MostrarSmsDuplicacao50 decides whether a skipped existing name is reported. The
    ''' form closes when the loop ends.
    ''' </summary>
    Private Sub ADICIONAR_TUDO(ByVal MostrarSmsDuplicacao50 As Boolean)

        Dim Entid22 As String = rodapeEntidade.Text
        Dim MsgNotify As Torvalor.UniversalForms.FrmMensagemNotificacao
        ' When validation fails, nothing is saved; VALIDAR_IMPOSTO has already shown its reason.
        If VALIDAR_IMPOSTO() = True Then
            ANIMAR_ENQUANTO_COPIA()
            Dim TotalGravaveis As Integer
            TotalGravaveis = Tabela.Rows.Count
            Dim nome_existente As String
            Dim comlinhasProdutosGravados_old As String
            Dim ProdutosGravadosLinhas As String
            Dim sms_gravacao As String
            Dim nomeUtilizadorApresentado As String
            Dim UserNameEu As String
            Dim div As Boolean
            ' The announced count is the ready total that painting left in the legend label. It is
            ' not recounted here.
            nome_existente = rodapeLegendaDisponivel.Text
            ProdutosGravadosLinhas = "(" & nome_existente & ") " & UCase(Entid22)
            sms_gravacao = " SERÃO GRAVADOS, AGORA MESMO!"
            comlinhasProdutosGravados_old = ProdutosGravadosLinhas & vbNewLine & vbNewLine & sms_gravacao
            MsgNotify = New Torvalor.UniversalForms.FrmMensagemNotificacao
            MsgNotify.rodapemensagem.Text = comlinhasProdutosGravados_old
            MsgNotify.rodapeEstamosEmTesteEN.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
            MsgNotify.rodapeMostrarBoradaEN.Text = False
            MsgNotify.rodapeRodape.Text = "www.programa.example"
            MsgNotify.rodapeTitulo.Text = "Gravando " & Entid22
            ' The notice is modal, so saving starts only after the user closes it.
            MsgNotify.ShowDialog()

            nomeUtilizadorApresentado = EU2.USER_NAME
            UserNameEu = EU2.USER_NAME
            div = True
            Dim numero_actual33 As Integer = 0
            Dim numero_actual As Integer = 0
            Dim Bloco50 As Integer = 0


            ' Each row is read by fixed column index. Empty, DBNull and non-numeric cells fall
            ' back to the defaults declared below, for example today's date for the expiry date
            ' and 0 for the price.
            For Each linha_da_tebela As DataGridViewRow In Tabela.Rows
                Bloco50 = Bloco50 + 1
                Dim Novo As Integer = 0
                Dim codigo_barras22 As String = ""
                Dim novo_produto22 As String = ""
                Dim microcategoria As String = ""
                Dim Estoque11 As String = 0
                Dim Preco22 As Double = 0
                Dim margem22 As Integer = 0
                Dim data_expiracao As DateTime = Now.Date
                ' A barcode of "0" or empty stays "", and further down it becomes "Nenhum".
                If IsNothing(linha_da_tebela.Cells(4).Value) = False And IsDBNull(linha_da_tebela.Cells(4).Value) = False Then
                    If UCase(linha_da_tebela.Cells(4).Value) <> "0" And UCase(linha_da_tebela.Cells(4).Value) <> "" Then
                        codigo_barras22 = linha_da_tebela.Cells(4).Value
                    End If
                End If
                ' Apostrophes are removed from the name and the category before they are used.
                If IsNothing(linha_da_tebela.Cells(5).Value) = False And IsDBNull(linha_da_tebela.Cells(5).Value) = False Then
                    novo_produto22 = linha_da_tebela.Cells(5).Value.ToString.Replace("'", "")
                End If
                If IsNothing(linha_da_tebela.Cells(6).Value) = False And IsDBNull(linha_da_tebela.Cells(6).Value) = False Then
                    microcategoria = linha_da_tebela.Cells(6).Value.ToString.Replace("'", "")
                End If
                ' Margin, stock and price are taken only when the cell is numeric, so text such as
                ' "n/a" leaves the default 0.
                If IsNumeric(linha_da_tebela.Cells(7).Value) Then
                    margem22 = linha_da_tebela.Cells(7).Value
                End If
                If IsNumeric(linha_da_tebela.Cells(8).Value) Then
                    Estoque11 = linha_da_tebela.Cells(8).Value
                End If

                If IsNumeric(linha_da_tebela.Cells(9).Value) Then
                    Preco22 = linha_da_tebela.Cells(9).Value
                End If
                Dim pr6oduto_tem_iva As Boolean
                Dim preco_de_banberangem As Double = 0

                ' A valid date in column 10 replaces today's date, unless the cell reads "0".
                If IsDate(linha_da_tebela.Cells(10).Value) = True And IsDBNull(linha_da_tebela.Cells(10).Value) = False Then
                    If UCase(linha_da_tebela.Cells(10).Value) <> "0" Then
                        data_expiracao = CDate(linha_da_tebela.Cells(10).Value)
                    End If
                End If
                ' This flag is true exactly when column 10 holds a date. It is passed on as the
                ' IVA flag for both the new category and the product.
                pr6oduto_tem_iva = IsDate(linha_da_tebela.Cells(10).Value)

                Dim Entid32 As String = rodapeEntidade.Text
                ' The name check here is repeated against the database at save time, rather than
                ' read from the flags in column 0, so rows added earlier in this same loop are
                ' seen too.
                Dim PODUTO_JA_EXISTE_EM_SIGE As Boolean = ppsspspspsps.JA_EXISTE_UM_PRODUTO__OU_SERVICO_COM_ESTE_nome_Realmente50(novo_produto22, Entid32)

                Dim Codigo_de_barras_entrante_Existe_na_Tabela As Boolean = cc.EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE("Novo", codigo_barras22) 'também pode se chamar é_Novo_um_Produto

                ' A barcode that is already registered, "0" or empty becomes "Nenhum". Only the
                ' existence flag decides at the next check whether the row is skipped.
                If Codigo_de_barras_entrante_Existe_na_Tabela Or codigo_barras22 = "0" Or codigo_barras22 = "" Then

                    codigo_barras22 = "Nenhum"

                End If

                ' Saves only rows whose name is new and is neither empty nor a single space.
                If PODUTO_JA_EXISTE_EM_SIGE = False And (novo_produto22 <> "" And novo_produto22 <> " ") Then
                    '>>>>>--->>>>>>>>>>>>Coneçã do bloco2
                    If Codigo_de_barras_entrante_Existe_na_Tabela = False Then
                        '>->->->----->Aqui começa as operação de iserção de um novo produto 
                        Dim Codigo_de_microcategoria_gerado99 As String = ""
                        Dim JA_EXISTE_A_MICROCATEHORIA As Boolean

                        ' The category name is checked in the store that belongs to the entity:
                        ' micro-categories for PRODUTO, service categories for SERVICO.
                        If UCase(rodapeEntidade.Text) = "PRODUTO" Then
                            JA_EXISTE_A_MICROCATEHORIA = aa.JÁ_EXISTE_UMA_MICRO_CATEGORIA_COM_ESTE_NOME("Novo", microcategoria)

                        ElseIf UCase(rodapeEntidade.Text) = "SERVICO" Then
                            JA_EXISTE_A_MICROCATEHORIA = YY.ESTA_CATEGORIA_JA_EXISTE(microcategoria)
                        Else
                            MessageBox.Show("Não seleccionou uma entidade correcta!")
                        End If

                        ' Category names of 0 or 1 characters are not looked up or created; the
                        ' row gets category code "0". For example, "A" gives "0".
                        If microcategoria.Length > 1 Then
                            If JA_EXISTE_A_MICROCATEHORIA = True Then
                                If UCase(rodapeEntidade.Text) = "PRODUTO" Then
                                    Codigo_de_microcategoria_gerado99 = aa.BUSCAR_CODIGO_DE_MICRO_CATEGORIA(microcategoria)

                                ElseIf UCase(rodapeEntidade.Text) = "SERVICO" Then
                                    Codigo_de_microcategoria_gerado99 = YY.BUSCAR_CODIGO_DE_CATEGORIA1(microcategoria)

                                Else
                                    MessageBox.Show("Não seleccionou uma entidade correcta!")

                                End If

                            Else
                                Dim _A_propria_aplicacao_Veio_da_Impoacao As String = "Veio da importação!"
                                Dim quanto_Enstoque As String = "0"
                                If UCase(rodapeEntidade.Text) = "PRODUTO" Then
                                    ' A category that does not exist yet is created with a fixed
                                    ' origin note, the row's IVA flag and stock "0". The code
                                    ' returned is used for the product.
                                    Codigo_de_microcategoria_gerado99 = aa.ADICIONAR(microcategoria, _A_propria_aplicacao_Veio_da_Impoacao, pr6oduto_tem_iva, quanto_Enstoque)

                                ElseIf UCase(rodapeEntidade.Text) = "SERVICO" Then
                                    Codigo_de_microcategoria_gerado99 = YY.ADICIONAR1(microcategoria, _A_propria_aplicacao_Veio_da_Impoacao)

                                Else
                                    MessageBox.Show("Não seleccionou uma entidade correcta!")

                                End If

                            End If

                        Else
                            Dim _A_propria_aplicacao_Veio_da_Impoacao As String = "Veio da importação!"
                            Dim entrou_porfavor55 As Boolean = False
                            Codigo_de_microcategoria_gerado99 = "0"

                        End If

                        Dim TAXA_DO_IVA11 As Double = 0
                        Dim MOTIVO_Do_iva22 As String = ""
                        Dim NOMME_motivo_do_iva11 As String = ""
                        Dim NOME_imposto22 As String = ""
                        Dim improtado11 As String = ""
                        Dim CATEGOria_do_iva11 As String = ""
                        Dim AGT_do_iva11 As String = ""
                        ' Despite the variable names, column 12 goes where LISTAR_IMPOSTOS passes
                        ' the category ("IVA") and column 11 where it passes the tax code ("ISE").
                        ' CATEGOria_do_iva11 ends up holding the AGT tax code and AGT_do_iva11 the
                        ' category in all three branches.
                        Dim imposto_coluna22 As Integer = 11
                        Dim motivo_coluna12 As Integer = 12
                        Dim AGT_coluna12 As Integer = 13
                        Dim coluna22 As Integer = 2
                        ' Column 2 holds the tax-check flag written by painting. Rows that passed
                        ' take their tax from their own sheet codes; the others take the fallback
                        ' from the footer.
                        Dim eh_importado As Boolean = linha_da_tebela.Cells(coluna22).Value
                        Dim produto_vale_iva As Boolean

                        If eh_importado = True Then

                            Dim codigo_de_imposto_excel_44 As String = linha_da_tebela.Cells(imposto_coluna22).Value
                            Dim codigo_de_motivo_excel_44 As String = linha_da_tebela.Cells(motivo_coluna12).Value
                            Dim codigo_AGT_excel_44 As String = linha_da_tebela.Cells(AGT_coluna12).Value
                            Dim pesquisador_33 As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                            '----->INÍCIO DO PESQUISA DA GENTE

                            If codigo_de_imposto_excel_44 <> "0" And codigo_de_motivo_excel_44 <> "0" And codigo_AGT_excel_44 <> "0" Then
                                pesquisador_33 = ii.BUSCAR_UM_IMPOSTO_POR_CODIGO_DA_CATEGORIA_E_CODIGO_IMPOSTO_AGT(codigo_de_motivo_excel_44, codigo_de_imposto_excel_44)

                            Else
                                pesquisador_33 = ii.BUSCAR_UM_IMPOSTO_PADRAO(codigo_de_motivo_excel_44, codigo_de_imposto_excel_44)

                            End If


                            ' >>>------>FIM DO PESQUISA DA GENTE
                            If codigo_de_imposto_excel_44 = "ISE" Then
                                Dim myMotivo As New Lanrobex.MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                                ' Here the exemption reason comes from column 13 of the sheet; the
                                ' other branch uses the default IVA reason.
                                myMotivo = mm.BUSCAR_UM_MOTIVO_POR_CODIGO(codigo_AGT_excel_44)
                                TAXA_DO_IVA11 = 0
                                MOTIVO_Do_iva22 = myMotivo.Codigo_motivo
                                NOMME_motivo_do_iva11 = myMotivo.DescricaoCompleta
                                ' NOME_imposto22 comes from the looked-up tax, like the rest of
                                ' the tax taken from the sheet.
                                NOME_imposto22 = pesquisador_33.CodigoDoImpostoJalnevan1
                                improtado11 = pesquisador_33.DescricaoDoImposto
                                CATEGOria_do_iva11 = codigo_de_imposto_excel_44
                                AGT_do_iva11 = codigo_de_motivo_excel_44
                                produto_vale_iva = True

                            Else
                                Dim myMotivo As New Lanrobex.MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                                myMotivo = mm.BUSCAR_MOTIVO_PADRAO_do_iva
                                ' For a taxed row, the rate comes from the looked-up tax and the
                                ' reason is the default IVA reason.
                                TAXA_DO_IVA11 = pesquisador_33.TaxaDoImposto
                                MOTIVO_Do_iva22 = myMotivo.Codigo_motivo
                                NOMME_motivo_do_iva11 = myMotivo.DescricaoCompleta
                                NOME_imposto22 = pesquisador_33.CodigoDoImpostoJalnevan1
                                improtado11 = pesquisador_33.DescricaoDoImposto
                                CATEGOria_do_iva11 = pesquisador_33.CodigoDoImpostoAGT1
                                AGT_do_iva11 = pesquisador_33.CodigoCategoriaImposto
                                produto_vale_iva = True

                            End If


                        Else
                            ' The fallback rate is rounded to 4 decimal places. rodapeValeIva's
                            ' "True"/"False" text converts back to Boolean on assignment.
                            TAXA_DO_IVA11 = Lanrobex.ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(rodapeTaxaImposto.Text, 4)
                            MOTIVO_Do_iva22 = rodapeCidgoMotivo.Text
                            NOMME_motivo_do_iva11 = rodapeNomeMotivo.Text
                            NOME_imposto22 = rodapeCodigoImpostoSige.Text
                            improtado11 = rodapeNomeDoImposto.Text
                            CATEGOria_do_iva11 = rodapeCodigoImpostoAGT.Text
                            AGT_do_iva11 = rodapeCodigoCategoriaImposto.Text
                            produto_vale_iva = rodapeValeIva.Text
                        End If

                        ' The insert is chosen by entity. numero_actual33 counts only the rows
                        ' actually passed to an insert, so it is the figure reported at the end.
                        If UCase(rodapeEntidade.Text) = "PRODUTO" Then
                            Dim SmsProduto As String = cc.ADICIONAR_IMPORTADO1(Codigo_de_microcategoria_gerado99, codigo_barras22, novo_produto22, Estoque11, Preco22, preco_de_banberangem, margem22, data_expiracao, nomeUtilizadorApresentado, UserNameEu, div, NOME_imposto22, CATEGOria_do_iva11, AGT_do_iva11, improtado11, MOTIVO_Do_iva22, NOMME_motivo_do_iva11, TAXA_DO_IVA11, microcategoria, pr6oduto_tem_iva)
                            numero_actual33 = numero_actual33 + 1
                        ElseIf UCase(rodapeEntidade.Text) = "SERVICO" Then
                            Dim SmsServico As String = ss.ADICIONAR_IMPORTADO1(Codigo_de_microcategoria_gerado99, novo_produto22, Estoque11, nomeUtilizadorApresentado, NOME_imposto22, CATEGOria_do_iva11, AGT_do_iva11, improtado11, MOTIVO_Do_iva22, NOMME_motivo_do_iva11, TAXA_DO_IVA11, microcategoria)
                            numero_actual33 = numero_actual33 + 1

                        Else
                            MessageBox.Show("Não seleccionou uma entidade correcta!")

                        End If


                    Else

                        If MostrarSmsDuplicacao50 = True Then
                            Dim separador_de_paragrafos As String
                            Dim sms_de_produto_ja_existente As String = "O côdigo de barras do produto " & UCase(novo_produto22) & " já existe!"
                            separador_de_paragrafos = vbNewLine & "Portanto, não será registado"
                            Dim texto_juntado_sms11 As String = sms_de_produto_ja_existente & separador_de_paragrafos
                        End If
                    End If
                Else
                    ' Reported only when the option is checked. Each existing name shows its own
                    ' modal message, which pauses the loop.
                    If MostrarSmsDuplicacao50 = True Then
                        Dim scb_dpk As String = novo_produto22 & " já existe e não será registado!"
                        MessageBox.Show(scb_dpk, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                End If
                ' Counts every row, saved or skipped. This is the progress figure.
                numero_actual = numero_actual + 1

                ' Every TaxaDeProdutosPorImportar rows, a modal progress form shows the current
                ' row and the total, and the block counter restarts. With a setting of 50 and 120
                ' rows, it appears at rows 50 and 100.
                If Bloco50 >= ModuloExposicao.TaxaDeProdutosPorImportar Then
                    Dim exportador As New FrmAnimaExportacao
                    exportador.rodapeNumeroActual.Text = numero_actual
                    exportador.rodapeNumeroTotal.Text = TotalGravaveis
                    exportador.ShowDialog()
                    Bloco50 = 0

                End If

            Next
            ' The final notice uses the count of inserted rows, not the count of rows in the grid.
            Dim n_Items_exportados50 As String = "(" & numero_actual33 & ") " & UCase(Entid22) & "  FORAM IMPORTADOS."
            MessageBox.Show(n_Items_exportados50, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Close()

        End If

    End Sub
    ''' <summary>
    ''' Returns True only when the grid has exactly 14 columns and either no row failed the tax
    ''' check, or a fallback tax is chosen with a reason code other than "VAZIO". Every refusal
    ''' shows a message first.
    ''' </summary>
    Private Function VALIDAR_IMPOSTO() As Boolean
        Dim verificado As Boolean = False

        Dim x As Integer = Tabela.ColumnCount
        textoNumeroColunas.Text = x
        Dim numero_de_colunas As Boolean = x = 14
        If numero_de_colunas = True Then
            Dim total_iva_incorrecto33 As Integer = 0
            ' A non-numeric label, for example before any painting, counts as 0 failed rows.
            If IsNumeric(rodapeIvaIncorrecto.Text) = True Then
                total_iva_incorrecto33 = rodapeIvaIncorrecto.Text
            End If
            If total_iva_incorrecto33 <= 0 Then

                verificado = True
            Else
                ' The reason code is "Vazio" after an exempt tax is picked in BUSCAR_UM_IMPOSTO,
                ' so a reason must also be chosen.
                If UCase(rodapeCidgoMotivo.Text) <> "VAZIO" And comboImposto.Text <> "" Then
                    verificado = True

                Else
                    Dim txt02_para_sms2 As String = "Notamos que existem alguns produtos cujo imposto não está definido na tabela"
                    Dim txt03_para_sms3 As String = "Portanto, é necessário que preencha os campos de imposto abaixa:"
                    Dim txt04_para_sms4 As String = ""
                    Dim sms_com_tds_paras As String = txt02_para_sms2 & txt03_para_sms3 & txt04_para_sms4
                    MessageBox.Show(sms_com_tds_paras, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    verificado = False


                End If
            End If
        Else
            ' The wrong-width message points the user to the sheet-model help menu.
            Dim sms_deerro_de_formado As String = "Por favor Carreque a planília no formato correcto!" & vbNewLine & vbNewLine & "Clique no botão <<OPÇÕES...Ajuda - Modelo da planílha>>" & "para ver o formato correcto."
            MessageBox.Show(sms_deerro_de_formado, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            verificado = False
        End If

        Return (verificado)
    End Function
    ''' <summary>
    ''' Permanently deletes the database product whose name matches the selected row's name. On
    ''' success it reloads a sheet through the file dialog, and it repaints the grid either way.
    ''' </summary>
    Private Sub EXCLUIR_ESTE_PRODUTO_POR_DUPLICIDADE()
        Dim columnNumber22 As Integer = 0

        columnNumber22 = 5
        ' Needs a selected row; SelectedRows(0) throws when nothing is selected. The value sent is
        ' the one in grid column 5, the product name.
        Dim nome_selecionado_para_exclusao As String = Tabela.SelectedRows(0).Cells(columnNumber22).Value

        ' Deletion is by name only, so any barcode or category in the row plays no part.
        Dim foi_eliminado As Boolean = cc.EXCLUIR_DEFINITIVAMENTE_POR_DESIGANACAO(nome_selecionado_para_exclusao)

        If foi_eliminado = True Then
            Dim sms_drp4 As String = "O produto existente foi excluído!"

            MessageBox.Show(sms_drp4, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' This reload opens the file dialog again and fills the grid without painting; the
            ' repaint below restores the colours and flags.
            CARREGAR_PRODUTOS_A_PARTIR_DO_PROCURADOR11()
        Else

            Dim sms_drp4 As String = "Não foi possível excluir o produto!"

            MessageBox.Show(sms_drp4, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' The repaint runs even when the deletion failed, so the flags reflect the database again.
        PINTAR_TABELA_DO_MODELO_COMPLETO()
        selectorAjustarTabela.Checked = True
    End Sub
    ''' <summary>
    ''' Sends a delete by name for every grid row, not only rows flagged as duplicates. It counts
    ''' the successes, reports the count and reloads through the file dialog.
    ''' </summary>
    Private Sub EXCLUIR_TODOS_PRE_DUPLICADOS()

        Dim eliminados5 As Integer = 0

        Dim columnNumber22 As Integer = 0
        columnNumber22 = 5
        ' A row whose name is not in the database simply fails and is not counted.
        For Each linha_da_tebela As DataGridViewRow In Tabela.Rows
            Dim nome_selecionado_para_exclusao As String = linha_da_tebela.Cells(columnNumber22).Value
            Dim foi_eliminado As Boolean = cc.EXCLUIR_DEFINITIVAMENTE_POR_DESIGANACAO(nome_selecionado_para_exclusao)
            If foi_eliminado = True Then
                eliminados5 = eliminados5 + 1
            Else

            End If
        Next


        Dim textao As String = "(" & eliminados5 & ") Produtos foram excluídos."
        MessageBox.Show(textao, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The reload does not paint, so the colours and footer totals are not refreshed here.
        CARREGAR_PRODUTOS_A_PARTIR_DO_PROCURADOR11()
    End Sub
    ''' <summary>
    ''' Sizes the grid's columns to the cells on screen.
    ''' </summary>
    Private Sub CONTROLAR_COLUNAS_DA_TABELA()
        Tabela.AutoSizeColumnsMode() = DataGridViewAutoSizeColumnsMode.DisplayedCells

        If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = False Then

        End If
    End Sub
    ''' <summary>
    ''' Adapts the title, the header and the duplicate-option text to the entity. Any value other
    ''' than PRODUTO or SERVICO, in any case, shows a warning and neutral texts.
    ''' </summary>
    Private Sub CONTROLO_DA_ENTIDAE()
        If UCase(rodapeEntidade.Text) = "PRODUTO" Then
            Me.Text = "ANGO GESTÃO/Importando Produtos"
            Label1.Text = "FERRAMENTA DE IMPORTAÇÃO DE PRODUTOS (DA PLANÍLHA)"
            selectorrInformaDuplicacao.Text = "Informar duplicação de Produto"

        ElseIf UCase(rodapeEntidade.Text) = "SERVICO" Then
            Me.Text = "ANGO GESTÃO/Importando Serviços"
            Label1.Text = "FERRAMENTA DE IMPORTAÇÃO DE SERVIÇOS (DA PLANÍLHA)"
            selectorrInformaDuplicacao.Text = "Informar duplicação de Serviço"

        Else
            MessageBox.Show("Não seleccionou a entidade correcta (Produto/Serviço)")
            selectorrInformaDuplicacao.Text = "Informar duplicação de Produto/Serviço"
            Label1.Text = "-------------------------"

        End If
    End Sub
#End Region

#Region "Acçôes nos controlos"

    ''' <summary>
    ''' Prepares the form. The entity texts come first; the reason list is filled before
    ''' LISTAR_IMPOSTOS writes the regime defaults; then CONTROLAR_FORMATO shows the layout help
    ''' while nothing is loaded.
    ''' </summary>
    Private Sub FrmProdutosImportacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        comboImposto.Text = ""
        CONTROLO_DA_ENTIDAE()
        ' The footer panels with the raw state labels are visible only in test mode.
        rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        textoValidaModeloDaTabela.Dock = DockStyle.Fill
        LISTAR_MOTIVO_DE_ISENCAO()
        LISTAR_IMPOSTOS()
        CONTROLAR_FORMATO()
        CONTROLAR_COLUNAS_DA_TABELA()
    End Sub
    ''' <summary>
    ''' Saves only when painting found at least one row and left at least one ready row. Labels that
    ''' are not numeric count as 0, and each case that is refused gets its own message.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim quantoDESTAlegenda As Integer = 0
        Dim quantoDESTAlegenda50 As Boolean = IsNumeric(rodapeLegendaDisponivel.Text)
        If quantoDESTAlegenda50 = True Then
            quantoDESTAlegenda = rodapeLegendaDisponivel.Text
        End If
        Dim procurando As Integer = 0
        Dim quantoDESTAlegenda4 As Boolean = IsNumeric(rodapeTotalEncontrados.Text)
        If quantoDESTAlegenda4 = True Then
            procurando = rodapeTotalEncontrados.Text
        End If
        If procurando > 0 Then
            If quantoDESTAlegenda > 0 Then
                ADICIONAR_TUDO(selectorrInformaDuplicacao.Checked)
            Else
                Dim lista As String = "NÃO EXISTEM ITENS DISPONÍVEIS PARA A GRAVAÇÃO" & vbNewLine
                Dim lista50 As String = "Veja a estatística, olhando para o painel esquerdo" & vbNewLine & vbNewLine & vbNewLine
                Dim notaLog As String = "NOTA: " & vbNewLine
                Dim notaTexto As String = "Notamos que todos itens da lista estão duplicados."
                Dim lista77 As String = lista & lista50 & notaLog & notaTexto

                MessageBox.Show(lista77, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else
            Dim lista As String = "NÃO EXISTEM ITENS DISPONÍVEIS PARA A GRAVAÇÃO" & vbNewLine
            Dim notaTexto As String = "NOTAMOS QUE NÃO EXISTEM ITENS NA LISTA"
            Dim lista49 As String = lista & notaTexto
            MessageBox.Show(lista49, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub
    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs when a reason is picked and stores the chosen reason's code and description in the
    ''' footer for the fallback tax. Under "REGIME TRANSITÓRIO" and "REGIME DE NÃO SUJEIÇÃO AO IVA"
    ''' the footer is left unchanged.
    ''' </summary>
    Private Sub ESCOLHER_MOTIVOS_DE_ISENCAO()
        Dim Regime22 As String

        Regime22 = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)
        If Regime22 <> "REGIME TRANSITÓRIO" And Regime22 <> "REGIME DE NÃO SUJEIÇÃO AO IVA" Then
            Dim a As New Lanrobex.MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            a = mm.BUSCAR_UM_MOTIVO_POR_NOME(comboMotivoIsencao.Text)
            rodapeNomeMotivo.Text = a.DescricaoCompleta
            rodapeCidgoMotivo.Text = a.Codigo_motivo
        Else

        End If


    End Sub
    ''' <summary>
    ''' The format check runs again after the reload, so a sheet with the wrong width is hidden.
    ''' </summary>
    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        EXCLUIR_ESTE_PRODUTO_POR_DUPLICIDADE()
        CONTROLAR_FORMATO()
    End Sub
    ''' <summary>
    ''' The same follow-up check, after deleting by every row's name.
    ''' </summary>
    Private Sub botaoExcluirDuplicado_Click(sender As Object, e As EventArgs) Handles botaoExcluirDuplicado.Click
        EXCLUIR_TODOS_PRE_DUPLICADOS()
        CONTROLAR_FORMATO()
    End Sub
    Private Sub comboMotivoIsencao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboMotivoIsencao.SelectedIndexChanged
        ESCOLHER_MOTIVOS_DE_ISENCAO()
    End Sub
    ''' <summary>
    ''' Picking a tax rewrites the whole fallback tax in the footer through BUSCAR_UM_IMPOSTO.
    ''' </summary>
    Private Sub comboImposto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboImposto.SelectedIndexChanged
        BUSCAR_UM_IMPOSTO()

    End Sub
    ''' <summary>
    ''' Calls the same load as botaoMudar_Click, but with no handler around it.
    ''' </summary>
    Private Sub botaoBuscarFicheiro1_Click(sender As Object, e As EventArgs) Handles botaoBuscarFicheiro1.Click
        CARREGAR_DADOS1()
    End Sub
    ''' <summary>
    ''' Calls the same load as botaoBuscarFicheiro1_Click, and turns any failure into a list of
    ''' likely sheet problems.
    ''' </summary>
    Private Sub botaoMudar_Click(sender As Object, e As EventArgs) Handles botaoMudar.Click
        Try
            ' Any failure while loading or painting ends here.
            CARREGAR_DADOS1()
        Catch ex As Exception
            Dim cont_desconhecido_01 As String = "Não foi possível carregar a tabela de produtos."
            Dim cont_desconhecido_02 As String = "Possíveis problemas:"
            Dim cont_desconhecido_03 As String = "1 - O nome da planílha não é Produtos, como deveria ser;"
            Dim cont_desconhecido_04 As String = "2 - Existem nome de produtos com caracteres estranhos, como: vírgula altas;"
            Dim cont_desconhecido_05 As String = "3 - A planílha não se encontra aberta;"
            Dim cont_desconhecido_0666 As String = cont_desconhecido_01 & vbNewLine & cont_desconhecido_02 & vbNewLine & cont_desconhecido_03 & vbNewLine & cont_desconhecido_04 & vbNewLine & cont_desconhecido_05
            MessageBox.Show(cont_desconhecido_0666, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The checkbox switches between sizing columns to the displayed cells and leaving their widths
    ''' as set.
    ''' </summary>
    Private Sub AJUSTAMENTO_DA_TABELA()
        If selectorAjustarTabela.Checked = True Then
            Tabela.AutoSizeColumnsMode() = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode() = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub
    Private Sub selectorAjustarTabela_CheckedChanged(sender As Object, e As EventArgs) Handles selectorAjustarTabela.CheckedChanged
        AJUSTAMENTO_DA_TABELA()
    End Sub
    Private Sub painelDireitaBaixo_Paint(sender As Object, e As PaintEventArgs) Handles painelDireitaBaixo.Paint

    End Sub

    Private Sub SairToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SairToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the instructions form that describes the expected sheet.
    ''' </summary>
    Private Sub AjudaModeloDaPlanílhaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjudaModeloDaPlanílhaToolStripMenuItem.Click
        Dim frm50 As New FrmImportaServicosInstrucao22
        frm50.ShowDialog()
    End Sub

    ''' <summary>
    ''' Skips the count checks that Button1_Click makes and goes straight to ADICIONAR_TUDO, whose
    ''' VALIDAR_IMPOSTO check still applies.
    ''' </summary>
    Private Sub GravarOsDadosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GravarOsDadosToolStripMenuItem.Click
        ADICIONAR_TUDO(selectorrInformaDuplicacao.Checked)

    End Sub

#End Region

End Class
