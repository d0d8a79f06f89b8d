Imports System.Data.OleDb
Namespace Cheque
''' <summary>
''' A login form that checks typed text against a single password kept in the Jet database file
''' config.ls beside the executable. On load it reads that password into pass and shrinks the form
''' to its compact height. Clicking Label2 enlarges the form to show the change-password fields, and
''' Button4 shrinks it again. btnOk sets userType to 1 on a match and closes the form, while
''' btnCancel sets userType to 0. Button3 saves a new password and then reads it back, so pass keeps
''' matching the database.
''' </summary>
Public Class frmLoggin
    Dim passValue As String
    Dim userTypeValue As Int16

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Property pass() As String
        Set(ByVal Value As String)
            passValue = Value
        End Set
        Get
            Return passValue
        End Get
    End Property

    Public Property userType() As Int16
        Set(ByVal Value As Int16)
            userTypeValue = Value
        End Set
        Get
            Return userTypeValue
        End Get
    End Property

    ''' <summary>
    ''' The database password comes from the ConfigPassword app setting, and each handler opens and
    ''' closes this connection around its own queries.
    ''' </summary>
    Private cnnConfig As OleDbConnection = New OleDbConnection("Jet OLEDB:Database Password=" & Chr(34) & System.Configuration.ConfigurationManager.AppSettings("ConfigPassword") & Chr(34) & ";Data Source=" & Chr(34) & Application.StartupPath & "\config.ls" & Chr(34) & ";Provider=" & Chr(34) & "Microsoft.Jet.OLEDB.4.0" & Chr(34) & ";User ID=admin")

    Private Sub frmLoggin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cnnConfig.Open()
        Dim comm1 As OleDbCommand = New OleDbCommand("Select pass from pw", cnnConfig)
        ' ExecuteScalar returns only the first column of the first row from pw.
        pass = comm1.ExecuteScalar
        cnnConfig.Close()
        ' The 300x135 size hides the change-password fields, which Label2's 300x300 size reveals.
        Size = New System.Drawing.Size(300, 135)
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Size = New System.Drawing.Size(300, 300)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Size = New System.Drawing.Size(300, 135)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' On a mismatch the form stays open and the field is cleared and refocused, so the user
        ' can retry.
        If pass = password.Text Then
            userType = 1
            Me.Close()
        Else
            MessageBox.Show("Invalid password!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            password.Text = ""
            password.Focus()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If passValue = oldPass.Text Then
            If newPass.Text = confNewPass.Text Then
                cnnConfig.Open()
                ' With no WHERE clause, every row of pw is updated; OleDb binds the ? by position,
                ' so the parameter name plays no part in binding.
                Dim cmd1 As OleDbCommand = New OleDbCommand("update pw set pass = ?", cnnConfig)
                cmd1.Parameters.AddWithValue("@pass", newPass.Text)
                cmd1.ExecuteNonQuery()
                Dim comm1 As OleDbCommand = New OleDbCommand("Select pass from pw", cnnConfig)
                ' Reading the password back keeps the cached value equal to what the database now
                ' holds.
                pass = comm1.ExecuteScalar
                cnnConfig.Close()
                MessageBox.Show("Password changed successfully.", "Confirmation", MessageBoxButtons.OK)
                Size = New System.Drawing.Size(300, 135)
            Else
                MessageBox.Show("Confirmation incorect!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                confNewPass.Text = ""
                confNewPass.Focus()
            End If
        Else
            MessageBox.Show("Invalid password!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            oldPass.Text = ""
            oldPass.Focus()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Unlike btnOk, this handler does not close the form itself.
        userType = 0
        MessageBox.Show("nvalid password!" & Chr(13) & Chr(10) & "You'll have restricted access to the software.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

End Class
End Namespace
