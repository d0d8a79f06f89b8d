' Runs the splash screen that gates access to the program and then offers its entry buttons. Each
' timer tick advances the progress bar, enforces a trial period stored in the config.ls Jet
' database, and sets a status caption from the bar's position. Near the end of the bar, the tick
' calls updDb, which brings the Cheques.mdb schema up to date by probing for columns and tables
' and adding any that fail the probe. When the bar is full, the timer is disposed and three
' buttons appear, each opening a new child form under the splash form's MDI parent.
Imports System.Data.OleDb
Imports ADODB.Connection
Imports System.Windows.Forms
Imports System.Management
Namespace Cheque
Public Class splash
    Dim menuForm As New menu
    Dim msg As MessageBox

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ' -- effectue les differentes verif pour lacces au prog 
    Private Sub tmrTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick
        ' The bar stops advancing once Value reaches Maximum - 2, so adding 3 never takes it past
        ' Maximum; for example, with Maximum 100 the last increment starts from at most 97 and
        ' ends at 100.
        If Me.prgIndicator.Value < Me.prgIndicator.Maximum - 2 Then
            Me.prgIndicator.Value += 3 ' -- ajoute la valeur 3 à la valeur courante de la progress bar.
        Else
            ' Disposing the timer here ends all further ticks, which is when the loading phase
            ' gives way to the three buttons.
            Me.tmrTimer.Dispose()
            Me.lblMessage.Visible = False
            Me.prgIndicator.Visible = False
            Me.Button1.Visible = True
            Me.Button2.Visible = True
            Me.Button3.Visible = True
        End If
        ''test delai

        Dim myConnection As New OleDb.OleDbConnection("Jet OLEDB:Database Password=""<password>"";Data Source=""" & Application.StartupPath & "\config.ls"";Provider=""Microsoft.Jet.OLEDB.4.0"";User ID=admin")
        myConnection.Open()

        Dim myTestCommand As New OleDbCommand("select date from tblVers", myConnection)
        ' A null date means no trial has started yet, so the first run stores an expiry one month
        ' after today.
        If IsDBNull(myTestCommand.ExecuteScalar()) Then
            ' The date is placed in the SQL text between # delimiters, so its written form follows
            ' the current culture's date-to-string conversion.
            myTestCommand.CommandText = "UPDATE tblVers SET tblVers.date =#" & DateAdd(DateInterval.Month, 1, Today()) & "#"
            Debug.WriteLine(myTestCommand.CommandText)
            Try
                myTestCommand.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
        End If
        myTestCommand.CommandText = "select date from tblVers"
        Debug.WriteLine(myTestCommand.CommandText)
        Dim dateExp As Date
        Dim dateRev As Date = New Date(2009, 5, 17)
        dateExp = Now
        ' The stored value comes back as an Object and is compared late-bound against the current
        ' date and time; once Now reaches the stored day, even at its first second past midnight,
        ' the program stops.
        If dateExp >= myTestCommand.ExecuteScalar() Then
            tmrTimer.Stop()
            MessageBox.Show("The trial period has expired. PLease contact Example Support at 1-800-555-0100", "Trial expired", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        Else
            ''fin teste delai

            If prgIndicator.Value > 25 And prgIndicator.Value < 40 Then
                lblMessage.Text = "Printer configuration."
            End If
            If prgIndicator.Value > 40 And prgIndicator.Value < 55 Then
                lblMessage.Text = "Loading MICR font."
            End If

            If prgIndicator.Value > 55 And prgIndicator.Value < 80 Then
                lblMessage.Text = "Update check-up."
            End If

            ' The schema update can run on several ticks while the value stays between 80 and 100;
            ' if the bar starts at 0 it passes through multiples of 3, so 81 through 99 gives
            ' seven calls. Repeating is harmless because updDb adds only what its probes find
            ' missing.
            If prgIndicator.Value > 80 And prgIndicator.Value < 100 Then
                lblMessage.Text = "Building interface."

                If (updDb()) = False Then
                    MessageBox.Show("System error!. PLease contact Example Support at 1-800-555-0100", "System error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Application.Exit()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True when every probe either succeeds or is followed by a successful change, and
    ''' False as soon as any change throws, since that exception leaves the inner Catch and reaches
    ''' the outer one. The connection is closed in Finally on both paths.
    ''' </summary>
    Public Function updDb() As Boolean

        Dim cn As New OleDbConnection
        Try
            cn.ConnectionString = "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Registry Path=;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Database Password=;Data Source=""" & Application.StartupPath & "\Data\Cheques.mdb" & """;Password=;Jet OLEDB:Engine Type=5;Jet OLEDB:Global Bulk Transactions=1;Provider=""Microsoft.Jet.OLEDB.4.0"";Jet OLEDB:System database=;Jet OLEDB:SFP=False;Extended Properties=;Mode=Share Deny None;Jet OLEDB:New Database Password=;Jet OLEDB:Create System Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;User ID=Admin;Jet OLEDB:Encrypt Database=False"
            cn.Open()

            ' Each probe is a SELECT run through ExecuteNonQuery only to see whether it throws. A
            ' missing column raises an error, and the matching Catch adds that column. On the next
            ' run the probe succeeds and nothing changes.
            Dim myTestCommand As New OleDbCommand("select couleur from listeNo", cn)
            Try
                myTestCommand.ExecuteNonQuery()
            Catch ex As Exception
                Debug.WriteLine(ex.Message())
                myTestCommand.CommandText = "ALTER TABLE listeNo ADD COLUMN couleur string(50)"
                myTestCommand.ExecuteNonQuery()
                ' Doubled single quotes escape the quotes, so every existing row receives the text
                ' A='255' R='0' G='0' B='0' as its initial colour.
                myTestCommand.CommandText = "UPDATE listeNo SET listeNo.couleur = 'A=''255'' R=''0'' G=''0'' B=''0'''"
                Debug.WriteLine(myTestCommand.CommandText)
                myTestCommand.ExecuteNonQuery()
            End Try

            ' Billet2 and Billets each get the same nbCopy and preassemble columns through
            ' separate probes, so either table can be upgraded on its own.
            myTestCommand.CommandText = "select nbCopy from Billet2"
            Try
                myTestCommand.ExecuteNonQuery()
            Catch ex As Exception
                Debug.WriteLine(ex.Message())
                myTestCommand.CommandText = "ALTER TABLE Billet2 ADD COLUMN nbCopy int"
                myTestCommand.ExecuteNonQuery()
            End Try
            myTestCommand.CommandText = "select preassemble from Billet2"
            Try
                myTestCommand.ExecuteNonQuery()
            Catch ex As Exception
                Debug.WriteLine(ex.Message())
                myTestCommand.CommandText = "ALTER TABLE Billet2 ADD COLUMN preassemble yesno"
                myTestCommand.ExecuteNonQuery()
            End Try


            myTestCommand.CommandText = "SELECT Billet2.nbBatchs FROM Billet2"
            Try
                myTestCommand.ExecuteNonQuery()
            Catch ex As Exception
                Debug.WriteLine(ex.Message())
                myTestCommand.CommandText = "ALTER TABLE Billet2 ADD COLUMN nbBatchs int"
                myTestCommand.ExecuteNonQuery()
            End Try


            myTestCommand.CommandText = "select nbCopy from Billets"
            Try
                myTestCommand.ExecuteNonQuery()
            Catch ex As Exception
                Debug.WriteLine(ex.Message())
                myTestCommand.CommandText = "ALTER TABLE Billets ADD COLUMN nbCopy int"
                myTestCommand.ExecuteNonQuery()
            End Try
            myTestCommand.CommandText = "select preassemble from Billets"
            Try
                myTestCommand.ExecuteNonQuery()
            Catch ex As Exception
                Debug.WriteLine(ex.Message())
                myTestCommand.CommandText = "ALTER TABLE Billets ADD COLUMN preassemble yesno"
                myTestCommand.ExecuteNonQuery()
            End Try

            myTestCommand.CommandText = "select micr_cp2 from copie2"
            Try
                myTestCommand.ExecuteNonQuery()
            Catch ex As Exception
                Debug.WriteLine(ex.Message())
                myTestCommand.CommandText = "ALTER TABLE copie2 ADD COLUMN micr_cp2 yesno"
                myTestCommand.ExecuteNonQuery()
            End Try
            myTestCommand.CommandText = "select micr_cp3 from copie3"
            Try
                myTestCommand.ExecuteNonQuery()
            Catch ex As Exception
                Debug.WriteLine(ex.Message())
                myTestCommand.CommandText = "ALTER TABLE copie3 ADD COLUMN micr_cp3 yesno"
                myTestCommand.ExecuteNonQuery()
            End Try
            ' Only tblChqTxtCpi1 is probed, and when it is missing all three text tables are
            ' created together with the same layout: an autoincrement key, a copy id, text,
            ' position, font, size, style and rotation.
            myTestCommand.CommandText = "select idTxt from tblChqTxtCpi1"
            Try
                myTestCommand.ExecuteNonQuery()
            Catch ex As Exception
                Debug.WriteLine(ex.Message())
                ' WITH COMPRESSION asks Jet to store the text columns using Unicode compression.
                myTestCommand.CommandText = "CREATE TABLE tblChqTxtCpi1 (idTxt AUTOINCREMENT, idCopie INTEGER, txtTexte CHAR(254) WITH COMPRESSION, txtTop integer, txtLeft integer, txtFontName char(50) WITH COMPRESSION, txtFontSize single, txtFontStyle integer, txtRot integer ,PRIMARY KEY(idTxt))"
                myTestCommand.ExecuteNonQuery()
                myTestCommand.CommandText = "CREATE TABLE tblChqTxtCpi2 (idTxt AUTOINCREMENT, idCopie INTEGER, txtTexte CHAR(254) WITH COMPRESSION, txtTop integer, txtLeft integer, txtFontName char(50) WITH COMPRESSION, txtFontSize single, txtFontStyle integer, txtRot integer ,PRIMARY KEY(idTxt))"
                myTestCommand.ExecuteNonQuery()
                myTestCommand.CommandText = "CREATE TABLE tblChqTxtCpi3 (idTxt AUTOINCREMENT, idCopie INTEGER, txtTexte CHAR(254) WITH COMPRESSION, txtTop integer, txtLeft integer, txtFontName char(50) WITH COMPRESSION, txtFontSize single, txtFontStyle integer, txtRot integer ,PRIMARY KEY(idTxt))"
                myTestCommand.ExecuteNonQuery()
            End Try
            ' Jet table names are case-insensitive, so billet2 here refers to the same table as
            ' Billet2 above.
            myTestCommand.CommandText = "select reverse from billet2"
            Try
                myTestCommand.ExecuteNonQuery()
            Catch ex As Exception
                Debug.WriteLine(ex.Message())
                myTestCommand.CommandText = "ALTER TABLE billet2 ADD COLUMN reverse yesno"
                myTestCommand.ExecuteNonQuery()
            End Try
            Debug.WriteLine(myTestCommand.CommandText)
        Catch ex As Exception
            Debug.WriteLine(ex.Message())
            Return False
        Finally
            ' Close the connection
            cn.Close()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Walks the network adapters reported by WMI and returns from the first one whose IPEnabled
    ''' flag is True, returning True on either branch of the address comparison.
    ''' </summary>
    Public Function verifMAC()
        Dim mc As ManagementClass = New ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim moc As ManagementObjectCollection = mc.GetInstances()
        Dim mo As ManagementObject
        For Each mo In moc
            If mo.Item("IPEnabled") = True Then
                If mo.Item("MacAddress").ToString() = "00:0F:FE:AC:4D:F5" Or mo.Item("MacAddress").ToString() = "00:0D:9D:C8:D8:B8" Or mo.Item("MacAddress").ToString() = "00:15:58:47:89:FD" Or mo.Item("MacAddress").ToString() = "00:0F:FE:03:E6:1D" Or mo.Item("MacAddress").ToString() = "00:13:72:37:07:CE" Or mo.Item("MacAddress").ToString() = "00:13:72:36:73:00" Or mo.Item("MacAddress").ToString() = "00:16:76:95:C6:97" Or mo.Item("MacAddress").ToString() = "00:1A:A0:07:50:84" Or mo.Item("MacAddress").ToString() = "00:0F:FE:B1:60:FD" Or mo.Item("MacAddress").ToString() = "00:16:76:95:C6:97" Or mo.Item("MacAddress").ToString() = "00:13:72:35:48:B9" Or mo.Item("MacAddress").ToString() = "00:0F:FE:B1:60:FD" Or mo.Item("MacAddress").ToString() = "00:14:22:5E:AF:FE" Or mo.Item("MacAddress").ToString() = "00:1D:92:07:93:C8" Or mo.Item("MacAddress").ToString() = "00:1D:92:07:92:C6" Or mo.Item("MacAddress").ToString() = "00:13:E8:F4:FD:67" Or mo.Item("MacAddress").ToString() = "00:1D:92:28:34:11" Or mo.Item("MacAddress").ToString() = "00:13:E8:F4:FD:67" Or mo.Item("MacAddress").ToString() = "00:1B:38:B9:D6:9C" Or mo.Item("MacAddress").ToString() = "00:1D:92:44:4B:33" Or mo.Item("MacAddress").ToString() = "00:1D:92:80:7E:58" Or mo.Item("MacAddress").ToString() = "00:1F:C6:5E:66:54" Or mo.Item("MacAddress").ToString() = "00:19:B9:0D:A9:9F" Then
                    Return True
                Else
                    Return True
                End If
            End If
        Next mo
    End Function

    ''' <summary>
    ''' Button3 and Button2 both open a fresh billets form, so each click creates a new instance
    ''' rather than reusing an open one.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim frmBillet2 As New billets
        ' Assigning the splash form's own MdiParent places the new form in the same MDI container
        ' as the splash.
        frmBillet2.MdiParent = MdiParent
        frmBillet2.Show()
    End Sub

    ''' <summary>
    ''' Button1 opens a new Form1 as a child of the same MDI parent.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim form1 As New Form1
        form1.MdiParent = MdiParent
        form1.Show()
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim formbillets As New billets
        formbillets.MdiParent = MdiParent
        formbillets.Show()

    End Sub

    ''' <summary>
    ''' The animation file is expected in the application's startup folder, the same folder that
    ''' holds config.ls.
    ''' </summary>
    Private Sub splash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        flash2.Movie = Application.StartupPath & "\aimcheque.swf"

    End Sub
End Class
End Namespace
