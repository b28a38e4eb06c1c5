Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' The employee screen as Funcionários → Editar opens it (Frm02Funcionario with the employee's code), on the
' session and employees of RHPeloMenuTests.
Partial Public Class RHPeloMenuTests

    ' An edit opens with the saved province and municipality, and saving it as it opens keeps them.
    <Fact>
    Public Sub FuncionarioEditadoAbreEGravaComAProvinciaGravada()
        Fotografar(Eva)
        Dim Vistos As New List(Of String)
        Using Ficha As New Frm02Funcionario
            Ficha.rodapeCodigoFuncionario.Text = Eva
            Modais(Sub() Ficha.ShowDialog(),
                   Sub(Ecra)
                       If Ecra Is Ficha Then
                           Vistos.Add(Ficha.comboProvincia.Text & "|" & Ficha.comboMunicipios.Text)
                           Ficha.botaoAdicionar.PerformClick()
                       Else
                           Vistos.Add(Ecra.Text)
                       End If
                   End Sub)
        End Using
        Assert.Equal({"Luanda|Belas", "Actualização de dados"}, Vistos)
        Assert.Equal("Luanda|Belas", Consultar("SELECT Provincia || '|' || Municipio FROM tb02Funcionarios WHERE CodigoFuncionario = '" & Eva & "'"))
    End Sub

End Class
