' Prints numbered tickets laid out as a grid on each page, and lets the user choose the fonts for
' the four number positions. Every layout setting is read from the form's text boxes each time a
' page is printed. These include the grid size, the millimetre offsets, the fonts, the colours,
' the rotation, the prefix and suffix, and the copy count. Class-level counters (nbBillet,
' vNbBillets, VarCopie, page, nbImpression) carry across PrintPage calls, so each page continues
' where the previous one stopped. They must hold their starting values before the first page is
' requested. The font buttons write the chosen name, size and style back into those same text
' boxes, which PrintPage and refreshFonts then read.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Namespace Cheque
Partial Public Class billets
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one page of nbLarge columns by nbHaut rows of tickets. It then adjusts the shared
    ''' counters for copies and for Superimposed mode, and sets HasMorePages from the number of
    ''' tickets drawn so far.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim MyFont1, MyFont2, MyFont3, MyFont4, myFontText As System.Drawing.Font
        Dim hautPage, largPage, product, dec, varHaut As Double
        Dim Decal, AjoutTop As Short
        Dim varNumber As String
        Dim varDiff As Double
        Dim var As Integer
        Dim deltaLarg As Double
        Dim var1, var2, var3, var4, varText, varImage As Double
        Dim varHautImage As Double
        Dim test As System.Drawing.Font


        ' Both offsets stay 0 throughout this method, so every position subtracted by Decal or
        ' AjoutTop below is used exactly as entered.
        Decal = 0
        AjoutTop = 0

        ' Size and style are parsed from text with CType to Integer, so a stored size such as 8.25
        ' is rounded to 8 when the font is built.
        MyFont1 = New System.Drawing.Font(no1FontName.Text, CType(no1FontSize.Text, Integer), CType(no1FontStyle.Text, Integer), GraphicsUnit.Point)
        MyFont2 = New System.Drawing.Font(no2FontName.Text, CType(no2FontSize.Text, Integer), CType(no2FontStyle.Text, Integer), GraphicsUnit.Point)
        MyFont3 = New System.Drawing.Font(no3FontName.Text, CType(no3FontSize.Text, Integer), CType(no3FontStyle.Text, Integer), GraphicsUnit.Point)
        MyFont4 = New System.Drawing.Font(no4FontName.Text, CType(no4FontSize.Text, Integer), CType(no4FontStyle.Text, Integer), GraphicsUnit.Point)
        myFontText = New System.Drawing.Font(textBoxFontName.Text, CType(textBoxFontSize.Text, Integer), CType(textBoxFontStyle.Text, Integer), GraphicsUnit.Point)

        verticale.FormatFlags = StringFormatFlags.DirectionVertical

        ' From here on, every coordinate taken from the text boxes and every step value is treated
        ' as millimetres.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        test = New System.Drawing.Font("Microsoft Sans Serif", 12, FontStyle.Regular)
        var = 0

        ' Bounds below 2000 are taken as hundredths of an inch and converted to millimetres per
        ' column. For example, a width of 850 becomes 8.5 in; with 2 columns that is 4.25 in, or
        ' 107.95 mm per column.
        If (e.PageSettings.Bounds.Width < 2000) Then
            largPage = e.PageSettings.Bounds.Width
            largPage = largPage / 100
            deltaLarg = largPage / (CType(nbLarge.Text, Integer))
            deltaLarg = deltaLarg * 25.4
        Else
            largPage = e.PageSettings.Bounds.Width
            deltaLarg = largPage / (CType(nbLarge.Text, Integer))
        End If

        ' Same conversion for the row height. For example, 1100 with 4 rows gives 2.75 in, or
        ' 69.85 mm per row.
        If (e.PageSettings.Bounds.Width < 2000) Then
            hautPage = e.PageSettings.Bounds.Height
            hautPage = hautPage / 100
            varHaut = hautPage / (CType(nbHaut.Text, Integer))
            varHaut = varHaut * 25.4
        Else
            hautPage = e.PageSettings.Bounds.Height
            varHaut = hautPage / (CType(nbHaut.Text, Integer))
        End If

        Dim varHautText As Double
        ' Starting top positions of each element in the first row. Each one grows by varHaut after
        ' every row.
        Dim varHaut1 As Double = CType(no1Haut.Text, Integer)
        Dim varHaut2 As Double = CType(no2Haut.Text, Integer)
        Dim varHaut3 As Double = CType(no3Haut.Text, Integer)
        Dim varHaut4 As Double = CType(no4Haut.Text, Integer)
        varHautText = CType(textBoxHaut.Text, Integer)
        varHautImage = CType(hautImage.Text, Integer)

        Dim varLarg As Integer
        varLarg = 0
        product = CType(nbBillets.Text, Double)
        ' varDiff counts how many pages the tickets spread over when each page holds
        ' nbLarge×nbHaut slots. For example, 9 tickets on a 2×2 grid give a quotient of 2.25.
        varDiff = ArrondirProche(CType(nbBillets.Text, Double) / (CType(nbLarge.Text, Double) * CType(nbHaut.Text, Double)), 0)
        dec = (CType(nbBillets.Text, Double) / (CType(nbLarge.Text, Double) * CType(nbHaut.Text, Double))) Mod 1

        ' One page is added when the fraction is above 0 but below 0.5; with 2.25, dec is 0.25, so
        ' ArrondirProche's result is increased by one. A result of 0 is forced to 1 so that later
        ' divisions by varDiff stay valid.
        If dec < 0.5 And dec <> 0 Then varDiff = varDiff + 1
        If varDiff = 0 Then varDiff = 1
        ' product is the total number of slots over all pages. vNbBillets is compared with it to
        ' decide whether a slot is still drawn.
        product = (CType(nbLarge.Text, Double) * CType(nbHaut.Text, Double)) * varDiff

        ' Outer loop over rows. varLarg counts finished rows up to nbHaut.
        While varLarg <> CType(nbHaut.Text, Integer)
            var = 0
            ' Left positions are reset at the start of every row, because the inner loop shifts
            ' them right by deltaLarg per column.
            var1 = CType(no1Gauche.Text, Integer)
            var2 = CType(no2Gauche.Text, Integer)
            var3 = CType(no3Gauche.Text, Integer)
            var4 = CType(no4Gauche.Text, Integer)
            varText = CType(textBoxGauche.Text, Integer)
            varImage = CType(gaucheImage.Text, Integer)
            ' Inner loop over columns. var counts tickets placed in the current row.
            While var <> CType(nbLarge.Text, Integer)
                Dim varChaine As String

                Dim varNb As Integer
                ' Left-pads the number with zeros to nbChiffre digits. For example, 42 with
                ' nbChiffre 5 becomes "00042", and with prefix "A-" it becomes "A-00042". Numbers
                ' already longer than nbChiffre are left as they are.
                varNb = CType(nbChiffre.Text, Double) - Len(CStr(nbBillet))
                varChaine = CStr(nbBillet)
                While varNb > 0
                    varChaine = "0" & varChaine
                    varNb = varNb - 1
                End While
                varChaine = prefixe.Text & varChaine
                varChaine = varChaine & suffixe.Text

                ' Slots beyond product are left blank, but the counters below still advance for
                ' them.
                If (vNbBillets < product) Then

                    ' The image is drawn only when its width, top and left are all filled in and
                    ' non-zero. Its left position moves one column only when there is more than
                    ' one column.
                    If ((largeurImage.Text <> "") And (CType(largeurImage.Text, Double) <> 0) And (hautImage.Text <> "") And (CType(hautImage.Text, Double) <> 0) And (gaucheImage.Text <> "") And (CType(gaucheImage.Text, Double) <> 0)) Then
                        imprImage(sender, e, 1, varImage, varHautImage)
                        If (CType(nbLarge.Text, Double) > 1) Then
                            varImage = varImage + deltaLarg
                        End If
                    End If

                    If ((CType(textBoxHaut.Text, Double) <> 0 And textBoxHaut.Text <> "") And (CType(textBoxGauche.Text, Double) <> 0 And textBoxGauche.Text <> "")) Then
                        ' Prints the whole rich text into a box 50 high and 80 wide, placed at the
                        ' text's current top and left.
                        Rtf1.Print(0, Rtf1.TextLength, e, CInt(varHautText - AjoutTop), CInt(varHautText + 50 - AjoutTop), CInt(varText - Decal), CInt(varText + 80 - Decal))
                        varText = varText + deltaLarg
                    End If

                    'ON CHARGE LES FONTS
                    If ((CType(no1Haut.Text, Double) <> 0 And no1Haut.Text <> "") Or (CType(no1Gauche.Text, Double) <> 0 And no1Gauche.Text <> "")) Then

                        ' The barcode fonts listed here need the number wrapped in asterisks,
                        ' which are the start and stop characters of Code 39.
                        If no1FontName.Text = "3 of 9 Barcode" Or no1FontName.Text = "3 of 9 Barcode Type1" Or no1FontName.Text = "3 of 9 Barcode Type2" Then
                            varNumber = "*" + varChaine + "*"
                        Else : varNumber = varChaine
                        End If

                        ' A negative rotation skips drawing this number, although its position
                        ' still advances.
                        If CType(rot1.Text, Double) >= 0 Then
                            Dim myMatrix1 As New Matrix
                            ' Rotate and then Translate, both appended, turn the text about its
                            ' own origin and then move it to (left, top), so DrawString at 0,0
                            ' lands at the entered spot.
                            myMatrix1.Rotate(CType(rot1.Text, Integer), MatrixOrder.Append)
                            myMatrix1.Translate(CType(var1 - Decal, Single), CType(varHaut1 - AjoutTop, Single), MatrixOrder.Append)
                            e.Graphics.Transform = myMatrix1

                            Dim myBrush1 As SolidBrush
                            Dim myColor1 As System.Drawing.Color
                            myColor1 = New System.Drawing.Color
                            Dim myRGB1() As String

                            ' The colour text is split on apostrophes. Parts 1, 3, 5 and 7 become
                            ' alpha, red, green and blue, so the text needs at least eight
                            ' separators.
                            myRGB1 = (no1Coul.Text.Split("'"))
                            myColor1 = Color.FromArgb(CType(myRGB1(1), Integer), CType(myRGB1(3), Integer), CType(myRGB1(5), Integer), CType(myRGB1(7), Integer))
                            myBrush1 = New SolidBrush(myColor1)

                            e.Graphics.DrawString(varNumber, MyFont1, myBrush1, 0, 0)

                            Dim myMatrixNo As New Matrix

                            ' Resets the transform to a translation by the zero offsets, so later
                            ' drawing on the page is not rotated or moved.
                            myMatrixNo.Translate(-Decal, -AjoutTop, MatrixOrder.Append)
                            e.Graphics.Transform = myMatrixNo

                        End If
                    End If

                    'ON CHARGE LES FONTS

                    If ((CType(no2Haut.Text, Double) <> 0 And no2Haut.Text <> "") Or (CType(no2Gauche.Text, Double) <> 0 And no2Gauche.Text <> "")) Then
                        If no2FontName.Text = "3 of 9 Barcode" Or no2FontName.Text = "3 of 9 Barcode Type1" Or no2FontName.Text = "3 of 9 Barcode Type2" Then
                            varNumber = "*" + varChaine + "*"
                        Else : varNumber = varChaine
                        End If

                        If CType(rot2.Text, Double) >= 0 Then
                            Dim myMatrix2 As New Matrix
                            myMatrix2.Rotate(CType(rot2.Text, Integer), MatrixOrder.Append)
                            myMatrix2.Translate(CType(var2 - Decal, Single), CType(varHaut2 - AjoutTop, Single), MatrixOrder.Append)
                            e.Graphics.Transform = myMatrix2

                            Dim myBrush2 As SolidBrush
                            Dim myColor2 As System.Drawing.Color
                            myColor2 = New System.Drawing.Color
                            Dim myRGB2() As String

                            myRGB2 = (no2Coul.Text.Split("'"))
                            myColor2 = Color.FromArgb(CType(myRGB2(1), Integer), CType(myRGB2(3), Integer), CType(myRGB2(5), Integer), CType(myRGB2(7), Integer))
                            myBrush2 = New SolidBrush(myColor2)

                            e.Graphics.DrawString(varNumber, MyFont2, myBrush2, 0, 0)

                            Dim myMatrixNo As New Matrix
                            myMatrixNo.Translate(-Decal, -AjoutTop, MatrixOrder.Append)
                            e.Graphics.Transform = myMatrixNo

                        End If
                        ' Unlike number 1, whose left position advances on every column, numbers
                        ' 2–4 advance only when their field is active and the slot was drawn.
                        var2 = var2 + deltaLarg
                    End If

                    'ON CHARGE LES FONTS

                    If ((CType(no3Haut.Text, Double) <> 0 And no3Haut.Text <> "") Or (CType(no3Gauche.Text, Double) <> 0 And no3Gauche.Text <> "")) Then
                        If no3FontName.Text = "3 of 9 Barcode" Or no3FontName.Text = "3 of 9 Barcode Type1" Or no3FontName.Text = "3 of 9 Barcode Type2" Then
                            varNumber = "*" + varChaine + "*"
                        Else : varNumber = varChaine
                        End If

                        If CType(rot3.Text, Double) >= 0 Then

                            Dim myMatrix3 As New Matrix
                            myMatrix3.Rotate(CType(rot3.Text, Integer), MatrixOrder.Append)
                            myMatrix3.Translate(CType(var3 - Decal, Single), CType(varHaut3 - AjoutTop, Single), MatrixOrder.Append)
                            e.Graphics.Transform = myMatrix3


                            Dim myBrush3 As SolidBrush
                            Dim myColor3 As System.Drawing.Color
                            myColor3 = New System.Drawing.Color
                            Dim myRGB3() As String

                            myRGB3 = (no3Coul.Text.Split("'"))
                            myColor3 = Color.FromArgb(CType(myRGB3(1), Integer), CType(myRGB3(3), Integer), CType(myRGB3(5), Integer), CType(myRGB3(7), Integer))
                            myBrush3 = New SolidBrush(myColor3)

                            e.Graphics.DrawString(varNumber, MyFont3, myBrush3, 0, 0)

                            Dim myMatrixNo As New Matrix
                            myMatrixNo.Translate(-Decal, -AjoutTop, MatrixOrder.Append)
                            e.Graphics.Transform = myMatrixNo

                        End If
                        var3 = var3 + deltaLarg
                    End If

                    'ON CHARGE LES FONTS

                    If ((CType(no4Haut.Text, Double) <> 0 And no4Haut.Text <> "") Or (CType(no4Gauche.Text, Double) <> 0 And no4Gauche.Text <> "")) Then
                        If no4FontName.Text = "3 of 9 Barcode" Or no4FontName.Text = "3 of 9 Barcode Type1" Or no4FontName.Text = "3 of 9 Barcode Type2" Then
                            varNumber = "*" + varChaine + "*"
                        Else : varNumber = varChaine
                        End If

                        If CType(rot4.Text, Double) >= 0 Then

                            Dim myMatrix4 As New Matrix
                            myMatrix4.Rotate(CType(rot4.Text, Integer), MatrixOrder.Append)
                            myMatrix4.Translate(CType(var4 - Decal, Single), CType(varHaut4 - AjoutTop, Single), MatrixOrder.Append)
                            e.Graphics.Transform = myMatrix4

                            Dim myBrush4 As SolidBrush
                            Dim myColor4 As System.Drawing.Color
                            myColor4 = New System.Drawing.Color
                            Dim myRGB4() As String

                            myRGB4 = (no4Coul.Text.Split("'"))
                            myColor4 = Color.FromArgb(CType(myRGB4(1), Integer), CType(myRGB4(3), Integer), CType(myRGB4(5), Integer), CType(myRGB4(7), Integer))
                            myBrush4 = New SolidBrush(myColor4)

                            e.Graphics.DrawString(varNumber, MyFont4, myBrush4, 0, 0)

                            Dim myMatrixNo As New Matrix
                            myMatrixNo.Translate(-Decal, -AjoutTop, MatrixOrder.Append)
                            e.Graphics.Transform = myMatrixNo

                        End If
                        var4 = var4 + deltaLarg
                    End If

                End If

                ' In Superimposed mode, numbers step by varDiff so that the stacked pages read in
                ' sequence once cut. For example, with varDiff 3, page 1 prints 1, 4, 7, 10 and
                ' page 2 prints 2, 5, 8, 11.
                vNbBillets = vNbBillets + 1
                If (typeImpression.Text = "Superimposed") Then
                    If (varDiff = 1) Then
                        nbBillet = nbBillet + 1
                    Else
                        nbBillet = nbBillet + varDiff
                    End If
                Else
                    nbBillet = nbBillet + 1
                End If

                var = var + 1

                var1 = var1 + deltaLarg
            End While
            varLarg = varLarg + 1
            ' Moves every active element down one row height. Number 1 always moves; the others
            ' move only when their top and left tests pass.
            varHaut1 = varHaut1 + varHaut
            If ((CType(no2Haut.Text, Double) <> 0 Or no2Haut.Text <> "") And (CType(no2Gauche.Text, Double) <> 0 Or no2Gauche.Text <> "")) Then
                varHaut2 = varHaut2 + varHaut
            End If

            If ((CType(no3Haut.Text, Double) <> 0 Or no3Haut.Text <> "") And (CType(no3Gauche.Text, Double) <> 0 Or no3Gauche.Text <> "")) Then
                varHaut3 = varHaut3 + varHaut
            End If

            If ((CType(no4Haut.Text, Double) <> 0 Or no4Haut.Text <> "") And (CType(no4Gauche.Text, Double) <> 0 Or no4Gauche.Text <> "")) Then
                varHaut4 = varHaut4 + varHaut
            End If

            If ((CType(textBoxHaut.Text, Double) <> 0 Or textBoxHaut.Text <> "") And (CType(textBoxGauche.Text, Double) <> 0 Or textBoxGauche.Text <> "")) Then
                varHautText = varHautText + varHaut
            End If

            If ((largeurImage.Text <> "") And (CType(largeurImage.Text, Double) <> 0) And (hautImage.Text <> "") And (CType(hautImage.Text, Double) <> 0) And (gaucheImage.Text <> "") And (CType(gaucheImage.Text, Double) <> 0)) Then
                varHautImage = varHautImage + varHaut
            End If
        End While

        ' When the last copy of a page is done, VarCopie goes back to 1. In Superimposed mode the
        ' next page then starts at noDepart + (page - 1); with noDepart 1, page 2 starts at 2.
        If (VarCopie >= CType(nbCopy.Text, Integer)) Then
            VarCopie = 1
            If (typeImpression.Text = "Superimposed") Then
                page = page + 1
                nbBillet = CType(noDepart.Text, Double) + (page - 1)
            End If
        Else
            If (typeImpression.Text = "Superimposed") Then
                VarCopie = VarCopie + 1
                ' Another copy is due, so one page's worth of slots (product / varDiff, which is 4
                ' on a 2×2 grid) is subtracted from vNbBillets. This makes the same tickets print
                ' again.
                vNbBillets = vNbBillets - (product / varDiff)
                nbBillet = CType(noDepart.Text, Double) + (page - 1)
            Else
                VarCopie = VarCopie + 1
                vNbBillets = vNbBillets - (product / varDiff)
                ' Without superimposing, the numbers are rolled back by one page's slots, so the
                ' copy repeats the same numbers.
                nbBillet = nbBillet - (product / varDiff)
            End If
        End If

        ' More pages are requested until vNbBillets reaches the ticket count entered in nbBillets.
        If vNbBillets < CType(nbBillets.Text, Double) Then
            'Il reste d'autres pages à imprimer
            e.HasMorePages = True
        Else
            'C'est la dernière page
            e.HasMorePages = False
        End If


        ' Counts every page printed, copies included.
        nbImpression = nbImpression + 1
    End Sub

    ''' <summary>
    ''' Sets the form back to its normal window state while it is closing.
    ''' </summary>
    Private Sub billets_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Shows each number's current font on its button, using the name, size and style text boxes. A
    ''' field with no value gets a bold 12-point Tahoma instead.
    ''' </summary>
    Private Sub refreshFonts()

        Dim MyFontError As System.Drawing.Font
        MyFontError = New System.Drawing.Font("Tahoma", 12, FontStyle.Bold, GraphicsUnit.Point)

        Try

            ' Number 1 is tested on its size box, while numbers 2–4 are tested on their name box.
            If Not no1FontSize.Text = "" Then
                Dim MyFontNo1 As System.Drawing.Font
                MyFontNo1 = New System.Drawing.Font(no1FontName.Text, CType(no1FontSize.Text, Integer), CType(no1FontStyle.Text, Integer), GraphicsUnit.Point)
                btnFontNo1.Font = MyFontNo1
            Else : btnFontNo1.Font = MyFontError
            End If

            If Not no2FontName.Text = "" Then
                Dim MyFontNo2 As System.Drawing.Font
                MyFontNo2 = New System.Drawing.Font(no2FontName.Text, CType(no2FontSize.Text, Integer), CType(no2FontStyle.Text, Integer), GraphicsUnit.Point)
                btnFontNo2.Font = MyFontNo2
            Else : btnFontNo2.Font = MyFontError
            End If

            If Not no3FontName.Text = "" Then
                Dim MyFontNo3 As System.Drawing.Font
                MyFontNo3 = New System.Drawing.Font(no3FontName.Text, CType(no3FontSize.Text, Integer), CType(no3FontStyle.Text, Integer), GraphicsUnit.Point)
                btnFontNo3.Font = MyFontNo3
            Else : btnFontNo3.Font = MyFontError
            End If

            If Not no4FontName.Text = "" Then
                Dim MyFontNo4 As System.Drawing.Font
                MyFontNo4 = New System.Drawing.Font(no4FontName.Text, CType(no4FontSize.Text, Integer), CType(no4FontStyle.Text, Integer), GraphicsUnit.Point)
                btnFontNo4.Font = MyFontNo4
            Else : btnFontNo4.Font = MyFontError
            End If

        Catch exc As Exception
            ' Any failure, such as non-numeric size text, stops the remaining buttons from
            ' updating and shows the full exception text.
            MessageBox.Show(exc.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Every repaint reapplies the fonts, logo and colours, so the previews follow the current text
    ''' box values.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        refreshFonts()
        refreshLogo()
        refreshColor()
    End Sub

    ''' <summary>
    ''' Applies the chosen font to number 1 and can copy it to numbers 2–4. Cancelling the dialog
    ''' changes nothing, sameFont included.
    ''' </summary>
    Private Sub btnFontNo1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFontNo1.Click
        Dim Result As Integer

        If FontDialog1.ShowDialog() = DialogResult.OK Then

            btnFontNo1.Font = New Font(FontDialog1.Font, FontDialog1.Font.Style)

            no1FontName.Text = FontDialog1.Font.Name
            ' Size and style are stored as text and read back with CType to Integer in PrintPage
            ' and refreshFonts.
            no1FontSize.Text = FontDialog1.Font.Size
            no1FontStyle.Text = FontDialog1.Font.Style

            ' Answering Yes copies the font to all four numbers, sets sameFont, and refreshes the
            ' previews so the other buttons show it. Answering No only clears sameFont.
            Result = MessageBox.Show("Do you want that font to be applied to all numbers?", "Confirmation", MessageBoxButtons.YesNo)
            If (Result = DialogResult.Yes) Then
                sameFont = True
                no2FontName.Text = FontDialog1.Font.Name
                no2FontSize.Text = FontDialog1.Font.Size
                no2FontStyle.Text = FontDialog1.Font.Style
                no3FontName.Text = FontDialog1.Font.Name
                no3FontSize.Text = FontDialog1.Font.Size
                no3FontStyle.Text = FontDialog1.Font.Style
                no4FontName.Text = FontDialog1.Font.Name
                no4FontSize.Text = FontDialog1.Font.Size
                no4FontStyle.Text = FontDialog1.Font.Style
                refreshFonts()
                refreshLogo()
                refreshColor()

            Else : sameFont = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same as number 1, but the font is applied only to number 2, with no offer to copy it and
    ''' no refresh of the other previews.
    ''' </summary>
    Private Sub btnFontNo2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFontNo2.Click

        If FontDialog1.ShowDialog() = DialogResult.OK Then

            btnFontNo2.Font = New Font(FontDialog1.Font, FontDialog1.Font.Style)

            no2FontName.Text = FontDialog1.Font.Name
            no2FontSize.Text = FontDialog1.Font.Size
            no2FontStyle.Text = FontDialog1.Font.Style
        End If
    End Sub

    Private Sub btnFontNo3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFontNo3.Click

        If FontDialog1.ShowDialog() = DialogResult.OK Then

            btnFontNo3.Font = New Font(FontDialog1.Font, FontDialog1.Font.Style)

            no3FontName.Text = FontDialog1.Font.Name
            no3FontSize.Text = FontDialog1.Font.Size
            no3FontStyle.Text = FontDialog1.Font.Style

        End If
    End Sub

    Private Sub btnFontNo4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFontNo4.Click

        If FontDialog1.ShowDialog() = DialogResult.OK Then

            btnFontNo4.Font = New Font(FontDialog1.Font, FontDialog1.Font.Style)

            no4FontName.Text = FontDialog1.Font.Name
            no4FontSize.Text = FontDialog1.Font.Size
            no4FontStyle.Text = FontDialog1.Font.Style

        End If
    End Sub

End Class
End Namespace
