' Holds the control fields of a Windows Forms sales screen: buttons, labels, combo boxes, a
' numeric input, a date picker, a check box, tabs, panels, a payments grid with typed columns,
' several status strips filled with status labels, and drop-down menu items. There is no logic
' here, only references. Each field is declared Friend, so any code in the same assembly can read
' or replace these controls. Each is also WithEvents, so handlers declared with a Handles clause
' on a field follow whatever instance that field currently holds.
Imports Lanrobex
Imports System.Data.SqlClient
Imports System.Threading
Imports PelvoBex.DAOGenericoNovo
Imports System.Runtime.CompilerServices
Imports SistemaOperativo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmQTelaDeVenda2021_FR
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new Label detaches Handles-bound handlers from
    ''' the old instance and attaches them to the new one. Assigning Nothing detaches them. A Label
    ''' only exposes its value through the String Text property, so any number shown here has to be
    ''' parsed back from text.
    ''' </summary>
    Friend WithEvents ValidacaoValorCaixa As System.Windows.Forms.Label
    Friend WithEvents botaoConfirmarSo As System.Windows.Forms.Button
    Friend WithEvents botaoAnular As System.Windows.Forms.Button
    ''' <summary>
    ''' A StatusStrip hosts ToolStripItems rather than Controls. The status labels declared next to
    ''' each strip therefore never appear in the form's Controls collection, and a search through
    ''' Controls will not find them. Reach them through these fields or through the strip's Items
    ''' collection.
    ''' </summary>
    Friend WithEvents Rodape5 As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' A ToolStripStatusLabel is a ToolStripItem, not a Control, so it has no window handle. Its
    ''' Text is a plain String, and numeric or code values kept in it have to be converted when
    ''' read. The many numbered labels of this type are declared the same way as the descriptively
    ''' named ones.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel31 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVolumeCredito As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel32 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCreditoActual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel33 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCreditoClienteDisponivel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel34 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeData As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Rodape6 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel38 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoTipoDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel46 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoSerie As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel47 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalGeralSemDesconto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel48 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalGeralComImposto As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' ImageList is a component, not a control, so it takes no space on the form. Items refer to
    ''' its images by index or key, so reordering its images changes what those references show.
    ''' </summary>
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents Rodape7 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel53 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalGeralTributavel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel51 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel52 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel44 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTelefoneCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel43 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNIFCli As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel41 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDescontodeUmProduto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel39 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUnidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel35 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeContaFormaPagamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel25 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoForma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel23 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoMotivo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel27 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMotivo As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' This grid is a third-party Bunifu type rather than the standard grid class. Its behaviour
    ''' and events come from that library.
    ''' </summary>
    Friend WithEvents TabelaPagamentos2 As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents ToolStripStatusLabel36 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalGeralDescontoComercial As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel50 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalGeralDescontoFinanceiro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel30 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel49 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTempodeGarantia As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoDaVendaAberta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel57 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoriaImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel58 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalGeralDebitoOuCredito As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel59 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalGeralComDescontoFinanceiro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel60 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoProduto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel45 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValeIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstoque As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstoqueMinimo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstoqueDisponivel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel40 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoComDescontoSemIVA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel29 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxaDoIVA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel55 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoMoeda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel56 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Label3 is a generic designer name. Check the control's own properties to see what it
    ''' captions, not the field name.
    ''' </summary>
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' With a ComboBox, SelectedIndex is -1 and SelectedItem is Nothing while no entry is chosen,
    ''' so code reading the selection must allow for that case.
    ''' </summary>
    Friend WithEvents comboMoeda As System.Windows.Forms.ComboBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel62 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeAcordosXML As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel64 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMoedaXML As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel65 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalGeralaPagarUSD As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' rodapeTotalGeralaPagar and rodapeTotalGeralaPagarUSD are separate status labels. Writing to
    ''' one leaves the other's text unchanged.
    ''' </summary>
    Friend WithEvents rodapeTotalGeralaPagar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel67 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents panelTopoNomeCliente As System.Windows.Forms.Panel
    Friend WithEvents panelTopoComboProdutoReal As System.Windows.Forms.Panel
    Friend WithEvents PanelTopoProdutoPesquisa As System.Windows.Forms.Panel
    ''' <summary>
    ''' Button clicks reach handlers through Click. Because the field is WithEvents, a handler bound
    ''' with Handles botaoAddProduto.Click fires only for the instance currently stored here.
    ''' </summary>
    Friend WithEvents botaoAddProduto As System.Windows.Forms.Button
    ''' <summary>
    ''' Despite its name, this field is a NumericUpDown, not a TextBox. Read its Decimal Value
    ''' rather than Text. Value is clamped between Minimum and Maximum, which default to 0 and 100,
    ''' so larger entries are cut back unless those limits are changed.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A TabControl keeps every page's controls alive even when the page is hidden. Controls on a
    ''' non-selected TabPage still hold their values and can be read at any time.
    ''' </summary>
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' comboProduto is a ComboBox like comboMoeda. SelectedIndex is -1 until an entry is picked.
    ''' </summary>
    Friend WithEvents comboProduto As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' TextBox2 and TextBox8 are real TextBox controls. Their content is always a String, and it is
    ''' empty rather than Nothing when cleared.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' textoPesquisaPorCodigo is a TextBox. Any code typed into it arrives as a String and must be
    ''' converted before use as a number.
    ''' </summary>
    Friend WithEvents textoPesquisaPorCodigo As System.Windows.Forms.TextBox
    Friend WithEvents panelTopoClienteNome1 As System.Windows.Forms.Panel
    Friend WithEvents panelTopoClienteOpcoes As System.Windows.Forms.Panel
    ''' <summary>
    ''' The rodape prefix is shared by two control types. rodapeApelido is a ToolStripStatusLabel
    ''' inside a status strip, while rodapeApelido2 is an ordinary Label placed on the form surface.
    ''' </summary>
    Friend WithEvents rodapeApelido As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents panelTopoClienteNome2 As System.Windows.Forms.Panel
    Friend WithEvents rodapeApelido2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' legendaValidaPagamento and the other legenda fields are Labels. Their values exist only as
    ''' display text, so each update must format the value into a String.
    ''' </summary>
    Friend WithEvents legendaValidaPagamento As System.Windows.Forms.Label
    Friend WithEvents legendaDesconto As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents legendaPrecoTotal As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ContentorPrincipalPrecosTotais As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents rodapeValorAdiantado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel37 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' rodapeEnderecoDeDescargaXML is a form Label, unlike the status-strip labels with the same
    ''' prefix. It is therefore part of the Controls hierarchy, and its visibility and layout follow
    ''' its parent container.
    ''' </summary>
    Friend WithEvents rodapeEnderecoDeDescargaXML As System.Windows.Forms.Label
    Friend WithEvents rodapeEnderecoLegivel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker always holds a DateTime in Value and cannot be blank. When ShowCheckBox is
    ''' enabled, Checked tells whether the user actually chose a date.
    ''' </summary>
    Friend WithEvents textoDataEnvioDaMercadoria As System.Windows.Forms.DateTimePicker
    Friend WithEvents legendaIVA As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents legendaTroco As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents legendaPrecoFinal2 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents legendaAdiantamento As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents legendaDescontoGlobal As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' rodapeFormasDePagamento and rodapeMoradaDoClienteXML are form Labels rather than
    ''' status-strip items. They need the same text conversion on read as the status labels.
    ''' </summary>
    Friend WithEvents rodapeFormasDePagamento As System.Windows.Forms.Label
    Friend WithEvents rodapeMoradaDoClienteXML As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel42 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhVendaPadrao As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' legendaModoVendaPadrao is a Label, while rodapeEhVendaPadrao above it is a status label. The
    ''' two are independent controls and do not share text.
    ''' </summary>
    Friend WithEvents legendaModoVendaPadrao As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel54 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxaDesconto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel61 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUsername2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel63 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhChefeDeVendas As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel68 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeGereStock As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents StatusStrip3 As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' A ToolStripDropDownButton shows its menu items in a drop-down. Those items raise their own
    ''' Click events, not this button's.
    ''' </summary>
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    ''' <summary>
    ''' Each ToolStripMenuItem raises Click when chosen. Handles clauses on these WithEvents fields
    ''' bind to that event for whichever instance the field holds.
    ''' </summary>
    Friend WithEvents botaoCambiarEndereco As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoDescontoGlobal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rodapeTaxaCambio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCAE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel66 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNumeroDeCompras As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorPrazo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel69 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoModulo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoPausarEmissao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel70 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataUltmoDocumento As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A CheckBox raises CheckedChanged whenever Checked changes, including when code sets Checked.
    ''' Handlers therefore also run for changes made in code, not only for clicks.
    ''' </summary>
    Friend WithEvents selectorEntregaAoDomicilio As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel71 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel72 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPreVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel74 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPreVendaAGT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel73 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPreVendaImportada As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' ComboFormaDePagamento is a ComboBox whose SelectedIndex is -1 while nothing is chosen. Code
    ''' that reads the payment method must handle that case.
    ''' </summary>
    Friend WithEvents ComboFormaDePagamento As System.Windows.Forms.ComboBox
    Friend WithEvents rodapeValorCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorBanco As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' These are grid column objects. Cell values live in the grid's rows, not in the column
    ''' fields, so a column reference can only be used to find its cells by column index or name.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewImageColumn shows images in its cells. A cell with no value is drawn with the
    ''' column's default image rather than left empty.
    ''' </summary>
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewImageColumn
    ''' <summary>
    ''' Clicks on a DataGridViewButtonColumn cell do not raise events on the column. They surface
    ''' through the owning grid's CellContentClick event, with the column index identifying the
    ''' button column.
    ''' </summary>
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The identifier contains an accented letter, which Visual Basic allows. Any reference to this
    ''' menu item must spell the name exactly, including that letter.
    ''' </summary>
    Friend WithEvents AdicionarComentárioNaFacturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
