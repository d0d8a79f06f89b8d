Option Strict Off
Option Explicit On

Namespace Cheque
Partial Public Class billets
	Inherits System.Windows.Forms.Form

End Class
End Namespace
