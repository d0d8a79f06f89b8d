' Asks for a name for a new record. OK closes with DialogResult.OK only when the name box holds
' text, and Cancel closes with DialogResult.Cancel, so the caller checks the result before reading
' newName.
Namespace Cheque
Public Class newRecName

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' A name made only of spaces still passes.
        If newName.Text.Length > 0 Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show("You must give a name to the new record.", "New Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
            newName.Focus()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub



End Class
End Namespace
