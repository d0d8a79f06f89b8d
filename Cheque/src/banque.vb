Imports System.Data.OleDb
Namespace Cheque
''' <summary>
''' The bank list (Tools > Edit banks): the banque table of Cheques.mdb in a grid. Add, Change and
''' Delete write the name box or the chosen row back at once.
''' </summary>
Public Class banque

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub banque_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cnnData.ConnectionString = "Data Source=""" & Application.StartupPath & "\Data\Cheques.mdb"";Provider=""Microsoft.Jet.OLEDB.4.0"";User ID=admin"
        Reload()
    End Sub

    ''' <summary>Reads the table again (new rows get their idBanque from the file) and shows it.</summary>
    Private Sub Reload()
        grid.DataSource = Nothing
        banques.Clear()
        DABanque.Fill(banques)
        grid.DataSource = banques
        grid.Columns("idBanque").Visible = False
    End Sub

    Private Sub Save()
        DABanque.Update(banques)
        Reload()
    End Sub

    Private Function Chosen() As DataRowView
        If grid.CurrentRow Is Nothing Then Return Nothing
        Return CType(grid.CurrentRow.DataBoundItem, DataRowView)
    End Function

    Private Sub grid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid.SelectionChanged
        If Chosen() IsNot Nothing Then nomBanque.Text = Chosen()("nomBanque").ToString()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        banques.Rows.Add(Nothing, nomBanque.Text)
        Save()
    End Sub

    Private Sub btnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMod.Click
        If Chosen() Is Nothing Then Return
        Chosen().Row("nomBanque") = nomBanque.Text
        Save()
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If Chosen() Is Nothing Then Return
        Chosen().Delete()
        Save()
    End Sub

End Class
End Namespace
