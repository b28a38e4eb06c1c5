' Holds one shared path string, Caminhooooo, initially empty, module-wide.
Imports System.Security.Cryptography

Module paranad
    Public Caminhooooo As String = ""
End Module
