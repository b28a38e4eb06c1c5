' Holds the designer-declared controls of a sales form derived from System.Windows.Forms.Form: two
' StatusStrip bars, one ImageList, and many ToolStripStatusLabel fields, including rodape-prefixed
' labels such as rodapeValorApagar and rodapeFormaDePagamento. Every label is Friend, so any code
' in the same assembly can read or set its Text. Every label is also WithEvents, so event handlers
' declared with Handles follow whatever instance the field currently holds. Five Private fields of
' Lanrobex types sit after the controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F02TelaDeVendaMBrisalor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Numbered labels like this one are declared between the rodape-prefixed labels. Renaming any
    ''' of them also means updating every reference in the assembly, because Friend access lets code
    ''' outside the form use the name.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel89 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Because this field is WithEvents, assigning a new label to it at run time detaches
    ''' Handles-clause handlers from the old label and attaches them to the new one.
    ''' </summary>
    Friend WithEvents rodapeTotalBrutoComIVA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel92 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorApagar As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' ImageList2 is the only ImageList field here, and nothing in these declarations ties it to a
    ''' particular control.
    ''' </summary>
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeFormaDePagamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeApelido As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Despite the texto prefix, this is a ToolStripStatusLabel in a status strip, not an input
    ''' box. The cashier cannot type into it, and code only reads or sets its Text.
    ''' </summary>
    Friend WithEvents textoCodigoProduto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel27 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeData As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' rodape2 and StatusStrip1 are the only StatusStrip fields. Which labels belong to which strip
    ''' is not fixed by these declarations.
    ''' </summary>
    Friend WithEvents rodape2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel23 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoSemImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIvaActual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel24 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel25 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTamanho As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeModeloFactura As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel95 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeModeloFull As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel76 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorEntregue As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoMotivo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMotivo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxaIxaDesteProduto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDescontoComercial As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDescontoFinanceiro As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Unlike most of its neighbours, rodapeCodigoSerie has no numbered label declared just before
    ''' it.
    ''' </summary>
    Friend WithEvents rodapeCodigoSerie As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDebitoOuCredito As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' Unlike the controls above, these fields are Private and not WithEvents, so only code inside
    ''' this class can reach them and no Handles clause can target their events.
    ''' </summary>
    Private dd As Lanrobex.KilapiDado
    Private pf As Lanrobex.PreferenciasDeFacturas
    Private pp As Lanrobex.Produto
    Private dv As Lanrobex.VendasDetalhes
    Private vv As Lanrobex.Venda

End Class
