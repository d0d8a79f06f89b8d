Imports System.Data.OleDb
Imports System.IO.File
Imports System.Data.SqlClient
Imports CommBase
Imports RichTextBoxPrintCtrl
Imports System.drawing.printing
Namespace Cheque
Partial Public Class billets
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
End Namespace
