Namespace Cheque
Partial Class verif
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents appMICR As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents rouge_off As System.Windows.Forms.PictureBox
    Friend WithEvents vert_off As System.Windows.Forms.PictureBox
    Friend WithEvents rouge_on As System.Windows.Forms.PictureBox
    Friend WithEvents vert_on As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(verif))
        Me.appMICR = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.rouge_off = New System.Windows.Forms.PictureBox
        Me.vert_off = New System.Windows.Forms.PictureBox
        Me.rouge_on = New System.Windows.Forms.PictureBox
        Me.vert_on = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'appMICR
        '
        Me.appMICR.Font = New System.Drawing.Font("MICR 012 BT", 21.75!, System.Drawing.FontStyle.Bold)
        Me.appMICR.Location = New System.Drawing.Point(56, 80)
        Me.appMICR.Name = "appMICR"
        Me.appMICR.ReadOnly = True
        Me.appMICR.Size = New System.Drawing.Size(784, 33)
        Me.appMICR.TabIndex = 43
        Me.appMICR.TabStop = False
        Me.appMICR.Text = ""
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button1.Location = New System.Drawing.Point(400, 128)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 32)
        Me.Button1.TabIndex = 44
        Me.Button1.Text = "Vérifer"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("MICR 012 BT", 21.75!, System.Drawing.FontStyle.Bold)
        Me.TextBox1.Location = New System.Drawing.Point(56, 176)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(784, 33)
        Me.TextBox1.TabIndex = 45
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = ""
        '
        'rouge_off
        '
        Me.rouge_off.Image = CType(resources.GetObject("rouge_off.Image"), System.Drawing.Image)
        Me.rouge_off.Location = New System.Drawing.Point(408, 224)
        Me.rouge_off.Name = "rouge_off"
        Me.rouge_off.Size = New System.Drawing.Size(40, 40)
        Me.rouge_off.TabIndex = 46
        Me.rouge_off.TabStop = False
        '
        'vert_off
        '
        Me.vert_off.Image = CType(resources.GetObject("vert_off.Image"), System.Drawing.Image)
        Me.vert_off.Location = New System.Drawing.Point(448, 224)
        Me.vert_off.Name = "vert_off"
        Me.vert_off.Size = New System.Drawing.Size(40, 40)
        Me.vert_off.TabIndex = 47
        Me.vert_off.TabStop = False
        '
        'rouge_on
        '
        Me.rouge_on.Image = CType(resources.GetObject("rouge_on.Image"), System.Drawing.Image)
        Me.rouge_on.Location = New System.Drawing.Point(408, 224)
        Me.rouge_on.Name = "rouge_on"
        Me.rouge_on.Size = New System.Drawing.Size(32, 40)
        Me.rouge_on.TabIndex = 48
        Me.rouge_on.TabStop = False
        '
        'vert_on
        '
        Me.vert_on.Image = CType(resources.GetObject("vert_on.Image"), System.Drawing.Image)
        Me.vert_on.Location = New System.Drawing.Point(448, 224)
        Me.vert_on.Name = "vert_on"
        Me.vert_on.Size = New System.Drawing.Size(40, 40)
        Me.vert_on.TabIndex = 49
        Me.vert_on.TabStop = False
        '
        'verif
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(896, 422)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.appMICR)
        Me.Controls.Add(Me.vert_off)
        Me.Controls.Add(Me.rouge_off)
        Me.Controls.Add(Me.rouge_on)
        Me.Controls.Add(Me.vert_on)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "verif"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Verif"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
