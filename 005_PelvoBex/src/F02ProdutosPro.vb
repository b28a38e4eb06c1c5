' Declares the controls of a Windows Forms product window as fields of a designer-generated
' partial class. It declares one status strip, many status labels that mostly come in pairs, text,
' combo and date inputs, a picture box, two link labels, captions, the components container and
' one integer counter. Every field is Nothing until it is assigned, so no code may touch a control
' before the form's controls are created. Because the controls are declared WithEvents, handlers
' elsewhere in the class can bind to them with Handles clauses.
Imports Lanrobex

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F02ProdutosPro
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the same assembly read or replace these controls. Because the field
    ''' is WithEvents, assigning a different control to it detaches the Handles-bound handlers from
    ''' the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents rodapeValorAcrescentado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel30 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoSemDescontoSemIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel33 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDesconto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel32 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDescontoUnidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel35 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDescontoReal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel31 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoComDescontoSemIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel24 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIVA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoComDescontoComIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel38 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents roapeApeidoUnidade As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' This is the only StatusStrip field declared in this class. A ToolStripStatusLabel is drawn
    ''' only while it sits in a strip's Items collection, so the label fields above and below show
    ''' nothing unless they are added to one.
    ''' </summary>
    Friend WithEvents rodape1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoProduto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoUnidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCaminhoDaFoto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeCriterio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCriterio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel25 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValeIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel34 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeDoImposto As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Text is always a string, so an initial stock typed here must be parsed before use. A blank
    ''' box gives an empty string: Integer.Parse throws FormatException on it, while
    ''' Integer.TryParse returns False.
    ''' </summary>
    Friend WithEvents textoStockInicial As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' When nothing is chosen, SelectedIndex is -1 and SelectedItem is Nothing, so code that reads
    ''' the chosen unit has to handle that case.
    ''' </summary>
    Friend WithEvents comboUnidadesDoEstoque As System.Windows.Forms.ComboBox
    Friend WithEvents imagemValidaCodigoManual As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoManualValido As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel21 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeExpira As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Unless its checkbox is shown, the picker always holds a date. An expiry left blank therefore
    ''' cannot be told apart from one set to the displayed date by reading Value alone.
    ''' </summary>
    Friend WithEvents textoDataExpiracao As System.Windows.Forms.DateTimePicker
    Friend WithEvents legendaDataExpiracao As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other captions here, this is a plain Label, so any validation message it shows is
    ''' text that code sets.
    ''' </summary>
    Friend WithEvents validaDataExpiracao As System.Windows.Forms.Label
    Friend WithEvents legendaExpiraveis As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel36 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeBarcodeEmDia As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A LinkLabel reports clicks through its LinkClicked event, which a Handles clause on these
    ''' WithEvents fields can catch.
    ''' </summary>
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Users cannot edit a Label, so any stock figure shown here is set only by code.
    ''' </summary>
    Friend WithEvents estoqueActual As System.Windows.Forms.Label
    Friend WithEvents validaGarantia As System.Windows.Forms.Label
    Friend WithEvents validaNumeroONU As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' These two inputs are Bunifu controls rather than Windows Forms TextBox, so the form only
    ''' builds and loads with the Bunifu assembly referenced. Code written against TextBox does not
    ''' apply to them.
    ''' </summary>
    Friend WithEvents textoTempoDeGarantia As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents textonumeroONU As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label6 As System.Windows.Forms.Label

    ''' <summary>
    ''' This Integer starts at 0 and tops out at 2,147,483,647. With default overflow checking,
    ''' adding 1 at that value throws OverflowException instead of wrapping to a negative number.
    ''' </summary>
    Dim TempoTempo80 As Integer
End Class
