''' <summary>
''' Help of FrmProdutosImportacao: the sheet names and the column order that its import reads.
''' </summary>
Public Class FrmImportaServicosInstrucao22

    ''' <summary>
    ''' The help text is fixed and set again on every load. If the import's column order changes,
    ''' these lines must change with it. The empty strings show as blank lines in the text box.
    ''' </summary>
    Private Sub FrmImportaServicosInstrucao22_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Column letters follow the grid indexes FrmProdutosImportacao reads (A = 0).
        textoInstrucoes.Lines = {
            "A planília (Excel) deve ter uma folha chamada Folha1, Produtos, Planilha1 ou Serviços;",
            "é lida a primeira que existir. A primeira linha tem os títulos das colunas.",
            "",
            "Colunas, por esta ordem:",
            "A, B, C, D - reservadas: o programa marca nelas se o nome ou o código já existem e se o imposto foi encontrado",
            "E - código de barras (0 se não tem)",
            "F - nome do produto ou serviço",
            "G - microcategoria",
            "H - margem de lucro",
            "I - estoque",
            "J - preço",
            "K - data de expiração (0 se não tem)",
            "L - código do imposto (AGT)",
            "M - código da categoria do imposto",
            "N - código do motivo de isenção",
            "",
            "Com 0 numa das colunas L, M ou N, vale o imposto padrão desses códigos."}
    End Sub

    ''' <summary>
    ''' Closing is the form's only action. Nothing typed in the instructions box is saved or read
    ''' back.
    ''' </summary>
    Private Sub botaoFechar_Click(sender As Object, e As EventArgs) Handles botaoFechar.Click
        Me.Close()
    End Sub

End Class
