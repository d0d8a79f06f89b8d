Namespace Cheque
''' <summary>
''' billets, the ticket numbering window (PERSONALIZATION, NUMBERING): its jobs through the window as
''' splash opens it, then the rules its print rests on. Prints go to a PostScript file (Mono also
''' hands it to the default printer), read back page by page with Ghostscript's txtwrite.
''' </summary>
Public Class BilletsTests
    Inherits AppDataTests

    Shared Function Open() As billets
        Dim b As New billets
        b.Show()
        Return b
    End Function

    Shared Function Names(b As billets) As String()
        Return CType(AppTests.Ctl(b, "listeBillets"), ComboBox).Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("nomBillet"))).ToArray()
    End Function

    Shared Sub Choose(b As billets, name As String)
        CType(AppTests.Ctl(b, "listeBillets"), ComboBox).SelectedIndex = Array.IndexOf(Names(b), name)
    End Sub

    ''' <summary>Number 1 alone (number 2 and the text block off) on the sheet given.</summary>
    Shared Sub Layout(b As billets, tickets As Integer, across As Integer, down As Integer, kind As String, Optional copies As Integer = 1, Optional start As Integer = 1, Optional digits As Integer = 5, Optional prefix As String = "T-", Optional suffix As String = "")
        Dim values As New Dictionary(Of String, Object) From {{"no2Haut", 0}, {"no2Gauche", 0}, {"textBoxHaut", 0}, {"nbBillets", tickets}, {"nbLarge", across},
            {"nbHaut", down}, {"typeImpression", kind}, {"nbCopy", copies}, {"noDepart", start}, {"nbChiffre", digits}, {"prefixe", prefix}, {"suffixe", suffix}}
        For Each v In values
            AppTests.Ctl(b, v.Key).Text = CStr(v.Value)
        Next
    End Sub

    ''' <summary>Clicks PRINT; returns the numbers matching pattern on each printed page, in reading order.</summary>
    Shared Function Print(b As billets, Optional pattern As String = "T-\d+") As List(Of String())
        Dim doc = CType(Fld(b, "_PrintDocument1"), PrintDocument)
        Dim ps = Path.GetTempFileName(), pages = ps & ".pages"
        doc.PrinterSettings.PrintToFile = True
        doc.PrinterSettings.PrintFileName = ps
        AppTests.Click(b, "imprim")
        Directory.CreateDirectory(pages)
        Using gs = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("gs", "-q -dNOPAUSE -dBATCH -sDEVICE=txtwrite -sOutputFile=" & pages & "/%d.txt " & ps) With {.UseShellExecute = False})
            gs.WaitForExit()
        End Using
        Return Enumerable.Range(1, Directory.GetFiles(pages).Length).Select(Function(i) Text.RegularExpressions.Regex.Matches(File.ReadAllText(Path.Combine(pages, i & ".txt")), pattern).Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Value).ToArray()).ToList()
    End Function

    ''' <summary>Clicks PRINT into a preview; returns the first page.</summary>
    Shared Function Preview(b As billets) As Bitmap
        Dim controller As New PreviewPrintController
        CType(Fld(b, "_PrintDocument1"), PrintDocument).PrintController = controller
        AppTests.Click(b, "imprim")
        Return CType(controller.GetPreviewPageInfo()(0).Image, Bitmap)
    End Function

    Shared Function Numbers(first As Integer, last As Integer, Optional [step] As Integer = 1) As String()
        Dim list As New List(Of String)
        For n = first To last Step [step]
            list.Add("T-" & n.ToString("00000"))
        Next
        Return list.ToArray()
    End Function

    ' The window lists the records; choosing one shows its values.
    <Fact> Sub ListsRecordsAndShowsTheChosenOne()
        AppTests.Sql(Mdb, "CREATE TEMP TABLE t AS SELECT * FROM Billets; UPDATE t SET id = 2, nomBillet = 'Zeta', nbLarge = 4; INSERT INTO Billets SELECT * FROM t")
        Using b = Open()
            Assert.Equal({"Sample ticket", "Zeta"}, Names(b))
            Assert.Equal("Sample ticket", AppTests.Ctl(b, "listeBillets").Text)
            Assert.Equal("2", AppTests.Ctl(b, "nbLarge").Text)
            Choose(b, "Zeta")
            Assert.Equal("Zeta", AppTests.Ctl(b, "nomBillet").Text)
            Assert.Equal("4", AppTests.Ctl(b, "nbLarge").Text)
        End Using
    End Sub

    ' Add (an empty name refused), modify and delete, each seen again in a reopened window.
    <Fact> Sub AddModifyDeleteAreKeptAfterReopening()
        Using b = Open()
            AppTests.Ctl(b, "nbCopy").Text = "3"
            Dim refused = False
            Assert.Equal({"You must give a name to the new record."}, Answering(Sub() AppTests.Click(b, "btnAdd"), Sub(f)
                                                                                                                    If TypeOf f Is newRecName Then
                                                                                                                        If refused Then f.Controls("newName").Text = "Raffle"
                                                                                                                        refused = True
                                                                                                                        Press(f, "OK")
                                                                                                                    End If
                                                                                                                End Sub))
        End Using
        Using b = Open()
            Assert.Equal({"Raffle", "Sample ticket"}, Names(b))
            Choose(b, "Raffle")
            Assert.Equal("3", AppTests.Ctl(b, "nbCopy").Text)
            AppTests.Ctl(b, "prefixe").Text = "R-"
            AppTests.Click(b, "btnMod")
        End Using
        Using b = Open()
            Choose(b, "Raffle")
            Assert.Equal("R-", AppTests.Ctl(b, "prefixe").Text)
            Assert.Equal({"Do you want to delete this record?"}, Answering(Sub() AppTests.Click(b, "btnDel")))
        End Using
        Using b = Open()
            Assert.Equal({"Sample ticket"}, Names(b))
        End Using
    End Sub

    ' A number box emptied while typing takes a new number, which Modify stores.
    <Fact> Sub NumberBox_EmptiedThenRetyped_IsStoredByModify()
        Using b = Open()
            Dim box = AppTests.Ctl(b, "nbBillets")
            box.Text = ""
            box.Text = "9"
            AppTests.Click(b, "btnMod")
        End Using
        Assert.Equal(9, CInt(AppTests.Sql(Mdb, "SELECT nbBillets FROM Billets")))
    End Sub

    ' The colour, font and image buttons fill the fields and show the choice.
    <Fact> Sub ColourFontAndImageButtonsFillFieldsAndShowThem()
        ' The image alone in a new folder, and Open pressed after a second: Mono's file dialog can hang
        ' when closed while it still lists a folder.
        Dim image = Path.Combine(Directory.CreateDirectory(Path.GetTempFileName() & ".d").FullName, "logo.png")
        Using bmp As New Bitmap(4, 2)
            bmp.Save(image)
        End Using
        Dim ticks = 0
        Dim okOrOpen = Sub(f As Form)
                           ticks += 1
                           If Not Press(f, "OK") AndAlso ticks > 10 Then Press(f, "Open")
                       End Sub
        Using b = Open()
            CType(Fld(b, "_ColorDialog1"), ColorDialog).Color = Color.FromArgb(255, 10, 20, 30)
            Answering(Sub() AppTests.Click(b, "btnCoulNo3"), okOrOpen)
            Assert.Equal("A='255' R='10' G='20' B='30'", AppTests.Ctl(b, "no3Coul").Text)
            Assert.Equal(Color.FromArgb(255, 10, 20, 30), AppTests.Ctl(b, "btnCoulNo3").BackColor)

            Dim font = CType(Fld(b, "_FontDialog1"), FontDialog)
            Answering(Sub() AppTests.Click(b, "btnFontTextBox"), okOrOpen)
            Assert.Equal({font.Font.Name, CStr(font.Font.Size), CStr(CInt(font.Font.Style))}, {"textBoxFontName", "textBoxFontSize", "textBoxFontStyle"}.Select(Function(n) AppTests.Ctl(b, n).Text))
            Assert.Equal(font.Font, AppTests.Ctl(b, "Rtf1").Font)

            CType(Fld(b, "_OpenFileDialog1"), OpenFileDialog).FileName = image
            Answering(Sub() AppTests.Click(b, "btnImage"), okOrOpen)
            Assert.Equal(image, AppTests.Ctl(b, "adresseImage").Text)
            Assert.Equal(New Size(4, 2), CType(AppTests.Ctl(b, "PictureBox1"), PictureBox).Image.Size)
        End Using
    End Sub

    ' 12 tickets, 3 x 2 a sheet, from 1 with 5 digits and a prefix: two sheets in order.
    <Fact> Sub PrintsTwelveTicketsOnTwoSheetsInOrder()
        Using b = Open()
            Layout(b, 12, 3, 2, "Normal")
            Assert.Equal({Numbers(1, 6), Numbers(7, 12)}, Print(b))
        End Using
    End Sub

    ' Whole sheets: a part sheet of half or more rounds up, less than half adds one; the last is filled.
    <Theory, InlineData(7, 2), InlineData(15, 3)>
    Sub Sheets_CoverEveryTicketAndTheLastIsFilledWhole(tickets As Integer, sheets As Integer)
        Using b = Open()
            Layout(b, tickets, 3, 2, "Normal")
            Dim pages = Print(b)
            Assert.Equal(sheets, pages.Count)
            Assert.Equal(Numbers(sheets * 6 - 5, sheets * 6), pages.Last())
        End Using
    End Sub

    ' Superimposed: stacked sheets cut together run on, so sheet 1 holds 1, 3, 5 ... and sheet 2 holds 2, 4, 6 ...
    <Fact> Sub Superimposed_NumbersStepBySheetCount()
        Using b = Open()
            Layout(b, 12, 3, 2, "Superimposed")
            Assert.Equal({Numbers(1, 11, 2), Numbers(2, 12, 2)}, Print(b))
        End Using
    End Sub

    ' Copies: each sheet prints nbCopy times with the same numbers, in either order.
    <Theory, InlineData("Normal"), InlineData("Superimposed")>
    Sub Copies_RepeatEachSheetWithTheSameNumbers(kind As String)
        Using b = Open()
            Layout(b, 12, 3, 2, kind, copies:=2)
            Dim pages = Print(b)
            Assert.Equal(4, pages.Count)
            Assert.Equal(pages(0), pages(1))
            Assert.Equal(pages(2), pages(3))
            Assert.NotEqual(pages(0), pages(2))
        End Using
    End Sub

    ' Zeros fill the number up to nbChiffre digits, never cut it; prefix and suffix go around it.
    <Fact> Sub Numbers_PaddedToTheDigitsBetweenPrefixAndSuffix()
        Using b = Open()
            Layout(b, 2, 2, 1, "Normal", start:=99, digits:=3, prefix:="A", suffix:="-Z")
            Assert.Equal({New String() {"A099-Z", "A100-Z"}}, Print(b, "A\d+-Z"))
        End Using
    End Sub

    ' The colour a button writes is the colour PrintPage draws the number in.
    <Fact> Sub Colour_WrittenByTheButtonIsPrinted()
        Dim blue = Color.FromArgb(255, 0, 128, 255)
        Using b = Open()
            Layout(b, 1, 1, 1, "Normal")
            CType(Fld(b, "_ColorDialog1"), ColorDialog).Color = blue
            Answering(Sub() AppTests.Click(b, "btnCoulNo1"), Sub(f) Press(f, "OK"))
            Dim page = Preview(b)
            Assert.Contains(Enumerable.Range(0, page.Width * page.Height \ 4).Select(Function(i) page.GetPixel(i Mod page.Width, i \ page.Width)), Function(c) c.ToArgb() = blue.ToArgb())
        End Using
    End Sub

    ' The Style box of a number is the font style it is printed in: Regular and Strikeout differ.
    <Fact> Sub Style_WrittenInTheBoxIsPrinted()
        Using b = Open()
            Layout(b, 1, 1, 1, "Normal")
            Dim pages = {"0", "8"}.Select(Function(style)
                                              AppTests.Ctl(b, "no1FontStyle").Text = style
                                              Using png As New MemoryStream
                                                  Preview(b).Save(png, Imaging.ImageFormat.Png)
                                                  Return png.ToArray()
                                              End Using
                                          End Function).ToArray()
            Assert.NotEqual(pages(0), pages(1))
        End Using
    End Sub

    ' The SQL Server is out of reach: the run is recorded in config.ls for the production report.
    <Fact> Sub Stats_RunRecordedInConfigWhenServerUnreachable()
        Using b = Open()
            Layout(b, 12, 3, 2, "Normal", copies:=2)
            Print(b)
        End Using
        Assert.Equal("1|4|Sample ticket|6|2|Tickets|7", AppTests.Sql(Cfg, "SELECT (date(dateImp) = date('now', 'localtime')) || '|' || nbImpression || '|' || nomJob || '|' || nbCheckPage || '|' || nbCopie || '|' || form || '|' || idClient FROM tblStatImpression"))
    End Sub
End Class
End Namespace
