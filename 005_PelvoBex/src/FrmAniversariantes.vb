''' <summary>
''' Shows employees' birthdays in the grid Tabela when the form loads, and closes the form on
''' botaoSair. LISTAR_TUDO fetches the list from FuncionarioAniversariante using the flag in
''' rodapeMostrarTudo and fills seven columns per row. PINTAR_TABELA_INSERCAO then reads those cells
''' back, so it must run after the grid is filled and depends on the column order set there.
''' </summary>
Public Class FrmAniversariantes

    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estilo As New DataGridViewCellStyle

        ' Each row is coloured blue when the birth date in column 4 matches today's day and month
        ' in any year, and green otherwise. For example, someone born 15/03/1990 is blue on every
        ' 15 March.
        For linha As Integer = 0 To Tabela.Rows.Count - 1
            Dim cor_da_linha As Color = Color.Black

            Dim codigo_data_nasc As String = Tabela.Rows(linha).Cells(1).Value
            ' Columns 4 and 6 must hold values that convert to Date and Integer, as LISTAR_TUDO
            ' writes them.
            Dim data_de_nascimento As Date = Tabela.Rows(linha).Cells(4).Value
            Dim idade As Integer = Tabela.Rows(linha).Cells(6).Value

            Dim dia_da_data_de_nasc = data_de_nascimento.Day

            ' Both the day of the month and the month are compared.
            If (dia_da_data_de_nasc = Now.Day AndAlso data_de_nascimento.Month = Now.Month) Then
                cor_da_linha = Color.Blue
            Else
                cor_da_linha = Color.Green
            End If

            Tabela.Rows(linha).Cells(0).Style.ForeColor = cor_da_linha
            Tabela.Rows(linha).Cells(1).Style.ForeColor = cor_da_linha
            Tabela.Rows(linha).Cells(2).Style.ForeColor = cor_da_linha
            Tabela.Rows(linha).Cells(3).Style.ForeColor = cor_da_linha
            Tabela.Rows(linha).Cells(4).Style.ForeColor = cor_da_linha
            Tabela.Rows(linha).Cells(5).Style.ForeColor = cor_da_linha
            Tabela.Rows(linha).Cells(6).Style.ForeColor = cor_da_linha
        Next
    End Sub

    Private Sub LISTAR_TUDO()
        Dim userName As String = EU2.USER_NAME

        ' CBool accepts "True", "False" or numeric text; any other label text throws.
        Dim MostrarTudo As Boolean = CBool(rodapeMostrarTudo.Text)

        'LISTAS
        Dim listaAniversariantes As New List(Of FuncionarioAniversariante)

        listaAniversariantes = FuncionarioAniversariante.LISTAR_TODOS_ANIVERSARIANTES(MostrarTudo)
        ' Clearing first keeps repeated calls from duplicating rows.
        Tabela.Rows.Clear()

        Dim contador As Integer = 0

        'LOOPS
        For Each f As FuncionarioAniversariante In listaAniversariantes
            contador += 1
            Dim numeracao As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(contador, 2)
            Dim codigoF As String = f.CodigoFuncionario
            Dim nome As String = f.NomeFuncionario
            Dim genero As String = f.Genero
            Dim datadecriacao As String = f.DataNascimento
            Dim dataDeIngrea As String = f.DataIngreso
            Dim ano_de_nascimento As String = f.AnoNascimento
            Dim mes_de_nascimento As String = f.MesNascimento
            Dim dia_de_nascimento As String = f.DiaNascimento
            Dim diasRestantes As Integer = f.DiasRestantes

            Dim i As New Integer
            i = CInt(f.TelefoneFuncionario)

            Dim diasRestantesTexto As String = ""

            ' A count of 3 gives "FALTAM 3 DIAS", exactly 1 gives "FALTA 1 DIA", and 0 or any
            ' negative count gives the message for today.
            If (diasRestantes > 1) Then
                diasRestantesTexto = "FALTAM " & diasRestantes & " DIAS"
            ElseIf (diasRestantes >= 1) Then
                diasRestantesTexto = "FALTA " & diasRestantes & " DIA"
            Else
                diasRestantesTexto = "SEU ANIVERSÁRIO É HOJE!"
            End If

            Tabela.Rows.Add(numeracao, codigoF, nome, genero, datadecriacao, diasRestantesTexto, diasRestantes)

        Next

        ' Colouring runs only after every row exists, and clearing the selection leaves no row
        ' highlighted.
        PINTAR_TABELA_INSERCAO()
        Tabela.ClearSelection()

    End Sub

    Private Sub FrmAniversariantes_Load(sender As Object, e As EventArgs) Handles Me.Load
        LISTAR_TUDO()
    End Sub

    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
        Me.Close()
    End Sub
End Class
