' Reduces a product's stock across its non-empty batches, for sales or for a transfer, reads
' single product values, and builds a landscape PDF stock card. Both reduction methods walk the
' batches that LoteNaoVazioSuper lists, take from each until the request is met and reduce each
' batch through LoteSuper. The sales version returns one ItemDetalheSuper per batch touched; the
' transfer version also calls LoteEstoqueSuper and returns a success flag. For the report,
' CRIAR_FICHA_DE_ESTOQUE_PDF calls CRIAR_TABELA_DE_ESTOQUE, which stores the current total stock
' in a public field that the PDF method then prints, so the table must be built first.
Imports System.Data.OleDb
Imports System.IO

Public Class EstoqueSuper
    ''' <summary>
    ''' Set by CRIAR_TABELA_DE_ESTOQUE from the diary's STOCK_TOTAL_ACTUAL and shown both in the
    ''' table's last row and under the table in the PDF. It stays 0 until a table has been built on
    ''' this instance.
    ''' </summary>
    Public Total_Existente_no_Estoque80 As Integer = 0


    ''' <summary>
    ''' Connection string for the helpers that the reduction and stock methods create; the report
    ''' methods take theirs as a parameter instead.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50

    End Sub


    ''' <summary>
    ''' A Funcao serve para reduzir os produtos vendidos ao Loja, no seu Stock(Loja).
    ''' Ela subtrai automaticamente o mais proximo de expirar.
    ''' </summary>
    Public Function REDUZIR_PRODUTOS_NO_STOCK(ByVal Codigo_do_Prodto50 As String, ByVal Quantidade_a_Subtrair50 As Integer, Username50 As String, Historico50 As String, Eh_baixa50 As Boolean, ByVal Controlar_data_de_expiracao50 As Boolean) As List(Of ItemDetalheSuper)

        ' The batches listed here are the only stock source, and their order decides which batch
        ' is emptied first.
        Dim Lotes_Nao_Vazio80 As New LoteNaoVazioSuper(String_de_conexao_local80)
        Dim Data_de_hoje80 = Now.Date
        Dim Quantidade_Faltante80 As Integer = Quantidade_a_Subtrair50
        Dim Quantidade_Faltante_Copia As Integer = Quantidade_Faltante80
        Dim Quantidade_Subtraida80 As Integer = 0
        Dim Custo_de_prduto As Double = 0.0

        Dim Lista_de_itens_detalhado As New List(Of ItemDetalheSuper)

        ''Listar OS lOTES QUE NÃO estão vazios 
        For Each Lote In Lotes_Nao_Vazio80.LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_AGORA(Codigo_do_Prodto50)
            ' Worked case: 7 requested from batches of 3, 3 and 5 in listed order yields items of
            ' 3, 3 and 1. If all batches together hold less than requested, the items sum to less,
            ' and the caller must compare that sum with the request.
            If Quantidade_Faltante_Copia > 0 Then
                'Começar a repor
                Dim Disponivel_no_Lote_Original As Integer = 0
                Dim Lote_Existencia As Integer = Lote.Existencia
                ' Equality counts as covering: a batch holding exactly the remaining amount is
                ' emptied and ends the taking.
                If Lote_Existencia >= Quantidade_Faltante_Copia Then
                    Disponivel_no_Lote_Original = Quantidade_Faltante_Copia
                    Quantidade_Subtraida80 = Quantidade_a_Subtrair50
                    Quantidade_Faltante_Copia = 0
                Else
                    Disponivel_no_Lote_Original = Lote_Existencia
                    Quantidade_Faltante_Copia = (Quantidade_Faltante_Copia - Disponivel_no_Lote_Original)
                    Quantidade_Subtraida80 += Disponivel_no_Lote_Original

                End If


                Dim lote_Original As New LoteSuper(String_de_conexao_local80)
                ' Each batch is reduced only by its own share, and the caller's history text and
                ' write-off flag are passed through unchanged.
                Custo_de_prduto = lote_Original.REDUIR_PRODUTO_NUM_LOTE(Lote.Id_Lote, Disponivel_no_Lote_Original, Username50, Username50, Historico50, Eh_baixa50)

                'Actruis o item_em_bao_fecahdo
                Dim item_em_bao_fecahdo80 As New ItemDetalheSuper(String_de_conexao_local80)
                ' One item per batch records the batch id, that batch's purchase price and the
                ' quantity taken, so batches with different prices stay separate; Codigo_Item gets
                ' the literal text Vazio.
                item_em_bao_fecahdo80.Codigo_Lote = Lote.Id_Lote
                item_em_bao_fecahdo80.Preco_Compra = Lote.Preco_Compra
                item_em_bao_fecahdo80.Codigo_Item = "Vazio"
                item_em_bao_fecahdo80.Quantidade = Disponivel_no_Lote_Original
                Lista_de_itens_detalhado.Add(item_em_bao_fecahdo80)

            End If
        Next

        ' The caller decides whether expiry statistics are refreshed through LoteEstoqueSuper; a
        ' failure only shows a message box, and the item list is still returned.
        If Controlar_data_de_expiracao50 Then
            'Actualizar as datas 
            Dim LoteEstoque20 As New LoteEstoqueSuper(String_de_conexao_local80)
            Dim Actualizando2 = LoteEstoque20.ACTUALIZAR_ESTATISTICA23(Codigo_do_Prodto50)
            If Actualizando2 = False Then
                MessageBox.Show("A data de expiração não foi actualizada")
            End If

        End If

        ' The list is empty when no batch is listed or the request is zero or negative.
        Return Lista_de_itens_detalhado
    End Function

    ''' <summary>
    ''' Builds a fresh LoteEstoqueSuper on each call and returns its current stock figure for the
    ''' product, so nothing is cached here.
    ''' </summary>
    Public Function BUSCAR_ESTOQUE_DINAMICO_DOS_LOTES(ByVal Codigo_pRODUTO50 As String) As Integer
        Dim lote_estoque60 As New LoteEstoqueSuper(String_de_conexao_local80)
        Dim Quantidade60 = lote_estoque60.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(Codigo_pRODUTO50)

        Return Quantidade60
    End Function

    ''' <summary>
    ''' A Funcao serve para devolver os produtos em falta para o Lote_Principal(Secundario)
    ''' Ela subtrai automaticamente o mais proximo de expirar.
    ''' </summary>
    Public Function REDUZIR_PRODUTOS_NO_STOCK_TRANSFERINDO(ByVal Codigo_do_Prodto50 As String, ByVal Quantidade_a_Subtrair50 As Integer, Username50 As String) As Boolean

        ' Always True, so the date refresh after the loop runs on every call.
        Dim Controlar_data_de_expiracao50 = True

        Dim Eh_baixa50 As Boolean = False
        ' The same fixed history label goes to every batch reduced in this transfer; the user name
        ' is passed to the reduction separately and is not part of the text.
        Dim Historico50 As String = "Pela Transferência do Armazém à grosso para a Loja!"
        Dim Lotes_Nao_Vazio80 As New LoteNaoVazioSuper(String_de_conexao_local80)
        Dim Data_de_hoje80 = Now.Date
        Dim Quantidade_Faltante80 As Integer = Quantidade_a_Subtrair50
        Dim Quantidade_Faltante_Copia As Integer = Quantidade_Faltante80
        Dim Quantidade_Subtraida80 As Integer = 0
        Dim Custo_de_prduto As Double = 0.0
        Dim Lista_de_itens_detalhado As New List(Of ItemDetalheSuper)
        Dim Transferencia_ok As Boolean = True

        ''Listar OS lOTES QUE NÃO estão vazios 
        For Each Lote In Lotes_Nao_Vazio80.LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_AGORA(Codigo_do_Prodto50)
            ' Same taking rule as REDUZIR_PRODUTOS_NO_STOCK: for example, 5 requested from batches
            ' of 2 and 9 takes 2, then 3.
            If Quantidade_Faltante_Copia > 0 Then
                'Começar a repor
                Dim Disponivel_no_Lote_Original As Integer = 0
                Dim Lote_Existencia As Integer = Lote.Existencia
                If Lote_Existencia >= Quantidade_Faltante_Copia Then
                    Disponivel_no_Lote_Original = Quantidade_Faltante_Copia
                    Quantidade_Subtraida80 = Quantidade_a_Subtrair50
                    Quantidade_Faltante_Copia = 0
                Else
                    Disponivel_no_Lote_Original = Lote_Existencia
                    Quantidade_Faltante_Copia = (Quantidade_Faltante_Copia - Disponivel_no_Lote_Original)
                    Quantidade_Subtraida80 += Disponivel_no_Lote_Original

                End If


                Dim lote_Original As New LoteSuper(String_de_conexao_local80)
                ' The batch is reduced before TRANSFERIR_PRODUTOS_DE_UM_LOTE is called, so if the
                ' transfer fails, this batch's reduction call has already been made.
                Custo_de_prduto = lote_Original.REDUIR_PRODUTO_NUM_LOTE(Lote.Id_Lote, Disponivel_no_Lote_Original, Username50, Username50, Historico50, Eh_baixa50)

                Dim membro_do_armazem_grande_de_Estoque As New LoteEstoqueSuper(String_de_conexao_local80)

                Dim Transferindo2 = membro_do_armazem_grande_de_Estoque.TRANSFERIR_PRODUTOS_DE_UM_LOTE(Lote.Id_Lote, Disponivel_no_Lote_Original, Username50)
                If Transferindo2 = False Then
                    Transferencia_ok = False
                    ' Leaves at the first failed transfer, before this batch's item is built and
                    ' before any later batch is visited.
                    Exit For
                End If

                ' Actruis o item_em_bao_fecahdo
                Dim item_em_bao_fecahdo80 As New ItemDetalheSuper(String_de_conexao_local80)
                item_em_bao_fecahdo80.Codigo_Lote = Lote.Id_Lote
                item_em_bao_fecahdo80.Preco_Compra = Lote.Preco_Compra
                item_em_bao_fecahdo80.Codigo_Item = "Vazio"
                item_em_bao_fecahdo80.Quantidade = Disponivel_no_Lote_Original
                Lista_de_itens_detalhado.Add(item_em_bao_fecahdo80)
            End If
        Next

        If Controlar_data_de_expiracao50 Then
            'Actualizar as datas 
            Dim LoteEstoque20 As New LoteEstoque17(String_de_conexao_local80)
            ' This refresh goes through LoteEstoque17's ACTUALIZAR_ESTATISTICA230000, not
            ' LoteEstoqueSuper, and it runs even after a failed transfer.
            Dim Actualizando2 = LoteEstoque20.ACTUALIZAR_ESTATISTICA230000(Codigo_do_Prodto50)
            If Actualizando2 = False Then
                MessageBox.Show("A data de expiração não foi actualizada")
            End If

        End If

        ' True unless a transfer to the other side fails, whatever quantity the batches could supply.
        Return Transferencia_ok
    End Function


    ''' <summary>
    ''' Counts tb03LoteProdutos rows whose DataRegistoStockDiario equals Data50 as a date; COUNT
    ''' always returns one row, and True means at least one batch was registered that day.
    ''' </summary>
    Public Shared Function Ha_entrada_Hoje(ByVal StCon50 As String, ByVal Data50 As Date) As Boolean
        Dim Sql10 As String
        Dim Conn10 As New OleDb.OleDbConnection

        Dim Comando10 As New OleDb.OleDbCommand
        Conn10.ConnectionString = StCon50
        Conn10.Open()


        Sql10 = "SELECT count(CodigoLote) FROM tb03LoteProdutos where cdate(DataRegistoStockDiario) = cdate(?)"
        Comando10.CommandText = Sql10
        Comando10.CommandType = CommandType.Text
        Comando10.Parameters.Add("?", OleDbType.Date).Value = Data50
        Comando10.Connection = Conn10

        Dim Reader10 As OleDbDataReader = Comando10.ExecuteReader()
        Reader10.Read()

        Dim Resposta10 As Boolean = False
        Dim Quantidade10 As Integer = Reader10.GetInt32(0)
        If Quantidade10 > 0 Then
            Resposta10 = True
        End If


        Conn10.Close()

        Return Resposta10
    End Function


    Public Shared Function BUSCAR_VALOR_DO_STOCK_MAXIMO(ByVal StCon50 As String, ByVal CodigoProduto50 As String) As Integer
        Dim Sql10 As String
        Dim Conn10 As New OleDb.OleDbConnection

        Dim Comando10 As New OleDb.OleDbCommand
        Conn10.ConnectionString = StCon50
        Conn10.Open()


        Sql10 = "SELECT StockMaximo FROM tb03Produtos WHERE CodigoProduto = ?"
        Comando10.CommandText = Sql10
        Comando10.CommandType = CommandType.Text
        Comando10.Parameters.AddWithValue("?", CodigoProduto50)
        Comando10.Connection = Conn10

        ' If ExecuteReader, Read or GetInt32 throws (for example when no product matches or the
        ' column is Null), Finally closes the connection and the exception still reaches the
        ' caller, so 0 is never returned for a failed read.
        Dim Resposta10 As Integer = 0
        Try
            Dim Reader10 As OleDbDataReader = Comando10.ExecuteReader()
            Reader10.Read()

            Resposta10 = Reader10.GetInt32(0)
        Finally
            Conn10.Close()
        End Try

        Return Resposta10

    End Function
    ''' <summary>
    ''' Same shape as the maximum lookup, reading EstoqueVirtual.
    ''' </summary>
    Public Shared Function BUSCAR_QUANTIDADE_DE_ESTOQUE_VIRTUAL(ByVal StCon50 As String, ByVal CodigoProduto50 As String) As Integer
        Dim Sql10 As String
        Dim Conn10 As New OleDb.OleDbConnection

        Dim Comando10 As New OleDb.OleDbCommand
        Conn10.ConnectionString = StCon50
        Conn10.Open()


        Sql10 = "SELECT EstoqueVirtual FROM tb03Produtos WHERE CodigoProduto = ?"
        Comando10.CommandText = Sql10
        Comando10.CommandType = CommandType.Text
        Comando10.Parameters.AddWithValue("?", CodigoProduto50)
        Comando10.Connection = Conn10

        Dim Resposta10 As Integer = 0
        Try
            Dim Reader10 As OleDbDataReader = Comando10.ExecuteReader()
            Reader10.Read()

            Resposta10 = Reader10.GetInt32(0)
        Finally
            Conn10.Close()
        End Try

        Return Resposta10

    End Function


    ''' <summary>
    ''' Same shape, reading StockMinimo.
    ''' </summary>
    Public Shared Function BUSCAR_VALOR_DO_STOCK_MINIMO(ByVal StCon50 As String, ByVal CodigoProduto50 As String) As Integer
        Dim Sql10 As String
        Dim Conn10 As New OleDb.OleDbConnection

        Dim Comando10 As New OleDb.OleDbCommand
        Conn10.ConnectionString = StCon50
        Conn10.Open()


        Sql10 = "SELECT StockMinimo FROM tb03Produtos WHERE CodigoProduto = ?"
        Comando10.CommandText = Sql10
        Comando10.CommandType = CommandType.Text
        Comando10.Parameters.AddWithValue("?", CodigoProduto50)
        Comando10.Connection = Conn10

        Dim Resposta10 As Integer = 0
        Try
            Dim Reader10 As OleDbDataReader = Comando10.ExecuteReader()
            Reader10.Read()

            Resposta10 = Reader10.GetInt32(0)
        Finally
            Conn10.Close()
        End Try

        Return Resposta10

    End Function

    ''' <summary>
    ''' Same shape, reading LimitePreventivo.
    ''' </summary>
    Public Shared Function BUSCAR_VALOR_DO_LIMITE_PREVENTIVO(ByVal StCon50 As String, ByVal CodigoProduto50 As String) As Integer
        Dim Sql10 As String
        Dim Conn10 As New OleDb.OleDbConnection

        Dim Comando10 As New OleDb.OleDbCommand
        Conn10.ConnectionString = StCon50
        Conn10.Open()


        Sql10 = "SELECT LimitePreventivo FROM tb03Produtos WHERE CodigoProduto = ?"
        Comando10.CommandText = Sql10
        Comando10.CommandType = CommandType.Text
        Comando10.Parameters.AddWithValue("?", CodigoProduto50)
        Comando10.Connection = Conn10

        Dim Resposta10 As Integer = 0
        Try
            Dim Reader10 As OleDbDataReader = Comando10.ExecuteReader()
            Reader10.Read()

            Resposta10 = Reader10.GetInt32(0)
        Finally
            Conn10.Close()
        End Try

        Return Resposta10

    End Function


    ''' <summary>
    ''' PRA CONSEGUIR CRIAR PDF FICHAS DE STOCK
    ''' </summary>
    Public Function CRIAR_TABELA_DE_ESTOQUE(ByVal StCon50 As String, ByVal Data1 As Date, ByVal Data2 As Date, ByVal Codigo_do_Produto50 As String) As iTextSharp.text.pdf.PdfPTable

        ' Twelve columns: order number, letter, history, then quantity, price and total for
        ' entering lots, contributing lots and still-full lots. Every row added below supplies
        ' exactly 12 cells, so each diary entry fills one table row.
        Dim tbl As New iTextSharp.text.pdf.PdfPTable(12)

        tbl.DefaultCell.Padding = 3
        ' The later assignment of 100 replaces this 30, and CRIAR_FICHA_DE_ESTOQUE_PDF later locks
        ' an absolute width, so neither percentage applies in the PDF.
        tbl.WidthPercentage = 30
        tbl.HorizontalAlignment = iTextSharp.text.Element.ALIGN_RIGHT
        tbl.DefaultCell.BorderWidth = 1
        tbl.WidthPercentage = 100
        Dim Cor_da_fonte = New iTextSharp.text.BaseColor(System.Drawing.Color.Black)
        Dim Tipo_de_fonte As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("Consolas", 12, Cor_da_fonte)


        ' Header cells in column order; the three quantity, price and total groups match the three
        ' lot groups in each data row.
        tbl.AddCell("Nº")
        tbl.AddCell("Letra")
        tbl.AddCell("Histórico")
        tbl.AddCell("Qtd")
        tbl.AddCell("Preço")
        tbl.AddCell("Total")
        tbl.AddCell("QTD")
        tbl.AddCell("Preço")
        tbl.AddCell("Total")
        tbl.AddCell("Qtd")
        tbl.AddCell("Preço")
        tbl.AddCell("Total")

        Dim Contador_para_o_identificador_de_linaha As Integer = 0
        Dim Objeto_para_interagir_com_Diario As New DiarioDoArmazemSuper(StCon50)
        Dim Lista_de_dias_de_estoque As New List(Of DiarioDoArmazemSuper)
        ' The diary object returns its entries for this product between Data1 and Data2; each
        ' entry becomes one table row below.
        Lista_de_dias_de_estoque = Objeto_para_interagir_com_Diario.CRIAR_LISTA_DE_DIAS_DE_ESTOQUE(Data1, Data2, Codigo_do_Produto50)
        ' Stored in the instance field so the footer row here and the paragraph in the PDF method
        ' print the same figure.
        Total_Existente_no_Estoque80 = Objeto_para_interagir_com_Diario.STOCK_TOTAL_ACTUAL

        '' Processo de carregar os itens
        For Each Linha_de_Dia_Registada_no_diario_do_armazem In Lista_de_dias_de_estoque
            ' Gives a 1-based order number for the first column: the first entry shows 1, the
            ' second 2.
            Contador_para_o_identificador_de_linaha += 1


            ' Tratar os dados. Passsa-los de inteiro para string,
            ' Para poder apresentar os raios em baixo
            'LOTES ENTRANTES
            Dim Qtd_tior As String = ""
            Dim Preco_T As String = ""
            Dim Total_T As String = ""
            For Each Lote_As_sairem In Linha_de_Dia_Registada_no_diario_do_armazem.LOTES_ENTRANTES
                ' Each value is prefixed with a line break, so a cell lists one lot per line and
                ' begins with an empty line; lots of 5 and 3 give CRLF 5 CRLF 3.
                Qtd_tior = String.Concat(Qtd_tior, vbCrLf, Lote_As_sairem.Quantidade_Entrante)
                Preco_T = String.Concat(Preco_T, vbCrLf, Lote_As_sairem.Preco_de_Compra)
                Total_T = String.Concat(Total_T, vbCrLf, Lote_As_sairem.Total)

            Next

            ' lotes VÁRIOS:
            Dim Qtd_TIOR2 As String = ""
            Dim Preco_TIOR As String = ""
            Dim Total_TIOR As String = ""
            For Each Lote_As_entrarem In Linha_de_Dia_Registada_no_diario_do_armazem.LOTES_CONTRIBUINTES
                Qtd_TIOR2 = String.Concat(Qtd_TIOR2, vbCrLf, Lote_As_entrarem.Quantidade_que_Saiu)
                Preco_TIOR = String.Concat(Preco_TIOR, vbCrLf, Lote_As_entrarem.Preco_de_Compra)
                ' The contributing lots' total is computed here as quantity out times purchase
                ' price (4 units at 2.5 give 10), while the other two groups read a Total member.
                Total_TIOR = String.Concat(Total_TIOR, vbCrLf, (Lote_As_entrarem.Quantidade_que_Saiu * Lote_As_entrarem.Preco_de_Compra))


            Next

            'LOTES aindaCHEIOS:
            Dim Qtd_tior3 As String = ""
            Dim Preco_T3 As String = ""
            Dim Total_T3 As String = ""
            For Each Lote_Cheio In Linha_de_Dia_Registada_no_diario_do_armazem.LOTES_AINDA_CHEIOS
                ' Still-full lots show their remaining existence rather than a moved quantity.
                Qtd_tior3 = String.Concat(Qtd_tior3, vbCrLf, Lote_Cheio.Existencia)
                Preco_T3 = String.Concat(Preco_T3, vbCrLf, Lote_Cheio.Preco_Compra)
                Total_T3 = String.Concat(Total_T3, vbCrLf, Lote_Cheio.Total)

            Next


            Dim Cor_da_fonte2 As New iTextSharp.text.BaseColor(System.Drawing.Color.Black)
            Dim Tipo_de_fonte2 As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("Consolas", 12, Cor_da_fonte2)

            Dim Numero_de_ordem As Integer = Contador_para_o_identificador_de_linaha
            Dim Pharse_Letra As String = Linha_de_Dia_Registada_no_diario_do_armazem.LETRA
            Dim Pharse_Histotio As String = Linha_de_Dia_Registada_no_diario_do_armazem.HISTORIO
            ' Every phrase uses the Consolas 12 black font built just above, and the number is
            ' converted with CStr so it can be a phrase.
            Dim Cell_do_numero_de_ordem As New iTextSharp.text.Phrase(CStr(Numero_de_ordem), Tipo_de_fonte2)
            Dim Cell_letras As New iTextSharp.text.Phrase(Pharse_Letra, Tipo_de_fonte2)
            Dim Cell_Historio As New iTextSharp.text.Phrase(Pharse_Histotio, Tipo_de_fonte2)

            Dim Cell_LOTES_ENTRANTES_Qtd As New iTextSharp.text.Phrase(Qtd_tior, Tipo_de_fonte2)
            Dim Cell_LOTES_ENTRANTES_Preco As New iTextSharp.text.Phrase(Preco_T, Tipo_de_fonte2)
            Dim Cell_LOTES_ENTRANTES_Total As New iTextSharp.text.Phrase(Total_T, Tipo_de_fonte2)


            Dim Cell_LOTES_CONTRIBUINTES_Qtd As New iTextSharp.text.Phrase(Qtd_TIOR2, Tipo_de_fonte2)
            Dim Cell_LOTES_CONTRIBUINTES_Preco As New iTextSharp.text.Phrase(Preco_TIOR, Tipo_de_fonte2)
            Dim Cell_LOTES_CONTRIBUINTES_Total As New iTextSharp.text.Phrase(Total_TIOR, Tipo_de_fonte2)


            Dim Cell_LOTES_CHEIOS_Qtd As New iTextSharp.text.Phrase(Qtd_tior3, Tipo_de_fonte2)
            Dim Cell_LOTES_CHEIOS_Preco As New iTextSharp.text.Phrase(Preco_T3, Tipo_de_fonte2)
            Dim Cell_LOTES_CHEIOS_Total As New iTextSharp.text.Phrase(Total_T3, Tipo_de_fonte2)

            Dim Tabela_principal As New iTextSharp.text.pdf.PdfPCell()
            Dim Tabela_da_Linah_bela As New iTextSharp.text.pdf.PdfPCell()
            Dim Tabela_Pharse_Letra As New iTextSharp.text.pdf.PdfPCell()
            Dim Tabela_LOTES_ENTRANTES_Qtd As New iTextSharp.text.pdf.PdfPCell()
            Dim Tabela_LOTES_ENTRANTES_Preco As New iTextSharp.text.pdf.PdfPCell()
            Dim Tabela_LOTES_ENTRANTES_Total As New iTextSharp.text.pdf.PdfPCell()

            Dim Tabela_LOTES_CONTRIBUINTES_Qtd As New iTextSharp.text.pdf.PdfPCell()
            Dim Tabela_LOTES_CONTRIBUINTES_Preco As New iTextSharp.text.pdf.PdfPCell()
            Dim Tabela_LOTES_CONTRIBUINTES_Total As New iTextSharp.text.pdf.PdfPCell()

            Dim Tabela_LOTES_CHEIOS_Qtd As New iTextSharp.text.pdf.PdfPCell()
            Dim Tabela_LOTES_CHEIOS_Preco As New iTextSharp.text.pdf.PdfPCell()
            Dim Tabela_LOTES_CHEIOS_Total As New iTextSharp.text.pdf.PdfPCell()


            ' Cells filled with AddElement and then added as PdfPCell objects keep their own
            ' settings, so the DefaultCell padding and border set above apply only to the plain
            ' string header and footer cells.
            Tabela_principal.AddElement(Cell_do_numero_de_ordem)
            Tabela_da_Linah_bela.AddElement(Cell_letras)
            ' The history phrase goes into the cell named for the letter, and the letter into the
            ' one named for the line; the AddCell order below still follows the header order of
            ' number, letter, history.
            Tabela_Pharse_Letra.AddElement(Cell_Historio)

            Tabela_LOTES_ENTRANTES_Qtd.AddElement(Cell_LOTES_ENTRANTES_Qtd)
            Tabela_LOTES_ENTRANTES_Preco.AddElement(Cell_LOTES_ENTRANTES_Preco)
            Tabela_LOTES_ENTRANTES_Total.AddElement(Cell_LOTES_ENTRANTES_Total)




            Tabela_LOTES_CONTRIBUINTES_Qtd.AddElement(Cell_LOTES_CONTRIBUINTES_Qtd)
            Tabela_LOTES_CONTRIBUINTES_Preco.AddElement(Cell_LOTES_CONTRIBUINTES_Preco)
            Tabela_LOTES_CONTRIBUINTES_Total.AddElement(Cell_LOTES_CONTRIBUINTES_Total)


            Tabela_LOTES_CHEIOS_Qtd.AddElement(Cell_LOTES_CHEIOS_Qtd)
            Tabela_LOTES_CHEIOS_Preco.AddElement(Cell_LOTES_CHEIOS_Preco)
            Tabela_LOTES_CHEIOS_Total.AddElement(Cell_LOTES_CHEIOS_Total)


            'TABELA PRINCIPAL
            tbl.AddCell(Tabela_principal)
            tbl.AddCell(Tabela_da_Linah_bela)
            tbl.AddCell(Tabela_Pharse_Letra)
            tbl.AddCell(Tabela_LOTES_ENTRANTES_Qtd)
            tbl.AddCell(Tabela_LOTES_ENTRANTES_Preco)
            tbl.AddCell(Tabela_LOTES_ENTRANTES_Total)
            tbl.AddCell(Tabela_LOTES_CONTRIBUINTES_Qtd)
            tbl.AddCell(Tabela_LOTES_CONTRIBUINTES_Preco)
            tbl.AddCell(Tabela_LOTES_CONTRIBUINTES_Total)

            tbl.AddCell(Tabela_LOTES_CHEIOS_Qtd)
            tbl.AddCell(Tabela_LOTES_CHEIOS_Preco)
            tbl.AddCell(Tabela_LOTES_CHEIOS_Total)



        Next

        '' FIM DE CARREGAR OS ITENS

        tbl.AddCell("Total")
        tbl.AddCell("----")
        tbl.AddCell("----")
        tbl.AddCell("----")
        tbl.AddCell("----")
        tbl.AddCell("----")
        tbl.AddCell("----")
        tbl.AddCell("----")
        tbl.AddCell("----")
        tbl.AddCell("----")
        tbl.AddCell("----")
        ' Twelfth footer cell, under the still-full lots' Total column, holds the stored total
        ' stock; with the label and ten placeholders, the footer fills exactly one row.
        tbl.AddCell(CStr(Total_Existente_no_Estoque80))




        Return tbl
    End Function





    Public Sub CRIAR_FICHA_DE_ESTOQUE_PDF(ByVal StCon50 As String, ByVal Data1 As Date, ByVal data2 As Date, ByVal Codigo_do_Produto50 As String)
        ' Writes Menata.pdf in the process's current directory; FileMode.Create replaces any
        ' earlier report.
        Dim fluxo_de_ficheiro As FileStream = New FileStream("Menata.pdf", FileMode.Create)
        Dim document As iTextSharp.text.Document = New iTextSharp.text.Document()
        ' A4 rotated to landscape is 842 by 595 points, which leaves 770 points between the
        ' default 36-point margins, room for the 730-point table.
        document.SetPageSize(iTextSharp.text.PageSize.A4.Rotate())
        Dim writer2 As iTextSharp.text.pdf.PdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(document, fluxo_de_ficheiro)
        document.Open()


        Dim Cor_da_fonte3 = New iTextSharp.text.BaseColor(System.Drawing.Color.Black)
        Dim Tipo_de_fonte3 As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("Consolas", 16, iTextSharp.text.Font.BOLD, Cor_da_fonte3)


        Dim Cor_da_fonte = New iTextSharp.text.BaseColor(System.Drawing.Color.Black)
        Dim Tipo_de_fonte As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("Consolas", 12, Cor_da_fonte)


        Dim Titulo As iTextSharp.text.Phrase = New iTextSharp.text.Phrase("FICHA DE STOCK AO PERIODO DE (" & Data1.ToString("dd-MM-yyyy") & " à " & data2.ToString("dd-MM-yyyy") & ")", Tipo_de_fonte3)
        Dim TituloParagraph As New iTextSharp.text.Paragraph
        TituloParagraph.Add(Titulo)
        TituloParagraph.SpacingAfter = 10
        document.Add(TituloParagraph)

        '''''''''Criar a tabela neste lugar
        Dim tbl As iTextSharp.text.pdf.PdfPTable = New iTextSharp.text.pdf.PdfPTable(12)
        ' Must run before the stock paragraph is built, because this call sets the
        ' Total_Existente_no_Estoque80 value that the paragraph prints.
        tbl = CRIAR_TABELA_DE_ESTOQUE(StCon50, Data1, data2, Codigo_do_Produto50)


        tbl.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        tbl.TotalWidth = 730
        tbl.SpacingAfter = 10
        ' Relative widths that sum to 780 are scaled to the locked 730 points: the history column
        ' gets 150/780 of 730, about 140 points, and each 30 becomes about 28. The array length
        ' must equal the 12 columns.
        Dim arrWidths() As Integer = {30, 30, 150, 50, 70, 70, 50, 70, 70, 50, 70, 70}
        tbl.SetWidths(arrWidths)
        ' LockedWidth makes TotalWidth the real width, so the WidthPercentage set while the table
        ' was built no longer applies.
        tbl.LockedWidth = True

        ' Shows, for example, Stock: 120 when the diary reported 120; this paragraph is added
        ' below the table.
        Dim Stock_existente99 As New iTextSharp.text.Phrase("Stock: " & Total_Existente_no_Estoque80, Tipo_de_fonte3)
        Dim Stock_existenteParagraph99 As New iTextSharp.text.Paragraph
        Stock_existenteParagraph99.Add(Stock_existente99)


        document.Add(tbl)
        document.Add(Stock_existenteParagraph99)


        ' Closing the document writes out the finished PDF before the success message and before
        ' Process.Start opens the file with the application registered for PDF files.
        document.Close()
        fluxo_de_ficheiro.Close()

        MessageBox.Show("RELATÓRIO GERADO COM SUCESSO!")
        System.Diagnostics.Process.Start("MENATA.pdf")

    End Sub


End Class
