' A licence registration screen. Load takes the inherited grid off and puts a label, a serial box
' and a button in its place. A click reads the system key once, finds the module's licence with
' it, stores the trimmed serial with today's date and evaluates the licence with the same key. The
' row is written only after that evaluation passes. The footer labels are read at load and at
' click time, so the caller must fill them before then.
Imports Torvalor

''' <summary>
''' The licence registration screen of the module named in rodapeCodigoModuloInformado: the serial typed is
''' written to the module's row of tb00Registos only when it passes LicencaControladorACC.AVALIAR as
''' registered today, with the program's key (MyNsabi); otherwise it is refused and the row stays as it was.
''' </summary>
Public Class FrmRegistoDeLicenca
    Inherits FormularioComRodape

    Public ReadOnly rodapeCodigoModuloInformado As ToolStripStatusLabel = ETIQUETA("rodapeCodigoModuloInformado")
    Public ReadOnly rodapeNifDoCliente As ToolStripStatusLabel = ETIQUETA("rodapeNifDoCliente")
    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    Public ReadOnly rodapeStringDeConexaoDeLicencas As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexaoDeLicencas")

    Private ReadOnly textoSerial As New TextBox With {.Name = "textoSerial", .Dock = DockStyle.Top}
    Private WithEvents botaoRegistar As New Button With {.Name = "botaoRegistar", .Text = "Registar", .Dock = DockStyle.Top}

    Private Sub FrmRegistoDeLicenca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Registo do módulo " & rodapeCodigoModuloInformado.Text
        ' The grid is taken off, so this form lists nothing.
        Controls.Remove(Tabela)
        ' Top-docked controls are laid out from the end of the collection. On screen the label
        ' therefore comes first, then the box, then the button.
        Controls.AddRange(New Control() {botaoRegistar, textoSerial, New Label With {.Text = "Número de série:", .Dock = DockStyle.Top}})
    End Sub

    Private Sub botaoRegistar_Click(sender As Object, e As EventArgs) Handles botaoRegistar.Click
        Dim Chave As String = Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("MyNsabi")
        ' The result is Nothing when the module is unknown, which the next lines check.
        Dim Licenca As LicencaControladorACC = LicencaControladorACC.BUSCAR_POR_CODIGO_DO_MODULO(rodapeStringDeConexaoDeLicencas.Text, rodapeCodigoModuloInformado.Text, Chave)
        If Licenca IsNot Nothing Then
            Licenca.Serial = textoSerial.Text.Trim()
            ' The registration date is set before AVALIAR, so the check judges a serial registered
            ' today.
            Licenca.Data_Registo_Serial = Now.Date
            Licenca.AVALIAR(Now, Chave)
        End If
        Dim Sql As String = "UPDATE tb00Registos SET Serial = ?, DataRegisto = ? WHERE CodigoDoModulo = ?"
        ' AndAlso runs the UPDATE only for a licence that exists and passes. Unless exactly one
        ' row changes, even a passing serial ends in the error below.
        If Licenca IsNot Nothing AndAlso Licenca.Esta_em_dia AndAlso EXECUTAR(rodapeStringDeConexaoDeLicencas.Text, Sql, Licenca.Serial, Now.Date, Licenca.Codigo_Modulo) = 1 Then
            MessageBox.Show("Módulo registado: licença válida até " & Licenca.Data_Expiracao.ToString("dd-MM-yyyy"), "Registo de licença", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Close()
        Else
            ' The same message covers an unknown module, a serial that fails and a write that
            ' changes no row or several.
            MessageBox.Show("Número de série inválido!", "Registo de licença", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
