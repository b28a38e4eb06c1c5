''' <summary>
''' Lists a table of a key and a name (the key column named in rodapeNomeCampoChave).
''' </summary>
Public Class FrmUnivDoisAtributoString
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    Public ReadOnly rodapeStringDeConexaoBDPais As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexaoBDPais")
    Public ReadOnly rodapeNomeTabela As ToolStripStatusLabel = ETIQUETA("rodapeNomeTabela")
    Public ReadOnly rodapeNomeCampoChave As ToolStripStatusLabel = ETIQUETA("rodapeNomeCampoChave")

    Private Sub FrmUnivDoisAtributoString_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = rodapeNomeTabela.Text
        MOSTRAR(rodapeStringDeConexao.Text, "SELECT " & rodapeNomeCampoChave.Text & ", Designacao FROM " & rodapeNomeTabela.Text & " ORDER BY Designacao")
    End Sub

End Class
