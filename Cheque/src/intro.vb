' Hosts the main window: on load it shows the login dialog, keeps the returned user type, then
' opens a splash child inside this window. Menu handlers open the bank and report forms, start
' programs or files that sit beside the executable, and print three pages of slanted black stripes
' before storing today's date in the database. That print shares the counter nbPP with the
' PrintPage handler, so the counter must be set before Print is called.
Option Strict Off
Option Explicit On 
Imports System.Drawing.Printing

Namespace Cheque
Public Class intro

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Holds the user type returned by the login dialog; it is read and written through the user
    ''' property.
    ''' </summary>
    Private userValue As Short
    ''' <summary>
    ''' Pages still to print; MenuItem2_Click sets it and nettoyage_PrintPage counts it down once
    ''' per page.
    ''' </summary>
    Private nbPP As Int16

    Public Property user() As Short
        Get
            Return userValue
        End Get
        Set(ByVal Value As Short)
            userValue = Value
        End Set
    End Property


    Private Sub intro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ShowDialog blocks until the login form closes, so userType is read only after it is
        ' done. The form is disposed by hand because a modal form is not disposed when it closes.
        Dim o As New frmLoggin
        o.ShowDialog()
        user = o.userType
        o.Dispose()
        Dim sp As New splash
        ' Setting MdiParent makes the splash a child window inside this form.
        sp.MdiParent = Me
        sp.Show()


    End Sub

    

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Starts a separate process; this form neither waits for it nor watches it exit.
        System.Diagnostics.Process.Start(Application.StartupPath & "\micrbase\micrbase.exe")


    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Must be set before Print starts, because PrintPage reads it to decide HasMorePages; a
        ' value of 3 gives three identical pages.
        nbPP = 3
        nettoyage.Print()
        Dim Db As New OleDb.OleDbConnection("Data Source=""" & Application.StartupPath & "\data\Cheques.mdb"";Provider=""Microsoft.Jet.OLEDB.4.0"";User ID=admin")
        Dim com As OleDb.OleDbCommand
        ' With no WHERE clause, every row of the table gets the date. The OleDb provider binds the
        ' ? placeholder by position, so the parameter name plays no part in the SQL.
        com = New OleDb.OleDbCommand("UPDATE nettoyage SET dateDernier = ?", Db)
        com.Parameters.Clear()
        com.Parameters.Add("date", OleDb.OleDbType.Date)
        com.Parameters(0).Value = Today
        ' Opened only after the command is built; the Finally closes it even if the update throws.
        Db.Open()
        Try
            com.ExecuteNonQuery()
        Finally
            Db.Close()
        End Try

    End Sub

    Private Sub nettoyage_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles nettoyage.PrintPage
        'Liste de point pour la routine impr..
        Dim ptsTrait(4) As Point
        ' Mono prints every page on the same Graphics, so the last page's translations are undone first.
        e.Graphics.ResetTransform()
        ' The four points form a thin slanted stripe, 5 units wide, running from the top-left
        ' corner down to (1000,1300).
        ptsTrait(0) = New Point(0, 0)
        ptsTrait(1) = New Point(0, 5)
        ptsTrait(2) = New Point(1000, 1300)
        ptsTrait(3) = New Point(1005, 1300)
        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        ' Each +50 shift moves the next stripe right, so fifteen shifts place the sixteenth stripe
        ' at x offset 750.
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        ' Jumping back 800 from offset 750 lands at -50. The next stripes therefore start left of
        ' the page and, slanting right, fill the lower-left area that the first set does not
        ' reach.
        e.Graphics.TranslateTransform(-800, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        e.Graphics.TranslateTransform(-50, 0)

        ' The last of sixteen leftward stripes sits at offset -800 and runs from (-800,0) to
        ' (200,1300).
        e.Graphics.FillPolygon(System.Drawing.Brushes.Black, ptsTrait)
        'Print done, now count down the pages still to print
        nbPP = nbPP - 1
        ' With nbPP set to 3, the count after each page is 2, 1 and then 0, so the third page ends
        ' the job.
        If nbPP > 0 Then
            'You need to print more pages
            e.HasMorePages = True
        Else
            'default value
            e.HasMorePages = False
        End If
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)        
        ' Opening a document path opens it in whatever program the system links to PDF files.
        System.Diagnostics.Process.Start(Application.StartupPath & "\Guide_LASER-CHEQUE.pdf")

    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim f As Form
        ' Shown non-modally as a child of this window, so each click opens another copy.
        f = New banque
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Dim f As Form
        f = New frmDataRapport
        ' The report form is modal and is disposed right after it closes, since ShowDialog does
        ' not dispose it.
        f.ShowDialog()
        f.Dispose()

    End Sub
End Class
End Namespace
