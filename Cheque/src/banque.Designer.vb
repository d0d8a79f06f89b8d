Namespace Cheque
Partial Class banque
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grid As System.Windows.Forms.DataGridView
    Friend WithEvents nomBanque As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnMod As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents pnlEdit As System.Windows.Forms.Panel
    Friend WithEvents cnnData As System.Data.OleDb.OleDbConnection
    Friend WithEvents DABanque As System.Data.OleDb.OleDbDataAdapter
    Friend banques As System.Data.DataTable
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grid = New System.Windows.Forms.DataGridView
        Me.nomBanque = New System.Windows.Forms.TextBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnMod = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.pnlEdit = New System.Windows.Forms.Panel
        Me.cnnData = New System.Data.OleDb.OleDbConnection
        Me.DABanque = New System.Data.OleDb.OleDbDataAdapter
        Me.banques = New System.Data.DataTable("banque")
        Me.SuspendLayout()
        '
        'grid
        '
        Me.grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid.Name = "grid"
        Me.grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grid.ReadOnly = True
        Me.grid.AllowUserToAddRows = False
        Me.grid.AllowUserToDeleteRows = False
        Me.grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grid.TabIndex = 0
        '
        'pnlEdit: the name box and the buttons under the grid
        '
        Me.pnlEdit.Controls.Add(Me.nomBanque)
        Me.pnlEdit.Controls.Add(Me.btnAdd)
        Me.pnlEdit.Controls.Add(Me.btnMod)
        Me.pnlEdit.Controls.Add(Me.btnDel)
        Me.pnlEdit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlEdit.Name = "pnlEdit"
        Me.pnlEdit.Size = New System.Drawing.Size(392, 40)
        '
        'nomBanque
        '
        Me.nomBanque.Location = New System.Drawing.Point(8, 10)
        Me.nomBanque.Name = "nomBanque"
        Me.nomBanque.Size = New System.Drawing.Size(160, 20)
        Me.nomBanque.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(176, 8)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(68, 24)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "Add"
        '
        'btnMod
        '
        Me.btnMod.Location = New System.Drawing.Point(248, 8)
        Me.btnMod.Name = "btnMod"
        Me.btnMod.Size = New System.Drawing.Size(68, 24)
        Me.btnMod.TabIndex = 3
        Me.btnMod.Text = "Change"
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(320, 8)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(68, 24)
        Me.btnDel.TabIndex = 4
        Me.btnDel.Text = "Delete"
        '
        'DABanque
        '
        Me.DABanque.SelectCommand = New System.Data.OleDb.OleDbCommand("SELECT idBanque, nomBanque FROM banque ORDER BY idBanque", Me.cnnData)
        Me.DABanque.InsertCommand = New System.Data.OleDb.OleDbCommand("INSERT INTO banque (nomBanque) VALUES (?)", Me.cnnData)
        Me.DABanque.InsertCommand.Parameters.Add("nomBanque", System.Data.OleDb.OleDbType.VarWChar, 50, "nomBanque")
        Me.DABanque.UpdateCommand = New System.Data.OleDb.OleDbCommand("UPDATE banque SET nomBanque = ? WHERE idBanque = ?", Me.cnnData)
        Me.DABanque.UpdateCommand.Parameters.Add("nomBanque", System.Data.OleDb.OleDbType.VarWChar, 50, "nomBanque")
        Me.DABanque.UpdateCommand.Parameters.Add("idBanque", System.Data.OleDb.OleDbType.Integer, 0, "idBanque").SourceVersion = System.Data.DataRowVersion.Original
        Me.DABanque.DeleteCommand = New System.Data.OleDb.OleDbCommand("DELETE FROM banque WHERE idBanque = ?", Me.cnnData)
        Me.DABanque.DeleteCommand.Parameters.Add("idBanque", System.Data.OleDb.OleDbType.Integer, 0, "idBanque").SourceVersion = System.Data.DataRowVersion.Original
        '
        'banque
        '
        Me.ClientSize = New System.Drawing.Size(392, 366)
        Me.Controls.Add(Me.grid)
        Me.Controls.Add(Me.pnlEdit)
        Me.Name = "banque"
        Me.Text = "Banks"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
