' Counts are read from a Funcionario object when the form is built, and both Load and each Timer1
' tick call the same routine.
Imports Lanrobex

Public Class Fz00PaginaInicial
    Dim dd As New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Field initializers run in declaration order at construction, before Load, so dd must stay
    ''' declared above these counts.
    ''' </summary>
    Dim Total80 As Integer = dd.CONTAR_TODOS()
    Dim Aniversariantes80 As Integer = dd.CONTAR_ANIVERSARIANTES()
    Private Sub Motitor_Data_e_Hora()

    End Sub

    Private Sub Fz00PaginaInicial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Motitor_Data_e_Hora()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Motitor_Data_e_Hora()
    End Sub
End Class
