Imports System.Data.OleDb
Imports System.IO
Imports System.Text

''' <summary>
''' Moves product lists between a grid and a spreadsheet file.
''' </summary>
Public Class EmigracaoProdutos

    ''' <summary>
    ''' Lets the user pick an Excel workbook and loads its product sheet ("Folha1", "Produtos",
    ''' "Planilha1" or "Serviços", the first found) into the grid. Returns the file's path, or
    ''' "Vazio" when no file is chosen or no such sheet loads.
    ''' </summary>
    Public Shared Function EXPORTAR_DA_PLANILIA_PARA_O_DATA_GRID(ByVal Tabela50 As DataGridView) As String
        Using Procurador As New OpenFileDialog
            Procurador.Filter = "Excel (*.xls;*.xlsx)|*.xls;*.xlsx|Todos os ficheiros (*.*)|*.*"
            Procurador.CheckFileExists = True
            If Procurador.ShowDialog() <> DialogResult.OK Then Return "Vazio"
            Dim Ligacao As String = "provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Procurador.FileName & ";Extended Properties=Excel 8.0;"
            For Each Folha In {"Folha1", "Produtos", "Planilha1", "Serviços"}
                Try
                    Using Conexao As New OleDbConnection(Ligacao)
                        Dim Adaptador As New OleDbDataAdapter("Select * from [" & Folha & "$]", Conexao)
                        Dim Dados As New DataSet()
                        Adaptador.Fill(Dados)
                        Tabela50.DataSource = Dados.Tables(0)
                        Return Procurador.FileName
                    End Using
                Catch ex As Exception
                End Try
            Next
            MessageBox.Show("A planília não tem a folha de produtos (Folha1, Produtos, Planilha1 ou Serviços).", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return "Vazio"
        End Using
    End Function

    ''' <summary>
    ''' Saves the grid's visible columns, headers first, to a file the user names, as text with
    ''' ";" between the cells, which Excel opens as a sheet.
    ''' </summary>
    Public Shared Sub EXPORTAR_AVANCADO(ByVal Tabela50 As DataGridView)
        Using Gravador As New SaveFileDialog
            Gravador.Filter = "Excel CSV (*.csv)|*.csv"
            Gravador.FileName = "Produtos.csv"
            If Gravador.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim Colunas = Tabela50.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            Dim Texto As New StringBuilder
            Texto.AppendLine(String.Join(";", Colunas.Select(Function(c) CELULA(c.HeaderText))))
            For Each Linha As DataGridViewRow In Tabela50.Rows
                If Linha.IsNewRow Then Continue For
                Texto.AppendLine(String.Join(";", Colunas.Select(Function(c) CELULA(Linha.Cells(c.Index).Value))))
            Next
            File.WriteAllText(Gravador.FileName, Texto.ToString(), Encoding.UTF8)
            MessageBox.Show("Produtos exportados com sucesso!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Using
    End Sub

    Private Shared Function CELULA(ByVal Valor50 As Object) As String
        Dim Texto As String = If(Valor50 Is Nothing OrElse IsDBNull(Valor50), "", Valor50.ToString())
        If Texto.Contains(";") Or Texto.Contains("""") Or Texto.Contains(vbLf) Then Texto = """" & Texto.Replace("""", """""") & """"
        Return Texto
    End Function

End Class
