' Handles stock movements and stock reports for one product over OleDb. Stock exits are taken from
' the non-empty lots in the order LoteNaoVazio returns them. Each lot is reduced through Lote, and
' a record of what each lot gave is returned. Shared helpers read single product limits, and each
' one opens and closes its own connection. The PDF stock card is built from DiarioDoArmazem day
' entries. CRIAR_TABELA_DE_ESTOQUE sets Total_Existente_no_Estoque80, which
' CRIAR_FICHA_DE_ESTOQUE_PDF then prints, so the table must be built before the stock line.
Imports System.Data.SqlClient
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.IO
Imports System.Data.OleDb
Public Class Estoque
    ''' <summary>
    ''' Written by CRIAR_TABELA_DE_ESTOQUE. Until that runs it holds 0, or the value from the
    ''' previous report made by this instance.
    ''' </summary>
    Public Total_Existente_no_Estoque80 As Integer = 0
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    'Ou seja, este método e apenas para redução do stock. Isto é para AS SAIDAS
    Public Function REDUZIR_PRODUTOS_NO_STOCK(Codigo_do_Prodto50 As String, Quantidade_a_Subtrair50 As Integer, Username50 As String, Historico50 As String, Eh_baixa50 As Boolean, Controlar_data_de_expiracao50 As Boolean) As List(Of ItemDetalhe)
        Dim Lote_de_produto As New LoteNaoVazio(String_de_conexao_local80)
        Dim Dataa As Date = Now.Date
        Dim Quantidade_inicial_a_subtrair As Integer = Quantidade_a_Subtrair50
        Dim A As Integer = Quantidade_a_Subtrair50
        Dim Quantidade_que_sairu_00 As Integer = 0
        Dim Preco_de_compra_00 As Double = 0
        Dim Lista_de_membros_Retroactivos As New List(Of ItemDetalhe) 'Esta lista recebe valores a retroceder
        For Each Objecto In Lote_de_produto.LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_AGORA(Codigo_do_Prodto50)
            ' Once A reaches 0 the remaining lots are still enumerated but left untouched.
            If A > 0 Then
                Dim Quantid_TR_passar_a_a_BD As Integer = 0
                Dim Qtd2 As Integer = Objecto.Existencia
                If Qtd2 >= A Then
                    Quantid_TR_passar_a_a_BD = A
                    ' This lot covers the rest of the request, so the total that left equals the
                    ' full requested amount.
                    Quantidade_que_sairu_00 = Quantidade_inicial_a_subtrair
                    A = 0
                Else
                    Quantid_TR_passar_a_a_BD = Qtd2
                    A = A - Quantid_TR_passar_a_a_BD
                    Quantidade_que_sairu_00 = Quantidade_que_sairu_00 + Quantid_TR_passar_a_a_BD
                End If
                Dim Lote_j_conhece_id As New Lote(String_de_conexao_local80)
                Dim Totall As Double = Lote_j_conhece_id.REDUIR_PRODUTO_NUM_LOTE1(Objecto.Id_Lote, Quantid_TR_passar_a_a_BD, Username50, Username50, Historico50, Eh_baixa50)
                Dim OBjecto_do_Lote_JA_CONHECIDO As New ItemDetalhe(String_de_conexao_local80)
                OBjecto_do_Lote_JA_CONHECIDO.Codigo_Lote = Objecto.Id_Lote
                OBjecto_do_Lote_JA_CONHECIDO.Preco_Compra = Objecto.Preco_Compra
                OBjecto_do_Lote_JA_CONHECIDO.Codigo_Item = "Vazio"
                OBjecto_do_Lote_JA_CONHECIDO.Quantidade = Quantid_TR_passar_a_a_BD
                OBjecto_do_Lote_JA_CONHECIDO.CodigoProduto = Codigo_do_Prodto50
                Lista_de_membros_Retroactivos.Add(OBjecto_do_Lote_JA_CONHECIDO)
            End If
        Next
        ' The expiry statistics are refreshed only when asked for. A failed refresh shows a
        ' message, but the lot reductions already made stay in place and the list is still
        ' returned.
        If Controlar_data_de_expiracao50 = True Then
            Dim Objecto_de_LoteEstoque As New LoteEstoque(String_de_conexao_local80)
            Dim Estado_de_Acutalizar_data_esp As Boolean = Objecto_de_LoteEstoque.ACTUALIZAR_ESTATISTICA23(Codigo_do_Prodto50)
            If Estado_de_Acutalizar_data_esp = False Then
                MessageBox.Show("A data de expiração não foi actualizada")
            End If
        End If
        Return Lista_de_membros_Retroactivos
    End Function
    ''' <summary>
    ''' Returns True when at least one lot has a DataRegistoStockDiario on the given date.
    ''' </summary>
    Public Shared Function Ha_entrada_Hoje(StCon50 As String, Data50 As Date) As Boolean
        Dim Ligacao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Ligacao.ConnectionString = StCon50
        Ligacao.Open()
        Dim Linha_de_Comando_1 As String = "SELECT count(CodigoLote) FROM tb03LoteProdutos where cdate(DataRegistoStockDiario) = cdate(?)"
        Dim Comando_Seleccao As String = Linha_de_Comando_1

        Comando.CommandText = Comando_Seleccao
        Comando.CommandType = CommandType.Text
        Comando.Connection = Ligacao
        ' The date is sent as a string in the current culture format, and cdate converts both
        ' sides in the query. Matching therefore depends on that string parsing back to the same
        ' day.
        Comando.Parameters.AddWithValue("?", CStr(Data50))
        Dim Leitor As OleDb.OleDbDataReader = Comando.ExecuteReader
        Dim Numero As Integer
        Dim Valor As Boolean = False
        Leitor.Read()
        Numero = Leitor.GetInt32(0)
        If Numero > 0 Then
            Valor = True
        End If
        Ligacao.Close()
        Return Valor
    End Function
    ''' <summary>
    ''' Reads the StockMaximo column of one product. If no row matches, or the column is null,
    ''' GetInt32 throws. The Finally still closes the connection.
    ''' </summary>
    Public Shared Function BUSCAR_VALOR_DO_STOCK_MAXIMO(StCon50 As String, CodigoProduto50 As String) As Integer
        Dim Ligacao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Ligacao.ConnectionString = StCon50
        Ligacao.Open()
        Dim Linha_de_Comando_1 As String = "SELECT StockMaximo FROM tb03Produtos WHERE CodigoProduto = ?"
        Dim Comando_Seleccao As String = Linha_de_Comando_1

        Comando.CommandText = Comando_Seleccao
        Comando.CommandType = CommandType.Text
        Comando.Connection = Ligacao
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, String.Empty))
        Dim Numero As Integer
        Try
            Dim Leitor As OleDb.OleDbDataReader = Comando.ExecuteReader
            Leitor.Read()
            Numero = Leitor.GetInt32(0)
        Finally
            Ligacao.Close()
        End Try
        Return Numero
    End Function
    ''' <summary>
    ''' Same pattern as BUSCAR_VALOR_DO_STOCK_MAXIMO, reading EstoqueVirtual instead, with the same
    ''' behaviour when no row or a null value is found.
    ''' </summary>
    Public Shared Function BUSCAR_QUANTIDADE_DE_ESTOQUE_VIRTUAL(StCon50 As String, CodigoProduto50 As String) As Integer
        Dim Ligacao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Ligacao.ConnectionString = StCon50
        Ligacao.Open()
        Dim Linha_de_Comando_1 As String = "SELECT EstoqueVirtual FROM tb03Produtos WHERE CodigoProduto = ?"
        Dim Comando_Seleccao As String = Linha_de_Comando_1

        Comando.CommandText = Comando_Seleccao
        Comando.CommandType = CommandType.Text
        Comando.Connection = Ligacao
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, String.Empty))
        Dim Numero As Integer
        Try
            Dim Leitor As OleDb.OleDbDataReader = Comando.ExecuteReader
            Leitor.Read()
            Numero = Leitor.GetInt32(0)
        Finally
            Ligacao.Close()
        End Try
        Return Numero
    End Function
    ''' <summary>
    ''' Same pattern as the other limit readers, for the StockMinimo column.
    ''' </summary>
    Public Shared Function BUSCAR_VALOR_DO_STOCK_MINIMO(StCon50 As String, CodigoProduto50 As String) As Integer
        Dim Ligacao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Ligacao.ConnectionString = StCon50
        Ligacao.Open()
        Dim Linha_de_Comando_1 As String = "SELECT StockMinimo FROM tb03Produtos WHERE CodigoProduto = ?"
        Dim Comando_Seleccao As String = Linha_de_Comando_1

        Comando.CommandText = Comando_Seleccao
        Comando.CommandType = CommandType.Text
        Comando.Connection = Ligacao
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, String.Empty))
        Dim Numero As Integer
        Try
            Dim Leitor As OleDb.OleDbDataReader = Comando.ExecuteReader
            Leitor.Read()
            Numero = Leitor.GetInt32(0)
        Finally
            Ligacao.Close()
        End Try
        Return Numero
    End Function
    ''' <summary>
    ''' Same pattern as the other limit readers, for the LimitePreventivo column.
    ''' </summary>
    Public Shared Function BUSCAR_VALOR_DO_LIMITE_PREVENTIVO(StCon50 As String, CodigoProduto50 As String) As Integer
        Dim Ligacao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Ligacao.ConnectionString = StCon50
        Ligacao.Open()
        Dim Linha_de_Comando_1 As String = "SELECT LimitePreventivo FROM tb03Produtos WHERE CodigoProduto = ?"
        Dim Comando_Seleccao As String = Linha_de_Comando_1

        Comando.CommandText = Comando_Seleccao
        Comando.CommandType = CommandType.Text
        Comando.Connection = Ligacao
        Comando.Parameters.AddWithValue("?", If(CodigoProduto50, String.Empty))
        Dim Numero As Integer
        Try
            Dim Leitor As OleDb.OleDbDataReader = Comando.ExecuteReader
            Leitor.Read()
            Numero = Leitor.GetInt32(0)
        Finally
            Ligacao.Close()
        End Try
        Return Numero
    End Function
    'Esta fucao cria as entradas do produto torvalor
    Public Function CRIAR_TABELA_DE_ESTOQUE(StCon50 As String, Data1 As Date, Data2 As Date, Codigo_do_Produto50 As String) As PdfPTable
        Dim TABLE As New PdfPTable(12)
        TABLE.DefaultCell.Padding = 3
        TABLE.WidthPercentage = 30
        TABLE.HorizontalAlignment = Element.ALIGN_RIGHT
        TABLE.DefaultCell.BorderWidth = 1
        ' This second assignment replaces the 30 set above, so the table spans the full width.
        TABLE.WidthPercentage = 100
        Dim C As New BaseColor(Color.Black)
        Dim Nome_da_Fonte As String = "Consolas"
        Dim Font As Font = FontFactory.GetFont(Nome_da_Fonte, 12, C)
        TABLE.AddCell("Nº")
        TABLE.AddCell("Letra")
        TABLE.AddCell("Histórico")
        TABLE.AddCell("Qtd")
        TABLE.AddCell("Preço")
        TABLE.AddCell("Total")
        TABLE.AddCell("QTD")
        TABLE.AddCell("Preço")
        TABLE.AddCell("Total")
        TABLE.AddCell("Qtd")
        TABLE.AddCell("Preço")
        TABLE.AddCell("Total")
        Dim A As Integer = 0
        Dim Objecto_de_Estoque As New DiarioDoArmazem(StCon50)
        Dim Coleccao As New List(Of DiarioDoArmazem)
        Coleccao = Objecto_de_Estoque.CRIAR_LISTA_DE_DIAS_DE_ESTOQUE(Data1, Data2, Codigo_do_Produto50)
        ' Taken from the same DiarioDoArmazem instance after the day list is built. It is also
        ' printed in the last footer cell and in the stock line of the PDF.
        Me.Total_Existente_no_Estoque80 = Objecto_de_Estoque.STOCK_TOTAL_ACTUAL
        For Each Objecto In Coleccao
            A = A + 1
            Dim Cell6 As PdfPCell
            Dim Cell5 As PdfPCell
            Dim Cell4 As PdfPCell
            Dim Cell7 As PdfPCell
            Dim Cell8 As PdfPCell
            Dim Cell9 As PdfPCell
            Dim Cell10 As PdfPCell
            Dim Cell11 As PdfPCell
            Dim Cell12 As PdfPCell
            Dim Cell13 As PdfPCell
            Dim Cell14 As PdfPCell
            Dim Cell15 As PdfPCell

            Dim card As String = ""
            Dim qtdt As String = ""
            Dim tptal As String = ""
            ' Each group builds one multi-line cell per column, one line per lot. Lines in the
            ' quantity, price and total cells of a group therefore line up by lot. Every value is
            ' prefixed with vbNewLine, so each cell starts with an empty line.
            For Each Obj In Objecto.LOTES_ENTRANTES
                card = card & vbNewLine & Obj.Quantidade_Entrante
                qtdt = qtdt & vbNewLine & Obj.Preco_de_Compra
                tptal = tptal & vbNewLine & Obj.Total
            Next
            Dim cartao As String = ""
            Dim qtde As String = ""
            Dim ttotal As String = ""
            For Each Obj In Objecto.LOTES_CONTRIBUINTES
                cartao = cartao & vbNewLine & Obj.Quantidade_que_Saiu
                qtde = qtde & vbNewLine & Obj.Preco_de_Compra
                ' The exit total is worked out here as quantity times purchase price. The incoming
                ' and remaining groups use each lot's stored Total instead.
                ttotal = ttotal & vbNewLine & (Obj.Quantidade_que_Saiu * Obj.Preco_de_Compra)
            Next
            Dim cartaoz As String = ""
            Dim qtdeo As String = ""
            Dim ttotalo As String = ""
            For Each Obj In Objecto.LOTES_AINDA_CHEIOS
                cartaoz = cartaoz & vbNewLine & Obj.Existencia
                qtdeo = qtdeo & vbNewLine & Obj.Preco_Compra
                ttotalo = ttotalo & vbNewLine & Obj.Total
            Next
            Dim C1 As New BaseColor(Color.Black)
            Dim Nome_da_Fonte1 As String = "Consolas"
            Dim Font1 As Font = FontFactory.GetFont(Nome_da_Fonte1, 12, C1)
            ' A is incremented once per day, so rows are numbered from 1 in list order.
            Dim contador As Integer = A
            Dim las As String = Objecto.LETRA
            Dim Histor As String = Objecto.HISTORIO
            Dim phrase2 As New Phrase(CStr(contador), Font1)
            Dim phrase3 As New Phrase(las, Font1)
            Dim phrase4 As New Phrase(Histor, Font1)
            Dim par_4 As New Phrase(card, Font1)
            Dim phrase5 As New Phrase(qtdt, Font1)
            Dim phrase6 As New Phrase(tptal, Font1)
            Dim phrase11 As New Phrase(cartao, Font1)
            Dim phrase1 As New Phrase(qtde, Font1)
            Dim phrase21 As New Phrase(ttotal, Font1)
            Dim phrase22 As New Phrase(cartaoz, Font1)
            Dim phrase12 As New Phrase(qtdeo, Font1)
            Dim phrase13 As New Phrase(ttotalo, Font1)
            Cell5 = New PdfPCell()
            Cell6 = New PdfPCell()
            Cell4 = New PdfPCell()
            Cell7 = New PdfPCell()
            Cell8 = New PdfPCell()
            Cell9 = New PdfPCell()
            Cell10 = New PdfPCell()
            Cell11 = New PdfPCell()
            Cell12 = New PdfPCell()
            Cell13 = New PdfPCell()
            Cell14 = New PdfPCell()
            Cell15 = New PdfPCell()
            Cell6.AddElement(phrase2)
            Cell5.AddElement(phrase3)
            Cell4.AddElement(phrase4)
            Cell7.AddElement(par_4)
            Cell8.AddElement(phrase5)
            Cell9.AddElement(phrase6)
            Cell10.AddElement(phrase11)
            Cell11.AddElement(phrase1)
            Cell12.AddElement(phrase21)
            Cell13.AddElement(phrase22)
            Cell14.AddElement(phrase12)
            Cell15.AddElement(phrase13)
            TABLE.AddCell(Cell6)
            TABLE.AddCell(Cell5)
            TABLE.AddCell(Cell4)
            TABLE.AddCell(Cell7)
            TABLE.AddCell(Cell8)
            TABLE.AddCell(Cell9)
            TABLE.AddCell(Cell10)
            TABLE.AddCell(Cell11)
            TABLE.AddCell(Cell12)
            TABLE.AddCell(Cell13)
            TABLE.AddCell(Cell14)
            TABLE.AddCell(Cell15)
        Next

        ' The footer fills all 12 columns, because PdfPTable only emits complete rows. Only the
        ' last cell carries a value: the current stock total.
        TABLE.AddCell("Total")
        TABLE.AddCell("----")
        TABLE.AddCell("----")
        TABLE.AddCell("----")
        TABLE.AddCell("----")
        TABLE.AddCell("----")
        TABLE.AddCell("----")
        TABLE.AddCell("----")
        TABLE.AddCell("----")
        TABLE.AddCell("----")
        TABLE.AddCell("----")
        TABLE.AddCell(CStr(Me.Total_Existente_no_Estoque80))
        Return TABLE
    End Function
    ''' <summary>
    ''' Writes a landscape A4 PDF with a title showing the period in dd-MM-yyyy format, the stock
    ''' table and a stock line. It then opens the file with the default program.
    ''' </summary>
    Public Sub CRIAR_FICHA_DE_ESTOQUE_PDF(StCon50 As String, Data1 As Date, data2 As Date, Codigo_do_Produto50 As String)
        ' The file is created in the current working directory and overwritten each time. Windows
        ' file names ignore case, so the "TORVALOR.pdf" opened at the end is this same file.
        Dim ficheiro_pdf1 As New FileStream("Torvalor.pdf", FileMode.Create)
        Try
        Dim doc1 As New Document()
        doc1.SetPageSize(PageSize.A4.Rotate())
        Dim writer1 As PdfWriter = PdfWriter.GetInstance(doc1, ficheiro_pdf1)

        doc1.Open()
        Dim C As New BaseColor(Color.Black)
        Dim Nome_da_Fonte As String = "Consolas"
        ' In this FontFactory overload the third argument is the style, and 1 is bold, used for
        ' the title and the stock line.
        Dim Font1 As Font = FontFactory.GetFont(Nome_da_Fonte, 16, 1, C)
        Dim C1 As New BaseColor(Color.Black)
        Dim Nome_da_Fonte1 As String = "Consolas"
        Dim Font As Font = FontFactory.GetFont(Nome_da_Fonte, 12, C1)
        Dim par_1 As New Phrase("FICHA DE STOCK AO PERIODO DE (" & Data1.ToString("dd-MM-yyyy") & " à " & data2.ToString("dd-MM-yyyy") & ")", Font1)
        Dim paragrafo_03_00 As New Paragraph
        paragrafo_03_00.Add(par_1)
        paragrafo_03_00.SpacingAfter = 10
        doc1.Add(paragrafo_03_00)


        Dim Paragrafo_05 As Paragraph
        Dim table As New PdfPTable(12)
        ' This call has to come before the stock line below, because it is what sets
        ' Total_Existente_no_Estoque80.
        table = CRIAR_TABELA_DE_ESTOQUE(StCon50, Data1, data2, Codigo_do_Produto50)
        table.HorizontalAlignment = Element.ALIGN_CENTER
        table.TotalWidth = 730.0F
        table.SpacingAfter = 10

        ' These are relative widths that add up to 780. With LockedWidth they are scaled to the
        ' 730-point TotalWidth, so the history column becomes about 150 × 730 / 780 ≈ 140.4
        ' points.
        Dim columnWidths As Integer() = New Integer(11) {30, 30, 150, 50, 70, 70, 50, 70, 70, 50, 70, 70}
        table.SetWidths(columnWidths)
        table.LockedWidth = True
        Dim Paragr As New Phrase("Stock: " & Me.Total_Existente_no_Estoque80, Font1)
        Paragrafo_05 = New Paragraph()
        Paragrafo_05.Add(Paragr)

        doc1.Add(table)
        doc1.Add(Paragrafo_05)

        ' Closing the document writes out the PDF before the Finally closes the stream. If an
        ' exception occurs earlier, only the stream is closed.
        doc1.Close()
        Finally
            ficheiro_pdf1.Close()
        End Try
        ' These run only when no exception escaped the Try, so a failed report neither shows the
        ' success message nor opens the file.
        System.Windows.Forms.MessageBox.Show("RELATÓRIO GERADO COM SUCESSO!")
        System.Diagnostics.Process.Start("TORVALOR.pdf")

    End Sub

End Class
