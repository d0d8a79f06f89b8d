Namespace Cheque
Partial Class frmValidMICR
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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

    Public WithEvents tx As System.Windows.Forms.RichTextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents appMICR As System.Windows.Forms.RichTextBox
    Friend WithEvents labelValide As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmValidMICR))
        Me.tx = New System.Windows.Forms.RichTextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.appMICR = New System.Windows.Forms.RichTextBox
        Me.labelValide = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'tx
        '
        Me.tx.Font = New System.Drawing.Font("MICR 013 BT", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.tx.Location = New System.Drawing.Point(8, 112)
        Me.tx.Name = "tx"
        Me.tx.Size = New System.Drawing.Size(552, 32)
        Me.tx.TabIndex = 3
        Me.tx.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'appMICR
        '
        Me.appMICR.Font = New System.Drawing.Font("MICR 013 BT", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.appMICR.Location = New System.Drawing.Point(8, 24)
        Me.appMICR.Name = "appMICR"
        Me.appMICR.Size = New System.Drawing.Size(552, 32)
        Me.appMICR.TabIndex = 4
        Me.appMICR.Text = ""
        '
        'labelValide
        '
        Me.labelValide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labelValide.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelValide.Location = New System.Drawing.Point(152, 72)
        Me.labelValide.Name = "labelValide"
        Me.labelValide.Size = New System.Drawing.Size(120, 24)
        Me.labelValide.TabIndex = 54
        Me.labelValide.Text = "Valid"
        Me.labelValide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labelValide.Visible = False
        '
        'frmValidMICR
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(616, 174)
        Me.Controls.Add(Me.labelValide)
        Me.Controls.Add(Me.appMICR)
        Me.Controls.Add(Me.tx)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmValidMICR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Verification"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
