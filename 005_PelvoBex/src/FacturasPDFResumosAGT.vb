' Builds a PDF summary of every sale in a date range with iTextSharp, writes it as
' ResumoDeFacturas.pdf in a chosen folder, and opens it with the system's default viewer.
' GERAR_RELATORIO drives the whole flow. It first adds the company header table from
' CRIAR_TABELA_CABECALHO_DO_RELATORIO. Then, for each sale returned by Lanrobex.Venda, it prints a
' framed invoice title, a client line, an item table from CRIAR_TABELA_DE_ITENS_DE_UMA_VENDA and
' that sale's own totals, while adding the same totals into period accumulators. After the loop
' the accumulators go to CRIAR_TABELA_DE_TOTAL_GERALm, and a dated signature block ends the
' document. The three table builders are Shared and keep no state; they share the company data
' read from NAVEGANDO.NÓS_SOMOS and the same layout pattern of a locked total width split by
' relative column widths.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports Lanrobex
Imports Microsoft.VisualBasic
''' <summary>
''' The class has no fields; all state of a run lives in the locals of GERAR_RELATORIO, and the
''' table builders are Shared, so they can be called without an instance.
''' </summary>
Public Class FacturasPDFResumosAGT
    ''' <summary>
    ''' Generates and opens the report for sales between Data_Inicio50 and Data_Fim50; the folder in
    ''' Caminho_da_Pasta50 must exist and be writable, while Mostrar_Actividade_da_EP50 and
    ''' Detalhar_IVA50 are only forwarded to the header and item-table builders. Every block is
    ''' added to the iText document in reading order, so moving an Add call moves that block on the
    ''' page.
    ''' </summary>
    Public Sub GERAR_RELATORIO(ByVal Data_Inicio50 As Date, _
                              ByVal Data_Fim50 As Date, _
                              ByVal Mostrar_Actividade_da_EP50 As Boolean, _
                              ByVal Caminho_da_Pasta50 As String, _
                              ByVal Detalhar_IVA50 As Boolean)


        'Definindo caminho à salvar
        Dim CaminhoDestino As String = Caminho_da_Pasta50 & "/ResumoDeFacturas.pdf"

        'ABRINDO O DOCUMENTO A SER MONTADO
        'SETANDO O NOME E O CAMINHO A SALVAR O PDF
        Dim arquivo As New FileStream(CaminhoDestino, FileMode.Create)
        Try

        'Definimos o tamanho da pagina
        Dim documento As New Document()
        documento.SetPageSize(PageSize.A4)

        'objeto que determina o estilo de escrita do documento
        Dim estilo_de_texto_cabecalho_1, estilo_de_texto_nome_da_fornecedora, estilo_de_texto_declaracao, estilo_de_texto_negrito, estilo_de_texto_detalhes_da_venda As Font
        ' GetInstance binds the writer to both the document and the stream, and it must run before
        ' documento.Open, because Open starts emitting the PDF through this writer.
        Dim estilo_witer = PdfWriter.GetInstance(documento, arquivo)
        Dim cor_escrita, cor_escrita_cabecalho_2, cor_escrita_cabecalho_1 As BaseColor
        documento.Open()

        'DEFINIMOS A COR E TAMANHO DOS CARACTERES QUE IREMOS USAR PARA ESCRVER
        cor_escrita_cabecalho_1 = New BaseColor(Drawing.Color.Red)
        ' Font calls take name, size and colour, or name, size, style and colour; the fonts built
        ' here are shared by all the paragraphs added below, so changing one restyles every place
        ' that uses it.
        estilo_de_texto_cabecalho_1 = FontFactory.GetFont("Times New Roman", 13, cor_escrita_cabecalho_1)

        'DEFINIMOS A COR E TAMANHO DOS CARACTERES QUE IREMOS USAR PARA ESCRVER
        cor_escrita_cabecalho_2 = New BaseColor(Drawing.Color.Black)
        estilo_de_texto_negrito = FontFactory.GetFont("Times New Roman", 13, cor_escrita_cabecalho_2)


        'DEFINIMOS A COR E TAMANHO DOS CARACTERES QUE IREMOS USAR PARA ESCRVER
        Dim get_cor_tarja As BaseColor = New BaseColor(Drawing.Color.Black)
        estilo_de_texto_nome_da_fornecedora = FontFactory.GetFont("TORVALOR", 18, Font.BOLD, get_cor_tarja)


        'DEFINIMOS A COR E TAMANHO DOS CARACTERES QUE IREMOS USAR PARA ESCRVER
        Dim Cor_escrita_declaracao As BaseColor = New BaseColor(Drawing.Color.Black)
        estilo_de_texto_declaracao = FontFactory.GetFont("Times New Roman", 13, Cor_escrita_declaracao)

        'DEFINIMOS A COR E TAMANHO DOS CARACTERES QUE IREMOS USAR PARA ESCRVER
        cor_escrita = New BaseColor(Drawing.Color.Red)
        ' Red Consolas at 13 points is used for the framed headings: each invoice title and the
        ' closing "TOTAL DO PERIODO".
        estilo_de_texto_detalhes_da_venda = FontFactory.GetFont("Consolas", 13, cor_escrita)

        ' This smaller 10-point red font is used only for the note shown under a sale that has no
        ' items.
        Dim estilo_de_texto_observacao As Font = FontFactory.GetFont("Consolas", 10, cor_escrita)

        'LINHA
        Const Line As String = "-----------------------------------------------------------------------------------------------------------------"

        Dim Tabela As New PdfPTable(3) 'CRIAMOS UMA TABELA DE 3 COLUNAS
        ' The table created on the line above is replaced by the builder's result; the header with
        ' logo, company name and contacts is added first, so it sits at the top of the first page,
        ' followed by two blank lines and the centred title.
        Tabela = CRIAR_TABELA_CABECALHO_DO_RELATORIO(Mostrar_Actividade_da_EP50)
        'Adicionamos a a tabela ao documento
        documento.Add(Tabela)

        'Quebrar a linha(salto de linha padrão)
        documento.Add(Chunk.NEWLINE)
        documento.Add(Chunk.NEWLINE)


        Dim Titulo_Recibo As New Paragraph("RESUMO DE FACTURAS", estilo_de_texto_negrito)
        Titulo_Recibo.SpacingAfter = 5
        Titulo_Recibo.Alignment = Element.ALIGN_CENTER
        documento.Add(Titulo_Recibo)


        'AQUI EXECUTAREMOS O PROCEDIMENTO PARA CRIAR A TABELA DE ITENS DINAMICAMENTE RECORRENDO ÀS VENDAS
        Dim Total_de_Venda_Sem_IVA As Double = 0
        ' The period accumulators start at zero and grow once per sale inside the loop. With no
        ' sales in the range they stay zero, and the totals table then shows the zero case of the
        ' "#,###.00" format, which is ".00 KZ" with the culture's decimal separator, because the #
        ' placeholders drop a zero integer part.
        Dim Total_de_Venda_Com_IVA As Double = 0

        Dim Total_de_IVA As Double = 0

        Dim Total_de_Desconto As Double = 0


        Dim Total_de_Valor_a_Pagar As Double = 0
        Dim Total_de_Valor_ja_Pago As Double = 0
        Dim Total_de_Valor_a_Prazo As Double = 0

        ' Both the sale list and the per-sale item lists are loaded through the connection string
        ' held in VARIAVEIS_DE_CONEXAO.dalbenia; which sales fall inside the period is decided by
        ' LISTAR_VENDAS_DE_UM_PERIODO, not here.
        Dim Obj_Venda As New Lanrobex.Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Lista_de_Vendas As New List(Of Lanrobex.Venda)
        Lista_de_Vendas = Obj_Venda.LISTAR_VENDAS_DE_UM_PERIODO(Data_Inicio50, Data_Fim50)

        ' Each sale is first added into the period totals and then rendered, so the final totals
        ' table covers exactly the sales printed above it, including those without items.
        For Each PV As Lanrobex.Venda In Lista_de_Vendas

            'CONTOROLANDO OS TOTAIS
            Total_de_Venda_Sem_IVA = Total_de_Venda_Sem_IVA + PV.Valor_Total_sem_imposto
            Total_de_Venda_Com_IVA = Total_de_Venda_Com_IVA + PV.Valor_Total_Com_imposto
            Total_de_IVA = Total_de_IVA + PV.Valor_Total_IVA
            Total_de_Desconto = Total_de_Desconto + PV.Valor_Desconto_Comercial
            Total_de_Valor_a_Pagar = Total_de_Valor_a_Pagar + PV.Valor_Liquido

            ' Valor_a_prazo is summed into Total_de_Valor_a_Prazo, which reaches the totals table
            ' as "Total à prazo" through the parameter named Valor_em_divida50.
            Total_de_Valor_a_Prazo = Total_de_Valor_a_Prazo + PV.Valor_a_prazo
            Total_de_Valor_ja_Pago = Total_de_Valor_ja_Pago + PV.Valor_JaLiquidado

            Dim Codigo_da_Venda As String = PV.Codigo_Venda
            Dim Nome_Cliente As String = PV.Nome_Cliente
            Dim Codigo_Do_Cliente As String = PV.Codigo_Cliente
            ' Assigning the Date to a String converts it with the current culture, so the "Data:"
            ' text follows the machine's regional date format, while the invoice title below takes
            ' only the Year part.
            Dim Data_de_Venda As String = PV.DataVenda



            Dim Texto_Line As String = Line

            ' The same Paragraph object is added both before and after the invoice title (again on
            ' the Add after the title), so the title is framed by two identical dashed lines;
            ' changing this paragraph's style changes both lines.
            Dim Texto_Line_Superior As Paragraph = New Paragraph(Texto_Line, estilo_de_texto_declaracao)

            Texto_Line_Superior.SpacingAfter = 0
            Texto_Line_Superior.SpacingBefore = 0

            Texto_Line_Superior.Alignment = Element.ALIGN_CENTER
            documento.Add(Texto_Line_Superior)

            ' The title joins the sale code and the sale's year, e.g. Codigo_Venda "15" in year N
            ' renders "Factura nº 15/N".
            Dim Texto_Tipo_Recibo As New Paragraph("Factura nº " & Codigo_da_Venda & "/" & PV.DataVenda.Year, estilo_de_texto_detalhes_da_venda)
            ' Negative spacing on both sides pulls the title up against the dashed line above and
            ' lets the next line sit close below it; setting these to 0 would spread the framed
            ' block out vertically.
            Texto_Tipo_Recibo.SpacingAfter = -10
            Texto_Tipo_Recibo.SpacingBefore = -10

            Texto_Tipo_Recibo.Alignment = Element.ALIGN_CENTER
            documento.Add(Texto_Tipo_Recibo)

            documento.Add(Texto_Line_Superior)

            ' "SN" is printed unless the client code differs from both "0" and "padrao": code "0"
            ' or "padrao" gives "Cliente: (SN)", while code "C7" gives "Cliente: (C7)". The
            ' client's name is read but not printed in this line.
            Dim Codigo_de_Cliente_VALIDO As String = "SN"
            If Codigo_Do_Cliente <> "0" And Codigo_Do_Cliente <> "padrao" Then Codigo_de_Cliente_VALIDO = Codigo_Do_Cliente
            Dim Texto_Nome_do_Cliente As String = "Cliente: (" & Codigo_de_Cliente_VALIDO & ")      Data: " & Data_de_Venda
            Dim Nome_do_Cliente = New Paragraph(Texto_Nome_do_Cliente, estilo_de_texto_negrito)


            Nome_do_Cliente.SpacingAfter = 5
            Nome_do_Cliente.Alignment = Element.ALIGN_LEFT


            documento.Add(Nome_do_Cliente)


            ' Items are loaded by sale code, once for each sale in the loop.
            Dim Obj_itens_da_venda As New Lanrobex.VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim Lista_de_Itens_De_UMa_Venda As New List(Of Lanrobex.VendasDetalhes)
            Lista_de_Itens_De_UMa_Venda = Obj_itens_da_venda.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda)

            ' With zero items the red observation note replaces the table; the sale's totals are
            ' still printed below it and are still counted in the period totals.
            If Lista_de_Itens_De_UMa_Venda.Count > 0 Then
                ' The item table's column count is decided inside the builder from Detalhar_IVA50,
                ' not from the number of items; the builder's result is what gets added.
                Dim Tabela2 = New PdfPTable(Lista_de_Itens_De_UMa_Venda.Count)
                Tabela2 = CRIAR_TABELA_DE_ITENS_DE_UMA_VENDA(Lista_de_Itens_De_UMa_Venda, Detalhar_IVA50)
                documento.Add(Tabela2)
            Else
                Dim Texto_da_Observacao As String = "OBS: Não existêm produtos nesta veda, implica que a venda foi anulada."
                Dim OBS As New Paragraph(Texto_da_Observacao, estilo_de_texto_observacao)

                OBS.SpacingAfter = 10
                OBS.Alignment = Element.ALIGN_LEFT
                documento.Add(OBS)
            End If



            'PROCEDIMENTOS PARA FAZER A IMPRESSÃO DOS TOTAIS DA VENDA
            'NOS FORMATOS DE STRING

            Dim Total_da_Venda_Sem_IVA_String, Total_da_Venda_Com_IVA_String, Total_de_IVA_String, Total_de_Desconto_String, Valor_a_pagar_String, Valor_ja_Pago_String As String

            ' Each amount uses the "#,###.00" format and then turns spaces into dots. Where the
            ' culture groups thousands with a plain space, 1234567.5 becomes "1 234 567,50" and
            ' then "1.234.567,50 KZ"; under a comma-grouping culture it stays "1,234,567.50 KZ".
            ' Values below 1 lose the leading zero, e.g. 0.5 gives ".50 KZ".
            Total_da_Venda_Sem_IVA_String = PV.Valor_Total_sem_imposto.ToString("#,###.00").Replace(" ", ".") & " KZ"
            Total_de_IVA_String = PV.Valor_Total_IVA.ToString("#,###.00").Replace(" ", ".") & " KZ"
            Total_da_Venda_Com_IVA_String = PV.Valor_Total_Com_imposto.ToString("#,###.00").Replace(" ", ".") & " KZ"
            Total_de_Desconto_String = PV.Valor_Desconto_Comercial.ToString("#,###.00").Replace(" ", ".") & " KZ"
            Valor_a_pagar_String = PV.Valor_Liquido.ToString("#,###.00").Replace(" ", ".") & " KZ"
            Valor_ja_Pago_String = PV.Valor_JaLiquidado.ToString("#,###.00").Replace(" ", ".") & " KZ"

            Dim VAlor_a_Pagar_a_prazo_string As String

            VAlor_a_Pagar_a_prazo_string = PV.Valor_a_prazo.ToString("#,###.00").Replace(" ", ".") & " KZ"

            ' The summary lines under each sale use a SpacingBefore of -10 or -5 to sit tight
            ' under the item table or the previous line. Only the last one, "Valor liquidado",
            ' keeps its default space before and adds 5 after, which separates it from the next
            ' sale's dashed line.
            Dim Recivo_Total_sem_IVA As New Paragraph("Valor total (sem IVA): " & Total_da_Venda_Sem_IVA_String, estilo_de_texto_negrito)
            Recivo_Total_sem_IVA.SpacingBefore = -10
            Recivo_Total_sem_IVA.SpacingAfter = 0
            Recivo_Total_sem_IVA.Alignment = Element.ALIGN_LEFT
            documento.Add(Recivo_Total_sem_IVA)

            Dim IVA_row As New Paragraph("IVA: " & Total_de_IVA_String, estilo_de_texto_negrito)
            IVA_row.SpacingBefore = -5
            IVA_row.SpacingAfter = 5
            IVA_row.Alignment = Element.ALIGN_LEFT
            documento.Add(IVA_row)

            Dim Recivo_Total_com_IVA As New Paragraph("Valor total (com IVA): " & Total_da_Venda_Com_IVA_String, estilo_de_texto_negrito)
            Recivo_Total_com_IVA.SpacingBefore = -5
            Recivo_Total_com_IVA.SpacingAfter = 5
            Recivo_Total_com_IVA.Alignment = Element.ALIGN_LEFT
            documento.Add(Recivo_Total_com_IVA)

            Dim Desconto As New Paragraph("Desconto: " & Total_de_Desconto_String, estilo_de_texto_negrito)
            Desconto.SpacingBefore = -5
            Desconto.Alignment = Element.ALIGN_LEFT
            documento.Add(Desconto)


            Dim Total_a_pagar_row As New Paragraph("Total à pagar: " & Valor_a_pagar_String, estilo_de_texto_negrito)
            Total_a_pagar_row.SpacingBefore = -5

            Total_a_pagar_row.Alignment = Element.ALIGN_LEFT
            documento.Add(Total_a_pagar_row)


            Dim Total_a_pagar_a_Prazo_row As New Paragraph("Valor a pagar à prazo: " & VAlor_a_Pagar_a_prazo_string, estilo_de_texto_negrito)
            Total_a_pagar_a_Prazo_row.SpacingBefore = -5
            Total_a_pagar_a_Prazo_row.Alignment = Element.ALIGN_LEFT
            documento.Add(Total_a_pagar_a_Prazo_row)

            Dim Valor_a_Ja_pago_row As New Paragraph("Valor liquidado: " & Valor_ja_Pago_String, estilo_de_texto_negrito)
            Valor_a_Ja_pago_row.SpacingAfter = 5
            Valor_a_Ja_pago_row.Alignment = Element.ALIGN_LEFT
            documento.Add(Valor_a_Ja_pago_row)


        Next

        'FIM DA ITERAÇÃO

        Dim Texto_Line_para_final As String = Line

        ' As with each sale, this closing dashed paragraph is added both before and after "TOTAL
        ' DO PERIODO" so that the heading is framed by two lines.
        Dim Texto_Line_inferior As New Paragraph(Texto_Line_para_final, estilo_de_texto_declaracao)

        Texto_Line_inferior.SpacingAfter = 0
        Texto_Line_inferior.SpacingBefore = 0

        Texto_Line_inferior.Alignment = Element.ALIGN_CENTER
        documento.Add(Texto_Line_inferior)

        Dim Texto_Tipo_Recibo_se As New Paragraph("TOTAL DO PERIODO", estilo_de_texto_detalhes_da_venda)
        Texto_Tipo_Recibo_se.SpacingAfter = -10
        Texto_Tipo_Recibo_se.SpacingBefore = -10

        Texto_Tipo_Recibo_se.Alignment = Element.ALIGN_CENTER
        documento.Add(Texto_Tipo_Recibo_se)

        documento.Add(Texto_Line_inferior)


        '*************************************************************************
        '* TOTAIS DO PERIODO
        '*************************************************************************

        Dim Tabela_CALCULO As New PdfPTable(3)
        ' The _CALCULO copies hold the same values as the accumulators. The call passes seven
        ' amounts by position, in the order the function declares its parameters, so swapping two
        ' arguments would put each amount next to the other's label.
        Dim Total_de_Venda_Com_IVA_CALCULO, Total_de_Venda_Sem_IVA_CALCULO, Total_de_IVA_CALCULO As Double

        Total_de_Venda_Sem_IVA_CALCULO = Total_de_Venda_Sem_IVA
        Total_de_IVA_CALCULO = Total_de_IVA
        Total_de_Venda_Com_IVA_CALCULO = Total_de_Venda_Com_IVA

        Tabela_CALCULO = CRIAR_TABELA_DE_TOTAL_GERALm(Total_de_Venda_Sem_IVA_CALCULO, _
                                                         Total_de_IVA_CALCULO, _
                                                         Total_de_Venda_Com_IVA_CALCULO, _
                                                         Total_de_Desconto, _
                                                         Total_de_Valor_a_Pagar, _
                                                         Total_de_Valor_ja_Pago, _
                                                         Total_de_Valor_a_Prazo)

        'Adicionamos a a tabela ao documento
        documento.Add(Tabela_CALCULO)

        'ASSINATURA E GERENTES

        Dim Dia_de_Agora = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
        ' The signature date comes from the clock at generation time, not from the report period.
        ' It uses today's day number converted with a requested length of 2, the month name looked
        ' up from Now.Month, and Now.Year.
        Dim Nome_do_Mes = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
        Dim Assinante_da_Direita_nome_de_orginsação As String = "O GERENTE DA EMPRESA"

        Dim Data_actual As String

        ' The line reads "<DESIGNATION IN UPPER CASE>, AOS <day> DE <month> DE <year>", and the
        ' designation is the same one shown in the header table.
        Data_actual = UCase(NAVEGANDO.NÓS_SOMOS.Designacao) & ", AOS " & Dia_de_Agora & " DE " & Nome_do_Mes & " DE " & Now.Year

        Dim Data__Assinante_a_Esquerda As New Paragraph(Data_actual, estilo_de_texto_negrito)
        Dim Assinante_da_Direita As New Paragraph(Assinante_da_Direita_nome_de_orginsação, estilo_de_texto_negrito)
        ' The underscore line is the blank space for a signature, placed between the role title
        ' and the manager's name, all centred.
        Dim Linha_imaginaria As New Paragraph("____________________________", estilo_de_texto_negrito)
        Dim Designacao_Do_Gerente As New Paragraph(NAVEGANDO.NÓS_SOMOS.Gerente, estilo_de_texto_negrito)

        Data__Assinante_a_Esquerda.Alignment = Element.ALIGN_CENTER
        Assinante_da_Direita.Alignment = Element.ALIGN_CENTER
        Linha_imaginaria.Alignment = Element.ALIGN_CENTER
        Designacao_Do_Gerente.Alignment = Element.ALIGN_CENTER
        documento.Add(Data__Assinante_a_Esquerda)

        documento.Add(Chunk.NEWLINE)
        documento.Add(Assinante_da_Direita)
        documento.Add(Linha_imaginaria)
        documento.Add(Designacao_Do_Gerente)

        'END OF SIGNATURES

        documento.Close()
        ' The document is closed first so iText writes out the last page and the file structure;
        ' the stream is closed next so that the viewer started by Process.Start opens a complete
        ' file.
        arquivo.Close()

        'ABRIMOS O DOCUMENTO PDF COM A REDER PADRÃO DO SISTEMA
        Process.Start(CaminhoDestino)
        Exit Sub

        Finally
            ' Finally runs both after Exit Sub and when any step above throws, so the file handle
            ' is always released; calling Close on an already closed FileStream again has no
            ' effect.
            arquivo.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Builds one sale's item table: a grey header row, one row per item, then a TOTAL GERAL footer
    ''' whose sums are computed here from the items rather than taken from the sale record.
    ''' Detalhar_IVA50 selects 7 columns instead of 5 and adds the extra header cells and item cells
    ''' only in that case, so the header, the rows and the width array must be changed together.
    ''' </summary>
    Public Shared Function CRIAR_TABELA_DE_ITENS_DE_UMA_VENDA(ByVal Lista_de_Produtos50 As List(Of Lanrobex.VendasDetalhes), ByVal Detalhar_IVA50 As Boolean) As PdfPTable
        'DECLARANDO O NÚMERO DE COLUNAS DA TABELA
        Dim Numero_de_colunas As Integer = 5
        If Detalhar_IVA50 = True Then
            Numero_de_colunas = 7

        Else
            Numero_de_colunas = 5

        End If

        'INICIALIZANDO A TABELA
        Dim Tabela As New PdfPTable(Numero_de_colunas)

        ' Default-cell padding and border apply only to cells added as plain content; every cell
        ' here is a PdfPCell with its own settings.
        Tabela.DefaultCell.Padding = 3
        ' WidthPercentage is set to 30 and then to 100, but LockedWidth is set to True at the end,
        ' so the table is drawn at the fixed TotalWidth and neither percentage takes effect.
        Tabela.WidthPercentage = 30
        Tabela.HorizontalAlignment = Element.ALIGN_LEFT
        Tabela.DefaultCell.BorderWidth = 0.2F

        'SETANDO O TRAMANHO DA TABELA NO NOSSO DOCUMENTO
        Tabela.WidthPercentage = 100

        'DEFININDO OS ESTILOS DE ESCRITA BEM COMO A SUA COR
        Dim cor_escrita_normal As New BaseColor(Drawing.Color.Black)
        Dim Estilo_Normal_10 As Font = FontFactory.GetFont("Times New Roman", 10, cor_escrita_normal)

        Dim cor_escrita_normal_11 As New BaseColor(Drawing.Color.Black)
        ' The third argument 1 is iText's bold style, so the header cells use 11-point bold black
        ' text.
        Dim Estilo_Normal_11 As Font = FontFactory.GetFont("Times New Roman", 11, 1, cor_escrita_normal_11)

        Dim cor_escrita_normal_08 As New BaseColor(Drawing.Color.Black)
        Dim Estilo_Normal_08 As Font = FontFactory.GetFont("Times New Roman", 8, 1, cor_escrita_normal_08)

        ' Gainsboro grey is the background of every header cell, including the two detail-mode
        ' header cells.
        Dim cor_celula_tabela_detalhe As New BaseColor(Drawing.Color.Gainsboro)

        'DESIGNANDO AS COLUNAS 
        Dim Cor_das_Celulas_cabecalho As New BaseColor(Drawing.Color.Red)

        Dim Cor_do_conteudo As New BaseColor(Drawing.Color.Black)

        Dim Cor_Vermelha_times_new_roman_08_Bold As Font


        Cor_Vermelha_times_new_roman_08_Bold = FontFactory.GetFont("Times New Roman", 8, 1, Cor_das_Celulas_cabecalho)

        Dim Preto_times_new_roman_08_Bold As Font = FontFactory.GetFont("Times New Roman", 8, 1, Cor_do_conteudo)

        'CRIANDO AS CELULAS
        Dim Quadradinho As PdfPCell


        'NOME DO PRODUTO
        Dim Nome_do_Produto As PdfPCell


        'PREÇO UNITARIO
        Dim Preco_Unitario As PdfPCell


        'QUANTIDADE
        Dim Quantidade As PdfPCell


        'TOTAL
        Dim Total As PdfPCell


        'TOTAL DA VENDA
        Dim Celula_Total_Venda As PdfPCell


        'IVA
        Dim Celula_IVA As PdfPCell


        'A LINHA O CIMA SERA O CABECALHO
        Quadradinho = New PdfPCell(New Phrase("Nº", Estilo_Normal_11))
        Quadradinho.HorizontalAlignment = Element.ALIGN_CENTER
        Quadradinho.BackgroundColor = cor_celula_tabela_detalhe
        Quadradinho.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela.AddCell(Quadradinho)


        Nome_do_Produto = New PdfPCell(New Phrase("Designação", Estilo_Normal_11))
        Nome_do_Produto.HorizontalAlignment = Element.ALIGN_CENTER
        Nome_do_Produto.BackgroundColor = cor_celula_tabela_detalhe
        Nome_do_Produto.VerticalAlignment = Element.ALIGN_MIDDLE

        Tabela.AddCell(Nome_do_Produto)

        'A LINHA O CIMA SERA O CABECALHO
        Preco_Unitario = New PdfPCell(New Phrase("P. U", Estilo_Normal_11))
        Preco_Unitario.HorizontalAlignment = Element.ALIGN_CENTER
        Preco_Unitario.BackgroundColor = cor_celula_tabela_detalhe
        Preco_Unitario.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela.AddCell(Preco_Unitario)

        'A LINHA O CIMA SERA O CABECALHO
        Quantidade = New PdfPCell(New Phrase("QTD", Estilo_Normal_11))
        Quantidade.HorizontalAlignment = Element.ALIGN_CENTER
        Quantidade.BackgroundColor = cor_celula_tabela_detalhe
        Quantidade.VerticalAlignment = Element.ALIGN_MIDDLE
        Tabela.AddCell(Quantidade)

        Total = New PdfPCell(New Phrase("Total", Estilo_Normal_11))
        Total.HorizontalAlignment = Element.ALIGN_CENTER
        Total.VerticalAlignment = Element.ALIGN_MIDDLE

        Total.BackgroundColor = cor_celula_tabela_detalhe

        Tabela.AddCell(Total)

        ' Only in detail mode are "T. Venda" and "IVA" appended after "Total"; their item cells
        ' are added in the same order further down, and that order is what keeps values under the
        ' right headers.
        If Detalhar_IVA50 = True Then
            Celula_Total_Venda = New PdfPCell(New Phrase("T. Venda", Estilo_Normal_11))
            Celula_Total_Venda.HorizontalAlignment = Element.ALIGN_CENTER
            Celula_Total_Venda.VerticalAlignment = Element.ALIGN_MIDDLE

            Celula_Total_Venda.BackgroundColor = cor_celula_tabela_detalhe
            Tabela.AddCell(Celula_Total_Venda)

            'CELULA DO IVA
            Celula_IVA = New PdfPCell(New Phrase("IVA", Estilo_Normal_11))
            Celula_IVA.HorizontalAlignment = Element.ALIGN_CENTER
            Celula_IVA.BackgroundColor = cor_celula_tabela_detalhe
            Celula_IVA.VerticalAlignment = Element.ALIGN_MIDDLE

            Tabela.AddCell(Celula_IVA)

        End If

        'FIM DO CABECALHO

        'INICIALIZANDO A ITERAÇÃO
        Dim Total_Sem_IVA, Total_Com_IVA_FINAL, Total_IVA As Double
        Total_Sem_IVA = 0
        Total_Com_IVA_FINAL = 0
        Total_IVA = 0

        ' Contador numbers the rows from 1 in list order and is passed with a requested length of
        ' 2 to fill the "Nº" column.
        Dim Contador As Integer = 0
        For Each Detalhe As Lanrobex.VendasDetalhes In Lista_de_Produtos50 'ITERANDO OS PRODUTOS

            'INCREMANETADADO A LINHA DOS PRODUTOS
            Contador += 1

            'DEFININDO O LENGHT QUE VAI TER O Nº
            Dim lenght_number_of_line As Integer = 2

            'GERANDO O Nº DOS PRODUTOS
            Dim numero_da_linha_em_STRING = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, lenght_number_of_line)

            'CRIANDO AS CELULAS QUE IRAO SE INSERIDAS DURANTE A ITERAÇÃO
            Dim Conteudo_do_numero, _
                Conteudo_nome_do_produto, _
                Conteudo_da_preco_Unitario, _
                Conteudo_do_total_Com_IVA, _
                Conteudo_Quantidade, _
                Conteudo_Total_SEM_IVA, _
                Conteudo_Total_Com_IVA As PdfPCell

            Dim Preco_Unitario_ITEM, Preco_total_Com_Iva_ITEM, Quantidade_INT, Total_sem_IVA_item, Total_de_IVA_item As String

            'FIM DA DECLARAÇÃO DE VAIRAVEIS

            'CONVERTENDO PARA FORMATO TEXTO
            Preco_Unitario_ITEM = Detalhe.PU_Comm_Imposto.ToString("#,###.00").Replace(" ", ".")
            Preco_total_Com_Iva_ITEM = Detalhe.PT_com_IMposto.ToString("#,###.00").Replace(" ", ".")
            Quantidade_INT = Detalhe.Quantidade.ToString() & " Un"
            Total_sem_IVA_item = Detalhe.PT_sem_IMPOSTO.ToString("#,###.00").Replace(" ", ".")
            Total_de_IVA_item = Detalhe.Iva_Total.ToString("#,###.00").Replace(" ", ".")

            ' The footer sums grow from these item values only, independent of the totals stored
            ' on the sale itself, which are printed separately below the table.
            Total_Sem_IVA = Total_Sem_IVA + Detalhe.PT_sem_IMPOSTO
            Total_Com_IVA_FINAL = Total_Com_IVA_FINAL + Detalhe.PT_com_IMposto
            Total_IVA = Total_IVA + Detalhe.Iva_Total

            'ATRIBUINDO VALORES AS RESPECTIVAS CELULAS
            Conteudo_do_numero = New PdfPCell(New Phrase(numero_da_linha_em_STRING, Estilo_Normal_10))
            Conteudo_nome_do_produto = New PdfPCell(New Phrase(Detalhe.NomeDoProduto, Estilo_Normal_10))

            Conteudo_da_preco_Unitario = New PdfPCell(New Phrase(Preco_Unitario_ITEM, Estilo_Normal_10))
            Conteudo_Quantidade = New PdfPCell(New Phrase(Quantidade_INT, Estilo_Normal_10))

            Conteudo_do_total_Com_IVA = New PdfPCell(New Phrase(Preco_total_Com_Iva_ITEM, Estilo_Normal_10))
            Conteudo_Total_SEM_IVA = New PdfPCell(New Phrase(Total_sem_IVA_item, Estilo_Normal_10))
            Conteudo_Total_Com_IVA = New PdfPCell(New Phrase(Total_de_IVA_item, Estilo_Normal_10))


            'ALINHANDO AS CELULAS
            Conteudo_do_numero.HorizontalAlignment = Element.ALIGN_CENTER
            Conteudo_do_numero.VerticalAlignment = Element.ALIGN_MIDDLE

            Conteudo_nome_do_produto.HorizontalAlignment = Element.ALIGN_LEFT
            Conteudo_nome_do_produto.VerticalAlignment = Element.ALIGN_MIDDLE

            Conteudo_da_preco_Unitario.HorizontalAlignment = Element.ALIGN_LEFT
            Conteudo_da_preco_Unitario.VerticalAlignment = Element.ALIGN_MIDDLE
            Conteudo_Quantidade.HorizontalAlignment = Element.ALIGN_CENTER
            Conteudo_Quantidade.VerticalAlignment = Element.ALIGN_MIDDLE
            Conteudo_do_total_Com_IVA.HorizontalAlignment = Element.ALIGN_LEFT
            Conteudo_do_total_Com_IVA.VerticalAlignment = Element.ALIGN_MIDDLE
            Conteudo_Total_SEM_IVA.HorizontalAlignment = Element.ALIGN_LEFT
            Conteudo_Total_SEM_IVA.VerticalAlignment = Element.ALIGN_MIDDLE
            Conteudo_Total_Com_IVA.HorizontalAlignment = Element.ALIGN_LEFT
            Conteudo_Total_Com_IVA.VerticalAlignment = Element.ALIGN_MIDDLE

            'ADICIONAR AS LINHAS A TABELA
            Tabela.AddCell(Conteudo_do_numero)
            Tabela.AddCell(Conteudo_nome_do_produto)

            Tabela.AddCell(Conteudo_da_preco_Unitario)
            Tabela.AddCell(Conteudo_Quantidade)
            ' PdfPTable fills cells left to right and starts a new row after the last column, so
            ' each item must add exactly as many cells as there are columns, in header order.
            Tabela.AddCell(Conteudo_do_total_Com_IVA)

            If Detalhar_IVA50 = True Then
                Tabela.AddCell(Conteudo_Total_SEM_IVA)
                Tabela.AddCell(Conteudo_Total_Com_IVA)
            End If

        Next
        'FIM DA ITERAÇÃO
        'RODAPE DA TABELA ONDE HAVERA OS TOTAIS
        ' colspan = 4, a celula TOTAL GERAL ocupa as quatro primeiras colunas

        Dim Rodape_Tabela_Total As PdfPCell
        ' The footer label spans 4 columns (Nº, Designação, P. U and QTD). In the 7-column layout
        ' the three sums then land under Total (with VAT), T. Venda (without VAT) and IVA,
        ' completing the row with 4 + 3 = 7 cells.
        Rodape_Tabela_Total = New PdfPCell(New Phrase("TOTAL GERAL", Estilo_Normal_10))
        Rodape_Tabela_Total.HorizontalAlignment = Element.ALIGN_CENTER
        Rodape_Tabela_Total.VerticalAlignment = Element.ALIGN_MIDDLE
        Rodape_Tabela_Total.Colspan = 4

        Tabela.AddCell(Rodape_Tabela_Total)

        'CABECALHO DOS TOTAIS

        'CRIANDO AS CELULAS DOS TOTAIS
        Dim Conteudo_total_de_venda, _
            Conteudo_Total_sem_IVa_Geral, _
            Conteudo_Total_de_IVA As PdfPCell


        Dim Total_de_Venda_Com_IVA As String
        Dim Total_de_Venda_Sem_IVA As String
        Dim Total_de_IVA_String As String


        'CONVERSAO DE VARIAVEIS TEXT 
        Total_de_Venda_Com_IVA = Total_Com_IVA_FINAL.ToString("#,###.00").Replace(" ", ".")
        Total_de_Venda_Sem_IVA = Total_Sem_IVA.ToString("#,###.00").Replace(" ", ".")
        Total_de_IVA_String = Total_IVA.ToString("#,###.00").Replace(" ", ".")

        'STRIBUINDO AS VARIAVEIS A CELULAS
        Conteudo_total_de_venda = New PdfPCell(New Phrase(Total_de_Venda_Com_IVA, Estilo_Normal_10))
        Conteudo_Total_sem_IVa_Geral = New PdfPCell(New Phrase(Total_de_Venda_Sem_IVA, Estilo_Normal_10))
        Conteudo_Total_de_IVA = New PdfPCell(New Phrase(Total_de_IVA_String, Estilo_Normal_10))


        'ALINHANDO AS CELULAS

        Conteudo_total_de_venda.HorizontalAlignment = Element.ALIGN_LEFT
        Conteudo_total_de_venda.VerticalAlignment = Element.ALIGN_MIDDLE

        Conteudo_Total_sem_IVa_Geral.HorizontalAlignment = Element.ALIGN_LEFT
        Conteudo_Total_sem_IVa_Geral.VerticalAlignment = Element.ALIGN_MIDDLE

        Conteudo_Total_de_IVA.HorizontalAlignment = Element.ALIGN_LEFT
        Conteudo_Total_de_IVA.VerticalAlignment = Element.ALIGN_MIDDLE

        'ADICIONADNO COLUNAS À TABELA

        Tabela.AddCell(Conteudo_total_de_venda)
        Tabela.AddCell(Conteudo_Total_sem_IVa_Geral)
        Tabela.AddCell(Conteudo_Total_de_IVA)


        'dEFININDO AS MEDIDAS DOS ESPACOS DA TABELA
        Dim Ancho_espaco_do_Numero, _
            Ancho_espaco_do_nome_Produto, _
            Ancho_espaco_do_preco_Unitario, _
            Ancho_espaco_do_preco_total_com_liva, _
            Ancho_espaco_da_Quantidade, _
            Ancho_espaco_da_totaL, _
            Ancho_espaco_da_totaL_sem_iva As Integer


        'DEFININDO LARGURAS
        Ancho_espaco_do_Numero = 25
        Ancho_espaco_do_nome_Produto = 180
        Ancho_espaco_do_preco_Unitario = 70
        Ancho_espaco_da_totaL_sem_iva = 40
        Ancho_espaco_do_preco_total_com_liva = 70
        Ancho_espaco_da_totaL = 70
        Ancho_espaco_da_Quantidade = 60


        ' This holds the width of the two detail columns, and it is added into the total width
        ' even when those columns are not shown: 25 + 180 + 70 + 40 + 70 + (70 + 60) + 10 = 525
        ' points.
        Dim total_de_colunas_a_ser_adcionadas As Integer = Ancho_espaco_da_totaL + Ancho_espaco_da_Quantidade
        Dim Espaco_da_margem_esquerda As Integer = 10


        'SOMANDO OS ESPACOS PARA TERMOS O ESPAÇO TOTAL A OCUPAR


        Dim total_geral_da_tabela = Ancho_espaco_do_Numero + Ancho_espaco_do_nome_Produto + Ancho_espaco_do_preco_Unitario + Ancho_espaco_da_totaL_sem_iva + Ancho_espaco_do_preco_total_com_liva + total_de_colunas_a_ser_adcionadas + Espaco_da_margem_esquerda


        Tabela.TotalWidth = total_geral_da_tabela
        Tabela.SpacingAfter = Espaco_da_margem_esquerda


        'DEFININDO O ARRAY DAS LARGURAS DAS NOSSAS COLUNAS
        Dim Array_de_Larguras(Numero_de_colunas - 1) As Integer
        Array_de_Larguras(0) = Ancho_espaco_do_Numero
        Array_de_Larguras(1) = Ancho_espaco_do_nome_Produto
        Array_de_Larguras(2) = Ancho_espaco_do_preco_Unitario
        Array_de_Larguras(3) = Ancho_espaco_da_totaL_sem_iva
        Array_de_Larguras(4) = Ancho_espaco_do_preco_total_com_liva


        'QUANDO FOR PARA DETALHAR O IVA ACRESCENTAMOS AS DUAS COLUNAS
        If Detalhar_IVA50 = True Then
            Array_de_Larguras(5) = Ancho_espaco_da_totaL
            Array_de_Larguras(6) = Ancho_espaco_da_Quantidade
        End If

        'SETAMOS AS LARGURAS
        Tabela.SetWidths(Array_de_Larguras)
        ' LockedWidth makes iText draw the table at exactly TotalWidth, whatever the page margins
        ' or WidthPercentage.
        Tabela.LockedWidth = True


        'fim da montagem da tabela de itens
        Return Tabela

    End Function


    ''' <summary>
    ''' Builds the report header as a single row of three cells: the logo, the company name with an
    ''' optional activity line, and the NIF, phone and address lines, all read from
    ''' NAVEGANDO.NÓS_SOMOS and the application folder.
    ''' </summary>
    Public Shared Function CRIAR_TABELA_CABECALHO_DO_RELATORIO(ByVal Mostrar_Actividade_da_Empresa50 As Boolean) As PdfPTable
        'DECLARANDO O NÚMERO DE COLUNAS DA TABELA
        Dim Numero_de_colunas As Integer = 3
        Dim Tabela As New PdfPTable(Numero_de_colunas)

        Tabela.DefaultCell.Padding = 3
        Tabela.WidthPercentage = 30
        Tabela.HorizontalAlignment = Element.ALIGN_LEFT
        Tabela.DefaultCell.BorderWidth = 0.2F

        'SETANDO O TRAMANHO DA TABELA NO NOSSO DOCUMENTO
        Tabela.WidthPercentage = 100

        'DEFININDO OS ESTILOS DE ESCRITA BEM COMO A SUA COR
        Dim cor_escrita_normal As New BaseColor(Drawing.Color.Black)
        Dim Estilo_Normal As Font = FontFactory.GetFont("Times New Roman", 8, cor_escrita_normal)

        Dim cor_escrita_normal_negrito As New BaseColor(Drawing.Color.Black)
        Dim Estilo_negrito As Font = FontFactory.GetFont("Times New Roman", 8, 1, cor_escrita_normal_negrito)


        'DESIGNANDO AS COLUNAS 
        Dim Cor_das_Celulas_cabecalho, Cor_do_conteudo As BaseColor
        Cor_das_Celulas_cabecalho = New BaseColor(Drawing.Color.Red)
        Cor_do_conteudo = New BaseColor(Drawing.Color.Black)

        Dim Cor_Vermelha_times_new_roman_08_Bold As Font = FontFactory.GetFont("Times New Roman", 8, 1, Cor_das_Celulas_cabecalho)
        Dim Preto_times_new_roman_08_Bold As Font = FontFactory.GetFont("Times New Roman", 8, 1, Cor_do_conteudo)

        'COLUNA DA MARCA
        Dim Celula_da_marca As PdfPCell
        Dim Celula_contactos As PdfPCell


        'COLUNA DA MARCA
        'INSERINDO O LOGO NAS NOSSA CELULA
        Celula_da_marca = New PdfPCell(New Phrase())
        Celula_da_marca.HorizontalAlignment = Element.ALIGN_CENTER
        Celula_da_marca.VerticalAlignment = Element.ALIGN_MIDDLE


        'INSERINDO O LOGOTIPO
        Dim ancho_espac As Integer = 50

        ' Insigna.png is loaded from the executable's startup folder; if the file is missing,
        ' GetInstance throws and the exception ends the report run. ScalePercent(10) draws the
        ' image at a tenth of its natural size, e.g. 500 units wide becomes 50, before AddElement
        ' places it in the cell.
        Dim Imagem_1 As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(Windows.Forms.Application.StartupPath & "/Insigna.png")

        Dim percentagem_imagem As Integer = 10
        'DEFININDO UM AUTO SCALE PARA O NOSSO LOGO DE MODO A FICAR PROPORCONAL
        Imagem_1.ScalePercent(percentagem_imagem)

        Celula_da_marca.AddElement(Imagem_1)
        Tabela.AddCell(Celula_da_marca)

        'ESTA COLUNA A DO DA DESIGMAÇÃO
        Dim Nome_da_Empresa As PdfPCell
        Dim NOME_DA_EP As String = NAVEGANDO.NÓS_SOMOS.Designacao
        Dim Actividade_da_Empresa As String = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa

        Dim NOME_DA_EMPREAS_Actividade As String

        NOME_DA_EMPREAS_Actividade = ""

        ' False gives the name followed by a line break; True puts the activity text on a second
        ' line below the name.
        If Mostrar_Actividade_da_Empresa50 = False Then

            NOME_DA_EMPREAS_Actividade = NOME_DA_EP & vbCrLf

        Else

            NOME_DA_EMPREAS_Actividade = NOME_DA_EP & vbCrLf & Actividade_da_Empresa
        End If

        'COLOCANDO A DESIGNACAO
        Nome_da_Empresa = New PdfPCell(New Phrase(NOME_DA_EMPREAS_Actividade))
        Nome_da_Empresa.HorizontalAlignment = Element.ALIGN_CENTER
        Nome_da_Empresa.VerticalAlignment = Element.ALIGN_MIDDLE

        Tabela.AddCell(Nome_da_Empresa)


        Dim NIF_EP As String
        Dim Telefone_da_EP As String
        Dim Endereco_da_EP As String

        NIF_EP = "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte
        Telefone_da_EP = "Telefone: " & NAVEGANDO.NÓS_SOMOS.Telefones
        Endereco_da_EP = "Endereço: " & NAVEGANDO.NÓS_SOMOS.Endereco

        ' The three contact lines are joined with vbCrLf, so each one renders on its own line
        ' inside the cell.
        Dim dados_EP As String = NIF_EP & vbCrLf & Telefone_da_EP & vbCrLf & Endereco_da_EP

        'DADOS DA EMPREAS
        Celula_contactos = New PdfPCell(New Phrase(dados_EP))
        Celula_contactos.HorizontalAlignment = Element.ALIGN_LEFT
        Celula_contactos.VerticalAlignment = Element.ALIGN_LEFT

        Tabela.AddCell(Celula_contactos)


        Dim cabecalho_da_marca As Integer = 70
        Dim cabecalho_Nome_da_Empresa As Integer = 420
        Dim cabecalho_contactos_da_Empresa As Integer = 30
        Dim Espaco_da_margem_esquerda As Integer = 10

        ' The fixed width is 70 + 420 + 30 + 10 = 530 points.
        Dim total_geral_da_tabela = cabecalho_da_marca + cabecalho_Nome_da_Empresa + cabecalho_contactos_da_Empresa + Espaco_da_margem_esquerda


        Tabela.TotalWidth = total_geral_da_tabela
        Tabela.SpacingAfter = Espaco_da_margem_esquerda

        'DEFININDO  O ARRAY DAS LARGURAS DAS NOSSAS COLUNAS
        Dim Array_de_Larguras() As Integer = {cabecalho_da_marca, cabecalho_Nome_da_Empresa, cabecalho_Nome_da_Empresa}

        'SETAMOS AS LARGURAS
        Tabela.SetWidths(Array_de_Larguras)
        Tabela.LockedWidth = True

        'fim da montagem do cabecalho da empresa
        Return Tabela
    End Function
    ''' <summary>
    ''' Builds the period totals as a two-column table of seven label/value rows: Total (Com IVA),
    ''' Total IVA, Total (Sem IVA), Desconto, Valor à pagar, Total já liquidado and Total à prazo.
    ''' The row order comes from the AddCell sequence, not from the parameter order.
    ''' </summary>
    Public Shared Function CRIAR_TABELA_DE_TOTAL_GERALm(ByVal Total_de_Venda_Sem_IVA50 As Double, _
                                                        ByVal Total_IVA50 As Double, _
                                                        ByVal Total_com_IVA50 As Double, _
                                                        ByVal Desconto50 As Double, _
                                                        ByVal Valor_a_pagar50 As Double, _
                                                        ByVal Valor_ja_Pago50 As Double, _
                                                        ByVal Valor_em_divida50 As Double) As PdfPTable
        'DECLARANDO O NÚMERO DE COLUNAS DA TABELA
        Dim Numero_de_colunas As Integer = 2
        Dim Tabela As New PdfPTable(Numero_de_colunas)

        Tabela.DefaultCell.Padding = 3
        Tabela.WidthPercentage = 30
        ' The table is centred horizontally; with LockedWidth set later, it is 410 points wide
        ' regardless of WidthPercentage.
        Tabela.HorizontalAlignment = Element.ALIGN_CENTER
        Tabela.DefaultCell.BorderWidth = 0.2F

        'SETANDO O TRAMANHO DA TABELA NO NOSSO DOCUMENTO
        Tabela.WidthPercentage = 100

        'DEFININDO OS ESTILOS DE ESCRITA BEM COMO A SUA COR
        Dim cor_escrita_normal As New BaseColor(Drawing.Color.Black)
        Dim Estilo_Normal As Font = FontFactory.GetFont("Times New Roman", 8, cor_escrita_normal)

        Dim cor_escrita_normal_negrito As New BaseColor(Drawing.Color.Black)
        Dim Estilo_negrito As Font = FontFactory.GetFont("Times New Roman", 8, 1, cor_escrita_normal_negrito)

        Dim Cor_das_Celulas_cabecalho, Cor_do_conteudo As BaseColor
        Cor_das_Celulas_cabecalho = New BaseColor(Drawing.Color.Red)
        Cor_do_conteudo = New BaseColor(Drawing.Color.Black)

        Dim Cor_Vermelha_times_new_roman_08_Bold As Font
        Dim Preto_times_new_roman_08_Bold As Font

        Cor_Vermelha_times_new_roman_08_Bold = FontFactory.GetFont("Times New Roman", 8, 1, Cor_das_Celulas_cabecalho)
        Preto_times_new_roman_08_Bold = FontFactory.GetFont("Times New Roman", 8, 1, Cor_do_conteudo)

        'CELULAS DOS TITULOS
        Dim Cabecalho_Total_de_venda, _
            Cabecalho_Total_sem_IVA, _
            Cabecalho_Total_IVA, _
            Cabecalho_Desconto_da_factura, _
            Cabecalho_Valor_a_pagar, _
            Cabecalho_Valor_ja_Pago, _
            Cabecalho_Valor_em_divida As PdfPCell


        'CELULAS DOS VALORES
        Dim TOTAL_SEM_IVA_Celula, _
            Preco_total_Com_Iva_ITEM, _
            Total_DESCONTO_Celula, _
            TOTAL_IVA_CELULA, _
            Valor_a_pagar_Celula, _
            Valor_ja_Pago_Celula, _
            Valor_em_Prazo_Celula As PdfPCell


        Dim Total_de_Venda_Com_IVA As String
        Dim Total_de_Venda_Sem_IVA As String
        Dim Total_de_IVA_String As String
        Dim Total_de_Desconto_String As String
        Dim Valor_a_pagar_string As String
        Dim VALOR_ja_Pago_string As String
        Dim Valor_ja_devido_string As String

        ' Unlike the item table, these amounts carry the " KZ" suffix, matching the per-sale
        ' summary lines; the same space-to-dot replacement and dropped leading zero apply.
        Total_de_Venda_Sem_IVA = Total_de_Venda_Sem_IVA50.ToString("#,###.00").Replace(" ", ".") & " KZ"
        Total_de_IVA_String = Total_IVA50.ToString("#,###.00").Replace(" ", ".") & " KZ"
        Total_de_Venda_Com_IVA = Total_com_IVA50.ToString("#,###.00").Replace(" ", ".") & " KZ"
        Total_de_Desconto_String = Desconto50.ToString("#,###.00").Replace(" ", ".") & " KZ"
        Valor_a_pagar_string = Valor_a_pagar50.ToString("#,###.00").Replace(" ", ".") & " KZ"
        VALOR_ja_Pago_string = Valor_ja_Pago50.ToString("#,###.00").Replace(" ", ".") & " KZ"
        Valor_ja_devido_string = Valor_em_divida50.ToString("#,###.00").Replace(" ", ".") & " KZ"

        'STRIBUINDO AS VARIAVEIS A CELULAS
        Cabecalho_Total_de_venda = New PdfPCell(New Phrase("Total (Com IVA)"))
        Preco_total_Com_Iva_ITEM = New PdfPCell(New Phrase(Total_de_Venda_Com_IVA))

        Cabecalho_Total_IVA = New PdfPCell(New Phrase("Total IVA"))
        TOTAL_IVA_CELULA = New PdfPCell(New Phrase(Total_de_IVA_String))

        Cabecalho_Total_sem_IVA = New PdfPCell(New Phrase("Total (Sem IVA)"))
        TOTAL_SEM_IVA_Celula = New PdfPCell(New Phrase(Total_de_Venda_Sem_IVA))

        Cabecalho_Desconto_da_factura = New PdfPCell(New Phrase("Desconto"))
        Total_DESCONTO_Celula = New PdfPCell(New Phrase(Total_de_Desconto_String))

        Cabecalho_Valor_a_pagar = New PdfPCell(New Phrase("Valor à pagar"))
        Valor_a_pagar_Celula = New PdfPCell(New Phrase(Valor_a_pagar_string))

        Cabecalho_Valor_ja_Pago = New PdfPCell(New Phrase("Total já liquidado:"))
        Valor_ja_Pago_Celula = New PdfPCell(New Phrase(VALOR_ja_Pago_string))

        Cabecalho_Valor_em_divida = New PdfPCell(New Phrase("Total à prazo"))
        Valor_em_Prazo_Celula = New PdfPCell(New Phrase(Valor_ja_devido_string))

        'ALINHANDO AS CELULAS
        Cabecalho_Total_de_venda.HorizontalAlignment = Element.ALIGN_LEFT
        Cabecalho_Total_de_venda.VerticalAlignment = Element.ALIGN_MIDDLE

        ' Labels are left-aligned and values right-aligned, so the numbers line up on the right
        ' edge of the second column.
        Preco_total_Com_Iva_ITEM.HorizontalAlignment = Element.ALIGN_RIGHT
        Preco_total_Com_Iva_ITEM.VerticalAlignment = Element.ALIGN_MIDDLE

        'os valores numericos ficam alinhados a direita
        Cabecalho_Total_sem_IVA.HorizontalAlignment = Element.ALIGN_LEFT
        Cabecalho_Total_sem_IVA.VerticalAlignment = Element.ALIGN_MIDDLE

        TOTAL_SEM_IVA_Celula.HorizontalAlignment = Element.ALIGN_RIGHT
        TOTAL_SEM_IVA_Celula.VerticalAlignment = Element.ALIGN_MIDDLE

        Cabecalho_Total_IVA.HorizontalAlignment = Element.ALIGN_LEFT
        Cabecalho_Total_IVA.VerticalAlignment = Element.ALIGN_MIDDLE

        TOTAL_IVA_CELULA.HorizontalAlignment = Element.ALIGN_RIGHT
        TOTAL_IVA_CELULA.VerticalAlignment = Element.ALIGN_MIDDLE

        Cabecalho_Desconto_da_factura.HorizontalAlignment = Element.ALIGN_LEFT
        Cabecalho_Desconto_da_factura.VerticalAlignment = Element.ALIGN_MIDDLE

        Total_DESCONTO_Celula.HorizontalAlignment = Element.ALIGN_RIGHT
        Total_DESCONTO_Celula.VerticalAlignment = Element.ALIGN_MIDDLE

        Cabecalho_Valor_a_pagar.HorizontalAlignment = Element.ALIGN_LEFT
        Cabecalho_Valor_a_pagar.VerticalAlignment = Element.ALIGN_MIDDLE

        Valor_a_pagar_Celula.HorizontalAlignment = Element.ALIGN_RIGHT
        Valor_a_pagar_Celula.VerticalAlignment = Element.ALIGN_MIDDLE

        Cabecalho_Valor_ja_Pago.HorizontalAlignment = Element.ALIGN_LEFT
        Cabecalho_Valor_ja_Pago.VerticalAlignment = Element.ALIGN_MIDDLE

        Valor_ja_Pago_Celula.HorizontalAlignment = Element.ALIGN_RIGHT
        Valor_ja_Pago_Celula.VerticalAlignment = Element.ALIGN_MIDDLE

        Cabecalho_Valor_em_divida.HorizontalAlignment = Element.ALIGN_LEFT
        Cabecalho_Valor_em_divida.VerticalAlignment = Element.ALIGN_MIDDLE

        Valor_em_Prazo_Celula.HorizontalAlignment = Element.ALIGN_RIGHT
        Valor_em_Prazo_Celula.VerticalAlignment = Element.ALIGN_MIDDLE

        'ADICIONANDO AS CELULAS À TABELA
        Tabela.AddCell(Cabecalho_Total_de_venda)
        Tabela.AddCell(Preco_total_Com_Iva_ITEM)

        Tabela.AddCell(Cabecalho_Total_IVA)
        Tabela.AddCell(TOTAL_IVA_CELULA)

        Tabela.AddCell(Cabecalho_Total_sem_IVA)
        Tabela.AddCell(TOTAL_SEM_IVA_Celula)

        Tabela.AddCell(Cabecalho_Desconto_da_factura)
        Tabela.AddCell(Total_DESCONTO_Celula)

        Tabela.AddCell(Cabecalho_Valor_a_pagar)
        Tabela.AddCell(Valor_a_pagar_Celula)

        Tabela.AddCell(Cabecalho_Valor_ja_Pago)
        Tabela.AddCell(Valor_ja_Pago_Celula)

        Tabela.AddCell(Cabecalho_Valor_em_divida)
        Tabela.AddCell(Valor_em_Prazo_Celula)


        Dim Ancho_da_esquerda, Ancho_da_direita As Integer
        Ancho_da_direita = 200
        Ancho_da_esquerda = 200

        Dim Espaco_da_margem_esquerda As Integer = 10

        ' The total is 200 + 200 + 10 = 410 points; since the widths {200,200} are proportions,
        ' each column gets 205 points, and the same 10 is also used as the space after the table.
        Dim total_geral_da_tabela = Ancho_da_direita + Ancho_da_esquerda + Espaco_da_margem_esquerda
        Tabela.TotalWidth = total_geral_da_tabela
        Tabela.SpacingAfter = Espaco_da_margem_esquerda

        'DEFININDO  O ARRAY DAS LARGURAS DAS NOSSAS COLUNAS
        Dim Array_de_Larguras() As Integer = {Ancho_da_direita, Ancho_da_esquerda}

        'SETAMOS AS LARGURAS
        Tabela.SetWidths(Array_de_Larguras)
        Tabela.LockedWidth = True

        'fim da montagem da tabela de totais
        Return Tabela

    End Function
End Class
