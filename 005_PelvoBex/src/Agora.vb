' Holds a single public procedure whose body is empty, so calling it returns at once.
Imports System.Data.Common
Imports System.Data.OleDb
Module Agora

    Public Sub IR_PARA_CONTROLO_DE_IP()

    End Sub


End Module
