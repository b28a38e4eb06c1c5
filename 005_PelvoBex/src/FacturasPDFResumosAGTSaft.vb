' Builds a PDF summary of the sales in a date range and opens it for viewing. GERAR_RELATORIO
' drives the whole flow. It writes a company header table, then handles each sale the Venda
' component lists for the range: it prints an invoice banner, a product table built from the
' VendasDetalhes component and that sale's money lines. While doing so it adds the sale-level
' amounts into period accumulators. After the loop those accumulators feed a two-column totals
' table, followed by a dated signature block. The three Shared table builders only create and
' return PdfPTable objects, and the caller adds them to the open Document between Open and Close.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Imports Lanrobex.Venda
Imports Lanrobex.VendasDetalhes
Imports Microsoft.VisualBasic.DateAndTime
Imports Lanrobex

''' <summary>
''' Holds no fields. The table builders are Shared and need no instance, and GERAR_RELATORIO reads
''' no instance state, so any instance can run it.
''' </summary>
Public Class FacturasPDFResumosAGTSaft

    ''' <summary>
    ''' Writes ResumoDeFacturas.pdf inside Caminho_da_Pasta50, replacing any file of that name, and
    ''' then opens it. The two dates go unchanged to the sales query. Mostrar_Actividade_da_EP50
    ''' only decides whether the header shows the company activity, and Detalhar_IVA50 only decides
    ''' whether each product table has five or seven columns. If any step throws, the Finally block
    ''' closes the document and the stream and the exception propagates, so the viewer is never
    ''' launched for a failed run.
    ''' </summary>
    Public Sub GERAR_RELATORIO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Mostrar_Actividade_da_EP50 As Boolean,
                               ByVal Caminho_da_Pasta50 As String, ByVal Detalhar_IVA50 As Boolean)

        '//////////////////////////
        '*** capturar os dados dentro do range

        Dim Nome_e_caminho_do_ficheiro As String = Caminho_da_Pasta50 & "/ResumoDeFacturas.pdf"

        ' Both data components are built from the same connection string. The sale component
        ' supplies the list of sales, and the details component is queried once per sale inside
        ' the loop.
        Dim Componente_de_Venda As New Lanrobex.Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Componente_de_Vendas_detalhes As New Lanrobex.VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


        ' Created before the Try, so a failure to open the file propagates directly with nothing
        ' else to clean up. FileMode.Create truncates an existing report of the same name.
        Dim localizacao_de_escrita As New FileStream(Nome_e_caminho_do_ficheiro, FileMode.Create)

        Dim documento As Document = New Document()
        ' Everything from here to the signature runs inside Try, so the Finally can close the
        ' document and the stream whatever step fails.
        Try
        ' The page size is set before Open, because that is when iText fixes the size of the first
        ' page.
        documento.SetPageSize(PageSize.A4)

        ' GetInstance attaches a writer that streams content into the file. It has to exist before
        ' documento.Open so that the writer starts the PDF when the document opens.
        Dim writer As PdfWriter = PdfWriter.GetInstance(documento, localizacao_de_escrita)
        documento.Open()


        Dim corVermelha As BaseColor = New BaseColor(System.Drawing.Color.Red)
        Dim Fonte_Negrito_Vermelha As Font = FontFactory.GetFont("Times New Roman",
            13,
            corVermelha)


        Dim corNegrita As BaseColor = New BaseColor(System.Drawing.Color.Black)
        Dim Fonte_Normal_Negra As Font = FontFactory.GetFont("Times New Roman",
            13,
            corNegrita)

        Dim corNegra As BaseColor = New BaseColor(System.Drawing.Color.Black)
        Dim Fonte_Negrita_titulo As Font = FontFactory.GetFont("TORVALOR", 18, Font.BOLD, corNegra)
        Dim corPreta As BaseColor = New BaseColor(System.Drawing.Color.Black)
        Dim Fonte_Normal_Escura As Font = FontFactory.GetFont("Times New Roman",
            13,
            corPreta)


        ' Red Consolas is used for each invoice banner and for the period title. The 10-point
        ' variant below is used for the note shown on sales without products.
        Dim corVermelha_Factura As BaseColor = New BaseColor(System.Drawing.Color.Red)
        Dim FonteFactura As Font = FontFactory.GetFont("Consolas",
            13, corVermelha_Factura)


        Dim FonteFacturaSUB As Font = FontFactory.GetFont("Consolas",
            10, corVermelha_Factura)


        '//////////////////////////
        '*** Desenha a factura  

        Dim Tabela_de_cabecalho As PdfPTable = New PdfPTable(3)
        ' The three-column table created above is replaced here by the one the header builder
        ' returns, which already holds the logo, the company name and the contact details.
        Tabela_de_cabecalho = CRIAR_TABELA_CABECALHO_DO_RELATORIO(Mostrar_Actividade_da_EP50)
        documento.Add(Tabela_de_cabecalho)
        ' Two empty lines separate the header table from the report title.
        documento.Add(Chunk.NEWLINE)
        documento.Add(Chunk.NEWLINE)


        ' The title uses the plain black 13-point font, centered, with 5 points of space under it.
        Dim Titulo As Paragraph = New Paragraph("RESUMO DE FACTURAS", Fonte_Normal_Negra)
        Titulo.SpacingAfter = 5
        Titulo.Alignment = Element.ALIGN_CENTER
        documento.Add(Titulo)


        '///////////////////////
        '*** Calcula os totais da soma das vendas do range estabelecido

        Dim Totais_com_IVA As Double = 0
        ' Period accumulators, one per money field of a sale. They start at zero, so a range with
        ' no sales still produces a totals table in which every amount prints as .00 KZ.
        Dim Total_sem_imposto As Double = 0
        Dim Total_de_IVA As Double = 0
        Dim Total_a_pagar As Double = 0
        Dim Total_Ja_Pago As Double = 0
        Dim Total_a_Pagar_A_Prazo As Double = 0
        Dim Totais_Desconto_Comercial As Double = 0


        Dim Lista_de_Vendas As New List(Of Lanrobex.Venda)

        ' The empty list created above is replaced by the list the query returns, and the loop
        ' below iterates that returned list directly.
        Lista_de_Vendas = Componente_de_Venda.LISTAR_VENDAS_DE_UM_PERIODO(Data_Inicio50, Data_Fim50)


        ' Each sale produces, in order: a banner between two separator lines, a client line, a
        ' product table or a cancellation note, and then seven summary lines.
        For Each Venda_Corrente In Lista_de_Vendas

            ' Period totals are summed from the sale-level fields and not from the product lines.
            ' As a result, the final table adds up exactly the amounts printed in each sale's
            ' summary lines.
            Total_sem_imposto += Venda_Corrente.Valor_Total_sem_imposto
            Totais_com_IVA += Venda_Corrente.Valor_Total_Com_imposto
            Total_de_IVA += Venda_Corrente.Valor_Total_IVA
            Totais_Desconto_Comercial += Venda_Corrente.Valor_Desconto_Comercial
            Total_a_pagar += Venda_Corrente.Valor_Liquido
            Total_a_Pagar_A_Prazo += Venda_Corrente.Valor_a_prazo
            Total_Ja_Pago += Venda_Corrente.Valor_JaLiquidado

            Dim Codigo_Venda As String = Venda_Corrente.Codigo_Venda
            Dim NomeCliente As String = Venda_Corrente.Nome_Cliente
            Dim CodigoCliente As String = Venda_Corrente.Codigo_Cliente
            ' DataVenda is a Date, and assigning it to a String converts it with the current
            ' culture's short date format. The time is appended only when it is not midnight.
            Dim DataVenda As String = Venda_Corrente.DataVenda


            '/////////////////////////////////
            '///////////// Separa as vendas
            Dim Separador As String = "-----------------------------------------------------------------------------------------------------------------"
            ' One separator paragraph object is added twice, above and below the banner, and its
            ' text is written each time it is added.
            Dim Separador_E As Paragraph = New Paragraph(Separador, Fonte_Normal_Escura)
            Separador_E.SpacingAfter = 0
            Separador_E.SpacingBefore = 0
            Separador_E.Alignment = Element.ALIGN_CENTER

            documento.Add(Separador_E)

            ' The banner joins the sale code and the year of the sale, so a sale coded 15 prints
            ' as Factura nº 15/ followed by that year.
            Dim numero_da_facura As Paragraph = New Paragraph("Factura nº " & Codigo_Venda & "/" & Venda_Corrente.DataVenda.Year, FonteFactura)
            ' Negative spacing before and after pulls the banner towards both separator lines, so
            ' the three lines read as one tight block.
            numero_da_facura.SpacingAfter = -10
            numero_da_facura.SpacingBefore = -10
            numero_da_facura.Alignment = Element.ALIGN_CENTER
            documento.Add(numero_da_facura)

            documento.Add(Separador_E)

            '/////////////////////////////////
            '*** Codigo do cliente

            Dim CodigoDeClienteDisplay As String = "SN"

            ' Client codes 0 and padrao both display as SN. Any other code is printed as it is.
            If (CodigoCliente = "0") = False And (CodigoCliente = "padrao") = False Then

                CodigoDeClienteDisplay = CodigoCliente

            End If
            ' For a default client the line reads Cliente: (SN), then the spaced Data: label and
            ' the converted sale date.
            Dim Fatura_Cliente As String = "Cliente: (" & CodigoDeClienteDisplay & ")      Data: " & DataVenda
            Dim Fatura_Cliente_P As Paragraph = New Paragraph(Fatura_Cliente, Fonte_Normal_Negra)
            Fatura_Cliente_P.SpacingAfter = 5
            ' An alignment value of 0 is Element.ALIGN_LEFT.
            Fatura_Cliente_P.Alignment = 0

            documento.Add(Fatura_Cliente_P)


            '/////////////////////////////
            '*** Exibe a quantidade de produtos vendidos nesta venda

            Dim Lista_de_Produtos_listados As New List(Of VendasDetalhes)
            ' One details query is made per sale, keyed by the sale code, so a period with many
            ' sales makes as many database round trips.
            Lista_de_Produtos_listados = Componente_de_Vendas_detalhes.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda)

            ' A sale with no product lines gets a red note instead of a table. Its summary lines
            ' are still written, and its amounts still count in the period totals.
            If Lista_de_Produtos_listados.Count > 0 Then

                '//////////////////////////////
                '*** Exibe todos estes produtos

                Dim Tabela_da_lista_de_itens As PdfPTable = New PdfPTable(Lista_de_Produtos_listados.Count)
                ' The table sized by product count is replaced. The builder sizes its own table
                ' from Detalhar_IVA50, not from the number of products.
                Tabela_da_lista_de_itens = CRIAR_TABELA_DE_ITENS_DE_UMA_VENDA(Lista_de_Produtos_listados, Detalhar_IVA50)
                documento.Add(Tabela_da_lista_de_itens)


            Else
                'Esta venda não tem produtos associados
                'exibe uma nota sobre este caso
                '/////////////////////////////////////////////////
                Dim observacao As String = "OBS: Não existêm produtos nesta veda, implica que a venda foi anulada."
                ' The note uses the 10-point red Consolas font and leaves 10 points of space
                ' before the summary lines.
                Dim Display_de_Observacao As Paragraph = New Paragraph(observacao, FonteFacturaSUB)
                Display_de_Observacao.SpacingAfter = 10
                Display_de_Observacao.Alignment = 0
                documento.Add(Display_de_Observacao)

            End If

            '/////////////////////////////
            '*** Sumaria os totais de cobranca

            Dim Vtotal As Double = Venda_Corrente.Valor_Total_sem_imposto
            ' The custom format groups thousands and always shows two decimals but no leading
            ' zero. So 1234.5 gives 1,234.50 under a comma-grouping culture, and 0 gives .00. The
            ' Replace changes something only when the current culture groups digits with a plain
            ' space, turning it into a dot. KZ is appended afterwards.
            Dim Vtotal_s As String = Vtotal.ToString("#,###.00").Replace(" ", ".") & " KZ"

            Dim VtotalIva As Double = Venda_Corrente.Valor_Total_IVA
            Dim VtotalIva_S As String = VtotalIva.ToString("#,###.00").Replace(" ", ".") & " KZ"

            Dim VtotalComIva As Double = Venda_Corrente.Valor_Total_Com_imposto
            Dim VtotalComIva_S As String = VtotalComIva.ToString("#,###.00").Replace(" ", ".") & " KZ"

            Dim VdescontoComercial As Double = Venda_Corrente.Valor_Desconto_Comercial
            Dim VdescontoComercial_S As String = VdescontoComercial.ToString("#,###.00").Replace(" ", ".") & " KZ"

            Dim VtotalFinal As Double = Venda_Corrente.Valor_Liquido
            Dim VtotalFinal_S As String = VtotalFinal.ToString("#,###.00").Replace(" ", ".") & " KZ"


            Dim VtotalLiquidado As Double = Venda_Corrente.Valor_JaLiquidado
            Dim VtotalLiquidado_S As String = VtotalLiquidado.ToString("#,###.00").Replace(" ", ".") & " KZ"


            Dim VtotalPrazo As Double = Venda_Corrente.Valor_a_prazo
            Dim VtotalPrazo_S As String = VtotalPrazo.ToString("#,###.00").Replace(" ", ".") & " KZ"

            Dim Subtotal_sem_IVA As Paragraph = New Paragraph("Valor total (sem IVA): " & Vtotal_s, Fonte_Normal_Negra)
            ' The first summary line uses SpacingBefore -10 to sit close to the table or note
            ' above it, and the following lines use -5 so they stack tightly.
            Subtotal_sem_IVA.SpacingBefore = -10
            Subtotal_sem_IVA.SpacingAfter = 0
            Subtotal_sem_IVA.Alignment = 0

            documento.Add(Subtotal_sem_IVA)

            Dim Total_IVA As Paragraph = New Paragraph("IVA: " & VtotalIva_S, Fonte_Normal_Negra)
            Total_IVA.SpacingBefore = -5
            Total_IVA.SpacingAfter = 5
            Total_IVA.Alignment = 0

            documento.Add(Total_IVA)

            Dim Subtotal_com_IVA As Paragraph = New Paragraph("Valor total (com IVA): " & VtotalComIva_S, Fonte_Normal_Negra)
            Subtotal_com_IVA.SpacingBefore = -5
            Subtotal_com_IVA.SpacingAfter = 5
            Subtotal_com_IVA.Alignment = 0

            documento.Add(Subtotal_com_IVA)

            Dim Desconto_linha As Paragraph = New Paragraph("Desconto: " & VdescontoComercial_S, Fonte_Normal_Negra)
            Desconto_linha.SpacingBefore = -5
            Desconto_linha.Alignment = 0

            documento.Add(Desconto_linha)

            ' Summary lines run in this order: without tax, tax, with tax, discount, amount to
            ' pay, deferred amount, amount already settled. The last line keeps 5 points after it
            ' before the next sale's separator.
            Dim total_liquido As Paragraph = New Paragraph("Total à pagar: " & VtotalFinal_S, Fonte_Normal_Negra)
            total_liquido.SpacingBefore = -5

            total_liquido.Alignment = 0
            documento.Add(total_liquido)

            Dim valor_a_pagar_prazo As Paragraph = New Paragraph("Valor a pagar à prazo: " & VtotalPrazo_S, Fonte_Normal_Negra)
            valor_a_pagar_prazo.SpacingBefore = -5

            valor_a_pagar_prazo.Alignment = 0
            documento.Add(valor_a_pagar_prazo)

            Dim valor_liquidado As Paragraph = New Paragraph("Valor liquidado: " & VtotalLiquidado_S, Fonte_Normal_Negra)
            valor_liquidado.SpacingAfter = 5

            valor_liquidado.Alignment = 0
            documento.Add(valor_liquidado)

        Next

        '///////////////////////////////
        '*** Separacao
        Dim Separador_F As String = "-----------------------------------------------------------------------------------------------------------------"
        ' A separate separator object closes the last sale and frames the period title. With no
        ' sales, it follows the report title directly.
        Dim Separador_F_p As Paragraph = New Paragraph(Separador_F, Fonte_Normal_Escura)
        Separador_F_p.SpacingAfter = 0
        Separador_F_p.SpacingBefore = 0
        Separador_F_p.Alignment = Element.ALIGN_CENTER

        documento.Add(Separador_F_p)
        '******************************************

        Dim Resumo_facturas_texto As Paragraph = New Paragraph("TOTAL DO PERIODO", FonteFactura)
        ' Uses the same negative spacing as each invoice banner, so the period title sits tight
        ' between its two separators.
        Resumo_facturas_texto.SpacingAfter = -10
        Resumo_facturas_texto.SpacingBefore = -10

        Resumo_facturas_texto.Alignment = Element.ALIGN_CENTER

        documento.Add(Resumo_facturas_texto)


        documento.Add(Separador_F_p)

        '*********************************************************
        '*** Cria a tabela descritiva de total geral

        Dim Tabela_de_total_final As PdfPTable = New PdfPTable(3)
        ' Argument order must follow the builder's parameters: without tax, tax, with tax,
        ' discount, amount to pay, already paid, deferred. The deferred sum goes into the debt
        ' parameter and appears in the Total à prazo row.
        Tabela_de_total_final = CRIAR_TABELA_DE_TOTAL_GERALm(Total_sem_imposto, Total_de_IVA, Totais_com_IVA, Totais_Desconto_Comercial, Total_a_pagar, Total_Ja_Pago, Total_a_Pagar_A_Prazo)
        documento.Add(Tabela_de_total_final)

        '///////////////////////////////////////////////

        Dim Dia As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
        Dim mes As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
        ' The resulting line reads: the uppercased company name, AOS, the day, DE, the month name,
        ' DE and the current year.
        Dim Local_Data As String = UCase(NAVEGANDO.NÓS_SOMOS.Designacao) & ", AOS " & Dia & " DE " & mes & " DE " & Now.Year

        Dim Assinatura_Texto_Local_Data As String = Local_Data
        Dim Assinatura_Local_Data As Paragraph = New Paragraph(Assinatura_Texto_Local_Data, Fonte_Normal_Negra)

        Dim Assinatura_Local_Data_AL As String = "O GERENTE DA EMPRESA"
        Dim Assinatura_Local_Data_Assinatura_Linha As Paragraph = New Paragraph(Assinatura_Local_Data_AL, Fonte_Normal_Negra)

        ' An underscore line leaves room for a handwritten signature, and the manager's name from
        ' the company record is printed under it.
        Dim Assinatura_provisao As Paragraph = New Paragraph("____________________________", Fonte_Normal_Negra)
        Dim Assinatura_provisao_Gerente As Paragraph = New Paragraph(NAVEGANDO.NÓS_SOMOS.Gerente, Fonte_Normal_Negra)


        Assinatura_Local_Data.Alignment = Element.ALIGN_CENTER
        Assinatura_Local_Data_Assinatura_Linha.Alignment = Element.ALIGN_CENTER
        Assinatura_provisao.Alignment = Element.ALIGN_CENTER
        Assinatura_provisao_Gerente.Alignment = Element.ALIGN_CENTER

        documento.Add(Assinatura_Local_Data)
        documento.Add(Chunk.NEWLINE)
        documento.Add(Assinatura_Local_Data_Assinatura_Linha)
        documento.Add(Assinatura_provisao)
        documento.Add(Assinatura_provisao_Gerente)


        ' On success the document is closed first, which finishes the PDF. Closing the stream
        ' afterwards releases the file handle before the viewer opens the file.
        documento.Close()
        localizacao_de_escrita.Close()
        Finally
            Try
                ' IsOpen stops a second close after the normal path has already closed the
                ' document. It still lets the document be closed when an exception left it open.
                If documento.IsOpen() Then documento.Close()
            Finally
                ' The inner Finally closes the stream even if closing the document throws. Closing
                ' a FileStream that is already closed has no further effect.
                localizacao_de_escrita.Close()
            End Try
        End Try

        ' Reached only when the Try completed, because an exception leaves the method through the
        ' Finally. Starting a file path hands it to the shell, which opens it in the program
        ' associated with PDF files.
        Process.Start(Nome_e_caminho_do_ficheiro)


    End Sub

    ''' <summary>
    ''' Builds one sale's product table: a gray header row, one row per product and a TOTAL GERAL
    ''' footer, all drawn with fixed widths. Detalhar_IVA50 switches between five columns (number,
    ''' name, unit price, quantity, total) and seven, which add T. Venda and IVA. The column count
    ''' chosen here must match the cells added per row, which is why the header, the rows and the
    ''' width array all check the same flag.
    ''' </summary>
    Public Shared Function CRIAR_TABELA_DE_ITENS_DE_UMA_VENDA(ByVal Lista_de_Produtos50 As List(Of VendasDetalhes), ByVal Detalhar_IVA50 As Boolean) As PdfPTable


        Dim Numero_de_colunas As Integer = 5

        If Detalhar_IVA50 = True Then

            Numero_de_colunas = 7

        Else

            Numero_de_colunas = 5

        End If

        Dim Tabela As PdfPTable = New PdfPTable(Numero_de_colunas)

        Tabela.DefaultCell.Padding = 3
        Tabela.WidthPercentage = 30
        Tabela.HorizontalAlignment = Element.ALIGN_LEFT

        ' Default-cell settings apply only to cells added as text or a phrase. The PdfPCell
        ' objects added below carry their own alignment and borders.
        Tabela.DefaultCell.BorderWidth = 0.2

        ' Because LockedWidth is set at the end, TotalWidth decides the printed width, not this
        ' percentage.
        Tabela.WidthPercentage = 100

        Dim corPreta As BaseColor = New BaseColor(System.Drawing.Color.Black)
        Dim Fonte_Normal_Escura As Font = FontFactory.GetFont("Times New Roman",
            10,
            corPreta)

        Dim corNegrita As BaseColor = New BaseColor(System.Drawing.Color.Black)
        Dim Fonte_Normal_NEgra As Font = FontFactory.GetFont("Times New Roman",
            11, Font.BOLD,
            corNegrita)

        Dim corNegrita_Detalhe_IVA As BaseColor = New BaseColor(System.Drawing.Color.Black)
        Dim Fonte_Normal_Negra_detalhe_IVA As Font = FontFactory.GetFont("Times New Roman",
          8, Font.BOLD,
          corNegrita_Detalhe_IVA)

        ' Light gray background shared by every header cell.
        Dim corCabecalho As BaseColor = New BaseColor(System.Drawing.Color.Gainsboro)


        Dim corVermelhaEscura_Total As BaseColor = New BaseColor(System.Drawing.Color.Red)
        Dim Fonte_Local_Escura_Vermelha As Font = FontFactory.GetFont("Times New Roman",
        8, Font.BOLD,
        corVermelhaEscura_Total)

        Dim corPreto_Total As BaseColor = New BaseColor(System.Drawing.Color.Black)
        Dim Fonte_Local_Negrito As Font = FontFactory.GetFont("Times New Roman",
        8, Font.BOLD,
        corPreto_Total)


        ' Header cells are added left to right and fill the first row in column order.
        Dim celula As PdfPCell = New PdfPCell(New Phrase("Nº", Fonte_Normal_NEgra))
        celula.HorizontalAlignment = Element.ALIGN_CENTER
        celula.BackgroundColor = corCabecalho
        celula.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela.AddCell(celula)


        Dim Designacao As PdfPCell = New PdfPCell(New Phrase("Designação", Fonte_Normal_NEgra))
        Designacao.HorizontalAlignment = Element.ALIGN_CENTER
        Designacao.BackgroundColor = corCabecalho
        Designacao.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela.AddCell(Designacao)



        Dim PU As PdfPCell = New PdfPCell(New Phrase("P. U", Fonte_Normal_NEgra))
        PU.HorizontalAlignment = Element.ALIGN_CENTER
        PU.BackgroundColor = corCabecalho
        PU.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela.AddCell(PU)

        Dim QTD As PdfPCell = New PdfPCell(New Phrase("QTD", Fonte_Normal_NEgra))
        QTD.HorizontalAlignment = Element.ALIGN_CENTER
        QTD.BackgroundColor = corCabecalho
        QTD.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela.AddCell(QTD)


        Dim Total As PdfPCell = New PdfPCell(New Phrase("Total", Fonte_Normal_NEgra))
        Total.HorizontalAlignment = Element.ALIGN_CENTER
        Total.VerticalAlignment = Element.ALIGN_MIDDLE

        Total.BackgroundColor = corCabecalho

        Tabela.AddCell(Total)

        ' The two extra header cells are added only in seven-column mode, which keeps the header
        ' row as wide as the data rows.
        If Detalhar_IVA50 = True Then

            Dim Total_de_Venda As PdfPCell = New PdfPCell(New Phrase("T. Venda", Fonte_Normal_NEgra))
            Total_de_Venda.HorizontalAlignment = Element.ALIGN_CENTER
            Total_de_Venda.VerticalAlignment = Element.ALIGN_MIDDLE
            Total_de_Venda.BackgroundColor = corCabecalho
            Tabela.AddCell(Total_de_Venda)

            Dim Iva_de_Venda As PdfPCell = New PdfPCell(New Phrase("IVA", Fonte_Normal_NEgra))
            Iva_de_Venda.HorizontalAlignment = Element.ALIGN_CENTER
            Iva_de_Venda.BackgroundColor = corCabecalho
            Iva_de_Venda.VerticalAlignment = Element.ALIGN_MIDDLE
            Tabela.AddCell(Iva_de_Venda)

        End If

        '/////////////////////////////////////////
        '*** Construir as linhas com os produtos e traduzi-los em resumo linear

        Dim Total_de_Linha As Double = 0
        ' Footer sums are built from the product lines. Total_de_Linha collects line totals
        ' without tax, total_c_iva collects line totals with tax, and total_de_iva collects the
        ' tax of each line.
        Dim total_c_iva As Double = 0
        Dim total_de_iva As Double = 0
        Dim numeador As Integer = 0

        For Each produto In Lista_de_Produtos50

            ' The counter is incremented before use, so rows are numbered from 1, and the number
            ' is passed with a length argument of 2 to the converter.
            numeador = numeador + 1


            Dim Numerador_S As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(numeador, 2)
            ' Money cells use the same grouping format as the summary lines but without the KZ
            ' suffix. The unit price shown is the price with tax, and the quantity gets the Un
            ' suffix.
            Dim PU_c_iva As String = produto.PU_Comm_Imposto.ToString("#,###.00").Replace(" ", ".")
            Dim Total_de_linha_c_iva As String = produto.PT_com_IMposto.ToString("#,###.00").Replace(" ", ".")
            Dim QUANtidade As String = produto.Quantidade.ToString & " Un"
            Dim Total_de_linha_s_iva As String = produto.PT_sem_IMPOSTO.ToString("#,###.00").Replace(" ", ".")
            Dim Total_iva As String = produto.Iva_Total.ToString("#,###.00").Replace(" ", ".")


            Total_de_Linha = Total_de_Linha + produto.PT_sem_IMPOSTO
            total_c_iva = total_c_iva + produto.PT_com_IMposto
            total_de_iva = total_de_iva + produto.Iva_Total

            ' All seven cells are built for every product, but the last two are added to the table
            ' only in seven-column mode.
            Dim Celula_Numero As PdfPCell = New PdfPCell(New Phrase(Numerador_S, Fonte_Normal_Escura))
            Dim celula_descricao As PdfPCell = New PdfPCell(New Phrase(produto.NomeDoProduto, Fonte_Normal_Escura))
            Dim CElula_PU As PdfPCell = New PdfPCell(New Phrase(PU_c_iva, Fonte_Normal_Escura))
            Dim Celula_QTD As PdfPCell = New PdfPCell(New Phrase(QUANtidade, Fonte_Normal_Escura))
            Dim CElula_Total_s_iva As PdfPCell = New PdfPCell(New Phrase(Total_de_linha_c_iva, Fonte_Normal_Escura))
            Dim Celula_Total_C_IVA As PdfPCell = New PdfPCell(New Phrase(Total_de_linha_s_iva, Fonte_Normal_Escura))
            Dim celula_total_de_iva As PdfPCell = New PdfPCell(New Phrase(Total_iva, Fonte_Normal_Escura))

            Celula_Numero.HorizontalAlignment = Element.ALIGN_CENTER
            Celula_Numero.VerticalAlignment = Element.ALIGN_MIDDLE

            celula_descricao.HorizontalAlignment = Element.ALIGN_LEFT
            celula_descricao.VerticalAlignment = Element.ALIGN_MIDDLE

            CElula_PU.HorizontalAlignment = Element.ALIGN_LEFT
            CElula_PU.VerticalAlignment = Element.ALIGN_MIDDLE


            Celula_QTD.HorizontalAlignment = Element.ALIGN_CENTER
            Celula_QTD.VerticalAlignment = Element.ALIGN_MIDDLE


            CElula_Total_s_iva.HorizontalAlignment = Element.ALIGN_LEFT
            CElula_Total_s_iva.VerticalAlignment = Element.ALIGN_MIDDLE

            Celula_Total_C_IVA.HorizontalAlignment = Element.ALIGN_LEFT
            Celula_Total_C_IVA.VerticalAlignment = Element.ALIGN_MIDDLE


            celula_total_de_iva.HorizontalAlignment = Element.ALIGN_LEFT
            celula_total_de_iva.VerticalAlignment = Element.ALIGN_MIDDLE

            ' Data columns are filled in this order: row number, product name, unit price with
            ' tax, quantity, line total with tax. In seven-column mode they continue with the line
            ' total without tax and the line tax.
            Tabela.AddCell(Celula_Numero)
            Tabela.AddCell(celula_descricao)
            Tabela.AddCell(CElula_PU)
            Tabela.AddCell(Celula_QTD)
            Tabela.AddCell(CElula_Total_s_iva)

            If Detalhar_IVA50 = True Then
                Tabela.AddCell(Celula_Total_C_IVA)
                Tabela.AddCell(celula_total_de_iva)

            End If

        Next

        '/////////////////////////////////////////////////////////
        '*** Totaliza as vendas no rodapé da venda

        Dim linha_de_total As PdfPCell = New PdfPCell(New Phrase("TOTAL GERAL", Fonte_Normal_Escura))
        ' The label spans the first four columns, so the three totals that follow land in the last
        ' three. With seven columns this fills exactly one row, in the same order as the data
        ' columns: with tax, without tax, tax.
        linha_de_total.HorizontalAlignment = Element.ALIGN_CENTER
        linha_de_total.VerticalAlignment = Element.ALIGN_MIDDLE
        linha_de_total.Colspan = 4
        Tabela.AddCell(linha_de_total)


        Dim totalFinal_T_iva_S As String = total_c_iva.ToString("#,###.00").Replace(" ", ".")
        Dim total_G_S_S_IVA As String = Total_de_Linha.ToString("#,###.00").Replace(" ", ".")
        Dim total_de_IVA_S As String = total_de_iva.ToString("#,###.00").Replace(" ", ".")


        Dim totalFinal_T_iva As PdfPCell = New PdfPCell(New Phrase(totalFinal_T_iva_S, Fonte_Normal_Escura))
        Dim total_s_iva As PdfPCell = New PdfPCell(New Phrase(total_G_S_S_IVA, Fonte_Normal_Escura))
        Dim total_de_iva_c As PdfPCell = New PdfPCell(New Phrase(total_de_IVA_S, Fonte_Normal_Escura))

        '//////////////////////////////////////////////////////
        '*** Horizontal dos totais da venda 
        totalFinal_T_iva.HorizontalAlignment = Element.ALIGN_LEFT
        totalFinal_T_iva.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela.AddCell(totalFinal_T_iva)

        total_s_iva.HorizontalAlignment = Element.ALIGN_LEFT
        total_s_iva.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela.AddCell(total_s_iva)

        total_de_iva_c.HorizontalAlignment = Element.ALIGN_LEFT
        total_de_iva_c.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela.AddCell(total_de_iva_c)


        '/////////////////////////////////
        '*** formatacao do titulo & largura das colunas
        Dim Altura_da_Coluna_Numero As Integer = 25
        ' Column widths in points: number 25, name 180, unit price 70, quantity 40, line total 70,
        ' then 70 and 60 for the two tax columns.
        Dim Altura_da_Coluna_Descricao As Integer = 180
        Dim Altura_da_Coluna_PU As Integer = 70
        Dim Altura_da_Coluna_Qtd As Integer = 40
        Dim Altura_da_Coluna_Total_S_Iva As Integer = 70
        Dim Altura_da_Coluna_Total_C_iva As Integer = 70
        Dim Altura_da_Coluna_TOTAIS As Integer = 60

        Dim Lagura_iva = Altura_da_Coluna_Total_C_iva + Altura_da_Coluna_TOTAIS
        Dim Margem_esquerda As Integer = 10


        ' The total width is 25 + 180 + 70 + 40 + 70 + (70 + 60) + 10 = 525 points in both modes.
        ' In five-column mode the five widths, which sum to 385, are stretched proportionally to
        ' 525, so the name column becomes about 245 points.
        Dim Lagura_Total_da_Tabela As Integer = Altura_da_Coluna_Numero + Altura_da_Coluna_Descricao +
            Altura_da_Coluna_PU + Altura_da_Coluna_Qtd + Altura_da_Coluna_Total_S_Iva + Lagura_iva + Margem_esquerda
        Tabela.TotalWidth = Lagura_Total_da_Tabela
        ' The margin value is reused as 10 points of space after the table.
        Tabela.SpacingAfter = Margem_esquerda

        ' The array holds Numero_de_colunas entries, so indexes 5 and 6 exist only when
        ' Detalhar_IVA50 made it seven long. SetWidths needs exactly one width per column.
        Dim Margem_array(Numero_de_colunas - 1) As Integer

        Margem_array(0) = Altura_da_Coluna_Numero
        Margem_array(1) = Altura_da_Coluna_Descricao
        Margem_array(2) = Altura_da_Coluna_PU
        Margem_array(3) = Altura_da_Coluna_Qtd
        Margem_array(4) = Altura_da_Coluna_Total_S_Iva

        If Detalhar_IVA50 = True Then

            Margem_array(5) = Altura_da_Coluna_Total_C_iva
            Margem_array(6) = Altura_da_Coluna_TOTAIS

        End If


        '*** ajustes fina;
        Tabela.SetWidths(Margem_array)
        ' LockedWidth makes iText draw the table at TotalWidth, reading the SetWidths values as
        ' proportions of it.
        Tabela.LockedWidth = True


        Return Tabela

    End Function

    ''' <summary>
    ''' Builds the three-cell header row: the logo, the company name with an optional activity line,
    ''' and the tax number, phone and address. Company data is read from NAVEGANDO.NÓS_SOMOS, so it
    ''' reflects whatever that object holds when the report is generated.
    ''' </summary>
    Public Shared Function CRIAR_TABELA_CABECALHO_DO_RELATORIO(ByVal Mostrar_Actividade_da_Empresa50 As Boolean) As PdfPTable

        Dim Numero_de_colunas As Integer = 3
        Dim Tabela_de_cabecalho As PdfPTable = New PdfPTable(Numero_de_colunas)

        Tabela_de_cabecalho.DefaultCell.Padding = 3
        Tabela_de_cabecalho.WidthPercentage = 30
        Tabela_de_cabecalho.HorizontalAlignment = Element.ALIGN_LEFT

        Tabela_de_cabecalho.DefaultCell.BorderWidth = 0.2
        Tabela_de_cabecalho.WidthPercentage = 100
        '///////////////////////////////////////////

        Dim Fonte_Detalhe_De_Endereco As Font = FontFactory.GetFont("Times New Roman",
           8, New BaseColor(System.Drawing.Color.Black))

        Dim Fonte_Negrito_Negra As Font = FontFactory.GetFont("Times New Roman",
           8, Font.BOLD, New BaseColor(System.Drawing.Color.Black))

        Dim corVermelhaEscura_Total As BaseColor = New BaseColor(System.Drawing.Color.Red)
        Dim corPreta As BaseColor = New BaseColor(System.Drawing.Color.Black)

        Dim Fonte_Moldura_INTERNA_vermelha As Font = FontFactory.GetFont("Times New Roman",
       8, Font.BOLD, corVermelhaEscura_Total)


        Dim Fonte_Normal As Font = FontFactory.GetFont("Times New Roman",
       8, Font.BOLD, corPreta)

        '*** Cria celula com a Imagem e infos do cabecalho
        Dim celula_da_informacao As PdfPCell = New PdfPCell(New Phrase())
        celula_da_informacao.HorizontalAlignment = Element.ALIGN_CENTER
        celula_da_informacao.VerticalAlignment = Element.ALIGN_MIDDLE

        Dim Tabela_de_cabecalho_tamanho_fonte As Integer = 50
        ' The logo is read from Insigna.png in the application's startup folder on every run. If
        ' it cannot be loaded, the exception reaches GERAR_RELATORIO, whose Finally closes the
        ' file.
        Dim Imagem_Logotipo As Image = iTextSharp.text.Image.GetInstance(Application.StartupPath & "/Insigna.png")
        Dim Altura_Percentual As Integer = 10
        ' ScalePercent(10) draws the image at one tenth of its natural size and keeps its aspect
        ' ratio.
        Imagem_Logotipo.ScalePercent(Altura_Percentual)
        celula_da_informacao.AddElement(Imagem_Logotipo)
        Tabela_de_cabecalho.AddCell(celula_da_informacao)

        'celula de informacao
        '///////////////////////////////////////////
        Dim Empresa As String = NAVEGANDO.NÓS_SOMOS.Designacao
        Dim Actividade_da_Empresa As String = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa

        Dim Designacao As String = ""

        ' Chr(13) & Chr(10) is a CR LF line break. When Mostrar_Actividade_da_Empresa50 is True,
        ' the activity is printed on the line under the company name.
        If Mostrar_Actividade_da_Empresa50 = False Then

            Designacao = Empresa & Chr(13) & Chr(10)

        Else

            Designacao = Empresa & Chr(13) & Chr(10) & Actividade_da_Empresa

        End If

        ' This cell and the contact cell use a Phrase with no font argument, so they are drawn in
        ' the library's default font.
        Dim celula_designacao As PdfPCell = New PdfPCell(New Phrase(Designacao))
        celula_designacao.HorizontalAlignment = Element.ALIGN_CENTER

        celula_designacao.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela_de_cabecalho.AddCell(celula_designacao)

        '///////////////////////////////////////////////////

        Dim Contribuinte As String = "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte
        Dim Telefone As String = "Telefone: " & NAVEGANDO.NÓS_SOMOS.Telefones
        Dim Endereço As String = "Endereço: " & NAVEGANDO.NÓS_SOMOS.Endereco
        ' The tax number, phone and address are stacked on three lines separated by CR LF breaks.
        Dim celula_Info_diversa As String = Contribuinte & Chr(13) & Chr(10) & Telefone & Chr(13) & Chr(10) & Endereço
        Dim celula_detalhe As PdfPCell = New PdfPCell(New Phrase(celula_Info_diversa))
        celula_detalhe.HorizontalAlignment = Element.ALIGN_LEFT
        celula_detalhe.VerticalAlignment = Element.ALIGN_LEFT
        Tabela_de_cabecalho.AddCell(celula_detalhe)

        '///////////////////////////////////////////////////
        '*** formatacao do titulo & largura das colunas
        Dim Pequena_Coluna As Integer = 70
        Dim Coluna_Designacao As Integer = 420
        Dim Coluna_Contribuinte As Integer = 30


        Dim Margem_esquerda As Integer = 10

        ' TotalWidth is 70 + 420 + 30 + 10 = 530 points. The widths array holds 70, 420 and 420,
        ' which sum to 910. With LockedWidth, the logo column gets 70/910 of 530, about 41 points,
        ' and each of the other two columns gets about 245.
        Dim Lagura_Total_da_Tabela As Integer = Pequena_Coluna + Coluna_Designacao + Coluna_Contribuinte + Margem_esquerda

        Tabela_de_cabecalho.TotalWidth = Lagura_Total_da_Tabela
        Tabela_de_cabecalho.SpacingAfter = Margem_esquerda

        Dim Margem_array(2) As Integer
        Margem_array(0) = Pequena_Coluna
        Margem_array(1) = Coluna_Designacao
        Margem_array(2) = Coluna_Designacao

        '*** ajustes fina;
        Tabela_de_cabecalho.SetWidths(Margem_array)
        Tabela_de_cabecalho.LockedWidth = True

        Return Tabela_de_cabecalho
    End Function

    ''' <summary>
    ''' Builds the period totals table: seven label and value rows in two equal columns, centered on
    ''' the page. Each amount uses the same grouping pattern as the sale lines with a KZ suffix. The
    ''' rows appear in a fixed order (with tax, tax, without tax, discount, to pay, settled,
    ''' deferred) that differs from the parameter order.
    ''' </summary>
    Public Shared Function CRIAR_TABELA_DE_TOTAL_GERALm(ByVal Total_de_Venda_Sem_IVA50 As Double, ByVal Total_IVA50 As Double, ByVal Total_com_IVA50 As Double, ByVal Desconto50 As Double,
                                                       ByVal Valor_a_pagar50 As Double, ByVal Valor_ja_Pago50 As Double, ByVal Valor_em_divida50 As Double) As PdfPTable

        Dim Numero_de_colunas As Integer = 2
        Dim Tabela_de_Totais_de_venda As PdfPTable = New PdfPTable(Numero_de_colunas)

        Tabela_de_Totais_de_venda.DefaultCell.Padding = 3
        Tabela_de_Totais_de_venda.WidthPercentage = 30
        Tabela_de_Totais_de_venda.HorizontalAlignment = Element.ALIGN_CENTER

        Tabela_de_Totais_de_venda.DefaultCell.BorderWidth = 0.2
        Tabela_de_Totais_de_venda.WidthPercentage = 100

        Dim Fonte_Normal_Escura As Font = FontFactory.GetFont("Times New Roman",
           8, New BaseColor(System.Drawing.Color.Black))

        Dim Fonte_Normal_NEgra As Font = FontFactory.GetFont("Times New Roman",
           8, Font.BOLD, New BaseColor(System.Drawing.Color.Black))

        Dim corVermelhaEscura_Total As BaseColor = New BaseColor(System.Drawing.Color.Red)
        Dim corPreta = New BaseColor(System.Drawing.Color.Black)

        Dim Fonte_Nome_do_Produto_Normal_Negra As Font = FontFactory.GetFont("Times New Roman",
       8, Font.BOLD, corVermelhaEscura_Total)

        Dim Fonte_Local_Negrito As Font = FontFactory.GetFont("Times New Roman",
        8, Font.BOLD, corPreta)

        ' A zero amount, as in a period without sales, prints as .00 KZ.
        Dim Total_Geral_Sem_IVA_S As String = Total_de_Venda_Sem_IVA50.ToString("#,###.00").Replace(" ", ".") & " KZ"
        Dim Total_IVA_com_IVA_S As String = Total_IVA50.ToString("#,###.00").Replace(" ", ".") & " KZ"
        Dim Total_Geral_Com_IVA_S As String = Total_com_IVA50.ToString("#,###.00").Replace(" ", ".") & " KZ"
        Dim Desconto_S As String = Desconto50.ToString("#,###.00").Replace(" ", ".") & " KZ"
        Dim Valor_a_pagar_S As String = Valor_a_pagar50.ToString("#,###.00").Replace(" ", ".") & " KZ"
        Dim Valor_ja_Pago_S As String = Valor_ja_Pago50.ToString("#,###.00").Replace(" ", ".") & " KZ"
        Dim Valor_de_Divida_S As String = Valor_em_divida50.ToString("#,###.00").Replace(" ", ".") & " KZ"

        '///////////
        '*** Total com IVA
        Dim Total_Com_iva As PdfPCell = New PdfPCell(New Phrase("Total (Com IVA)"))
        '*** Alinhamento horizontal e vertical
        Total_Com_iva.HorizontalAlignment = Element.ALIGN_LEFT
        Total_Com_iva.VerticalAlignment = Element.ALIGN_MIDDLE
        ' Every label and value is a Phrase with no font argument, so the whole table uses the
        ' library's default font. Labels are left-aligned and values right-aligned so the amounts
        ' line up in one column.
        Tabela_de_Totais_de_venda.AddCell(Total_Com_iva)
        '*** paragrafo de total com iva
        Dim total_cIva_Paragrafo As PdfPCell = New PdfPCell(New Phrase(Total_Geral_Com_IVA_S))
        total_cIva_Paragrafo.HorizontalAlignment = Element.ALIGN_RIGHT
        total_cIva_Paragrafo.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela_de_Totais_de_venda.AddCell(total_cIva_Paragrafo)

        '///////////////////
        '*** Paragrafo de total de iva  
        Dim Total_IVA As PdfPCell = New PdfPCell(New Phrase("Total IVA"))
        Total_IVA.HorizontalAlignment = Element.ALIGN_LEFT
        Total_IVA.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela_de_Totais_de_venda.AddCell(Total_IVA)
        '*** valor do total de IVA
        Dim Total_IVA_Valor As PdfPCell = New PdfPCell(New Phrase(Total_IVA_com_IVA_S))
        Total_IVA_Valor.HorizontalAlignment = Element.ALIGN_RIGHT
        Total_IVA_Valor.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela_de_Totais_de_venda.AddCell(Total_IVA_Valor)
        '/////////////////////
        '*** Valor de total sem IVA

        Dim Total_s_iva As PdfPCell = New PdfPCell(New Phrase("Total (Sem IVA)"))
        Total_s_iva.HorizontalAlignment = Element.ALIGN_LEFT
        Total_s_iva.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela_de_Totais_de_venda.AddCell(Total_s_iva)
        '*** Valor do total sem iva
        Dim Total_s_iva_Valor As PdfPCell = New PdfPCell(New Phrase(Total_Geral_Sem_IVA_S))
        Total_s_iva_Valor.HorizontalAlignment = Element.ALIGN_RIGHT
        Total_s_iva_Valor.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela_de_Totais_de_venda.AddCell(Total_s_iva_Valor)

        '////////////////////
        '*** Desconto

        Dim Desconto As PdfPCell = New PdfPCell(New Phrase("Desconto"))
        Desconto.HorizontalAlignment = Element.ALIGN_LEFT
        Desconto.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela_de_Totais_de_venda.AddCell(Desconto)
        '***Desconto_Valor
        Dim Desconto_Valor As PdfPCell = New PdfPCell(New Phrase(Desconto_S))
        Desconto_Valor.HorizontalAlignment = Element.ALIGN_RIGHT
        Desconto_Valor.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela_de_Totais_de_venda.AddCell(Desconto_Valor)

        '/////////////////////////
        '*** Valor a pagar
        Dim Valor_a_Pagar As PdfPCell = New PdfPCell(New Phrase("Valor à pagar"))
        Valor_a_Pagar.HorizontalAlignment = Element.ALIGN_LEFT
        Valor_a_Pagar.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela_de_Totais_de_venda.AddCell(Valor_a_Pagar)
        '*** valor a pagar
        Dim Valor_a_Pagar_Valor As PdfPCell = New PdfPCell(New Phrase(Valor_a_pagar_S))
        Valor_a_Pagar_Valor.HorizontalAlignment = Element.ALIGN_RIGHT
        Valor_a_Pagar_Valor.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela_de_Totais_de_venda.AddCell(Valor_a_Pagar_Valor)

        '///////////////////////
        '*** Valor Ja Pago
        Dim Valor_ja_liquidado As PdfPCell = New PdfPCell(New Phrase("Total já liquidado:"))
        Valor_ja_liquidado.HorizontalAlignment = Element.ALIGN_LEFT
        Valor_ja_liquidado.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela_de_Totais_de_venda.AddCell(Valor_ja_liquidado)
        '*** valor ja pago
        Dim Valor_ja_liquidado_Valor As PdfPCell = New PdfPCell(New Phrase(Valor_ja_Pago_S))
        Valor_ja_liquidado_Valor.HorizontalAlignment = Element.ALIGN_RIGHT
        Valor_ja_liquidado_Valor.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela_de_Totais_de_venda.AddCell(Valor_ja_liquidado_Valor)

        '*** Valores de total nao liquidado - pagar à prazo
        Dim Valor_Total_nao_liquidado As PdfPCell = New PdfPCell(New Phrase("Total à prazo"))
        ' The deferred amount is shown under the Total à prazo label and is taken from the
        ' Valor_em_divida50 parameter.
        Valor_Total_nao_liquidado.HorizontalAlignment = Element.ALIGN_LEFT
        Valor_Total_nao_liquidado.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela_de_Totais_de_venda.AddCell(Valor_Total_nao_liquidado)
        '*** valor a prazo
        Dim Valor_de_Total_nao_liquidado_Valor As PdfPCell = New PdfPCell(New Phrase(Valor_de_Divida_S))
        Valor_de_Total_nao_liquidado_Valor.HorizontalAlignment = Element.ALIGN_RIGHT
        Valor_de_Total_nao_liquidado_Valor.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela_de_Totais_de_venda.AddCell(Valor_de_Total_nao_liquidado_Valor)


        '/////////////////////////////////////////////////

        Dim Coluna_T_TOTAL_Total As Integer = 200
        Dim Coluna_T_TOTAL_detalhe As Integer = 200
        Dim Margem_esquerda As Integer = 10

        ' TotalWidth is 200 + 200 + 10 = 410 points, split evenly, so each column is 205 points
        ' wide once LockedWidth applies. ALIGN_CENTER places the table midway between the page
        ' margins.
        Dim Lagura_Total_da_Tabela As Integer = Coluna_T_TOTAL_Total + Coluna_T_TOTAL_detalhe + Margem_esquerda

        Tabela_de_Totais_de_venda.TotalWidth = Lagura_Total_da_Tabela
        Tabela_de_Totais_de_venda.SpacingAfter = Margem_esquerda

        Dim Margem_array(1) As Integer
        Margem_array(0) = Coluna_T_TOTAL_Total
        Margem_array(1) = Coluna_T_TOTAL_detalhe


        '*** ajustes fina;
        Tabela_de_Totais_de_venda.SetWidths(Margem_array)
        Tabela_de_Totais_de_venda.LockedWidth = True

        Return Tabela_de_Totais_de_venda

    End Function

End Class
