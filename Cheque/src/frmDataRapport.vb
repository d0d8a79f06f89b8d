' Prints a production report of print counts over a chosen date range, reading grouped rows from a
' SQL Server table when its connection opens and from a local Jet database file otherwise.
' Button1_Click resets the totals, opens one source, records which one in cnn and leaves its
' reader open in sqlRead or localRead before calling prodRapport.Print. Each PrintPage event pulls
' rows from that shared reader, so every page continues where the last one stopped, and the totals
' gathered across pages are drawn on the final page. The readers and the local connection are
' closed only after Print returns.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing.Printing
Namespace Cheque
Public Class frmDataRapport

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim idclient As Short = 7
    ''' <summary>
    ''' 0 selects the SQL Server reader and 1 the local one; it starts at 0 and is set only when
    ''' cnnSQL had to be opened.
    ''' </summary>
    Dim cnn As Short
    ''' <summary>
    ''' Flips on every row and carries over between pages and between prints; a row is shaded beige
    ''' when it is False before the flip.
    ''' </summary>
    Dim bg As Boolean
    Dim posY As Integer
    Dim cnnConfig As OleDbConnection = New OleDbConnection("Jet OLEDB:Database Password=""<password>"";Data Source=""" & Application.StartupPath & "\config.ls"";Provider=""Microsoft.Jet.OLEDB.4.0"";User ID=admin")
    ''' <summary>
    ''' OLE DB binds the ? placeholders by position, so the parameters must be added start date
    ''' first, then end date.
    ''' </summary>
    Dim cmd As New OleDbCommand("SELECT tblStatImpression.dateImp, Sum(tblStatImpression.nbImpression) AS SommeDenbImpressions, tblStatImpression.nomJob, tblStatImpression.nbCheckPage, tblStatImpression.nbCopie, tblStatImpression.form " & _
            "FROM(tblStatImpression)GROUP BY tblStatImpression.dateImp, tblStatImpression.nomJob, tblStatImpression.nbCheckPage, tblStatImpression.nbCopie, tblStatImpression.form " & _
            "HAVING (((tblStatImpression.dateImp) Between ? And ?)) ORDER BY tblStatImpression.dateImp, tblStatImpression.form, tblStatImpression.nomJob ", cnnConfig)

    Dim localRead As OleDbDataReader
    Dim sqlRead As SqlDataReader
    ''' <summary>
    ''' Running totals per form type across all pages of one print; nbPage counts the pages printed.
    ''' </summary>
    Dim nbCheque, nbBillet, nbPerso, nbPage As Double
    Dim fnt As New Font("Arial", 14, FontStyle.Bold)
    Dim fnt2 As New Font("Arial", 10, FontStyle.Bold)

    Private Sub frmDataRapport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The start date defaults to one month before today; the end date keeps its designer
        ' value.
        dtDebut.Value = DateAdd(DateInterval.Month, -1, Today)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Disabled to block a second run while printing, and enabled again on both the success and
        ' the error path.
        Button1.Enabled = False
        nbCheque = 0
        nbBillet = 0
        nbPerso = 0
        nbPage = 0

        Try
            ' When cnnSQL is already open this block is skipped and cnn keeps its earlier value.
            If cnnSQL.State = ConnectionState.Closed Then
                Try
                    cnnSQL.Open()
                    cnn = 0
                Catch ex As Exception
                    ' A failure to open the server connection falls back to the local file rather
                    ' than reporting an error.
                    cnn = 1
                Finally

                End Try
            End If
            If cnn = 0 Then
                ' Both date limits are inclusive, so rows dated exactly on the start or end date
                ' are reported.
                Dim cmds As New SqlCommand("SELECT TOP (100) PERCENT dateImp, SUM(nbImpression) AS SommeDenbImpressions, nomJob, nbCheckPage, nbCopie, form, idClient " & _
"FROM dbo.tblStatImpression GROUP BY dateImp, nomJob, nbCheckPage, nbCopie, form, idClient " & _
"HAVING dateImp >= @debut AND dateImp <= @fin AND (idClient = @idClient) " & _
"ORDER BY dateImp, form, nomJob", cnnSQL)
                cmds.Parameters.Add("@debut", SqlDbType.DateTime).Value = dtDebut.Value
                cmds.Parameters.Add("@fin", SqlDbType.DateTime).Value = dtFin.Value
                cmds.Parameters.Add("@idClient", SqlDbType.Int).Value = idclient
                Debug.WriteLine(cmds.CommandText)
                ' The reader stays open after this point; PrintPage reads it and the Finally block
                ' closes it.
                sqlRead = cmds.ExecuteReader()
            Else
                cnnConfig.Open()
                ' cmd is a field reused on every click, so parameters from an earlier run are
                ' cleared first.
                cmd.Parameters.Clear()
                cmd.Parameters.Add("debut", OleDbType.Date).Value = dtDebut.Value
                cmd.Parameters.Add("fin", OleDbType.Date).Value = dtFin.Value
                localRead = cmd.ExecuteReader()
            End If
            ' Print raises PrintPage again for as long as a page leaves HasMorePages set to True.
            prodRapport.Print()
            Button1.Enabled = True
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("An error as occurred! Action will be canceled." & vbCrLf & ex.Message)
            Button1.Enabled = True
        Finally
            If Not sqlRead Is Nothing Then sqlRead.Close()
            If Not localRead Is Nothing Then localRead.Close()
            ' cnnSQL is left open here, so a later click finds it open and skips the open step.
            cnnConfig.Close()
        End Try
    End Sub
    Private Sub prodRapport_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles prodRapport.PrintPage
        Dim nbImp As Integer
        Dim favpimp As String

        nbPage = nbPage + 1
        ' Mono prints every page on one Graphics and places text in points whatever its PageUnit:
        ' points scaled to hundredths of an inch keep the text on its stripe and the Type column on the page.
        e.Graphics.ResetTransform()
        e.Graphics.PageUnit = GraphicsUnit.Point
        e.Graphics.ScaleTransform(0.72, 0.72)

        Try
            ' Rows start at 100 on every page, below the heading line drawn at 85.
            posY = 100
            e.Graphics.DrawString("Production report from " & Format(dtDebut.Value, "d") & " to " & Format(dtFin.Value, "d"), fnt, Brushes.Black, 20, 20)
            e.Graphics.DrawString("Date", fnt2, Brushes.Black, 30, 60)
            e.Graphics.DrawString("Job", fnt2, Brushes.Black, 150, 60)
            e.Graphics.DrawString("Quantity", fnt2, Brushes.Black, 500, 60)
            e.Graphics.DrawString("Type", fnt2, Brushes.Black, 600, 60)

            e.Graphics.DrawLine(Pens.Black, 10, 85, 1500, 85)

            If cnn = 0 Then
                While sqlRead.Read()
                    ' Column indexes: 0 date, 1 summed count, 2 job name, 5 form type.
                    Debug.WriteLine(sqlRead.Item(5))
                    ' Form values are trimmed before matching; a row with any other value is
                    ' printed but counted in no total.
                    Select Case Trim(sqlRead.Item(5))
                        Case "Check"
                            ' For example two Check rows with 120 and 30 leave nbCheque at 150.
                            nbCheque += sqlRead.Item(1)
                        Case "Tickets"
                            nbBillet += sqlRead.Item(1)
                        Case "Perso"
                            nbPerso += sqlRead.Item(1)
                    End Select
                    If bg = True Then
                        bg = False
                    Else
                        e.Graphics.FillRectangle(Brushes.Beige, 20, posY, 1500, 20)
                        bg = True
                    End If
                    e.Graphics.DrawString(Format(sqlRead.Item(0), "d"), fnt2, Brushes.Black, 30, posY)
                    e.Graphics.DrawString(sqlRead.Item(2), fnt2, Brushes.Black, 150, posY)
                    e.Graphics.DrawString(sqlRead.Item(1), fnt2, Brushes.Black, 500, posY)
                    e.Graphics.DrawString(sqlRead.Item(5), fnt2, Brushes.Black, 600, posY)
                    posY = posY + 20
                    nbImp = nbImp + 1
                    ' Forty-five rows take posY from 100 to 1000, keeping them above the page
                    ' number at 1050.
                    If nbImp = 45 Then
                        e.HasMorePages = True
                        Exit While
                    End If
                End While
            Else
                While localRead.Read()
                    Debug.WriteLine(localRead.Item(5))
                    ' Same trimming, totals and layout as the SQL Server branch.
                    favpimp = Trim(localRead.Item(5))
                    Select Case favpimp
                        Case "Check"
                            nbCheque += localRead.Item(1)
                        Case "Tickets"
                            nbBillet += localRead.Item(1)
                        Case "Perso"
                            nbPerso += localRead.Item(1)
                    End Select
                    If bg = True Then
                        bg = False
                    Else
                        e.Graphics.FillRectangle(Brushes.Beige, 20, posY, 1500, 20)
                        bg = True
                    End If
                    e.Graphics.DrawString(Format(localRead.Item(0), "d"), fnt2, Brushes.Black, 30, posY)
                    e.Graphics.DrawString(localRead.Item(2), fnt2, Brushes.Black, 150, posY)
                    e.Graphics.DrawString(localRead.Item(1), fnt2, Brushes.Black, 500, posY)
                    e.Graphics.DrawString(localRead.Item(5), fnt2, Brushes.Black, 600, posY)
                    posY = posY + 20
                    nbImp = nbImp + 1
                    If nbImp = 45 Then
                        e.HasMorePages = True
                        Exit While
                    End If
                End While
            End If
            ' A page with 41 to 45 rows always asks for another page, and totals print only on a
            ' page with 40 rows or fewer; with 30 rows posY ends at 700, so the rule is drawn at
            ' 720 and the totals run from 740 to 800.
            If nbImp > 40 Then
                e.HasMorePages = True
            Else
                e.Graphics.DrawLine(Pens.Black, 10, posY + 20, 1500, posY + 20)
                e.Graphics.DrawString("Totals", fnt, Brushes.Black, 275, posY + 40)
                e.Graphics.DrawString("          Checks : " & nbCheque, fnt2, Brushes.Black, 325, posY + 60)
                e.Graphics.DrawString("Personalization : " & nbPerso, fnt2, Brushes.Black, 325, posY + 80)
                e.Graphics.DrawString("       Numbering : " & nbBillet, fnt2, Brushes.Black, 325, posY + 100)
            End If
            ' Drawn on every page at a fixed spot, whatever the number of rows.
            e.Graphics.DrawString("Page : " & nbPage, fnt2, Brushes.Black, 700, 1050)

        Catch ex As Exception
            ' Print hands the error on to Button1_Click, which tells the user.
            Throw
        End Try
    End Sub

End Class
End Namespace
