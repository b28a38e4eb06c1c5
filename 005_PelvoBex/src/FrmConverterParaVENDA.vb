Imports Lanrobex
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Threading
Imports System.Printing
Imports System.Security.Cryptography
Imports System.Math


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmConverterParaVENDA
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
