Imports Xunit

' The members the first commit left empty that the program's start reaches and no area issue names
' (issue 27), through the program's own classes, on a copy of the jalnevan database the build makes.
Public Class MembrosVaziosTests
    Implements IDisposable

    Private ReadOnly Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ' The program runs in the user's culture (its dates are written day first).
    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = Cultura
    End Sub

    ' The sales settings (FzConfigVendas) save the invoice's copies, the sale screens' panel side and
    ' the orders' posting to the treasury; the session the login loads (Iniciando.Carregar_Valores:
    ' New Preferencias) reads them back for the invoice forms and the sale screens.
    <Fact>
    Public Sub ASessaoLeAsPreferenciasDeVendaGravadas()
        Dim St As String = Base()
        Dim Definicoes As New Lanrobex.PreferenciasDeFacturas(St)
        Assert.True(Definicoes.ACTUALIZAR_INTEIROS(2, 1, 1, 1, 1, 1, 100, "100", 30, 1))
        Dim Procurador As New Lanrobex.ProcuradorDePreferencias(St)
        Assert.True(Procurador.ACTUALIZAR_PREFERENCIA_STRING("VENDA_LadoDoPaineldaTela", "Esquerdo"))
        Assert.True(Procurador.ACTUALIZAR_PREFERENCIA_booleana("VENDA_TodasEncoSeraoLancadaNaTesouraria", True))

        Dim Sessao As New Lanrobex.Preferencias(St)

        Assert.Equal(2, Sessao.DE_AGT.FACTURA_Numero_De_Copias)
        Assert.Equal("Esquerdo", Sessao.DE_VENDAS.Lado_do_painel)
        Assert.True(Sessao.DE_VENDAS.Tota_Encomenda_Sera_Lancada_na_Tesouraia)
    End Sub

End Class
