''' <summary>
''' Serializable ApplicationException with the three usual constructors, each passing any message
''' and inner exception unchanged to the base class.
''' </summary>
<Serializable()> _
Public Class QuantidadeExcedeContaException : Inherits ApplicationException

    Public Sub New()

    End Sub

    Public Sub New(ByVal Mensagem As String)
        MyBase.New(Mensagem)
    End Sub

    Public Sub New(ByVal Mensagem As String, ByVal Inner As System.Exception)
        MyBase.New(Mensagem, Inner)
    End Sub

End Class
