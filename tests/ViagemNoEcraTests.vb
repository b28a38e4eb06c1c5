Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' AG. VIAGENS on the screen: the travel panel (Fz02MenuViagens) as the menu opens it, on a copy of
' the jalnevan database the build makes with a trip of the travel screens.
Public Class ViagemNoEcraTests

    ' A trip chosen in the list enables "FACTURA RECIBO", which opens the ticket sale of that trip
    ' (under Mono a click selects the row after the cell's click is raised, so the button followed
    ' the click and stayed disabled).
    <Fact>
    Public Sub ViagemEscolhidaAbreAFacturaRecibo()
        HotelViagensPeloMenuTests.NaSessao(HotelViagensPeloMenuTests.Viagem, Sub(St)
            Dim CodigoViagem As String = New Lanrobex.Viagem(St).ADICIONAR1("RT1", "AG1", "AG2", "FUN91", "FUN91", "AUT1", "Luanda - Benguela", Now, Now.AddHours(8), 5700, "", "08:00", "16:00")
            Using Janela As New Form, Painel As New Fz02MenuViagens
                Janela.Controls.Add(Painel)
                Janela.Show()
                Assert.False(Painel.Button2.Enabled)
                Painel.tabelaProdutos.Rows(0).Selected = True
                Assert.True(Painel.Button2.Enabled)
                Dim Aberta As String = ""
                HotelViagensPeloMenuTests.Conduzir(Sub() Painel.Button2.PerformClick(),
                    New Dictionary(Of Type, Action(Of Form)) From {
                        {GetType(FrmTelaDeVendaBilhetes), Sub(F)
                                                              Aberta = CType(F, FrmTelaDeVendaBilhetes).rodapeCodigoViagem.Text
                                                              F.Close()
                                                          End Sub}})
                Assert.Equal(CodigoViagem, Aberta)
            End Using
        End Sub)
    End Sub

End Class
