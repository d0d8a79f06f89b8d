' The forms share one WinForms message loop per thread and one set of data files: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Namespace Cheque
''' <summary>
''' The jobs of App.exe ("LASER CHEQUE"), each through the program's own forms, then the rules they
''' rest on. Each test starts from fresh copies of config.ls and Data/Cheques.mdb beside App.exe,
''' made from the build's pristine files in seed/.
''' </summary>
Public Class AppTests
    Inherits AppDataTests

    Const Pass As String = "admin"

    ''' <summary>Runs one statement on a data file; values bind to @0, @1, ...</summary>
    Shared Function Sql(file As String, text As String, ParamArray values() As Object) As Object
        Using c As New SQLiteConnection("Data Source=" & file), cmd As New SQLiteCommand(text, c)
            c.Open()
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Shared Function Ctl(f As Control, name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    Shared Sub Click(f As Control, name As String)
        CType(Ctl(f, name), Button).PerformClick()
    End Sub

    Shared Sub Pump(done As Func(Of Boolean))
        Dim stopAt = Now.AddSeconds(30)
        While Not done() AndAlso Now < stopAt
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Shared Login As Form

    ''' <summary>Starts the MDI window as App.exe does, gives the password and waits for the splash's buttons.</summary>
    Shared Function StartApp() As intro
        Dim main As New intro
        Assert.Empty(Answering(Sub() main.Show(), Sub(f)
                                                   If TypeOf f Is frmLoggin AndAlso f.Visible Then
                                                       Login = f
                                                       Ctl(f, "password").Text = Pass
                                                       Click(f, "btnOk")
                                                   End If
                                               End Sub))
        Pump(Function() main.MdiChildren.Length > 0 AndAlso Ctl(main.MdiChildren(0), "Button1").Visible)
        Return main
    End Function

    ' The password dialog, then the MDI window with the splash inside.
    <Fact> Sub PasswordOpensMdiWindowWithSplash()
        Using main = StartApp()
            Assert.Equal(1S, main.user)
            ' Disposed once read: else Mono's finalizer lays out its text boxes after their fonts and ends the process.
            Assert.True(Login.IsDisposed)
            Assert.IsType(Of splash)(Assert.Single(main.MdiChildren))
        End Using
    End Sub

    ' The progress runs through its messages, the buttons appear, the first start sets the trial end.
    <Fact> Sub SplashRunsMessagesShowsButtonsAndStartsTrial()
        Dim messages As New List(Of String)
        Using sp As New splash
            Assert.Empty(Answering(Sub()
                                   sp.Show()
                                   Pump(Function()
                                            If Not messages.Contains(Ctl(sp, "lblMessage").Text) Then messages.Add(Ctl(sp, "lblMessage").Text)
                                            Return Ctl(sp, "Button1").Visible
                                        End Function)
                               End Sub))
            Assert.Equal({"System Check-up", "Printer configuration.", "Loading MICR font.", "Update check-up.", "Building interface."}, messages)
            Assert.True(Ctl(sp, "Button2").Visible And Ctl(sp, "Button3").Visible And Not Ctl(sp, "prgIndicator").Visible)
        End Using
        Assert.Equal(Today.AddMonths(1), CDate(Sql(Cfg, "select date from tblVers")))
    End Sub

    ' CHEQUE opens the Persian cheque form (Cheque.exe's Form1) inside the MDI window.
    <Fact> Sub ChequeOpensForm1InMdiWindow()
        File.Copy(Path.Combine(Dir, "seed", "data"), Path.Combine(Dir, "data"), True)
        Environment.CurrentDirectory = Dir
        Using main = StartApp()
            Click(main.MdiChildren(0), "Button1")
            Assert.Single(main.MdiChildren.OfType(Of Form1)())
        End Using
    End Sub

    ' CHEQUE again, with a cheque form open and after one is closed: each new form loads and writes the amount.
    <Fact> Sub Cheque_NewFormWorksBesideAndAfterAnother()
        File.Copy(Path.Combine(Dir, "seed", "data"), Path.Combine(Dir, "data"), True)
        Environment.CurrentDirectory = Dir
        Using main = StartApp()
            Dim sp = main.MdiChildren(0)
            Click(sp, "Button1")
            Click(sp, "Button1")
            main.MdiChildren.OfType(Of Form1)().First().Close()
            Click(sp, "Button1")
            Dim forms = main.MdiChildren.OfType(Of Form1)().ToList()
            Assert.Equal(2, forms.Count)
            For Each f In forms
                Ctl(f, "TXT_Amount").Text = "12"
                Assert.StartsWith("دوازده", Ctl(f, "LBL_StringAmount").Text)
            Next
        End Using
    End Sub

    ' PERSONALIZATION and NUMBERING open the ticket window on the stored layout.
    <Fact> Sub PersonalizationAndNumberingOpenBilletsOnARecord()
        Using main = StartApp()
            Click(main.MdiChildren(0), "Button2")
            Click(main.MdiChildren(0), "Button3")
            Dim opened = main.MdiChildren.OfType(Of billets)().ToList()
            Assert.Equal(2, opened.Count)
            Assert.All(opened, Sub(b) Assert.Equal("Sample ticket", Ctl(b, "nomBillet").Text))
        End Using
    End Sub

    ' Tools > Print clean up page prints three pages and dates the cleaning today.
    <Fact> Sub CleanUpPagePrintsThreePagesAndSetsDate()
        Using main As New intro
            Dim preview As New PreviewPrintController
            CType(Fld(main, "_nettoyage"), PrintDocument).PrintController = preview
            main.Menu.MenuItems(0).MenuItems(0).PerformClick()
            Assert.Equal(3, preview.GetPreviewPageInfo().Length)
        End Using
        Assert.Equal(Today, CDate(Sql(Mdb, "select dateDernier from nettoyage")))
    End Sub

    ' Tools > Edit banks: a bank added, changed and deleted is saved; reopened, the list shows it.
    <Fact> Sub BanksAddedChangedDeletedAreSaved()
        Dim names = Function(f As banque) CType(CType(Ctl(f, "grid"), DataGridView).DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r("nomBanque")).ToArray()
        Using b As New banque
            b.Show()
            Ctl(b, "nomBanque").Text = "Bank A"
            Click(b, "btnAdd")
            Ctl(b, "nomBanque").Text = "Bank B"
            Click(b, "btnAdd")
            CType(Ctl(b, "grid"), DataGridView).CurrentCell = CType(Ctl(b, "grid"), DataGridView).Rows(0).Cells(1)
            Ctl(b, "nomBanque").Text = "Bank A2"
            Click(b, "btnMod")
        End Using
        Using b As New banque
            b.Show()
            Assert.Equal({"Bank A2", "Bank B"}, names(b))
            Click(b, "btnDel")
        End Using
        Assert.Equal("Bank B", Sql(Mdb, "select group_concat(nomBanque) from banque"))
    End Sub

    ''' <summary>Prints the production report from the local file for the last month; returns the form and its pages.</summary>
    Shared Function Report() As Tuple(Of frmDataRapport, Integer)
        Dim f As New frmDataRapport
        f.Show()
        Dim preview As New PreviewPrintController
        CType(Fld(f, "_prodRapport"), PrintDocument).PrintController = preview
        Assert.Empty(Answering(Sub() Click(f, "Button1")))
        Return Tuple.Create(f, preview.GetPreviewPageInfo().Length)
    End Function

    Shared Sub Printed(days As Integer, qty As Integer, job As String, form As String)
        Sql(Cfg, "INSERT INTO tblStatImpression VALUES (@0, @1, @2, 1, 1, @3, 7)", Today.AddDays(-days), qty, job, form)
    End Sub

    ' The SQL Server is out of reach, so config.ls serves; the range's rows are totalled by form.
    <Fact> Sub ProductionReportTotalsByFormFromLocalFile()
        Printed(1, 10, "A", "Check")
        Printed(2, 3, "B", "Check")
        Printed(3, 20, "C", "Tickets")
        Printed(4, 5, "D", "Perso")
        Printed(5, 7, "E", "Other")
        Printed(60, 100, "F", "Check")
        Dim r = Report()
        Assert.Equal({13.0, 20.0, 5.0}, {Fld(r.Item1, "nbCheque"), Fld(r.Item1, "nbBillet"), Fld(r.Item1, "nbPerso")})
        Assert.Equal(1, r.Item2)
    End Sub

    ' The report puts 45 rows on a page; with more the rest and the totals go on the next page.
    <Fact> Sub Report_MoreThan45RowsGoOnTwoPages()
        For i = 1 To 46
            Printed(1, 1, "job" & i, "Check")
        Next
        Dim r = Report()
        Assert.Equal(46.0, Fld(r.Item1, "nbCheque"))
        Assert.Equal(2, r.Item2)
    End Sub

    ' A row the page cannot draw stops the print, and the user is told so instead of getting a cut report.
    <Fact> Sub Report_RowItCannotDrawIsReported()
        Printed(1, 10, Nothing, "Check")
        Dim f As New frmDataRapport
        f.Show()
        CType(Fld(f, "_prodRapport"), PrintDocument).PrintController = New PreviewPrintController
        Assert.StartsWith("An error as occurred!", Assert.Single(Answering(Sub() Click(f, "Button1"))))
    End Sub

    ''' <summary>Feeds a cheque's line, its end slash and two more characters to frmValidMICR as the reader does; returns the verdict.</summary>
    Shared Function Read(f As frmValidMICR, line As String) As String
        For Each ch In line & "/00"
            CType(Ctl(f, "tx"), RichTextBox).AppendText(ch)
        Next
        Return Ctl(f, "labelValide").Text
    End Function

    ' frmValidMICR: each cheque read is compared with the expected line holding the serial; a mouse that
    ' rested on the expected line and left it does not make the next cheque valid.
    <Fact> Sub Micr_EachChequeReadIsComparedWithTheExpectedLine()
        Form1.MicrApp = "A123AC000000C"
        Form1.nbSequentiel = 6
        Form1.serial = "42"
        Using f As New frmValidMICR
            f.Show()
            Assert.Equal("Valid", Read(f, "A123AC000042C"))
            For Each handler In {"OnMouseHover", "OnMouseLeave"}
                GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.appMICR, {EventArgs.Empty})
            Next
            Assert.Equal("Invalid", Read(f, "A123AC000043C"))
        End Using
    End Sub

    <Fact> Sub Login_WrongPasswordRefusedAndEmptied_RightOneAccepted()
        Using f As New frmLoggin
            f.Show()
            Ctl(f, "password").Text = "wrong"
            Assert.Equal({"Invalid password!"}, Answering(Sub() Click(f, "btnOk")))
            Assert.Equal("", Ctl(f, "password").Text)
            Assert.True(f.Visible)
            Ctl(f, "password").Text = Pass
            Click(f, "btnOk")
            Assert.Equal(1S, f.userType)
            Assert.False(f.Visible)
        End Using
    End Sub

    <Fact> Sub PasswordChange_RefusesWrongOldAndMismatch_KeepsGoodChange()
        Using f As New frmLoggin
            f.Show()
            Ctl(f, "oldPass").Text = "wrong"
            Ctl(f, "newPass").Text = "n1"
            Ctl(f, "confNewPass").Text = "n1"
            Assert.Equal({"Invalid password!"}, Answering(Sub() Click(f, "Button3")))
            Assert.Equal("", Ctl(f, "oldPass").Text)
            Ctl(f, "oldPass").Text = Pass
            Ctl(f, "confNewPass").Text = "n2"
            Assert.Equal({"Confirmation incorect!"}, Answering(Sub() Click(f, "Button3")))
            Assert.Equal("", Ctl(f, "confNewPass").Text)
            Assert.Equal(Pass, Sql(Cfg, "select pass from pw"))
            Ctl(f, "confNewPass").Text = "n1"
            Assert.Equal({"Password changed successfully."}, Answering(Sub() Click(f, "Button3")))
        End Using
        Using f As New frmLoggin
            f.Show()
            Ctl(f, "password").Text = "n1"
            Click(f, "btnOk")
            Assert.Equal(1S, f.userType)
        End Using
    End Sub

    <Fact> Sub Trial_PastDateSaysExpiredAndExits()
        Sql(Cfg, "UPDATE tblVers SET date = @0", Today.AddDays(-1))
        Dim sp As New splash
        Dim said = Answering(Sub()
                             sp.Show()
                             Pump(Function() sp.IsDisposed)
                         End Sub)
        Application.DoEvents() ' takes the quit that Application.Exit posts, so later dialogs still run
        Assert.Equal("The trial period has expired. PLease contact Example Support at 1-800-555-0100", said(0))
        Assert.True(sp.IsDisposed)
    End Sub

    <Fact> Sub UpdDb_AddsAProbedColumnACopyLacks()
        Sql(Mdb, "ALTER TABLE listeNo DROP COLUMN couleur")
        Sql(Mdb, "INSERT INTO listeNo (id) VALUES (1)")
        Using sp As New splash
            Assert.True(sp.updDb())
        End Using
        Assert.Equal("A='255' R='0' G='0' B='0'", Sql(Mdb, "select couleur from listeNo"))
    End Sub

End Class
End Namespace
