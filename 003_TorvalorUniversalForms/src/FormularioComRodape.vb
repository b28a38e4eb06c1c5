''' <summary>
''' What the small setup and message forms of this part share: the hidden footer (rodape) whose
''' labels the caller fills before showing the form, and a read-only grid (Tabela) that a form
''' fills with its rows when it opens.
''' </summary>
Public Class FormularioComRodape
    Inherits System.Windows.Forms.Form

    Public ReadOnly rodape As New StatusStrip With {.Visible = False}
    Protected ReadOnly Tabela As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

    Public Sub New()
        Controls.Add(Tabela)
        Controls.Add(rodape)
        StartPosition = FormStartPosition.CenterScreen
        Size = New Size(640, 420)
    End Sub

    ''' <summary>
    ''' A footer label of this name, "Vazio" until the caller sets it.
    ''' </summary>
    Protected Function ETIQUETA(ByVal Nome50 As String) As ToolStripStatusLabel
        Dim Etiqueta50 As New ToolStripStatusLabel With {.Name = Nome50, .Text = "Vazio"}
        rodape.Items.Add(Etiqueta50)
        Return Etiqueta50
    End Function

    ''' <summary>
    ''' Fills the grid with the rows of the query, one column per field.
    ''' </summary>
    Protected Sub MOSTRAR(ByVal StringDeConexao50 As String, ByVal Sql50 As String, ByVal ParamArray Valores50() As Object)
        Tabela.Rows.Clear()
        Tabela.Columns.Clear()
        For Each Linha As Object() In LER_LINHAS(StringDeConexao50, Sql50, Valores50)
            While Tabela.Columns.Count < Linha.Length
                Tabela.Columns.Add("Coluna" & Tabela.Columns.Count, "")
            End While
            Tabela.Rows.Add(Linha)
        Next
    End Sub

End Class
