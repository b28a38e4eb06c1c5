' A form that records one room reservation. On load it sets the hour and minute boxes to the
' current time and fills the service combo with the services of the room's category, found from
' the room code already in rodapeCodigoQuarto. Picking a service writes its code, hours and price
' into footer labels. CALCULAR_DATAS then works out the start and end times, and it runs again
' whenever the date, hour, minute or quantity changes. On continue, GRAVAR_RESERVA reads those
' footer labels back, so a service must be chosen first.
Imports PelvoBex.VARIAVEIS_DE_CONEXAO
Imports Torvalor

Public Class Frm17Reserva

    Dim rr As New Lanrobex.Reserva(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Both lookup objects share the connection string from dalbenia and are kept for the form's
    ''' lifetime.
    ''' </summary>
    Dim esteServicoDoQuarto80 As New Lanrobex.ServicosDoQuarto(dalbenia.String_de_Conexao)

    Dim esteQuarto80 As New Lanrobex.Quarto14(dalbenia.String_de_Conexao)


    Private Sub LISTAR_SERVICOS_DESTA_ACTEGORIA()
        Dim codigoCategoria As String
        Dim codigoQuarto As String = rodapeCodigoQuarto.Text
        ' The combo lists only the services of this room's category, so this category lookup comes
        ' first.
        codigoCategoria = esteQuarto80.BUSCAR_CODIGO_CATEGORIA_DE_UM_QUARTO_POR_CODIGO(codigoQuarto)

        comboServico.Items.Clear()
        Dim ListaServicosDoQuarto As New List(Of String)
        ListaServicosDoQuarto = esteServicoDoQuarto80.LISTAR_TODOS_NOMES_DE_SERVICOS_DO_QUARTO_DESTA_CATEGORIA(codigoCategoria)

        For Each servicodoQuarto As String In ListaServicosDoQuarto
            comboServico.Items.Add(servicodoQuarto)
            ' The same names also go into the auto-complete source, so typed text matches the
            ' listed services.
            comboServico.AutoCompleteCustomSource.Add(servicodoQuarto)
        Next
    End Sub

    Private Sub CALCULAR_DATAS()
        Dim datainicioTotal As DateTime = textoDataEntrada.Value
        Dim datafinalTotal As DateTime

        Dim dataEntrada As DateTime
        'criar data a partir da hora de entrada
        Dim hora As Integer = 0
        ' A non-numeric hour, minute or duration counts as 0 rather than stopping the calculation.
        If IsNumeric(textoHora.Text) = True Then
            hora = CInt(textoHora.Text)
        End If
        Dim minuto As Integer = 0
        If IsNumeric(textoMinuto.Text) = True Then
            minuto = CInt(textoMinuto.Text)
        End If
        Dim segundo As Integer = 0
        dataEntrada = CRIAR_DATA_COMPLETA_COM_UMA_DATA(datainicioTotal, hora, minuto, segundo)

        'calcular o tempo de reserva 
        Dim tempoHoras As Integer = 0
        If IsNumeric(rodapeTempoEmHora.Text) = True Then
            tempoHoras = CInt(rodapeTempoEmHora.Text)
        End If
        Dim quantidade As Integer = Convert.ToInt32(textoQuantidade2.Value)

        ' The total length is the service's hours times the quantity. For example, a 12-hour
        ' service with quantity 2 gives 24 hours, so a 14:30 start ends at 14:30 the next day.
        Dim tempoEmHoraDaReserva As Integer = tempoHoras * quantidade


        ' criar data final somando horas
        '-------------------------------OPERACAO-------------------------------------------------
        datafinalTotal = dataEntrada.AddHours(tempoEmHoraDaReserva)
        '-------------------------------------------------------------------------------------------
        'Colocar a no stip status
        rodapeDataHoraInicio.Text = dataEntrada
        ' GRAVAR_RESERVA later parses these footer labels back with CDate, so they must hold only
        ' the dates written here.
        rodapeDataHoraFim.Text = datafinalTotal
        legendaHoraSaida.Text = datafinalTotal


    End Sub

    Private Sub GRAVAR_RESERVA()
        Dim datainicioTotal As DateTime
        datainicioTotal = CDate(rodapeDataHoraInicio.Text)
        Dim tempoHoras As Integer = CInt(rodapeTempoEmHora.Text)

        Dim quantidade As Integer = Convert.ToInt32(textoQuantidade2.Value)

        Dim datafinalTotal As DateTime
        datafinalTotal = CDate(rodapeDataHoraFim.Text)
        Dim codigoQuarto As String = rodapeCodigoQuarto.Text
        Dim codigoServicoDoQuarto As String = rodapeCodigoServicoDoQuarto.Text
        Dim codigoCategoria As String = rodapeCodigoCategoriaQuarto.Text
        Dim codigoCliente As String = rodapeCodigoCliente.Text
        ' The price is one unit's (a night's); the reservation is worth all of them.
        Dim valorTotal As Double = CDbl(rodapeValorTotal.Text) * quantidade
        Dim val As Double = 0
        ' An advance payment that is blank or not numeric is recorded as 0.
        If IsNumeric(textoValorAdiantado.Text) = True Then
            val = CDbl(textoValorAdiantado.Text)
        End If
        Dim resultado As String
        resultado = rr.ADICIONAR_UMA_RESERVA(codigoQuarto, codigoServicoDoQuarto, codigoCliente, tempoHoras, datainicioTotal, datafinalTotal, valorTotal, val, quantidade)


            ' The form closes only when the returned string is longer than one character;
            ' otherwise it stays open with the entered data.
            If resultado.Length > 1 Then
                Me.Close()
            Else
                MessageBox.Show("Falha ao registar!")
            End If

    End Sub

    Private Sub INICIALIZAÇÃO()
        Dim _hora As String = CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Now.Hour, 2)
        Dim _minuto As String = CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Now.Minute, 2)

        ' Starting from the current time means the first calculation defaults the entry to now.
        textoHora.Text = (_hora)
        textoMinuto.Text = (_minuto)
    End Sub

    Private Sub Frm17Reserva_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        INICIALIZAÇÃO()
        LISTAR_SERVICOS_DESTA_ACTEGORIA()
    End Sub

    Private Sub comboServico_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboServico.SelectedIndexChanged
        Dim codigoServicoDoQuarto As String
        ' The service code is found from the name together with the category, so the name shown in
        ' the combo must identify a single service within that category.
        Dim codigoCategoria As String = esteQuarto80.BUSCAR_CODIGO_CATEGORIA_DE_UM_QUARTO_POR_CODIGO(rodapeCodigoQuarto.Text)
        Dim nomeServico As String = comboServico.Text
        codigoServicoDoQuarto = esteServicoDoQuarto80.BUSCAR_CODIGO_DO_SERVICO_DO_QUARTO_POR_NOME_E_categoria(codigoCategoria, nomeServico)

        'buscar qual produto 
        Dim umServicoDoQuarto As New Lanrobex.ServicosDoQuarto(dalbenia.String_de_Conexao)
        umServicoDoQuarto = esteServicoDoQuarto80.BUSCAR_UM_SERVICO_DO_QUARTO_POR_CODIGO(codigoServicoDoQuarto)


        rodapeCodigoServicoDoQuarto.Text = codigoServicoDoQuarto
        rodapeTempoEmHora.Text = umServicoDoQuarto.TempoEmHoras
        rodapeValorTotal.Text = umServicoDoQuarto.PrecoDeVenda
        textoPreco.Text = umServicoDoQuarto.PrecoDeVenda

        ' The dates are recalculated last, after the footer holds the new service's hours.
        CALCULAR_DATAS()
    End Sub

    ''' <summary>
    ''' Each input handler recomputes the dates so the footer and the exit-time legend stay in step
    ''' with the controls.
    ''' </summary>
    Private Sub textoHora_SelectedIndexChanged(sender As Object, e As EventArgs) Handles textoHora.SelectedIndexChanged
        CALCULAR_DATAS()
    End Sub
    Private Sub textoMinuto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles textoMinuto.SelectedIndexChanged
        CALCULAR_DATAS()
    End Sub

    Private Sub textoQuantidade2_ValueChanged(sender As Object, e As EventArgs) Handles textoQuantidade2.ValueChanged
        CALCULAR_DATAS()
    End Sub

    Private Sub textoDataEntrada_ValueChanged(sender As Object, e As EventArgs) Handles textoDataEntrada.ValueChanged
        CALCULAR_DATAS()
    End Sub

    ''' <summary>
    ''' The reservation is saved only here, using whatever the footer last showed.
    ''' </summary>
    Private Sub botaoContinuar_Click(sender As Object, e As EventArgs) Handles botaoContinuar.Click
        GRAVAR_RESERVA()
    End Sub
End Class
