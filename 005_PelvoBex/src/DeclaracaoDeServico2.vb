' Builds a one-page PDF service declaration for a single employee and saves it in the current
' working directory under a name built from the employee's name. It loads the employee by code,
' then registers a new "DS" document or looks up the order number of an existing one. Next it
' draws a page border, the logo, a header with the order number and year, and a justified body.
' The body takes birth and identity-card dates, the salary and the given purpose. It ends with a
' dated signature block. The file is always closed in Finally before the success message is shown
' and the file is opened.
Imports Lanrobex
Public Class DeclaracaoDeServico2
    ''' <summary>
    ''' Efeito50 is the declaration's purpose: it is stored with a new document record and repeated
    ''' in the closing note. CodigoSeForSegundaVia50 chooses the path: 0 registers a new document,
    ''' and any other value is the code of an existing document whose number is reused.
    ''' </summary>
    Public Shared Sub CRIAR_RELATORIO(ByVal Efeito50 As String, ByVal CodigoFuncionario50 As String, ByVal CodigoSeForSegundaVia50 As Integer, _
                             ByVal TipoDeCalculoSalarial50 As String)
        Dim Funcionario10 As New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim Ano_do_bi, Ano_do_Nasc As Integer
        Dim DiaDonasc, DiaDobi As Integer
        Dim DIA_nasc2, DIA_bi2 As String
        Dim Funcionario As New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Only the record returned by this lookup is used afterwards. Every employee field printed
        ' below comes from it, so the object built on the line above is replaced.
        Funcionario = Funcionario10.Busca_um_Funcionario_por_Codigo1(CodigoFuncionario50, True, TipoDeCalculoSalarial50)
        Dim Documentos As New DocumentosRh(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim Sigla_Declaraçao As String

            ' Document type code stored with a new record by ADICIONAR_DOCUMENTO.
            Sigla_Declaraçao = "DS"

        Dim Numero_de_Ordem_para_Declaracoes_As_Retorn As Integer = 0
        ' With 0, a new record is added and its returned number is printed. With any other code,
        ' the number stored for that code is reprinted, so reissuing keeps the original order
        ' number.
        If CodigoSeForSegundaVia50 = 0 Then
            Numero_de_Ordem_para_Declaracoes_As_Retorn = Documentos.ADICIONAR_DOCUMENTO(Funcionario.Codigo_Funcionario, Sigla_Declaraçao, Efeito50)
        Else
            Numero_de_Ordem_para_Declaracoes_As_Retorn = Documentos.BUSCAR_NUMERO_DE_ORDEM_POR_CODIGO(CodigoSeForSegundaVia50)
        End If

        
        Dim Efeito As String = Efeito50


        Dim StringFile As String
    
        ' This is a relative path, so it resolves against the process's current directory. Two
        ' employees with the same name write to the same file.
        StringFile = "DECL" & Funcionario.Nome & ".pdf"
        ' FileMode.Create overwrites any earlier declaration with this name. The stream is opened
        ' outside Try, so if opening fails, nothing is left to close.
        Dim fs As New System.IO.FileStream(StringFile, IO.FileMode.Create)
        Dim document As New iTextSharp.text.Document
        Try

        ' we create a writer that listens to the document
        ' and directs a PDF-stream to a file
        Dim writer As iTextSharp.text.pdf.PdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(document, fs)

        ' we open document to write //abrimos o documento para escrever

        Dim bfHTR As iTextSharp.text.BaseColor, bfital As iTextSharp.text.BaseColor, bfRED As iTextSharp.text.BaseColor, bfParagraf As iTextSharp.text.BaseColor, bfcinzento As iTextSharp.text.BaseColor
        ' The document must be open before DirectContent is used or any element is added.
        document.Open()
        bfHTR = New iTextSharp.text.BaseColor(System.Drawing.Color.Black)
        Dim TextoParaparagrafos As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("Times New Roman", 13, iTextSharp.text.Font.BOLD, bfHTR)
        bfital = New iTextSharp.text.BaseColor(System.Drawing.Color.Black)
        ' Adding the two style flags gives a font that is both underlined and bold. It is used for
        ' the black parts of the header.
        Dim Texto_dos_cabecalhos_Versao_preta As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("Times New Roman", 16, iTextSharp.text.Font.UNDERLINE + iTextSharp.text.Font.BOLD, bfital)
        bfRED = New iTextSharp.text.BaseColor(System.Drawing.Color.Red)
        ' Same style as the black header font but red, so the order number stands out between the
        ' black header texts.
        Dim Texto_dos_cabecalhos_Versao_vermelha As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("Times New Roman", 16, iTextSharp.text.Font.UNDERLINE + iTextSharp.text.Font.BOLD, bfRED)
        bfParagraf = New iTextSharp.text.BaseColor(System.Drawing.Color.Black)
        bfcinzento = New iTextSharp.text.BaseColor(System.Drawing.Color.Black)
        Dim TextoGrande As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("Times New Roman", 13, bfParagraf)
        Dim TextoPequenoRodape As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("Times New Roman", 10, bfParagraf)
        Dim TextoParaCabelahoDeclaracoes As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("Times New Roman", 18, iTextSharp.text.Font.BOLD, bfcinzento)
        ' DirectContent draws at absolute page coordinates, independent of the flowing paragraphs
        ' added with document.Add.
        Dim content As iTextSharp.text.pdf.PdfContentByte = writer.DirectContent
        'in order to add a rectangle we need to set its line width
        content.SetLineWidth(4)
        'crear um rectangulo e seleccionar o tipo de linha seguinte
        content.Rectangle(20, 30, 550, 780)
        content.ClosePathStroke()
        ' The logo bundled in the application folder is the default. The configured logo path
        ' replaces it only when that file exists. If neither file exists, GetInstance throws and
        ' the Finally block closes the file.
        Dim StringCaminhoDologotipo = System.IO.Path.Combine(Application.StartupPath, "100Foto.png")
        If My.Computer.FileSystem.FileExists(VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo) Then
            StringCaminhoDologotipo = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
        End If
        Dim logo As iTextSharp.text.Image

        'start to build the dochead from here the document add the logo ..guys
        logo = iTextSharp.text.Image.GetInstance(StringCaminhoDologotipo)
        ' Scales the image to fit inside 50 by 70 points while keeping its aspect ratio.
        logo.ScaleToFit(50, 70)
        logo.Alignment = iTextSharp.text.Image.ALIGN_CENTER
        document.Add(logo)
        Dim DesignacaoDaEmpresa As New iTextSharp.text.Paragraph(UCase(NAVEGANDO.NÓS_SOMOS.Designacao), TextoGrande)
        Dim DEPART_DERECUSOS_HUMANOS As New iTextSharp.text.Paragraph("DEPARTAMENTO DE RECURSOS HUMANOS", TextoGrande)

        Dim NumeroDeDeclaraco As String = Numero_de_Ordem_para_Declaracoes_As_Retorn.ToString()
        ' Replaces the plain ToString result above. The helper is passed a target length of 3 for
        ' the printed order number.
        NumeroDeDeclaraco = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Numero_de_Ordem_para_Declaracoes_As_Retorn, 3)
        Dim PARTE_FIXA_DA_BI_String = New iTextSharp.text.Phrase("DECLARAÇÃO DE SERVÍÇO Nº ", Texto_dos_cabecalhos_Versao_preta)
        Dim VARIAVEL_NUMERO_DE_DECLARACAO_String = New iTextSharp.text.Phrase(NumeroDeDeclaraco, Texto_dos_cabecalhos_Versao_vermelha)
        Dim VARIAVEL_ANO_DA_DECLARACAO_String = New iTextSharp.text.Phrase("/" & Now.Year, Texto_dos_cabecalhos_Versao_preta)
        ' The three phrases are joined into one centred paragraph, so each part keeps its own font
        ' and colour on a single line.
        Dim CABECALHO_DA_DCLARACAO_CABECALHO As New iTextSharp.text.Paragraph
        CABECALHO_DA_DCLARACAO_CABECALHO.Add(PARTE_FIXA_DA_BI_String)
        CABECALHO_DA_DCLARACAO_CABECALHO.Add(VARIAVEL_NUMERO_DE_DECLARACAO_String)
        CABECALHO_DA_DCLARACAO_CABECALHO.Add(VARIAVEL_ANO_DA_DECLARACAO_String)
        CABECALHO_DA_DCLARACAO_CABECALHO.SpacingAfter = 20
        ' The order of these Add calls sets the layout: logo, two blank lines, company name,
        ' department, three blank lines, then the header.
        document.Add(iTextSharp.text.Chunk.NEWLINE)
        document.Add(iTextSharp.text.Chunk.NEWLINE)
        DesignacaoDaEmpresa.Alignment = iTextSharp.text.Element.ALIGN_CENTER
        DEPART_DERECUSOS_HUMANOS.Alignment = iTextSharp.text.Element.ALIGN_CENTER
        CABECALHO_DA_DCLARACAO_CABECALHO.Alignment = iTextSharp.text.Element.ALIGN_CENTER
        document.Add(DesignacaoDaEmpresa)
        document.Add(DEPART_DERECUSOS_HUMANOS)
        document.Add(iTextSharp.text.Chunk.NEWLINE)
        document.Add(iTextSharp.text.Chunk.NEWLINE)
        document.Add(iTextSharp.text.Chunk.NEWLINE)
        document.Add(CABECALHO_DA_DCLARACAO_CABECALHO)
        DiaDonasc = Funcionario.Data_Nascimento.Day
        ' The month is printed as a name from the Soldevan helper, not as a number. The
        ' identity-card date below uses the same day, name and year pattern.
        Dim MES_NASCIMETO As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Funcionario.Data_Nascimento.Month)
        Ano_do_Nasc = Funcionario.Data_Nascimento.Year
        DiaDobi = Funcionario.Data_Bi.Day
        Dim MES_BI As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Funcionario.Data_Bi.Month)
        Ano_do_bi = Funcionario.Data_Bi.Year
        '2
        Dim STRING_QUE_VEM_DO_USER_COM_A_DE_CLARA As String = ""
        ' For "diverso" or "diversos" in any case, the word " de " is left out. For example,
        ' Efeito50 "Bancários" makes the note end "para efeitos de Bancários.", while "Diversos"
        ' gives "para efeitos Diversos.".
        If UCase(Efeito50) <> "DIVERSO" And UCase(Efeito50) <> "DIVERSOS" Then
            STRING_QUE_VEM_DO_USER_COM_A_DE_CLARA = " de " & Efeito50
        Else
            STRING_QUE_VEM_DO_USER_COM_A_DE_CLARA = " " & Efeito50
        End If


        '3
        DIA_nasc2 = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(DiaDonasc, 2)
        DIA_bi2 = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(DiaDobi, 2)
        '4
        Dim StringFINAL_DO_SALARIO_STRING As String = Funcionario.SalarioLiquido.ToString("#,###.00, Kz")
        '5
        Dim Gerente_String = New iTextSharp.text.Phrase("               " & NAVEGANDO.NÓS_SOMOS.Gerente & ", Director da Empresa " & NAVEGANDO.NÓS_SOMOS.Designacao & ", declara que, ", TextoGrande)
        ' Only the employee's name uses the bold font. The phrases around it use the regular
        ' 13-point font.
        Dim nome_do_funcionario_String = New iTextSharp.text.Phrase(Funcionario.Nome, TextoParaparagrafos)
        Dim Filho_de_String = New iTextSharp.text.Phrase(", Filho de " & Funcionario.Nome_Pai & " e de " & Funcionario.Nome_Mae & ", nascido aos ", TextoGrande)
        Dim DATA_do_nascimento_String = New iTextSharp.text.Phrase(DIA_nasc2 & " de " & MES_NASCIMETO & " de " & Ano_do_Nasc, TextoGrande)
        Dim natural_e_municipio_De_nascimento_String = New iTextSharp.text.Phrase(", natural de " & Funcionario.Naturalidade & ", Municipio de " & Funcionario.Municipio, TextoGrande)
        Dim na_provincia_De_nascimento_String = New iTextSharp.text.Phrase(", Província de " & Funcionario.Provincia & ", portador do Bilhete de identidadede nº ", TextoGrande)
        Dim bi_Do_funcionario_String = New iTextSharp.text.Phrase(Funcionario.BI & ", passado pelo arquivo de identificação de " & Funcionario.Local_Bi, TextoGrande)
        Dim STRING_que_tem_dia_e_Ano_doBI = New iTextSharp.text.Phrase(", aos " & DIA_bi2 & " de " & MES_BI & " de " & Ano_do_bi & ".", TextoGrande)
        Dim EE_FUNCIONARIO_String = New iTextSharp.text.Phrase("               É funcionário desta Empresa, com a categoria de " & Funcionario.CATEGORIA, TextoGrande)
        Dim AUFERINDO_SALARIO_String = New iTextSharp.text.Phrase(", Auferindo um salário de " & StringFINAL_DO_SALARIO_STRING & ".", TextoGrande)
        Dim POR_SER_VERDADE_String = New iTextSharp.text.Phrase("               Por ser verdade e me ter sido solicitado, mandei passar a presente Declaração que vai por mim assinada e carimbada com carimbo à Óleo em uso nesta Empresa.", TextoGrande)
        Dim NOTA_String = New iTextSharp.text.Phrase("               Nota: Esta Declaração, destina-se para efeitos" + STRING_QUE_VEM_DO_USER_COM_A_DE_CLARA + ".", TextoGrande)

        ' The first paragraph chains the identity phrases into one sentence. They are added in
        ' reading order, because a Paragraph prints its phrases in the order they were added.
        Dim GRUPO1_PARA_PARAGRAFO_CORPO_DECLARACAO = New iTextSharp.text.Paragraph()
        GRUPO1_PARA_PARAGRAFO_CORPO_DECLARACAO.Add(Gerente_String)
        GRUPO1_PARA_PARAGRAFO_CORPO_DECLARACAO.Add(nome_do_funcionario_String)
        GRUPO1_PARA_PARAGRAFO_CORPO_DECLARACAO.Add(Filho_de_String)
        GRUPO1_PARA_PARAGRAFO_CORPO_DECLARACAO.Add(DATA_do_nascimento_String)
        GRUPO1_PARA_PARAGRAFO_CORPO_DECLARACAO.Add(natural_e_municipio_De_nascimento_String)
        GRUPO1_PARA_PARAGRAFO_CORPO_DECLARACAO.Add(na_provincia_De_nascimento_String)
        GRUPO1_PARA_PARAGRAFO_CORPO_DECLARACAO.Add(bi_Do_funcionario_String)
        GRUPO1_PARA_PARAGRAFO_CORPO_DECLARACAO.Add(STRING_que_tem_dia_e_Ano_doBI)

        Dim GRUPO2_PARA_PARAGRAFO_CORPO_DECLARACAO = New iTextSharp.text.Paragraph()
        GRUPO2_PARA_PARAGRAFO_CORPO_DECLARACAO.Add(EE_FUNCIONARIO_String)
        GRUPO2_PARA_PARAGRAFO_CORPO_DECLARACAO.Add(AUFERINDO_SALARIO_String)
        ' SpacingAfter adds 8 points below each body paragraph. The first paragraph gets the same
        ' value further down.
        GRUPO2_PARA_PARAGRAFO_CORPO_DECLARACAO.SpacingAfter = 8

        Dim GRUPO_31_PARA_PARAGRAFO_CORPO_DECLARACAO = New iTextSharp.text.Paragraph()
        GRUPO_31_PARA_PARAGRAFO_CORPO_DECLARACAO.Add(POR_SER_VERDADE_String)
        GRUPO_31_PARA_PARAGRAFO_CORPO_DECLARACAO.SpacingAfter = 8

        Dim STRING_DE_NOTA_PARA_PARAGRAFO_CORPO_DECLARACAO = New iTextSharp.text.Paragraph()
        STRING_DE_NOTA_PARA_PARAGRAFO_CORPO_DECLARACAO.Add(NOTA_String)
        STRING_DE_NOTA_PARA_PARAGRAFO_CORPO_DECLARACAO.SpacingAfter = 8

        ' Justification applies to the whole paragraph, including phrases in different fonts.
        GRUPO1_PARA_PARAGRAFO_CORPO_DECLARACAO.Alignment = iTextSharp.text.Element.ALIGN_JUSTIFIED
        GRUPO2_PARA_PARAGRAFO_CORPO_DECLARACAO.Alignment = iTextSharp.text.Element.ALIGN_JUSTIFIED
        GRUPO_31_PARA_PARAGRAFO_CORPO_DECLARACAO.Alignment = iTextSharp.text.Element.ALIGN_JUSTIFIED
        STRING_DE_NOTA_PARA_PARAGRAFO_CORPO_DECLARACAO.Alignment = iTextSharp.text.Element.ALIGN_JUSTIFIED

        GRUPO1_PARA_PARAGRAFO_CORPO_DECLARACAO.SpacingAfter = 8


        ' The four body paragraphs are added in reading order: identity, employment and salary,
        ' attestation, note.
        document.Add(GRUPO1_PARA_PARAGRAFO_CORPO_DECLARACAO)
        document.Add(GRUPO2_PARA_PARAGRAFO_CORPO_DECLARACAO)
        document.Add(GRUPO_31_PARA_PARAGRAFO_CORPO_DECLARACAO)
        document.Add(STRING_DE_NOTA_PARA_PARAGRAFO_CORPO_DECLARACAO)
        document.Add(iTextSharp.text.Chunk.NEWLINE)
        document.Add(iTextSharp.text.Chunk.NEWLINE)
        document.Add(iTextSharp.text.Chunk.NEWLINE)
        ' The place-and-date line uses today's date, not any date stored with the document record.
        ' The line is uppercased together with the company designation.
        Dim DIADEHOJE_DIA As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Now.Day, 2)
        Dim DIADEHOJE_MES As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
        Dim Ano = Now.Year
        Dim STRING_DE_DATA As String = UCase(NAVEGANDO.NÓS_SOMOS.Designacao & ", AOS " & DIADEHOJE_DIA & " DE " & DIADEHOJE_MES & " DE " & Ano)
        Dim StringDataDoDIA_DECLARACAO As New iTextSharp.text.Paragraph(STRING_DE_DATA, TextoPequenoRodape)
        Dim A_DIRECAO_De_String = New iTextSharp.text.Paragraph("O DIRECTOR DA EMPRESA", TextoGrande)
        ' The underscores give a printed line for the handwritten signature, between the title and
        ' the manager's name.
        Dim LINHA = New iTextSharp.text.Paragraph("__________________________________", TextoGrande)
        Dim QUEM_ASSINA_String = New iTextSharp.text.Paragraph(UCase(NAVEGANDO.NÓS_SOMOS.Gerente), TextoGrande)
        StringDataDoDIA_DECLARACAO.Alignment = iTextSharp.text.Element.ALIGN_CENTER
        A_DIRECAO_De_String.Alignment = iTextSharp.text.Element.ALIGN_CENTER
        LINHA.Alignment = iTextSharp.text.Element.ALIGN_CENTER
        QUEM_ASSINA_String.Alignment = iTextSharp.text.Element.ALIGN_CENTER
        document.Add(StringDataDoDIA_DECLARACAO)

        document.Add(iTextSharp.text.Chunk.NEWLINE)
        document.Add(iTextSharp.text.Chunk.NEWLINE)
        document.Add(iTextSharp.text.Chunk.NEWLINE)
        document.Add(A_DIRECAO_De_String)
        document.Add(LINHA)
        document.Add(QUEM_ASSINA_String)

        ' Closing the document writes the finished PDF to fs. After this, IsOpen is false, so
        ' Finally does not close it again.
        document.Close()
        fs.Close()
        Finally
            ' This is reached with the document still open only when an exception stopped the
            ' build. Any error from this close is swallowed, so that fs.Close still runs and the
            ' original exception keeps propagating.
            If document.IsOpen() Then
                Try
                    document.Close()
                Catch
                End Try
            End If
            ' Runs on every path. On the normal path the stream is already closed, and closing a
            ' FileStream a second time has no effect.
            fs.Close()
        End Try
        ' There is no Catch, so the message and the file opening below happen only if the whole
        ' PDF was built without an exception.
        MessageBox.Show("Documento emitido com sucesso!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Starting a .pdf path hands it to the system's associated viewer. The path is relative
        ' and resolves against the same current directory used when the file was created.
        System.Diagnostics.Process.Start(StringFile)


    End Sub

End Class
