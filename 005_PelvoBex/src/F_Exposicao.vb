''' <summary>
''' Declares the F_Exposicao class, which has no members of its own here.
''' </summary>
Public Class F_Exposicao

End Class
