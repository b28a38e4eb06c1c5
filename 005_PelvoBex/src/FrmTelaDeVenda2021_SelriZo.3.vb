Partial Public Class FrmTelaDeVenda2021_SelriZo
    Inherits System.Windows.Forms.Form

    Private Sub botaoConfirmarSo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoConfirmarSo.Click

        Dim SaldoExistente As Double
        Dim ValorCompra As Double

        ' A last-document date later than the current time blocks the sale entirely and opens a
        ' separate dialog instead of any checks below.
        If Not CDate(Me.rodapeDataUltmoDocumento.Text) > Now() Then

            If Me.tabelaProdutos.Rows.Count > 0 Then

                ' Footer texts convert to Double implicitly, so a non-numeric label throws
                ' InvalidCastException here.
                SaldoExistente = Me.rodapeCreditoClienteDisponivel.Text
                ValorCompra = Me.rodapeValorPrazo.Text

                ' Or evaluates both sides. The credit limit applies only to "FT" documents,
                ' compared case-insensitively. For example, a balance of 100 against 150 on "FT"
                ' asks the user, while any other type continues.
                If SaldoExistente >= ValorCompra Or UCase(Me.rodapeCodigoTipoDocumento.Text) <> "FT" Then

                    CONTINUAR_COM_A_VENDA_NOVA()


                Else


                    Dim pregunta_se_quer_prosseguir As String
                    Dim pergunta_se_quer_prosseguir As String
                    Dim linhagem As String

                    pregunta_se_quer_prosseguir = "EXCEDEU O LIMITE MÁXIMO DE CRÉDITO PARA ESTE CLIENTE"
                    pergunta_se_quer_prosseguir = "Deseja continuar mesmo assim?"
                    linhagem = pregunta_se_quer_prosseguir & vbCrLf & pergunta_se_quer_prosseguir


                    ' Yes lets the operator override the exceeded limit; No leaves the sale
                    ' unconfirmed.
                    If MessageBox.Show(linhagem, "Controlo de créditos!", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then


                        CONTINUAR_COM_A_VENDA_NOVA()


                    End If


                End If


            Else

                Dim pregunta As String
                Dim avizo As String
                Dim linhazinha As String

                pregunta = EU2.Adjectivo & "Não existem produtos no cexto!"
                avizo = "Portanto, a venda não serã confirmada."
                linhazinha = pregunta & vbCrLf & avizo

                MessageBox.Show(linhazinha, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If


        Else

            Dim bichaAberta As New FrmRecuouDataBisbilhotando
            bichaAberta.ShowDialog()


        End If

    End Sub

    ''' <summary>
    ''' The dialog's result is ignored, so the sale is revalidated and its details reloaded even if
    ''' no discount was applied.
    ''' </summary>
    Private Sub EFECTUAR_DESCONTO()

        With New FrmAcordos

            .rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
            .rodapeActividade.Text = "Enco"
            .rodapeValorDaVenda.Text = rodapeTotalGeralComImposto.Text
            .ShowDialog()

            Call VALIDAR_VENDA()
            Call CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)

        End With
    End Sub

    ''' <summary>
    ''' Matches the product name against column 1 case-insensitively. An empty grid returns False.
    ''' </summary>
    Private Function ESTE_PRODUTO_TA_NO_SEXTO(ByVal Nome_do_Produto50 As String) As Boolean

        Dim myRegionalCPD As New DataGridViewCellStyle


        Dim t As Integer = tabelaProdutos.Rows.Count
        Dim Total_de_produtos_322 As Double = 0

        Dim hasProduct As Boolean
        Dim w As String


        For n = 0 To t - 1

            w = tabelaProdutos.Rows(n).Cells(1).Value


            If UCase(w) = UCase(Nome_do_Produto50) Then

                Total_de_produtos_322 = Total_de_produtos_322 + 1

            End If

        Next

        hasProduct = Total_de_produtos_322 > 0

        Return hasProduct

    End Function

    Private Sub EDITAR_PRODUTO()

    End Sub

    Private Sub textoPrecoUnitarioVisulizacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call EDITAR_PRODUTO()

    End Sub

    Private Sub botaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionar.Click

        ' Clears the shared selection first so an earlier pick is not reused if this dialog
        ' returns without choosing.
        String_do_momento = ""
        Codigo_do_momento = ""

        Dim dia As New FrmClienteTelaDeVenda

        With dia

            .ShowInTaskbar = False
            .rodapeEntidade.Text = "Cliente"

            .ShowDialog()

            ' A customer is loaded only when the dialog leaves a non-empty code other than
            ' "VAZIO", in any case.
            If UCase(Codigo_do_momento) <> "VAZIO" And Codigo_do_momento <> "" Then

                Call BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_momento)

            End If

        End With
    End Sub

    Private Sub botaoDescontoGlobal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoDescontoGlobal.Click

        Call EFECTUAR_DESCONTO()


    End Sub


    Private Sub PausarEmissãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PausarEmissãoToolStripMenuItem.Click
        Dim pregunta1 As String
        Dim pergunta2 As String
        Dim linhagem As String



        pregunta1 = "Esta opção permite manter o documento aberto"

        pergunta2 = "E posteriormente poderá ser retomada!" & vbCrLf & vbCrLf & "Deseja pausar a emissão do documento?"
        linhagem = pregunta1 & vbCrLf & pergunta2


        If MessageBox.Show(linhagem, "Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' On Yes this only closes the form.
            Me.Close()

        End If
    End Sub

    Private Sub AdicionarComentárioNaFacturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdicionarComentárioNaFacturaToolStripMenuItem.Click

        Dim pork As New FrmComentarioDeFT
        With pork

            .rodapeActividade.Text = "ENCO"
            .rodapeEhProforma.Text = "False"
            .rodapeCodigoVenda.Text = Me.rodapeCodigoFactura.Text

            .ShowDialog()

        End With
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        Dim Add As New FrmAddServicoEncoLava

        With Add

            .rodapeData.Text = Me.rodapeData.Text
            .rodapeCodigoFactura.Text = Me.rodapeCodigoFactura.Text
            .ShowDialog()
        End With

        ' Runs after the dialog whatever it returned. Here details are reloaded before validation,
        ' the reverse of the discount path.
        Call CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
        Call VALIDAR_VENDA()


    End Sub

    ''' <summary>
    ''' Counts from midnight today, not the current time. For example, 2 days gives midnight two
    ''' days ahead, and 5 hours gives 05:00 today.
    ''' </summary>
    Private Sub CALCULAR_TEMPO()

        Dim TODAY = Now.Date
        Dim DataA As DateTime
        ' Convert.ToInt32 rounds a Decimal to even, so 2.5 becomes 2.
        Dim tempo = Convert.ToInt32(textoTempo.Value)
        Dim UT = Me.comboUnidadeTempo.Text


        Select Case UCase(UT)

            Case "DIA", "DIAS", "DIA (S)"
                DataA = TODAY.AddDays(tempo)
            Case "HORA", "HORAS", "HORA (S)"
                DataA = TODAY.AddHours(tempo)
            ' An unknown unit resets pickup to today's midnight and warns.
            Case Else
                DataA = TODAY
                MessageBox.Show("Unidade de tempo inválida!")
        End Select

        Me.textoDataLevantamento.Value = DataA

    End Sub


    Private Sub textoTempo_ValueChanged(sender As System.Object, e As System.EventArgs)
        Call CALCULAR_TEMPO()
    End Sub

    Private Sub comboUnidadeTempo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        Call CALCULAR_TEMPO()
    End Sub

End Class
