' Builds and saves a one-page PDF travel order ("Guia de Marcha") for one employee, then opens it.
' The method looks up the employee and either registers a new document to get a fresh order number
' or reuses the number of an earlier document for a second copy. It then draws a page border and
' writes a centred header, a title carrying the order number and current year, the body text
' naming the destination, and a dated signature block. The document and file stream are always
' closed before the success message is shown and the file is launched.
Imports System.IO
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports Lanrobex
Imports Torvalor
Imports System.Data.OleDb
Public Class GuiaDeMarchaTFC

    ''' <summary>
    ''' A CodigoSeForSegundaVia50 of 0 means a new document. Any other value is taken as the code of
    ''' an existing document whose order number is reused. Destino50 is only the place name printed
    ''' in the body text, not the output path.
    ''' </summary>
    Public Shared Sub CRIAR_RELATORIO(ByVal CodigoFuncionario50 As String, ByVal Destino50 As String, ByVal CodigoSeForSegundaVia50 As Integer, ByVal TipoDeCalculoSalarial50 As String)


        Dim ANO_DA_data_BI, DIA_dt_nasc, ANO_DA_dt_nasc, DIA_data_BI As Integer


        Dim rel_Func As New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim sigla As String
        Dim DIA_formatado, dia_formatado_BI, NOME_DO_MES_dt_nasc, NOME_DO_MES_data_BI As String
        Dim obsecurante As New DocumentosRh(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim titulo_do_documento As String
        titulo_do_documento = "GUIA DE MARCHA"
        Dim Assinar_Como As String
        Assinar_Como = "Guia"
        Dim germanos As New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The employee is fetched by code, passing True and the salary calculation type through
        ' unchanged. Every field printed later (name, function) comes from this result.
        germanos = rel_Func.Busca_um_Funcionario_por_Codigo1(CodigoFuncionario50, True, TipoDeCalculoSalarial50)
        sigla = "GM"
        Dim numero_de_ordem_do_documento As Integer = 0
        ' A new issue registers a document with sigla "GM" and signer "Guia", and keeps the order
        ' number that comes back. A second copy only reads the stored number, so it registers
        ' nothing new.
        If CodigoSeForSegundaVia50 = 0 Then

            numero_de_ordem_do_documento = obsecurante.ADICIONAR_DOCUMENTO(germanos.Codigo_Funcionario, sigla, Assinar_Como)

        Else

            numero_de_ordem_do_documento = obsecurante.BUSCAR_NUMERO_DE_ORDEM_POR_CODIGO(CodigoSeForSegundaVia50)
        End If
        ' The path is relative, so the file lands in the process's current working directory.
        ' FileMode.Create replaces any earlier file for an employee with the same name.
        Dim DESTINO As String = "GUIA" & germanos.Nome & ".pdf"
        Dim fs As New FileStream(DESTINO, FileMode.Create)
        Dim doc As New Document()
        ' The Finally closes the document and stream even if building the content throws. In that
        ' case the exception propagates, and the message and launch below are skipped.
        Try
        ' The writer must be bound to the document and stream before Open, or nothing is written
        ' to the file.
        Dim w As PdfWriter = PdfWriter.GetInstance(doc, fs)

        doc.Open()


        Dim BaseColorGridLine As New BaseColor(Color.Black)
        Dim Letras As Font = FontFactory.GetFont("Times New Roman", 13, Font.BOLD, BaseColorGridLine)
        Dim BaseColorGridLine_TITULO As New BaseColor(Color.Black)
        Dim TITULO As Font = FontFactory.GetFont("Times New Roman", 16, Font.BOLD Or Font.UNDERLINE, BaseColorGridLine_TITULO)
        Dim BaseColorGridLine_TITULO2 As New BaseColor(Color.Red)
        Dim TITULO2 As Font = FontFactory.GetFont("Times New Roman", 16, Font.BOLD Or Font.UNDERLINE, BaseColorGridLine_TITULO2)
        Dim BaseColorGridLine0 As New BaseColor(Color.Black)
        Dim LETRAS_GERAIS As Font = FontFactory.GetFont("Times New Roman", 13, BaseColorGridLine0)
        Dim LETRAS_PEQUENAS As Font = FontFactory.GetFont("Times New Roman", 10, BaseColorGridLine0)
        Dim BaseColorGridLine2 As New BaseColor(Color.Black)
        Dim LETRAS_GIGANTES As Font = FontFactory.GetFont("Times New Roman", 18, Font.BOLD, BaseColorGridLine2)

        ' Direct content draws outside the paragraph flow. A 4-point stroke forms a rectangle from
        ' (20, 30) that is 550 wide and 780 high, with the origin at the bottom-left corner. On
        ' the default A4 page this leaves a frame from x 20 to 570 and y 30 to 810.
        Dim Pagina As PdfContentByte = w.DirectContent
        Pagina.SetLineWidth(4)
        Pagina.Rectangle(20, 30, 550, 780)
        Pagina.ClosePathStroke()


        ' The insignia is read from the application's startup folder. If the file is missing, this
        ' throws, and the Finally still closes the document and stream.
        Dim imagem_do_cabecalho As Image = Image.GetInstance(Application.StartupPath & "/Insigna.png")
        imagem_do_cabecalho.ScaleToFit(50, 70)
        imagem_do_cabecalho.Alignment = Element.ALIGN_CENTER
        doc.Add(imagem_do_cabecalho)

        Dim NOME_DO_ORGAO As New Paragraph(NAVEGANDO.NÓS_SOMOS.Designacao, LETRAS_GERAIS)
        Dim SECCAO As New Paragraph("DEPARTAMENTO DE RECURSOS HUMANOS", LETRAS_GERAIS)

        Dim nummm As Integer
        nummm = numero_de_ordem_do_documento
        ' The order number is passed to the Numeros helper with a length of 3, so the title
        ' carries a fixed-width number.
        Dim nummm_formatado As String = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(nummm, 3)

        ' The title is made of three phrases on one line: black underlined text, the number in
        ' red, then "/" and the current year in black.
        Dim NUMERO_DE_ORDEM As New Phrase(titulo_do_documento & " Nº ", TITULO)
        Dim NUMERO_DE_ORDEM2 As New Phrase(nummm_formatado, TITULO2)

        Dim ano_de_emissao_do_documento As New Phrase("/" & Now.Year, TITULO)

        Dim frase_cabecalho As New Paragraph
        frase_cabecalho.Add(NUMERO_DE_ORDEM)
        frase_cabecalho.Add(NUMERO_DE_ORDEM2)
        frase_cabecalho.Add(ano_de_emissao_do_documento)
        frase_cabecalho.SpacingAfter = 20

        '_______________________________________________________________________________

        doc.Add(Chunk.NEWLINE)
        ' The two blank lines push the organisation name and title below the insignia.
        doc.Add(Chunk.NEWLINE)

        NOME_DO_ORGAO.Alignment = Element.ALIGN_CENTER
        SECCAO.Alignment = Element.ALIGN_CENTER

        frase_cabecalho.Alignment = Element.ALIGN_CENTER
        doc.Add(NOME_DO_ORGAO)
        doc.Add(SECCAO)
        doc.Add(frase_cabecalho)


        '____________________________________________________________
        DIA_dt_nasc = germanos.Data_Nascimento.Day
        NOME_DO_MES_dt_nasc = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(germanos.Data_Nascimento.Month)
        ANO_DA_dt_nasc = germanos.Data_Nascimento.Year
        '_____________________________________________________
        DIA_data_BI = germanos.Data_Bi.Day
        NOME_DO_MES_data_BI = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(germanos.Data_Bi.Month)
        ANO_DA_data_BI = germanos.Data_Bi.Year
        '___________________________________________________
        DIA_formatado = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(DIA_dt_nasc, 2)
        dia_formatado_BI = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(DIA_data_BI, 2)


        Dim Valor_salario_Liquido As String
        Valor_salario_Liquido = germanos.SalarioLiquido.ToString("#,###.00, Kz")


        ' The leading spaces indent the first line of the justified paragraph. The employee's name
        ' is set in the bold Letras font, while the surrounding text uses the regular font.
        Dim Paragrafo1A_parte1 As New Phrase("               Por esta Empresa se faz constar as autoridades a quem o conhecimento deste competir, que segue viagem desta Empresa para " & Destino50 & ", o (a) Senhor (a) ", LETRAS_GERAIS)
        Dim Paragrafo1A_parte2 As New Phrase(germanos.Nome, Letras)
        Dim Paragrafo1A_parte3 As New Phrase(", " & germanos.Funcao, LETRAS_GERAIS)
        Dim Paragrafo1A_parte4 As New Phrase(", em missão de servíço.", LETRAS_GERAIS)




        ' The closing sentence is split across two paragraphs, parti4 and parti5, each with 8
        ' points of spacing after it.
        Dim Paragrafo1B As New Phrase("               Por ser verdade e para que se lhe não ponham impedimento, mandei passar a presente Guia que vai por mim assinada e ", LETRAS_GERAIS)

        Dim Paragrafo1B2 As New Phrase("autenticada com carimbo a óleo em uso nesta Empresa.", LETRAS_GERAIS)

        Dim parti1 As New Paragraph
        parti1.Add(Paragrafo1A_parte1)
        parti1.Add(Paragrafo1A_parte2)
        parti1.Add(Paragrafo1A_parte3)
        parti1.Add(Paragrafo1A_parte4)
        Dim parti2 As New Paragraph
        parti2.SpacingAfter = 8

        Dim parti4 As New Paragraph
        parti4.Add(Paragrafo1B)
        parti4.SpacingAfter = 8

        Dim parti5 As New Paragraph
        parti5.Add(Paragrafo1B2)
        parti5.SpacingAfter = 8

        parti1.Alignment = Element.ALIGN_JUSTIFIED
        parti2.Alignment = Element.ALIGN_JUSTIFIED
        parti4.Alignment = Element.ALIGN_JUSTIFIED
        parti5.Alignment = Element.ALIGN_JUSTIFIED
        parti1.SpacingAfter = 8
        doc.Add(parti1)
        doc.Add(parti2)
        doc.Add(parti4)
        doc.Add(parti5)

        '____________________________________________________________________________________________
        doc.Add(Chunk.NEWLINE)
        doc.Add(Chunk.NEWLINE)
        doc.Add(Chunk.NEWLINE)

        ' The place-and-date line uses today's day formatted to a length of 2 and the month name
        ' from Soldevan. The year is printed as a plain number.
        Dim DIA_de_hoje_videl As String = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Now.Day, 2)
        Dim MES_de_hoje_videl As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
        Dim ANO_de_hoje_videl As Integer = Now.Year

        Dim assinatura_1 As New Paragraph(NAVEGANDO.NÓS_SOMOS.Designacao & ", AOS " & DIA_de_hoje_videl & " DE " & MES_de_hoje_videl & " DE " & ANO_de_hoje_videl, LETRAS_PEQUENAS)
        ' The signature block names the director from NAVEGANDO.NÓS_SOMOS.Gerente, set beneath a
        ' blank underline for the hand signature.
        Dim assinatura_2 As New Paragraph("O DIRECTOR DA EMPRESA", LETRAS_GERAIS)
        Dim assinatura_3 As New Paragraph("__________________________________", LETRAS_GERAIS)
        Dim assinatura_4 As New Paragraph(NAVEGANDO.NÓS_SOMOS.Gerente, LETRAS_GERAIS)

        assinatura_1.Alignment = Element.ALIGN_CENTER
        assinatura_2.Alignment = Element.ALIGN_CENTER
        assinatura_3.Alignment = Element.ALIGN_CENTER
        assinatura_4.Alignment = Element.ALIGN_CENTER


        doc.Add(assinatura_1)
        doc.Add(Chunk.NEWLINE)
        doc.Add(Chunk.NEWLINE)
        doc.Add(Chunk.NEWLINE)
        doc.Add(assinatura_2)
        doc.Add(assinatura_3)
        doc.Add(assinatura_4)

        Finally
            ' The IsOpen check skips Close when Open was never reached. The nested Try lets
            ' fs.Close still run if doc.Close throws.
            Try
                If doc.IsOpen() Then doc.Close()
            Finally
                fs.Close()
            End Try
        End Try

        ' This is reached only when no exception escaped. Process.Start opens the PDF with the
        ' system's default viewer for that file type.
        MessageBox.Show("Documento emitido com sucesso!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Process.Start(DESTINO)
    End Sub

End Class
