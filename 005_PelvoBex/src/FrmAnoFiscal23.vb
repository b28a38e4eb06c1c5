' Adds a new economic year or renames an existing one; which it does depends on whether the footer
' label rodapeAccao reads "Adicionar". On load it either proposes the next year number or fetches
' the stored designation. Saving then inserts or updates through the shared dd instance. Adding a
' year also creates a twelve-year document series named after that year and assigns it to
' documents, and each failure is reported in a message box.
Imports Torvalor.UniversalForms
Imports Lanrobex

Public Class FrmAnoFiscal23


    ''' <summary>
    ''' In add mode the next free number from tb00AnoEconomico.AnoEconomico is proposed, but any
    ''' value up to 2022 is replaced by the current year (a proposed 2021 becomes Now.Year). Both
    ''' boxes get the same text.
    ''' </summary>
    Private Sub BUSCAR_UMA_CATEGORIA()

        If Not rodapeAccao.Text = "Adicionar" Then
            Dim xx As New AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            xx = dd.BUSCAR_UM_ANO(textoAno.Text)
            textoDesignacao.Text = xx.Designacao
        Else
            Dim novoAno As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "tb00AnoEconomico", "AnoEconomico")
            Dim novoAnoEditavel As Integer = novoAno

            If novoAno <= 2022 Then
                novoAnoEditavel = Now.Year
            End If

            textoAno.Text = novoAnoEditavel.ToString
            textoDesignacao.Text = novoAnoEditavel.ToString
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the series insert and the assignment to all documents both succeed;
    ''' each failure shows its own message and returns False. The series runs 12 years from today's
    ''' date.
    ''' </summary>
    Private Function CRIAR_NOVA_SERIE_DE_DOCUMENTOS(DimSerie80 As String) As Boolean
        Dim DescricaoSerie50 As String = "Sem comentário"
        Dim TipoDeSerie As String = "P"
        Dim resumoTipoSerie As String = "Profissional"
        Dim periodoemAnos As Integer = 12
        Dim datadeActivacao As Date = Now.Date
        Dim datadeEncerramento As Date = datadeActivacao.AddYears(periodoemAnos)

        Dim s As New SerieDeDocumento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim resultado As Boolean = s.ADICIONAR33(DimSerie80, DescricaoSerie50, periodoemAnos, datadeActivacao, datadeEncerramento, resumoTipoSerie, TipoDeSerie)

        If resultado Then
            Dim tt As New TiposDeDocumentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim rr As Boolean = tt.ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P(DimSerie80)
            If rr Then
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

    Private Sub FrmAnoFiscal23_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BUSCAR_UMA_CATEGORIA()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared data object used by both the load lookup and the save path.
    ''' </summary>
    Dim dd As New AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub CRIAR_ANO_ECONOMICO()
        Dim xx As String


        If Not textoDesignacao.Text = "" Then
            xx = textoDesignacao.Text
            Dim comentario As String = "Sem comentário"


            If rodapeAccao.Text = "Adicionar" Then

                ' Implicit conversion from the text box; non-numeric text throws here.
                Dim anoEconomico As Integer = textoAno.Text

                Dim resultado As Integer = dd.ADICIONAR23(anoEconomico)

                ' A returned value above 2020 is taken as the created year; any other value counts
                ' as failure.
                If resultado > 2020 Then

                    ' The Boolean result is stored in an Integer, so True becomes -1 and False
                    ' becomes 0, which is why the test below compares against -1.
                    Dim renovarSeriesResultado As Integer = CRIAR_NOVA_SERIE_DE_DOCUMENTOS(resultado.ToString())

                    If renovarSeriesResultado = -1 Then

                        Dim tituloResultado As String = "As séries de documentos foram renovadas!"
                        Dim comentarioResultado As String = ""
                        Dim msgResultado As String = tituloResultado + comentarioResultado

                        MessageBox.Show(msgResultado, "Ango Gestão/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Else
                        Dim msgResultado As String = "Falha ao criar asséries!"
                        MessageBox.Show(msgResultado, "Ango Gestão/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Else
                    Dim msgResultado As String = "Falha ao criar o novo ano!"
                    MessageBox.Show(msgResultado, "Ango Gestão/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                dd.ACTUALIZAR(textoAno.Text, xx)
            End If
            ' The form closes after an add or an update, even when the add path has reported a
            ' failure.
            Me.Close()
        Else
            MessageBox.Show("Por favor informe o tipo de Hóspede")
        End If
    End Sub

    ''' <summary>
    ''' Whatever its name, this button saves the year.
    ''' </summary>
    Private Sub botaoGerirBancos_Click(sender As Object, e As EventArgs) Handles botaoGerirBancos.Click
        CRIAR_ANO_ECONOMICO()
    End Sub
End Class
