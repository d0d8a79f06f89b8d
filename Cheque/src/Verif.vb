' Shows Form1.MicrApp in appMICR when the form loads, then on Button1 clicks signals red when that
' text is blank and green otherwise, by changing the z-order of overlapping indicator controls.
Option Strict Off
Option Explicit On
Namespace Cheque
Public Class verif

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub verif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        appMICR.Text = Form1.MicrApp
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Trim makes whitespace-only text count as blank, so it shows red.
        If Trim(appMICR.Text) = "" Then
            vert_off.BringToFront()

            vert_on.SendToBack()
            rouge_on.BringToFront()

            rouge_off.SendToBack()
        Else

            vert_off.SendToBack()
            vert_on.BringToFront()

            rouge_on.SendToBack()
            rouge_off.BringToFront()
        End If


    End Sub
End Class
End Namespace
