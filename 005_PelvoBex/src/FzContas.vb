' Lists, adds and updates accounts within one class, whose number is read from rodapeClasse. The
' shared Conta object rr does the database work. Each successful add or update reloads the grid
' for that class, then clears the entry fields and leaves the class as it was. Clicking a grid row
' fetches that account and fills the form with it, including its class, so Button2 can update it.
Imports Lanrobex
Imports Torvalor

Public Class FzContas
    Dim rr As New Conta(PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Returns True only for text such as "07" or "42": "7" fails the length test and "4a" fails
    ''' the Like pattern.
    ''' </summary>
    Private Function Validar_Conta(ByVal Conta As Object) As Boolean


        ' The account must be exactly two digits, so the CInt calls below can convert it.
        If Me.textoConta.Text.Length = 2 AndAlso Me.textoConta.Text Like "##" Then
            Return True
        Else
            Return False
        End If
    End Function


    Private Sub CARREGAR_TABELA()


        ' The grid shows only the accounts of the class parsed from rodapeClasse, so that field
        ' must hold an integer before the form loads.
        Me.tabelaProdutos.DataSource = rr.LISTAR_TODAS_CONTAS_DE_UMA_CLASSE(CInt(rodapeClasse.Text))
        '******COLOCAR NA TELA O RODAPE
        Me.rodapeClasse.Text = rodapeClasse.Text
    End Sub
    Private Sub Limpar()
        Me.textoConta.Text = ""
        Me.textoDesignacao.Text = ""
        ' Setting index 0 needs comboNatureza to hold at least one item.
        Me.comboNatureza.SelectedIndex = 0

    End Sub


    Private Sub FzContas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        CARREGAR_TABELA()


    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If Validar_Conta(Me.textoConta.Text) Then

            ' The class comes from the footer and the account from the text box, which has already
            ' passed the two-digit check.
            Dim x As String = Me.rodapeClasse.Text
            Dim y As Integer = CInt(Me.textoConta.Text)
            Dim Designacao As String = Me.textoDesignacao.Text
            Dim Natureza As String = Me.comboNatureza.Text
            rr.ADD(CInt(x), y, Designacao, Natureza)
            CARREGAR_TABELA()
            ' Limpar leaves rodapeClasse alone, so the next entry goes to the same class.
            Limpar()

        Else
            MessageBox.Show("A conta informada não é válida!")



        End If
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Limpar()
    End Sub

    Private Sub comboNatureza_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboNatureza.SelectedIndexChanged

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If Validar_Conta(Me.textoConta.Text) Then

            Dim classe As Integer = CInt(Me.rodapeClasse.Text)
            Dim Conta As Integer = CInt(Me.textoConta.Text)
            Dim Designacao As String = Me.textoDesignacao.Text
            Dim Natureza As String = Me.comboNatureza.Text
            rr.Actualiar(classe, Conta, Designacao, Natureza)
            CARREGAR_TABELA()
            Limpar()

        Else
            MessageBox.Show("A conta informada não é válida!")



        End If

    End Sub


    Private Sub tabelaProdutos_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        If Me.tabelaProdutos.SelectedRows.Count = 0 Then Return
        ' Column 1 of the first selected row supplies the account number given to
        ' BUSCAR_UMA_CONTA.
        Dim x As String = CStr(Me.tabelaProdutos.SelectedRows(0).Cells(1).Value)
        Dim todasContas As New Conta(PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim contaSelecionada As New Conta(PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        contaSelecionada = todasContas.BUSCAR_UMA_CONTA(CInt(x))

        Me.textoConta.Text = CStr(contaSelecionada.Conta_)
        ' This switches the class that Button1 and Button2 use next, but the grid is not reloaded
        ' here.
        Me.rodapeClasse.Text = contaSelecionada.Classe_
        Me.comboNatureza.Text = contaSelecionada.Natureza
        Me.textoDesignacao.Text = contaSelecionada.Designacao

    End Sub


End Class
