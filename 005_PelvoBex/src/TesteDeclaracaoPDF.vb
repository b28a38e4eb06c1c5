''' <summary>
''' Connects clicks on Button1 and Button2 to handlers whose bodies are empty.
''' </summary>
Public Class TesteDeclaracaoPDF

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

    End Sub
End Class
