Namespace Cheque
Partial Class menu
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Name = "menu"
        Me.Text = "Menu"
    End Sub

End Class
End Namespace
