Option Strict Off
Option Explicit On

Namespace Cheque
Partial Public Class billets
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rounds to the nearest value with that many decimals, halves up: 2.5 gives 3, so 15
    ''' tickets at 6 a sheet make 3 sheets.
    ''' </summary>
    Private Function ArrondirProche(ByVal valeur As Double, ByVal decimales As Integer) As Double
        Dim facteur As Double = 10 ^ decimales
        Return Math.Floor(valeur * facteur + 0.5) / facteur
    End Function

    ''' <summary>
    ''' Draws the image (imageBit) with its top left corner at gauche, haut (millimetres), largeurImage
    ''' millimetres wide times echelle, its height in proportion. Nothing is drawn without an image.
    ''' </summary>
    Private Sub imprImage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal echelle As Double, ByVal gauche As Double, ByVal haut As Double)
        If imageBit Is Nothing Then Exit Sub
        Dim largeur As Double = CType(largeurImage.Text, Double) * echelle
        Dim hauteur As Double = largeur * imageBit.Height / imageBit.Width
        e.Graphics.DrawImage(imageBit, CType(gauche, Single), CType(haut, Single), CType(largeur, Single), CType(hauteur, Single))
    End Sub

    ''' <summary>
    ''' Loads the image named in adresseImage into imageBit and shows it in PictureBox1; an empty
    ''' name or a missing file leaves no image.
    ''' </summary>
    Private Sub refreshLogo()
        If adresseImage.Text <> "" And System.IO.File.Exists(adresseImage.Text) Then
            imageBit = New System.Drawing.Bitmap(adresseImage.Text)
        Else
            imageBit = Nothing
        End If
        PictureBox1.Image = imageBit
    End Sub

    ''' <summary>
    ''' Shows each number's colour (its text A='..' R='..' G='..' B='..', read as PrintPage reads it)
    ''' on its colour button. An empty or unreadable colour leaves the button as it is.
    ''' </summary>
    Private Sub refreshColor()
        Dim couleurs() As TextBox = {no1Coul, no2Coul, no3Coul, no4Coul}
        Dim boutons() As Button = {btnCoulNo1, btnCoulNo2, btnCoulNo3, btnCoulNo4}
        For i As Integer = 0 To 3
            Dim myRGB() As String = couleurs(i).Text.Split("'")
            If myRGB.Length > 7 Then
                boutons(i).BackColor = Color.FromArgb(CType(myRGB(1), Integer), CType(myRGB(3), Integer), CType(myRGB(5), Integer), CType(myRGB(7), Integer))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The colour as the number colour fields hold it, e.g. A='255' R='0' G='0' B='0'.
    ''' </summary>
    Private Function texteCouleur(ByVal couleur As System.Drawing.Color) As String
        Return "A='" & couleur.A & "' R='" & couleur.R & "' G='" & couleur.G & "' B='" & couleur.B & "'"
    End Function

    ''' <summary>
    ''' Loads the record with that id into DsBillets (the bound fields follow) and refreshes the
    ''' font buttons, the image and the colour buttons.
    ''' </summary>
    Private Sub chargeBillet(ByVal id As Integer)
        DsBillets.Clear()
        DABillets.SelectCommand.Parameters(0).Value = id
        DABillets.Fill(DsBillets)
        ' The text block prints in Rtf1's font, so it takes the record's text font.
        If textBoxFontName.Text <> "" Then
            Rtf1.Font = New System.Drawing.Font(textBoxFontName.Text, CType(textBoxFontSize.Text, Single), CType(textBoxFontStyle.Text, Integer), GraphicsUnit.Point)
        End If
        refreshFonts()
        refreshLogo()
        refreshColor()
    End Sub

    ''' <summary>
    ''' Refills the record list; the list then shows the record with that id, or the first one (id 0).
    ''' </summary>
    Private Sub chargeListe(ByVal id As Integer)
        DsSearchBillet.Clear()
        DASearchBillet.Fill(DsSearchBillet)
        ' Once filled, the list may have nothing chosen (so under Mono): the record is chosen in it.
        If id = 0 And DsSearchBillet.Billets.Rows.Count > 0 Then id = DsSearchBillet.Billets(0).id
        listeBillets.SelectedValue = id
    End Sub

    Private Sub billets_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        typeImpression.Items.Add("Normal")
        typeImpression.Items.Add("Superimposed")
        Dim taille As Printing.PaperSize
        For Each taille In PrintDocument1.PrinterSettings.PaperSizes
            typePapier.Items.Add(taille.PaperName)
        Next
        chargeListe(0)
    End Sub

    Private Sub listeBillets_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listeBillets.SelectedIndexChanged
        ' While the list is being filled SelectedValue may not be an id yet.
        If IsNumeric(listeBillets.SelectedValue) Then
            chargeBillet(listeBillets.SelectedValue)
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Using frmNom As New newRecName
            If frmNom.ShowDialog() = DialogResult.OK Then
                Me.BindingContext(DsBillets, "Billets").EndCurrentEdit()
                ' The current values go into a new row of DsBillets2, which DABillets inserts.
                DsBillets2.Clear()
                Dim nouveau As DSBillets.BilletsRow = DsBillets2.Billets.NewBilletsRow()
                If DsBillets.Billets.Rows.Count > 0 Then nouveau.ItemArray = DsBillets.Billets(0).ItemArray
                nouveau.nomBillet = frmNom.newName.Text
                DsBillets2.Billets.AddBilletsRow(nouveau)
                DABillets.Update(DsBillets2)
                cnnData.Open()
                Dim idNouveau As Integer = OleDbCommand2.ExecuteScalar()
                cnnData.Close()
                chargeListe(idNouveau)
            End If
        End Using
    End Sub

    Private Sub btnMod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMod.Click
        If DsBillets.Billets.Rows.Count = 0 Then Exit Sub
        Me.BindingContext(DsBillets, "Billets").EndCurrentEdit()
        Dim id As Integer = DsBillets.Billets(0).id
        DABillets.Update(DsBillets)
        chargeListe(id)
    End Sub

    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim Result As Integer

        If DsBillets.Billets.Rows.Count = 0 Then Exit Sub
        Result = MessageBox.Show("Do you want to delete this record?", "Confirmation", MessageBoxButtons.YesNo)
        If (Result = DialogResult.Yes) Then
            DsBillets.Billets(0).Delete()
            DABillets.Update(DsBillets)
            chargeListe(0)
        End If
    End Sub

    Private Sub btnCoulNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCoulNo1.Click, btnCoulNo2.Click, btnCoulNo3.Click, btnCoulNo4.Click
        Dim couleur As TextBox = no1Coul
        If sender Is btnCoulNo2 Then couleur = no2Coul
        If sender Is btnCoulNo3 Then couleur = no3Coul
        If sender Is btnCoulNo4 Then couleur = no4Coul

        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            couleur.Text = texteCouleur(ColorDialog1.Color)
            refreshColor()
        End If
    End Sub

    Private Sub btnFontTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFontTextBox.Click

        If FontDialog1.ShowDialog() = DialogResult.OK Then

            Rtf1.Font = New Font(FontDialog1.Font, FontDialog1.Font.Style)

            textBoxFontName.Text = FontDialog1.Font.Name
            textBoxFontSize.Text = FontDialog1.Font.Size
            textBoxFontStyle.Text = FontDialog1.Font.Style
        End If
    End Sub

    Private Sub btnImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImage.Click

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            adresseImage.Text = OpenFileDialog1.FileName
            refreshLogo()
        End If
    End Sub

    ''' <summary>
    ''' Prints the tickets through PrintPage, then records the run for the production report: on
    ''' the report's SQL Server where it can be reached, else in config.ls.
    ''' </summary>
    Private Sub imprim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imprim.Click
        nbBillet = CType(noDepart.Text, Double)
        vNbBillets = 0
        page = 1
        VarCopie = 1
        nbImpression = 0

        PrintDocument1.DefaultPageSettings.Landscape = paysage.Checked
        Dim taille As Printing.PaperSize
        For Each taille In PrintDocument1.PrinterSettings.PaperSizes
            If taille.PaperName = typePapier.Text Then PrintDocument1.DefaultPageSettings.PaperSize = taille
        Next
        PrintDocument1.Print()

        Dim cnn As Short
        Try
            cnnSQL.Open()
            cnn = 0
        Catch ex As Exception
            cnn = 1
        End Try
        If cnn = 0 Then
            Dim cmds As New SqlClient.SqlCommand("INSERT INTO dbo.tblStatImpression (dateImp, nbImpression, nomJob, nbCheckPage, nbCopie, form, idClient) VALUES (@dateImp, @nbImpression, @nomJob, @nbCheckPage, @nbCopie, @form, @idClient)", cnnSQL)
            cmds.Parameters.Add("@dateImp", SqlDbType.DateTime).Value = Today
            cmds.Parameters.Add("@nbImpression", SqlDbType.Int).Value = nbImpression
            cmds.Parameters.Add("@nomJob", SqlDbType.NVarChar).Value = nomBillet.Text
            cmds.Parameters.Add("@nbCheckPage", SqlDbType.Int).Value = CType(nbLarge.Text, Integer) * CType(nbHaut.Text, Integer)
            cmds.Parameters.Add("@nbCopie", SqlDbType.Int).Value = CType(nbCopy.Text, Integer)
            cmds.Parameters.Add("@form", SqlDbType.NVarChar).Value = "Tickets"
            cmds.Parameters.Add("@idClient", SqlDbType.Int).Value = noClient
            cmds.ExecuteNonQuery()
            cnnSQL.Close()
        Else
            Dim cnnConfig As New OleDb.OleDbConnection("Jet OLEDB:Database Password=""<password>"";Data Source=""" & Application.StartupPath & "\config.ls"";Provider=""Microsoft.Jet.OLEDB.4.0"";User ID=admin")
            OleDbCommand1.Connection = cnnConfig
            OleDbCommand1.Parameters(0).Value = Today
            OleDbCommand1.Parameters(1).Value = nbImpression
            OleDbCommand1.Parameters(2).Value = nomBillet.Text
            OleDbCommand1.Parameters(3).Value = CType(nbLarge.Text, Integer) * CType(nbHaut.Text, Integer)
            OleDbCommand1.Parameters(4).Value = CType(nbCopy.Text, Integer)
            OleDbCommand1.Parameters(5).Value = "Tickets"
            OleDbCommand1.Parameters(6).Value = noClient
            cnnConfig.Open()
            OleDbCommand1.ExecuteNonQuery()
            cnnConfig.Close()
        End If
    End Sub

End Class
End Namespace
