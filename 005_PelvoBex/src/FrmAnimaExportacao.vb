''' <summary>
''' A borderless form reads the current and total item counts from two footer labels, shows the
''' copied count and percentage in a label and progress bar, then starts Timer1. Each tick counts
''' down a shared counter and closes the form once it drops below zero.
''' </summary>
Public Class FrmAnimaExportacao
    Private Sub FrmAnimaExportacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        legendaTempo.Visible = False
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None


        APRESENTAR_DADOS()

    End Sub

    ''' <summary>
    ''' Countdown counter shared with Timer1_Tick, which lowers it by one per tick.
    ''' </summary>
    Dim TempoTotal80 As Integer = 3
    Private Sub APRESENTAR_DADOS()
        Dim itemActual As Integer = 0

        ' Text that is not numeric leaves the count at zero.
        If IsNumeric(rodapeNumeroActual.Text) Then
            itemActual = CInt(rodapeNumeroActual.Text)
        End If
        Dim itemTotais As Integer = 0


        If IsNumeric(rodapeNumeroTotal.Text) Then
            itemTotais = CInt(rodapeNumeroTotal.Text)
        End If

        Dim totalRestantes As Integer = itemTotais - itemActual

        Dim percentagemActual As Double = 0.0

        ' A zero or missing total keeps the percentage at 0 and avoids dividing by zero.
        If itemTotais > 0 Then
            percentagemActual = (itemActual / itemTotais) * 100
        End If

        Dim percentagemPrecisa As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(percentagemActual, 1)

        Dim percentagemFinalMostradaAoUtilizador As String = String.Concat("JÁ COPIAMOS ", itemActual, " ITENS (", percentagemPrecisa, "%)")

        ' CInt rounds halves to even, so a value of 37.5 becomes 38.
        barraDeProgresso.Value = CInt(percentagemPrecisa)

        legendaPercentagem.Text = percentagemFinalMostradaAoUtilizador
        legendaTempo.Visible = True
        Timer1.Enabled = True


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Starting from 3, the label shows 2, 1, 0, then -1, and the form closes on that fourth
        ' tick.
        legendaTempo.Text = CStr(TempoTotal80 - 1)
        TempoTotal80 = TempoTotal80 - 1
        If TempoTotal80 < 0 Then
            Timer1.Enabled = False
            Me.Close()

        End If
    End Sub
End Class
