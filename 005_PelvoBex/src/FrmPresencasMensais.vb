' Fills the year, month and employee pickers on load, sets defaults for any left blank, and shows
' a report at once. CARREGAR builds the report each time, and the Mostrar button calls it again.
' It reads the chosen year and month and branches on rodapeDocumento. One branch builds a list of
' pay slips and the other builds attendance pages. MOSTRAR_RELATORIO then receives the list, with
' the report file and data set names formed from the model text.
Imports Lanrobex
Imports Torvalor

''' <summary>
''' The monthly documents of the staff, as rodapeDocumento asks: "1" and "2" the pay slips (those of
''' the salary run in rodapeCodigoProcessamento, or else that of the employee in
''' rodapeCodigoFuncionarioActual for the month chosen), "3" the month's attendance of the employee
''' named in ComboFuncionario ("Todos" for all of them), in the model of comboModelos.
''' </summary>
Public Class FrmPresencasMensais

    Private Sub CARREGAR()
        ' Val takes the leading number of the year text, giving 0 when there is none, and the
        ' month name is mapped back to its number.
        Dim Ano As Integer = CInt(Val(comboAno.Text))
        Dim Mes As Integer = Soldevan.BUSCAR_NUMERO_APARTIR_DO_NOME(comboMes.Text)
        If rodapeDocumento.Text = "1" Or rodapeDocumento.Text = "2" Then
            Dim Titulos As New List(Of FolhaSalarialRELATORIO)
            ' "Vazio" means no salary run is set, so a single unprocessed slip is built for the
            ' current employee instead.
            If rodapeCodigoProcessamento.Text <> "Vazio" Then
                Titulos = FolhaSalarialRELATORIO.CRIAR_LISTA_DA_FOLHA_PROCESSADA(rodapeCodigoProcessamento.Text, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS)
            Else
                Titulos.Add(FolhaSalarialRELATORIO.CRIAR_UM_TITULO_DE_VENCIMENTO_NAO_PROCESSADO(rodapeCodigoFuncionarioActual.Text, Ano, Mes))
            End If
            ' The file name gets the model text appended, so model "01" gives
            ' PelvoBex.RelatorioTituloDeVencimento01.rdlc.
            MOSTRAR_RELATORIO(ReportViewer1, "PelvoBex.RelatorioTituloDeVencimento" & comboModelos.Text & ".rdlc", "DataSetTituloDeVencimento", Titulos)
        Else
            Dim Funcionarios As New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim Codigos As New List(Of String)
            If ComboFuncionario.Text = "Todos" Then
                Codigos = Funcionarios.LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS()
            Else
                Codigos.Add(Funcionarios.BUSCAR_CODIGO_DE_UM_FUNCIONARIO1(ComboFuncionario.Text))
            End If
            Dim Presencas As New List(Of PaginaDoLivroRELATORIO01)
            For Each Codigo As String In Codigos
                Presencas.AddRange(PaginaDoLivroRELATORIO01.CRIAR(Codigo, Mes, Ano))
            Next
            ' Unlike the pay-slip report, the data set name here also carries the model suffix.
            MOSTRAR_RELATORIO(ReportViewer1, "PelvoBex.RelatorioPaginaDoLivro" & comboModelos.Text & ".rdlc", "DataSetRelatorioPaginaLivro" & comboModelos.Text, Presencas)
        End If
    End Sub

    Private Sub FrmPresencasMensais_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each Ano As Integer In New AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_NOMES()
            comboAno.Items.Add(Ano)
        Next
        ' The current year is set as text even if it is not among the listed years.
        comboAno.Text = CStr(Now.Year)
        For Mes As Integer = 1 To 12
            comboMes.Items.Add(Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO_InicialMaiuscula(Mes))
        Next
        comboMes.Text = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO_InicialMaiuscula(Now.Month)
        ComboFuncionario.Items.Add("Todos")
        ComboFuncionario.Items.AddRange(NOMES_DOS_FUNCIONARIOS())
        ' These defaults apply only when the designer left the combos empty.
        If ComboFuncionario.Text = "" Then ComboFuncionario.Text = "Todos"
        If comboModelos.Text = "" Then comboModelos.Text = "01"
        CARREGAR()
    End Sub

    Private Sub botaoMostrar_Click(sender As Object, e As EventArgs) Handles botaoMostrar.Click
        CARREGAR()
    End Sub
End Class
