''' <summary>
''' Windows form that shows the default document series for the origin held in the footer label and
''' lets the user discontinue that series or create a new one. On load, and after each successful
''' action, BUSCAR_DADOS_DA_SERIE_ACTUAL re-reads the default series and resets the labels and
''' whether Button1 is enabled. Discontinuing uses the shared field kk. Creating a series adds the
''' record and then assigns it to the document types, each through its own new instance.
''' </summary>
Public Class Frm00MinhaSerie
    ''' <summary>
    ''' Shared by the lookup routine and the discontinue handler; both use the same connection
    ''' string.
    ''' </summary>
    Dim kk As New Lanrobex.SerieDeDocumento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub BUSCAR_DADOS_DA_SERIE_ACTUAL()
        ' The origin is uppercased, and the same key feeds both the existence check and the name
        ' lookup.
        Dim minhaOrigem As String = UCase(rodapeOrigem.Text)
        Dim existeUmaSeriePadrao As Boolean = kk.EXISTE_UMA_SERIE_PADRAO_EM_DIA23(minhaOrigem)

        If (existeUmaSeriePadrao = True) Then

            Dim nomeDaSerie As String = kk.BUSCAR_NOME_DASERIE_PADRAO23(minhaOrigem)

            legendaSeriesDeDocumentos.Text = nomeDaSerie
            rodapeSerieActual.Text = nomeDaSerie
            legendaSeriesDeDocumentos.ForeColor = Color.Green
            ' Button1 is enabled only when a default series was found, so the discontinue handler
            ' normally receives a real series name rather than the "Vazio" placeholder.
            Button1.Enabled = True

        Else
            legendaSeriesDeDocumentos.Text = "Nenhuma série"
            rodapeSerieActual.Text = "Vazio"
            legendaSeriesDeDocumentos.ForeColor = Color.Red
            Button1.Enabled = False

        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim minhaOrigem As String = UCase(rodapeOrigem.Text)
        Dim resposta As Boolean
        ' Discontinuation is keyed by the series name shown in the footer, not by the origin.
        resposta = kk.DESCONTINUAR_UMA_SERIE(rodapeSerieActual.Text)

        If (resposta = True) Then

            Dim mensagem As String = "Esta série foi descontinuada com sucesso!".ToString

            MessageBox.Show(mensagem, "ANGO GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Call BUSCAR_DADOS_DA_SERIE_ACTUAL()

        Else
            Dim mensagem As String = "Não foi possível concluir esta operação!".ToString
            MessageBox.Show(mensagem, "ANGO GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)


        End If
    End Sub

    Private Sub Frm00MinhaSerie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call BUSCAR_DADOS_DA_SERIE_ACTUAL()
    End Sub

    Private Function CRIAR_NOVA_SERIE_DE_DOCUMENTOS(ByVal DimSerie80 As String) As Boolean
        Dim Comentario80 As String = "Sem comentário"

        Dim OrigemProcedencia As String = "P"
        Dim OrigemDescricao As String = "Profissional"
        ' The 12 is both passed as Ano15 and added to today's date to get the expiry date.
        Dim Ano15 As Integer = 12
        Dim dataDeCriacao = Now.Date
        Dim dataDeCaducidade = dataDeCriacao.AddYears(Ano15)

        Dim s As New Lanrobex.SerieDeDocumento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim novaSerieFoiCriada As Boolean = s.ADICIONAR33(DimSerie80, Comentario80, Ano15, dataDeCriacao, dataDeCaducidade, OrigemDescricao, OrigemProcedencia)

        If (novaSerieFoiCriada = True) Then
            Dim p As New Lanrobex.TiposDeDocumentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' This runs only after the series record was added, and a failure here does not remove
            ' that record.
            Dim SerieFoiAtribuidaATodosDocumentos As Boolean = p.ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P(DimSerie80)
            If (SerieFoiAtribuidaATodosDocumentos = True) Then
                Return True
            Else
                MessageBox.Show("Falha AO ATRIBUIR SÉRIE À TODOS DOCUMENTOS")
                Return False
            End If
        Else
            MessageBox.Show("Falha no cadastro das séries")
            Return False
        End If
    End Function

    Private Sub botaoNovaSerie_Click(sender As Object, e As EventArgs) Handles botaoNovaSerie.Click

        Dim NovaSerie As String = InputBox("Informe a nova série:", "Criação de séries")
        ' Cancel returns an empty string, so it leaves here just as blank or whitespace input
        ' does.
        If Trim(NovaSerie) = "" Then
            Exit Sub
        End If
        ' The name is passed untrimmed, so surrounding spaces reach the database call.
        Dim resposta As Boolean = CRIAR_NOVA_SERIE_DE_DOCUMENTOS(NovaSerie)

        If (resposta = True) Then

            Dim mensagem As String = "A série foi criada com sucesso!".ToString

            MessageBox.Show(mensagem, "ANGO GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Call BUSCAR_DADOS_DA_SERIE_ACTUAL()

        Else
            Dim mensagem As String = "Não foi possível concluir esta operação!".ToString
            MessageBox.Show(mensagem, "ANGO GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)


        End If


    End Sub
End Class
