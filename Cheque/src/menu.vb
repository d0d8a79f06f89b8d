Namespace Cheque
''' <summary>
''' The form splash creates as menuForm. Nothing shows it; a plain form is all its caller needs.
''' </summary>
Public Class menu

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
End Namespace
