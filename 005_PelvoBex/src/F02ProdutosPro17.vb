' Declares the fields through which a Windows Forms screen reaches its controls: two status strips
' with many status labels, a text box, a combo box, a picture box, a date picker and four labels.
' Each control field is Friend WithEvents, so code in the same assembly can reach it, and Handles
' clauses attach event handlers to whatever object the field holds. Being Partial, the class joins
' its other declarations into one type deriving from Form. Declaring a field builds no control;
' each stays Nothing until an instance is assigned.
Imports Lanrobex
Imports Torvalor.UniversalForms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F02ProdutosPro17
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Status labels come in pairs, a numbered ToolStripStatusLabel followed by a named one. A
    ''' label shows only once it sits in a StatusStrip's Items, and its position there follows that
    ''' collection's order, not the order of these fields.
    ''' </summary>
    Friend WithEvents rodapeCidgoMotivo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel28 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeInalteravel As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' rodape3 and rodape1 are the two StatusStrip fields. Because they are WithEvents, assigning a
    ''' new strip to either field detaches its Handles-based handlers from the old strip and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents rodape3 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel22 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoDeCompra As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMargemDeLucro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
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
    ''' TextBox.Text is always a String, and it reads as empty rather than Nothing when cleared. Any
    ''' numeric use of the initial stock therefore has to parse it and deal with empty or
    ''' non-numeric input.
    ''' </summary>
    Friend WithEvents textoStockInicial As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' While no item is chosen, SelectedIndex is -1 and SelectedItem is Nothing, so reading the
    ''' chosen unit needs that case checked first.
    ''' </summary>
    Friend WithEvents comboUnidadesDoEstoque As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A PictureBox whose Image is Nothing draws no picture, so setting Image to Nothing clears
    ''' whatever it showed.
    ''' </summary>
    Friend WithEvents imagemValidaCodigoManual As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoManualValido As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel21 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeExpira As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' DateTimePicker.Value is a DateTime and can never be Nothing, so an absent expiry date cannot
    ''' be told apart from a chosen one through Value alone.
    ''' </summary>
    Friend WithEvents textoDataExpiracao As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Setting a Label's Text to Nothing leaves it reading as an empty String.
    ''' </summary>
    Friend WithEvents legendaDataExpiracao As System.Windows.Forms.Label
    Friend WithEvents validaDataExpiracao As System.Windows.Forms.Label
    Friend WithEvents legendaExpiraveis As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel36 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeBarcodeEmDia As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' As an instance field this Integer starts at 0 for every new instance of the form, so its
    ''' value does not carry over from one opening of the screen to the next.
    ''' </summary>
    Dim TempoTempo80 As Integer

End Class
