' Modal dialog that collects a serial number and returns the choice through DialogResult: OK only
' after the text passes the checks below, Cancel from Button2.
Namespace Cheque
Public Class frmSerial
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub TextBox1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox1.Validating


    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim ok As Boolean = True

        ' The pattern matches any text holding a non-digit, so empty text passes this check.
        If TextBox1.Text Like "*[!0-9]*" And TextBox1.Enabled Then
            MessageBox.Show("Only numbers are alowed in that field.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ok = False
        End If

        ' Length must equal Form1.nbSequentiel exactly; with 4, "42" fails and "0042" passes. Both
        ' messages can show for one click.
        If Len(TextBox1.Text) <> Form1.nbSequentiel And TextBox1.Enabled Then
            MessageBox.Show("The number of digits does not match, be sure to include all '0'.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ok = False
        End If

        If ok Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub frmSerial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With zero, the disabled box skips both checks, so Button1 accepts at once.
        If Form1.nbSequentiel = 0 Then
            TextBox1.Enabled = False

        End If

    End Sub
End Class
End Namespace
