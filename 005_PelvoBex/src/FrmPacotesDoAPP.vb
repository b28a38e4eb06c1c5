' A Windows Forms screen that lists installation packages in a grid, lets the user switch a
' package on or off by clicking the image column, and saves the resulting package code as the
' system variable "Package". Loading the form calls LISTAR_MODULOS, which fills the grid, updates
' the footer labels through BUSCAR_CODIGO_COMPLETO and then colours the rows. A toggle goes
' through ACTUALIZAR_ESTADO_DO_MODULO, which relists on success, before GRAVAR_DADOS saves. The
' footer labels rodapeModuloEmDia and rodapeCodigoPacote are shared state: GRAVAR_DADOS reads
' them, so BUSCAR_CODIGO_COMPLETO must set them before any save.
Imports Lanrobex
Public Class FrmPacotesDoAPP

    ''' <summary>
    ''' Runs on every cell click but acts only when exactly one cell is selected and it sits in
    ''' column 4, the image column. It reads the package code from column 1 and the current state
    ''' from column 5, then sends the inverse. If the update fails, GRAVAR_DADOS still runs with the
    ''' footer values from before the click.
    ''' </summary>
    Private Sub alterar()
        'EditarB(4) | ALTERAR ACTIVAR/DESACTIVAR MODULOS

        If (Tabela_Funcionario.SelectedCells.Count = 1) Then
            Dim i As Integer = Tabela_Funcionario.SelectedCells(0).RowIndex
            Dim editar As Integer = 4

            If (Tabela_Funcionario.SelectedCells(0).ColumnIndex = editar) Then
                Dim Codigo_Modulo As String = Tabela_Funcionario.Rows(i).Cells(1).Value
                Dim Activo As Boolean = Tabela_Funcionario.Rows(i).Cells(5).Value
                Dim Inverter_Activo As Boolean = Not (Activo)
                ACTUALIZAR_ESTADO_DO_MODULO(Codigo_Modulo, Inverter_Activo)
                GRAVAR_DADOS()
            End If
        Else
            Dim mensagem As String = "Por favor seleccione um registo!"
            MessageBox.Show(mensagem, "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub PINTAR_TABELA_INSERCAO()
        'Aqui podemos estilizar a tabela
        Dim LinhaEstilo As New DataGridViewCellStyle
        Dim NumRows As Integer = Tabela_Funcionario.Rows.Count
        Dim PintaNA_Linha As Integer = 0
        For x As Integer = PintaNA_Linha To NumRows - 1
            Dim Color_ As System.Drawing.Color = System.Drawing.Color.Black
            Dim color_num As System.Drawing.Color = Tabela_Funcionario.Rows(x).Cells(0).Style.BackColor
            ' The Boolean in column 5 becomes "TRUE" or "FALSE" here and is converted back to
            ' Boolean by the If, so true rows turn blue and false rows red.
            Dim Logica As String = UCase(Tabela_Funcionario.Rows(x).Cells(5).Value)
            If (Logica) Then
                Color_ = System.Drawing.Color.Blue
            Else
                Color_ = System.Drawing.Color.Red
            End If

            ' Columns 0 to 5 are all the columns LISTAR_MODULOS fills, so each whole row takes the
            ' colour.
            Tabela_Funcionario.Rows(x).Cells(0).Style.ForeColor = Color_
            'SEGUNDA COLUNA DE REFERENCIA NA POS 1
            Tabela_Funcionario.Rows(x).Cells(1).Style.ForeColor = Color_
            Tabela_Funcionario.Rows(x).Cells(2).Style.ForeColor = Color_
            Tabela_Funcionario.Rows(x).Cells(3).Style.ForeColor = Color_
            Tabela_Funcionario.Rows(x).Cells(4).Style.ForeColor = Color_
            Tabela_Funcionario.Rows(x).Cells(5).Style.ForeColor = Color_
        Next

    End Sub

    ''' <summary>
    ''' Sets the footer in one of three ways. With an empty or "VAZIO" code, the code is shown as is
    ''' with "False". With a known code, the package name is shown in green with "True". With an
    ''' unknown code, "ALL" is shown in red with "False", and GRAVAR_DADOS still accepts that case.
    ''' </summary>
    Private Sub BUSCAR_CODIGO_COMPLETO()
        Dim CODIGO_DO_PACOTE As String = PacotesDeInstalacao.GERAR_CODIGO_DO_PACOTE_COMPLETO()
        If (UCase(CODIGO_DO_PACOTE) <> "" And UCase(CODIGO_DO_PACOTE) <> "VAZIO") Then
            Dim EXISTE As Boolean = PacotesDeInstalacao.ESTE_CODIGO_DO_PACOTE_EXISTE(CODIGO_DO_PACOTE)
            If (EXISTE) Then
                Dim obj As New PacotesDeInstalacao
                obj = PacotesDeInstalacao.BUSCAR_UM_MODULO(CODIGO_DO_PACOTE)
                legendaNome.Text = obj.NomePacote
                rodapeCodigoPacote.Text = CODIGO_DO_PACOTE
                rodapeCodigoPacote.ForeColor = Color.Green
                rodapeModuloEmDia.Text = "True"
            Else
                rodapeModuloEmDia.Text = "False"
                legendaNome.Text = "Ango Gestão - Completo"
                rodapeCodigoPacote.Text = "ALL"
                rodapeCodigoPacote.ForeColor = Color.Red
            End If
        Else
            rodapeModuloEmDia.Text = "False"
            legendaNome.Text = "Nenhum pacote encontrado!"
            rodapeCodigoPacote.Text = CODIGO_DO_PACOTE
            rodapeCodigoPacote.ForeColor = Color.Red
        End If

    End Sub

    Private Sub ACTUALIZAR_ESTADO_DO_MODULO(ByVal Codigo_Modulo50 As String, ByVal Activar80 As Boolean)
        Dim EXECUTOU As Boolean = PacotesDeInstalacao.ACTUALIZAR_ESTADO_DE_USO(Codigo_Modulo50, Activar80)
        ' Only on success is the grid rebuilt, which also refreshes the footer. On failure the
        ' grid and footer keep their old values.
        If (EXECUTOU) Then
            LISTAR_MODULOS()
        Else
            Dim mensagem As String = "Falha ao tentar gravar!"
            MessageBox.Show(mensagem, "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub LISTAR_MODULOS()
        Dim Lista As New List(Of PacotesDeInstalacao)
        Lista = PacotesDeInstalacao.LISTAR_MODULOS(True)
        Dim cont As Integer = 0
        ' Clearing first keeps a relist after a toggle from adding the rows a second time.
        Tabela_Funcionario.Rows.Clear()

        For Each _Objeto As PacotesDeInstalacao In Lista
            cont = cont + 1
            Dim codigo As String = _Objeto.CodigoPacote
            Dim Nome As String = _Objeto.NomePacote
            Dim Estado_PT As String = _Objeto.EstaEmUsoPT
            Dim Estado_EN As Boolean = _Objeto.EstaEmUsoEN
            'Construindo a tabela-código
            Dim ICON As Integer = 1
            ' The column order is counter, code, name, state text, image 1 and the Boolean state.
            ' alterar and PINTAR_TABELA_INSERCAO depend on indices 1, 4 and 5.
            Tabela_Funcionario.Rows.Add(cont, codigo, Nome, Estado_PT, ImageList1.Images(ICON), Estado_EN)
            'Para adicionar os dados na tabela-código
        Next
        Tabela_Funcionario.ClearSelection()
        ' This must follow the grid rebuild so the footer matches the new states before
        ' GRAVAR_DADOS reads it.
        BUSCAR_CODIGO_COMPLETO()
        'Aqui podemos estilizar a tabela
        PINTAR_TABELA_INSERCAO()
    End Sub

    Private Sub Tabela_Funcionario_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela_Funcionario.CellClick
        alterar()
    End Sub

    Private Sub FrmPacotesDoAPP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR_MODULOS()
    End Sub

    Private Sub GRAVAR_DADOS()
        ' CBool works because BUSCAR_CODIGO_COMPLETO writes only "True" or "False". For example, a
        ' "VAZIO" code gives "False" and a label that is not "ALL", so the error below is shown
        ' and nothing is saved.
        Dim PODE_PROGREDIR As Boolean = CBool(rodapeModuloEmDia.Text) Or (UCase(rodapeCodigoPacote.Text) = "ALL")
        If (PODE_PROGREDIR) Then
            Dim _Novo_Resultado_Pacote As String = rodapeCodigoPacote.Text
            Dim GRAVOU As Boolean = Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("Package", _Novo_Resultado_Pacote)
            If (GRAVOU) Then
                'GRAVOU COM SUCESSO
            Else
                Dim mensagem As String = "Falha ao tentar gravar os dados!"
                MessageBox.Show(mensagem, "Notificação para o Programador", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mensagem As String = "O pacote seleccionado não existe!"
            MessageBox.Show(mensagem, "Notificação para o Programador", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub botaoEntrar_Click(sender As Object, e As EventArgs) Handles botaoEntrar.Click
        GRAVAR_DADOS()
        ' The form closes whether or not the save succeeded; any error message appears first.
        Me.Close()
    End Sub
End Class
