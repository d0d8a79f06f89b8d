Imports System.Data.OleDb
Imports System.IO.File
Imports System.Data.SqlClient
Imports CommBase
Imports RichTextBoxPrintCtrl
Imports System.drawing.printing
Namespace Cheque
Partial Public Class billets
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ' The record's fields are bound to DsBillets' Billets table, which holds the record shown; a field
    ' writes into it as it changes, so values the buttons set are saved too.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel2 = New Panel
        Me.Label1 = New Label
        Me.listeBillets = New ComboBox
        Me.Label2 = New Label
        Me.nomBillet = New TextBox
        Me.btnAdd = New Button
        Me.btnMod = New Button
        Me.btnDel = New Button
        Me.GroupBox1 = New GroupBox
        Me.Label70 = New Label
        Me.Label71 = New Label
        Me.Label64 = New Label
        Me.Label65 = New Label
        Me.Label3 = New Label
        Me.Label4 = New Label
        Me.Label5 = New Label
        Me.Label6 = New Label
        Me.no1Haut = New TextBox
        Me.no1Gauche = New TextBox
        Me.no1FontName = New RichTextBox
        Me.no1FontSize = New RichTextBox
        Me.no1FontStyle = New RichTextBox
        Me.btnFontNo1 = New Button
        Me.no1Coul = New TextBox
        Me.btnCoulNo1 = New Button
        Me.rot1 = New TextBox
        Me.Label7 = New Label
        Me.no2Haut = New TextBox
        Me.no2Gauche = New TextBox
        Me.no2FontName = New RichTextBox
        Me.no2FontSize = New RichTextBox
        Me.no2FontStyle = New RichTextBox
        Me.btnFontNo2 = New Button
        Me.no2Coul = New TextBox
        Me.btnCoulNo2 = New Button
        Me.rot2 = New TextBox
        Me.Label8 = New Label
        Me.no3Haut = New TextBox
        Me.no3Gauche = New TextBox
        Me.no3FontName = New RichTextBox
        Me.no3FontSize = New RichTextBox
        Me.no3FontStyle = New RichTextBox
        Me.btnFontNo3 = New Button
        Me.no3Coul = New TextBox
        Me.btnCoulNo3 = New Button
        Me.rot3 = New TextBox
        Me.Label9 = New Label
        Me.no4Haut = New TextBox
        Me.no4Gauche = New TextBox
        Me.no4FontName = New RichTextBox
        Me.no4FontSize = New RichTextBox
        Me.no4FontStyle = New RichTextBox
        Me.btnFontNo4 = New Button
        Me.no4Coul = New TextBox
        Me.btnCoulNo4 = New Button
        Me.rot4 = New TextBox
        Me.GroupBox2 = New GroupBox
        Me.Label10 = New Label
        Me.textBoxHaut = New TextBox
        Me.Label11 = New Label
        Me.textBoxGauche = New TextBox
        Me.Label12 = New Label
        Me.rotTxt = New TextBox
        Me.btnFontTextBox = New Button
        Me.textBoxFontName = New RichTextBox
        Me.textBoxFontSize = New RichTextBox
        Me.textBoxFontStyle = New RichTextBox
        Me.Rtf1 = New RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
        Me.GroupBox3 = New GroupBox
        Me.Label125 = New Label
        Me.hautImage = New TextBox
        Me.Label127 = New Label
        Me.gaucheImage = New TextBox
        Me.Label13 = New Label
        Me.largeurImage = New TextBox
        Me.adresseImage = New TextBox
        Me.btnImage = New Button
        Me.PictureBox1 = New PictureBox
        Me.GroupBox4 = New GroupBox
        Me.Label14 = New Label
        Me.nbLarge = New TextBox
        Me.Label15 = New Label
        Me.nbHaut = New TextBox
        Me.Label16 = New Label
        Me.nbBillets = New TextBox
        Me.Label17 = New Label
        Me.noDepart = New TextBox
        Me.Label18 = New Label
        Me.nbChiffre = New TextBox
        Me.Label48 = New Label
        Me.nbCopy = New TextBox
        Me.Label19 = New Label
        Me.prefixe = New TextBox
        Me.Label47 = New Label
        Me.suffixe = New TextBox
        Me.preassemble = New CheckBox
        Me.GroupBox5 = New GroupBox
        Me.Label49 = New Label
        Me.typePapier = New ComboBox
        Me.portrait = New RadioButton
        Me.paysage = New RadioButton
        Me.GroupBox6 = New GroupBox
        Me.Label50 = New Label
        Me.typeImpression = New ComboBox
        Me.imprim = New Button
        Me.cnnData = New System.Data.OleDb.OleDbConnection
        Me.DASearchBillet = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DsSearchBillet = New Cheque.DSearchBillet
        Me.DABillets = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DsBillets = New Cheque.DSBillets
        Me.DsBillets2 = New Cheque.DSBillets
        Me.cnnSQL = New System.Data.SqlClient.SqlConnection
        Me.ColorDialog1 = New ColorDialog
        Me.FontDialog1 = New FontDialog
        Me.OpenFileDialog1 = New OpenFileDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        'cnnData
        Me.cnnData.ConnectionString = "Data Source=""" & Application.StartupPath & "\Data\Cheques.mdb"";Provider=""Microsoft.Jet.OLEDB.4.0"";User ID=Admin"
        'OleDbSelectCommand1
        Me.OleDbSelectCommand1.CommandText = "SELECT id, nomBillet FROM Billets ORDER BY nomBillet"
        Me.OleDbSelectCommand1.Connection = Me.cnnData
        'OleDbInsertCommand1: the list is only read, so it stays without text
        Me.OleDbInsertCommand1.Connection = Me.cnnData
        'DASearchBillet
        Me.DASearchBillet.SelectCommand = Me.OleDbSelectCommand1
        Me.DASearchBillet.InsertCommand = Me.OleDbInsertCommand1
        Me.DASearchBillet.TableMappings.Add("Table", "Billets")
        'OleDbSelectCommand2: one record, by its id
        Me.OleDbSelectCommand2.CommandText = "SELECT * FROM Billets WHERE id = ?"
        Me.OleDbSelectCommand2.Connection = Me.cnnData
        Me.OleDbSelectCommand2.Parameters.Add("id", OleDbType.Integer, 0, "id")
        'OleDbInsertCommand2 and OleDbUpdateCommand2: the ? marks are bound by position, in this order
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO Billets (nomBillet, nbLarge, nbHaut, nbBillets, noDepart, nbChiffre, prefixe, suffixe, nbCopy, preassemble, typePapier, portrait, paysage, typeImpression, no1Haut, no1Gauche, no1FontName, no1FontSize, no1FontStyle, no1Coul, rot1, no2Haut, no2Gauche, no2FontName, no2FontSize, no2FontStyle, no2Coul, rot2, no3Haut, no3Gauche, no3FontName, no3FontSize, no3FontStyle, no3Coul, rot3, no4Haut, no4Gauche, no4FontName, no4FontSize, no4FontStyle, no4Coul, rot4, textBoxHaut, textBoxGauche, textBoxFontName, textBoxFontSize, textBoxFontStyle, rotTxt, texte, adresseImage, hautImage, gaucheImage, largeurImage) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.cnnData
        Me.OleDbUpdateCommand2.CommandText = "UPDATE Billets SET nomBillet = ?, nbLarge = ?, nbHaut = ?, nbBillets = ?, noDepart = ?, nbChiffre = ?, prefixe = ?, suffixe = ?, nbCopy = ?, preassemble = ?, typePapier = ?, portrait = ?, paysage = ?, typeImpression = ?, no1Haut = ?, no1Gauche = ?, no1FontName = ?, no1FontSize = ?, no1FontStyle = ?, no1Coul = ?, rot1 = ?, no2Haut = ?, no2Gauche = ?, no2FontName = ?, no2FontSize = ?, no2FontStyle = ?, no2Coul = ?, rot2 = ?, no3Haut = ?, no3Gauche = ?, no3FontName = ?, no3FontSize = ?, no3FontStyle = ?, no3Coul = ?, rot3 = ?, no4Haut = ?, no4Gauche = ?, no4FontName = ?, no4FontSize = ?, no4FontStyle = ?, no4Coul = ?, rot4 = ?, textBoxHaut = ?, textBoxGauche = ?, textBoxFontName = ?, textBoxFontSize = ?, textBoxFontStyle = ?, rotTxt = ?, texte = ?, adresseImage = ?, hautImage = ?, gaucheImage = ?, largeurImage = ? WHERE id = ?"
        Me.OleDbUpdateCommand2.Connection = Me.cnnData
        Me.OleDbInsertCommand2.Parameters.Add("nomBillet", OleDbType.VarWChar, 0, "nomBillet")
        Me.OleDbInsertCommand2.Parameters.Add("nbLarge", OleDbType.Integer, 0, "nbLarge")
        Me.OleDbInsertCommand2.Parameters.Add("nbHaut", OleDbType.Integer, 0, "nbHaut")
        Me.OleDbInsertCommand2.Parameters.Add("nbBillets", OleDbType.Integer, 0, "nbBillets")
        Me.OleDbInsertCommand2.Parameters.Add("noDepart", OleDbType.Integer, 0, "noDepart")
        Me.OleDbInsertCommand2.Parameters.Add("nbChiffre", OleDbType.Integer, 0, "nbChiffre")
        Me.OleDbInsertCommand2.Parameters.Add("prefixe", OleDbType.VarWChar, 0, "prefixe")
        Me.OleDbInsertCommand2.Parameters.Add("suffixe", OleDbType.VarWChar, 0, "suffixe")
        Me.OleDbInsertCommand2.Parameters.Add("nbCopy", OleDbType.Integer, 0, "nbCopy")
        Me.OleDbInsertCommand2.Parameters.Add("preassemble", OleDbType.Boolean, 0, "preassemble")
        Me.OleDbInsertCommand2.Parameters.Add("typePapier", OleDbType.VarWChar, 0, "typePapier")
        Me.OleDbInsertCommand2.Parameters.Add("portrait", OleDbType.Boolean, 0, "portrait")
        Me.OleDbInsertCommand2.Parameters.Add("paysage", OleDbType.Boolean, 0, "paysage")
        Me.OleDbInsertCommand2.Parameters.Add("typeImpression", OleDbType.VarWChar, 0, "typeImpression")
        Me.OleDbInsertCommand2.Parameters.Add("no1Haut", OleDbType.Integer, 0, "no1Haut")
        Me.OleDbInsertCommand2.Parameters.Add("no1Gauche", OleDbType.Integer, 0, "no1Gauche")
        Me.OleDbInsertCommand2.Parameters.Add("no1FontName", OleDbType.VarWChar, 0, "no1FontName")
        Me.OleDbInsertCommand2.Parameters.Add("no1FontSize", OleDbType.Double, 0, "no1FontSize")
        Me.OleDbInsertCommand2.Parameters.Add("no1FontStyle", OleDbType.Integer, 0, "no1FontStyle")
        Me.OleDbInsertCommand2.Parameters.Add("no1Coul", OleDbType.VarWChar, 0, "no1Coul")
        Me.OleDbInsertCommand2.Parameters.Add("rot1", OleDbType.Integer, 0, "rot1")
        Me.OleDbInsertCommand2.Parameters.Add("no2Haut", OleDbType.Integer, 0, "no2Haut")
        Me.OleDbInsertCommand2.Parameters.Add("no2Gauche", OleDbType.Integer, 0, "no2Gauche")
        Me.OleDbInsertCommand2.Parameters.Add("no2FontName", OleDbType.VarWChar, 0, "no2FontName")
        Me.OleDbInsertCommand2.Parameters.Add("no2FontSize", OleDbType.Double, 0, "no2FontSize")
        Me.OleDbInsertCommand2.Parameters.Add("no2FontStyle", OleDbType.Integer, 0, "no2FontStyle")
        Me.OleDbInsertCommand2.Parameters.Add("no2Coul", OleDbType.VarWChar, 0, "no2Coul")
        Me.OleDbInsertCommand2.Parameters.Add("rot2", OleDbType.Integer, 0, "rot2")
        Me.OleDbInsertCommand2.Parameters.Add("no3Haut", OleDbType.Integer, 0, "no3Haut")
        Me.OleDbInsertCommand2.Parameters.Add("no3Gauche", OleDbType.Integer, 0, "no3Gauche")
        Me.OleDbInsertCommand2.Parameters.Add("no3FontName", OleDbType.VarWChar, 0, "no3FontName")
        Me.OleDbInsertCommand2.Parameters.Add("no3FontSize", OleDbType.Double, 0, "no3FontSize")
        Me.OleDbInsertCommand2.Parameters.Add("no3FontStyle", OleDbType.Integer, 0, "no3FontStyle")
        Me.OleDbInsertCommand2.Parameters.Add("no3Coul", OleDbType.VarWChar, 0, "no3Coul")
        Me.OleDbInsertCommand2.Parameters.Add("rot3", OleDbType.Integer, 0, "rot3")
        Me.OleDbInsertCommand2.Parameters.Add("no4Haut", OleDbType.Integer, 0, "no4Haut")
        Me.OleDbInsertCommand2.Parameters.Add("no4Gauche", OleDbType.Integer, 0, "no4Gauche")
        Me.OleDbInsertCommand2.Parameters.Add("no4FontName", OleDbType.VarWChar, 0, "no4FontName")
        Me.OleDbInsertCommand2.Parameters.Add("no4FontSize", OleDbType.Double, 0, "no4FontSize")
        Me.OleDbInsertCommand2.Parameters.Add("no4FontStyle", OleDbType.Integer, 0, "no4FontStyle")
        Me.OleDbInsertCommand2.Parameters.Add("no4Coul", OleDbType.VarWChar, 0, "no4Coul")
        Me.OleDbInsertCommand2.Parameters.Add("rot4", OleDbType.Integer, 0, "rot4")
        Me.OleDbInsertCommand2.Parameters.Add("textBoxHaut", OleDbType.Integer, 0, "textBoxHaut")
        Me.OleDbInsertCommand2.Parameters.Add("textBoxGauche", OleDbType.Integer, 0, "textBoxGauche")
        Me.OleDbInsertCommand2.Parameters.Add("textBoxFontName", OleDbType.VarWChar, 0, "textBoxFontName")
        Me.OleDbInsertCommand2.Parameters.Add("textBoxFontSize", OleDbType.Double, 0, "textBoxFontSize")
        Me.OleDbInsertCommand2.Parameters.Add("textBoxFontStyle", OleDbType.Integer, 0, "textBoxFontStyle")
        Me.OleDbInsertCommand2.Parameters.Add("rotTxt", OleDbType.Integer, 0, "rotTxt")
        Me.OleDbInsertCommand2.Parameters.Add("texte", OleDbType.VarWChar, 0, "texte")
        Me.OleDbInsertCommand2.Parameters.Add("adresseImage", OleDbType.VarWChar, 0, "adresseImage")
        Me.OleDbInsertCommand2.Parameters.Add("hautImage", OleDbType.Integer, 0, "hautImage")
        Me.OleDbInsertCommand2.Parameters.Add("gaucheImage", OleDbType.Integer, 0, "gaucheImage")
        Me.OleDbInsertCommand2.Parameters.Add("largeurImage", OleDbType.Integer, 0, "largeurImage")
        Me.OleDbUpdateCommand2.Parameters.Add("nomBillet", OleDbType.VarWChar, 0, "nomBillet")
        Me.OleDbUpdateCommand2.Parameters.Add("nbLarge", OleDbType.Integer, 0, "nbLarge")
        Me.OleDbUpdateCommand2.Parameters.Add("nbHaut", OleDbType.Integer, 0, "nbHaut")
        Me.OleDbUpdateCommand2.Parameters.Add("nbBillets", OleDbType.Integer, 0, "nbBillets")
        Me.OleDbUpdateCommand2.Parameters.Add("noDepart", OleDbType.Integer, 0, "noDepart")
        Me.OleDbUpdateCommand2.Parameters.Add("nbChiffre", OleDbType.Integer, 0, "nbChiffre")
        Me.OleDbUpdateCommand2.Parameters.Add("prefixe", OleDbType.VarWChar, 0, "prefixe")
        Me.OleDbUpdateCommand2.Parameters.Add("suffixe", OleDbType.VarWChar, 0, "suffixe")
        Me.OleDbUpdateCommand2.Parameters.Add("nbCopy", OleDbType.Integer, 0, "nbCopy")
        Me.OleDbUpdateCommand2.Parameters.Add("preassemble", OleDbType.Boolean, 0, "preassemble")
        Me.OleDbUpdateCommand2.Parameters.Add("typePapier", OleDbType.VarWChar, 0, "typePapier")
        Me.OleDbUpdateCommand2.Parameters.Add("portrait", OleDbType.Boolean, 0, "portrait")
        Me.OleDbUpdateCommand2.Parameters.Add("paysage", OleDbType.Boolean, 0, "paysage")
        Me.OleDbUpdateCommand2.Parameters.Add("typeImpression", OleDbType.VarWChar, 0, "typeImpression")
        Me.OleDbUpdateCommand2.Parameters.Add("no1Haut", OleDbType.Integer, 0, "no1Haut")
        Me.OleDbUpdateCommand2.Parameters.Add("no1Gauche", OleDbType.Integer, 0, "no1Gauche")
        Me.OleDbUpdateCommand2.Parameters.Add("no1FontName", OleDbType.VarWChar, 0, "no1FontName")
        Me.OleDbUpdateCommand2.Parameters.Add("no1FontSize", OleDbType.Double, 0, "no1FontSize")
        Me.OleDbUpdateCommand2.Parameters.Add("no1FontStyle", OleDbType.Integer, 0, "no1FontStyle")
        Me.OleDbUpdateCommand2.Parameters.Add("no1Coul", OleDbType.VarWChar, 0, "no1Coul")
        Me.OleDbUpdateCommand2.Parameters.Add("rot1", OleDbType.Integer, 0, "rot1")
        Me.OleDbUpdateCommand2.Parameters.Add("no2Haut", OleDbType.Integer, 0, "no2Haut")
        Me.OleDbUpdateCommand2.Parameters.Add("no2Gauche", OleDbType.Integer, 0, "no2Gauche")
        Me.OleDbUpdateCommand2.Parameters.Add("no2FontName", OleDbType.VarWChar, 0, "no2FontName")
        Me.OleDbUpdateCommand2.Parameters.Add("no2FontSize", OleDbType.Double, 0, "no2FontSize")
        Me.OleDbUpdateCommand2.Parameters.Add("no2FontStyle", OleDbType.Integer, 0, "no2FontStyle")
        Me.OleDbUpdateCommand2.Parameters.Add("no2Coul", OleDbType.VarWChar, 0, "no2Coul")
        Me.OleDbUpdateCommand2.Parameters.Add("rot2", OleDbType.Integer, 0, "rot2")
        Me.OleDbUpdateCommand2.Parameters.Add("no3Haut", OleDbType.Integer, 0, "no3Haut")
        Me.OleDbUpdateCommand2.Parameters.Add("no3Gauche", OleDbType.Integer, 0, "no3Gauche")
        Me.OleDbUpdateCommand2.Parameters.Add("no3FontName", OleDbType.VarWChar, 0, "no3FontName")
        Me.OleDbUpdateCommand2.Parameters.Add("no3FontSize", OleDbType.Double, 0, "no3FontSize")
        Me.OleDbUpdateCommand2.Parameters.Add("no3FontStyle", OleDbType.Integer, 0, "no3FontStyle")
        Me.OleDbUpdateCommand2.Parameters.Add("no3Coul", OleDbType.VarWChar, 0, "no3Coul")
        Me.OleDbUpdateCommand2.Parameters.Add("rot3", OleDbType.Integer, 0, "rot3")
        Me.OleDbUpdateCommand2.Parameters.Add("no4Haut", OleDbType.Integer, 0, "no4Haut")
        Me.OleDbUpdateCommand2.Parameters.Add("no4Gauche", OleDbType.Integer, 0, "no4Gauche")
        Me.OleDbUpdateCommand2.Parameters.Add("no4FontName", OleDbType.VarWChar, 0, "no4FontName")
        Me.OleDbUpdateCommand2.Parameters.Add("no4FontSize", OleDbType.Double, 0, "no4FontSize")
        Me.OleDbUpdateCommand2.Parameters.Add("no4FontStyle", OleDbType.Integer, 0, "no4FontStyle")
        Me.OleDbUpdateCommand2.Parameters.Add("no4Coul", OleDbType.VarWChar, 0, "no4Coul")
        Me.OleDbUpdateCommand2.Parameters.Add("rot4", OleDbType.Integer, 0, "rot4")
        Me.OleDbUpdateCommand2.Parameters.Add("textBoxHaut", OleDbType.Integer, 0, "textBoxHaut")
        Me.OleDbUpdateCommand2.Parameters.Add("textBoxGauche", OleDbType.Integer, 0, "textBoxGauche")
        Me.OleDbUpdateCommand2.Parameters.Add("textBoxFontName", OleDbType.VarWChar, 0, "textBoxFontName")
        Me.OleDbUpdateCommand2.Parameters.Add("textBoxFontSize", OleDbType.Double, 0, "textBoxFontSize")
        Me.OleDbUpdateCommand2.Parameters.Add("textBoxFontStyle", OleDbType.Integer, 0, "textBoxFontStyle")
        Me.OleDbUpdateCommand2.Parameters.Add("rotTxt", OleDbType.Integer, 0, "rotTxt")
        Me.OleDbUpdateCommand2.Parameters.Add("texte", OleDbType.VarWChar, 0, "texte")
        Me.OleDbUpdateCommand2.Parameters.Add("adresseImage", OleDbType.VarWChar, 0, "adresseImage")
        Me.OleDbUpdateCommand2.Parameters.Add("hautImage", OleDbType.Integer, 0, "hautImage")
        Me.OleDbUpdateCommand2.Parameters.Add("gaucheImage", OleDbType.Integer, 0, "gaucheImage")
        Me.OleDbUpdateCommand2.Parameters.Add("largeurImage", OleDbType.Integer, 0, "largeurImage")
        Me.OleDbUpdateCommand2.Parameters.Add("id", OleDbType.Integer, 0, "id")
        'OleDbDeleteCommand2
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM Billets WHERE id = ?"
        Me.OleDbDeleteCommand2.Connection = Me.cnnData
        Me.OleDbDeleteCommand2.Parameters.Add("id", OleDbType.Integer, 0, "id")
        'DABillets
        Me.DABillets.SelectCommand = Me.OleDbSelectCommand2
        Me.DABillets.InsertCommand = Me.OleDbInsertCommand2
        Me.DABillets.UpdateCommand = Me.OleDbUpdateCommand2
        Me.DABillets.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DABillets.TableMappings.Add("Table", "Billets")
        'OleDbCommand1: a print run, for the production report, in config.ls (its connection is made at print time)
        Me.OleDbCommand1.CommandText = "INSERT INTO tblStatImpression (dateImp, nbImpression, nomJob, nbCheckPage, nbCopie, form, idClient) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbCommand1.Parameters.Add("dateImp", OleDbType.Date)
        Me.OleDbCommand1.Parameters.Add("nbImpression", OleDbType.Integer)
        Me.OleDbCommand1.Parameters.Add("nomJob", OleDbType.VarWChar)
        Me.OleDbCommand1.Parameters.Add("nbCheckPage", OleDbType.Integer)
        Me.OleDbCommand1.Parameters.Add("nbCopie", OleDbType.Integer)
        Me.OleDbCommand1.Parameters.Add("form", OleDbType.VarWChar)
        Me.OleDbCommand1.Parameters.Add("idClient", OleDbType.Integer)
        'OleDbCommand2: the id of the record added last
        Me.OleDbCommand2.CommandText = "SELECT MAX(id) FROM Billets"
        Me.OleDbCommand2.Connection = Me.cnnData
        'DsSearchBillet, DsBillets, DsBillets2
        'cnnSQL: the production report's server, from App.exe.config
        Me.cnnSQL.ConnectionString = System.Configuration.ConfigurationManager.ConnectionStrings("TicketStats")?.ConnectionString
        'OpenFileDialog1: the logo is loaded as a Bitmap (refreshLogo)
        Me.OpenFileDialog1.Filter = "Images|*.bmp;*.gif;*.jpg;*.jpeg;*.png;*.tif;*.tiff"
        'PrintDocument1
        Me.PrintDocument1.DocumentName = "Tickets"
        'listeBillets: choosing a name loads its record (listeBillets_SelectedIndexChanged)
        Me.listeBillets.DataSource = Me.DsSearchBillet.Billets
        Me.listeBillets.DisplayMember = "nomBillet"
        Me.listeBillets.ValueMember = "id"
        'Panel2
        Me.Panel2.Controls.AddRange(New Control() {Me.Label1, Me.listeBillets, Me.Label2, Me.nomBillet, Me.btnAdd, Me.btnMod, Me.btnDel})
        Me.Panel2.Bounds = New Rectangle(0, 0, 1000, 44)
        Me.Panel2.Name = "Panel2"
        'Label1
        Me.Label1.Bounds = New Rectangle(8, 14, 60, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Record:"
        'listeBillets
        Me.listeBillets.DropDownStyle = ComboBoxStyle.DropDownList
        Me.listeBillets.Bounds = New Rectangle(70, 11, 230, 21)
        Me.listeBillets.Name = "listeBillets"
        'Label2
        Me.Label2.Bounds = New Rectangle(312, 14, 48, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Name:"
        'nomBillet. Every field is bound through DataBindings.Add: Mono's Binding constructor drops
        'formattingEnabled, and without it a number box emptied while typing throws for its Int32 column.
        Me.nomBillet.DataBindings.Add("Text", Me.DsBillets, "Billets.nomBillet", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.nomBillet.Bounds = New Rectangle(362, 11, 220, 20)
        Me.nomBillet.Name = "nomBillet"
        'btnAdd
        Me.btnAdd.Bounds = New Rectangle(600, 9, 90, 26)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Text = "Add"
        'btnMod
        Me.btnMod.Bounds = New Rectangle(696, 9, 90, 26)
        Me.btnMod.Name = "btnMod"
        Me.btnMod.Text = "Modify"
        'btnDel
        Me.btnDel.Bounds = New Rectangle(792, 9, 90, 26)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Text = "Delete"
        'GroupBox1
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label70, Me.Label71, Me.Label64, Me.Label65, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.no1Haut, Me.no1Gauche, Me.no1FontName, Me.no1FontSize, Me.no1FontStyle, Me.btnFontNo1, Me.no1Coul, Me.btnCoulNo1, Me.rot1, Me.Label7, Me.no2Haut, Me.no2Gauche, Me.no2FontName, Me.no2FontSize, Me.no2FontStyle, Me.btnFontNo2, Me.no2Coul, Me.btnCoulNo2, Me.rot2, Me.Label8, Me.no3Haut, Me.no3Gauche, Me.no3FontName, Me.no3FontSize, Me.no3FontStyle, Me.btnFontNo3, Me.no3Coul, Me.btnCoulNo3, Me.rot3, Me.Label9, Me.no4Haut, Me.no4Gauche, Me.no4FontName, Me.no4FontSize, Me.no4FontStyle, Me.btnFontNo4, Me.no4Coul, Me.btnCoulNo4, Me.rot4})
        Me.GroupBox1.Bounds = New Rectangle(8, 50, 984, 150)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "Numbers"
        'Label70
        Me.Label70.Bounds = New Rectangle(70, 18, 60, 18)
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "Top"
        'Label71
        Me.Label71.Bounds = New Rectangle(130, 18, 60, 18)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "Left"
        'Label64
        Me.Label64.Bounds = New Rectangle(190, 18, 60, 18)
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "Font"
        'Label65
        Me.Label65.Bounds = New Rectangle(345, 18, 45, 18)
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "Size"
        'Label3
        Me.Label3.Bounds = New Rectangle(395, 18, 45, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Style"
        'Label4
        Me.Label4.Bounds = New Rectangle(580, 18, 150, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Colour"
        'Label5
        Me.Label5.Bounds = New Rectangle(805, 18, 60, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Rotation"
        'Label6
        Me.Label6.Bounds = New Rectangle(8, 42, 58, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "No. 1"
        'no1Haut
        Me.no1Haut.DataBindings.Add("Text", Me.DsBillets, "Billets.no1Haut", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no1Haut.Bounds = New Rectangle(70, 40, 50, 20)
        Me.no1Haut.Name = "no1Haut"
        'no1Gauche
        Me.no1Gauche.DataBindings.Add("Text", Me.DsBillets, "Billets.no1Gauche", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no1Gauche.Bounds = New Rectangle(130, 40, 50, 20)
        Me.no1Gauche.Name = "no1Gauche"
        'no1FontName
        Me.no1FontName.Multiline = False
        Me.no1FontName.DataBindings.Add("Text", Me.DsBillets, "Billets.no1FontName", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no1FontName.Bounds = New Rectangle(190, 40, 150, 20)
        Me.no1FontName.Name = "no1FontName"
        'no1FontSize
        Me.no1FontSize.Multiline = False
        Me.no1FontSize.DataBindings.Add("Text", Me.DsBillets, "Billets.no1FontSize", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no1FontSize.Bounds = New Rectangle(345, 40, 45, 20)
        Me.no1FontSize.Name = "no1FontSize"
        'no1FontStyle
        Me.no1FontStyle.Multiline = False
        Me.no1FontStyle.DataBindings.Add("Text", Me.DsBillets, "Billets.no1FontStyle", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no1FontStyle.Bounds = New Rectangle(395, 40, 45, 20)
        Me.no1FontStyle.Name = "no1FontStyle"
        'btnFontNo1
        Me.btnFontNo1.Bounds = New Rectangle(445, 38, 130, 24)
        Me.btnFontNo1.Name = "btnFontNo1"
        Me.btnFontNo1.Text = "123"
        'no1Coul
        Me.no1Coul.DataBindings.Add("Text", Me.DsBillets, "Billets.no1Coul", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no1Coul.Bounds = New Rectangle(580, 40, 175, 20)
        Me.no1Coul.Name = "no1Coul"
        'btnCoulNo1
        Me.btnCoulNo1.Bounds = New Rectangle(760, 38, 36, 24)
        Me.btnCoulNo1.Name = "btnCoulNo1"
        'rot1
        Me.rot1.DataBindings.Add("Text", Me.DsBillets, "Billets.rot1", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.rot1.Bounds = New Rectangle(805, 40, 50, 20)
        Me.rot1.Name = "rot1"
        'Label7
        Me.Label7.Bounds = New Rectangle(8, 68, 58, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "No. 2"
        'no2Haut
        Me.no2Haut.DataBindings.Add("Text", Me.DsBillets, "Billets.no2Haut", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no2Haut.Bounds = New Rectangle(70, 66, 50, 20)
        Me.no2Haut.Name = "no2Haut"
        'no2Gauche
        Me.no2Gauche.DataBindings.Add("Text", Me.DsBillets, "Billets.no2Gauche", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no2Gauche.Bounds = New Rectangle(130, 66, 50, 20)
        Me.no2Gauche.Name = "no2Gauche"
        'no2FontName
        Me.no2FontName.Multiline = False
        Me.no2FontName.DataBindings.Add("Text", Me.DsBillets, "Billets.no2FontName", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no2FontName.Bounds = New Rectangle(190, 66, 150, 20)
        Me.no2FontName.Name = "no2FontName"
        'no2FontSize
        Me.no2FontSize.Multiline = False
        Me.no2FontSize.DataBindings.Add("Text", Me.DsBillets, "Billets.no2FontSize", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no2FontSize.Bounds = New Rectangle(345, 66, 45, 20)
        Me.no2FontSize.Name = "no2FontSize"
        'no2FontStyle
        Me.no2FontStyle.Multiline = False
        Me.no2FontStyle.DataBindings.Add("Text", Me.DsBillets, "Billets.no2FontStyle", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no2FontStyle.Bounds = New Rectangle(395, 66, 45, 20)
        Me.no2FontStyle.Name = "no2FontStyle"
        'btnFontNo2
        Me.btnFontNo2.Bounds = New Rectangle(445, 64, 130, 24)
        Me.btnFontNo2.Name = "btnFontNo2"
        Me.btnFontNo2.Text = "123"
        'no2Coul
        Me.no2Coul.DataBindings.Add("Text", Me.DsBillets, "Billets.no2Coul", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no2Coul.Bounds = New Rectangle(580, 66, 175, 20)
        Me.no2Coul.Name = "no2Coul"
        'btnCoulNo2
        Me.btnCoulNo2.Bounds = New Rectangle(760, 64, 36, 24)
        Me.btnCoulNo2.Name = "btnCoulNo2"
        'rot2
        Me.rot2.DataBindings.Add("Text", Me.DsBillets, "Billets.rot2", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.rot2.Bounds = New Rectangle(805, 66, 50, 20)
        Me.rot2.Name = "rot2"
        'Label8
        Me.Label8.Bounds = New Rectangle(8, 94, 58, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "No. 3"
        'no3Haut
        Me.no3Haut.DataBindings.Add("Text", Me.DsBillets, "Billets.no3Haut", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no3Haut.Bounds = New Rectangle(70, 92, 50, 20)
        Me.no3Haut.Name = "no3Haut"
        'no3Gauche
        Me.no3Gauche.DataBindings.Add("Text", Me.DsBillets, "Billets.no3Gauche", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no3Gauche.Bounds = New Rectangle(130, 92, 50, 20)
        Me.no3Gauche.Name = "no3Gauche"
        'no3FontName
        Me.no3FontName.Multiline = False
        Me.no3FontName.DataBindings.Add("Text", Me.DsBillets, "Billets.no3FontName", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no3FontName.Bounds = New Rectangle(190, 92, 150, 20)
        Me.no3FontName.Name = "no3FontName"
        'no3FontSize
        Me.no3FontSize.Multiline = False
        Me.no3FontSize.DataBindings.Add("Text", Me.DsBillets, "Billets.no3FontSize", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no3FontSize.Bounds = New Rectangle(345, 92, 45, 20)
        Me.no3FontSize.Name = "no3FontSize"
        'no3FontStyle
        Me.no3FontStyle.Multiline = False
        Me.no3FontStyle.DataBindings.Add("Text", Me.DsBillets, "Billets.no3FontStyle", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no3FontStyle.Bounds = New Rectangle(395, 92, 45, 20)
        Me.no3FontStyle.Name = "no3FontStyle"
        'btnFontNo3
        Me.btnFontNo3.Bounds = New Rectangle(445, 90, 130, 24)
        Me.btnFontNo3.Name = "btnFontNo3"
        Me.btnFontNo3.Text = "123"
        'no3Coul
        Me.no3Coul.DataBindings.Add("Text", Me.DsBillets, "Billets.no3Coul", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no3Coul.Bounds = New Rectangle(580, 92, 175, 20)
        Me.no3Coul.Name = "no3Coul"
        'btnCoulNo3
        Me.btnCoulNo3.Bounds = New Rectangle(760, 90, 36, 24)
        Me.btnCoulNo3.Name = "btnCoulNo3"
        'rot3
        Me.rot3.DataBindings.Add("Text", Me.DsBillets, "Billets.rot3", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.rot3.Bounds = New Rectangle(805, 92, 50, 20)
        Me.rot3.Name = "rot3"
        'Label9
        Me.Label9.Bounds = New Rectangle(8, 120, 58, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "No. 4"
        'no4Haut
        Me.no4Haut.DataBindings.Add("Text", Me.DsBillets, "Billets.no4Haut", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no4Haut.Bounds = New Rectangle(70, 118, 50, 20)
        Me.no4Haut.Name = "no4Haut"
        'no4Gauche
        Me.no4Gauche.DataBindings.Add("Text", Me.DsBillets, "Billets.no4Gauche", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no4Gauche.Bounds = New Rectangle(130, 118, 50, 20)
        Me.no4Gauche.Name = "no4Gauche"
        'no4FontName
        Me.no4FontName.Multiline = False
        Me.no4FontName.DataBindings.Add("Text", Me.DsBillets, "Billets.no4FontName", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no4FontName.Bounds = New Rectangle(190, 118, 150, 20)
        Me.no4FontName.Name = "no4FontName"
        'no4FontSize
        Me.no4FontSize.Multiline = False
        Me.no4FontSize.DataBindings.Add("Text", Me.DsBillets, "Billets.no4FontSize", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no4FontSize.Bounds = New Rectangle(345, 118, 45, 20)
        Me.no4FontSize.Name = "no4FontSize"
        'no4FontStyle
        Me.no4FontStyle.Multiline = False
        Me.no4FontStyle.DataBindings.Add("Text", Me.DsBillets, "Billets.no4FontStyle", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no4FontStyle.Bounds = New Rectangle(395, 118, 45, 20)
        Me.no4FontStyle.Name = "no4FontStyle"
        'btnFontNo4
        Me.btnFontNo4.Bounds = New Rectangle(445, 116, 130, 24)
        Me.btnFontNo4.Name = "btnFontNo4"
        Me.btnFontNo4.Text = "123"
        'no4Coul
        Me.no4Coul.DataBindings.Add("Text", Me.DsBillets, "Billets.no4Coul", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.no4Coul.Bounds = New Rectangle(580, 118, 175, 20)
        Me.no4Coul.Name = "no4Coul"
        'btnCoulNo4
        Me.btnCoulNo4.Bounds = New Rectangle(760, 116, 36, 24)
        Me.btnCoulNo4.Name = "btnCoulNo4"
        'rot4
        Me.rot4.DataBindings.Add("Text", Me.DsBillets, "Billets.rot4", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.rot4.Bounds = New Rectangle(805, 118, 50, 20)
        Me.rot4.Name = "rot4"
        'GroupBox2
        Me.GroupBox2.Controls.AddRange(New Control() {Me.Label10, Me.textBoxHaut, Me.Label11, Me.textBoxGauche, Me.Label12, Me.rotTxt, Me.btnFontTextBox, Me.textBoxFontName, Me.textBoxFontSize, Me.textBoxFontStyle, Me.Rtf1})
        Me.GroupBox2.Bounds = New Rectangle(8, 206, 490, 250)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "Text block"
        'Label10
        Me.Label10.Bounds = New Rectangle(8, 22, 48, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Top"
        'textBoxHaut
        Me.textBoxHaut.DataBindings.Add("Text", Me.DsBillets, "Billets.textBoxHaut", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.textBoxHaut.Bounds = New Rectangle(58, 20, 50, 20)
        Me.textBoxHaut.Name = "textBoxHaut"
        'Label11
        Me.Label11.Bounds = New Rectangle(118, 22, 48, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Left"
        'textBoxGauche
        Me.textBoxGauche.DataBindings.Add("Text", Me.DsBillets, "Billets.textBoxGauche", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.textBoxGauche.Bounds = New Rectangle(168, 20, 50, 20)
        Me.textBoxGauche.Name = "textBoxGauche"
        'Label12
        Me.Label12.Bounds = New Rectangle(228, 22, 60, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Rotation"
        'rotTxt
        Me.rotTxt.DataBindings.Add("Text", Me.DsBillets, "Billets.rotTxt", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.rotTxt.Bounds = New Rectangle(290, 20, 50, 20)
        Me.rotTxt.Name = "rotTxt"
        'btnFontTextBox
        Me.btnFontTextBox.Bounds = New Rectangle(360, 17, 120, 26)
        Me.btnFontTextBox.Name = "btnFontTextBox"
        Me.btnFontTextBox.Text = "Font..."
        'textBoxFontName
        Me.textBoxFontName.Multiline = False
        Me.textBoxFontName.DataBindings.Add("Text", Me.DsBillets, "Billets.textBoxFontName", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.textBoxFontName.Bounds = New Rectangle(8, 50, 200, 20)
        Me.textBoxFontName.Name = "textBoxFontName"
        'textBoxFontSize
        Me.textBoxFontSize.Multiline = False
        Me.textBoxFontSize.DataBindings.Add("Text", Me.DsBillets, "Billets.textBoxFontSize", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.textBoxFontSize.Bounds = New Rectangle(214, 50, 45, 20)
        Me.textBoxFontSize.Name = "textBoxFontSize"
        'textBoxFontStyle
        Me.textBoxFontStyle.Multiline = False
        Me.textBoxFontStyle.DataBindings.Add("Text", Me.DsBillets, "Billets.textBoxFontStyle", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.textBoxFontStyle.Bounds = New Rectangle(265, 50, 45, 20)
        Me.textBoxFontStyle.Name = "textBoxFontStyle"
        'Rtf1
        Me.Rtf1.DataBindings.Add("Text", Me.DsBillets, "Billets.texte", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.Rtf1.Bounds = New Rectangle(8, 80, 472, 160)
        Me.Rtf1.Name = "Rtf1"
        'GroupBox3
        Me.GroupBox3.Controls.AddRange(New Control() {Me.Label125, Me.hautImage, Me.Label127, Me.gaucheImage, Me.Label13, Me.largeurImage, Me.adresseImage, Me.btnImage, Me.PictureBox1})
        Me.GroupBox3.Bounds = New Rectangle(504, 206, 488, 250)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Text = "Image"
        'Label125
        Me.Label125.Bounds = New Rectangle(8, 22, 48, 18)
        Me.Label125.Name = "Label125"
        Me.Label125.Text = "Top"
        'hautImage
        Me.hautImage.DataBindings.Add("Text", Me.DsBillets, "Billets.hautImage", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.hautImage.Bounds = New Rectangle(58, 20, 50, 20)
        Me.hautImage.Name = "hautImage"
        'Label127
        Me.Label127.Bounds = New Rectangle(118, 22, 48, 18)
        Me.Label127.Name = "Label127"
        Me.Label127.Text = "Left"
        'gaucheImage
        Me.gaucheImage.DataBindings.Add("Text", Me.DsBillets, "Billets.gaucheImage", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.gaucheImage.Bounds = New Rectangle(168, 20, 50, 20)
        Me.gaucheImage.Name = "gaucheImage"
        'Label13
        Me.Label13.Bounds = New Rectangle(228, 22, 48, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Width"
        'largeurImage
        Me.largeurImage.DataBindings.Add("Text", Me.DsBillets, "Billets.largeurImage", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.largeurImage.Bounds = New Rectangle(280, 20, 50, 20)
        Me.largeurImage.Name = "largeurImage"
        'adresseImage
        Me.adresseImage.DataBindings.Add("Text", Me.DsBillets, "Billets.adresseImage", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.adresseImage.Bounds = New Rectangle(8, 50, 370, 20)
        Me.adresseImage.Name = "adresseImage"
        'btnImage
        Me.btnImage.Bounds = New Rectangle(384, 47, 96, 26)
        Me.btnImage.Name = "btnImage"
        Me.btnImage.Text = "Image..."
        'PictureBox1
        Me.PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Me.PictureBox1.BorderStyle = BorderStyle.FixedSingle
        Me.PictureBox1.Bounds = New Rectangle(8, 80, 472, 160)
        Me.PictureBox1.Name = "PictureBox1"
        'GroupBox4
        Me.GroupBox4.Controls.AddRange(New Control() {Me.Label14, Me.nbLarge, Me.Label15, Me.nbHaut, Me.Label16, Me.nbBillets, Me.Label17, Me.noDepart, Me.Label18, Me.nbChiffre, Me.Label48, Me.nbCopy, Me.Label19, Me.prefixe, Me.Label47, Me.suffixe, Me.preassemble})
        Me.GroupBox4.Bounds = New Rectangle(8, 462, 490, 120)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Text = "Sheet"
        'Label14
        Me.Label14.Bounds = New Rectangle(8, 22, 70, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Across"
        'nbLarge
        Me.nbLarge.DataBindings.Add("Text", Me.DsBillets, "Billets.nbLarge", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.nbLarge.Bounds = New Rectangle(80, 20, 50, 20)
        Me.nbLarge.Name = "nbLarge"
        'Label15
        Me.Label15.Bounds = New Rectangle(140, 22, 58, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Down"
        'nbHaut
        Me.nbHaut.DataBindings.Add("Text", Me.DsBillets, "Billets.nbHaut", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.nbHaut.Bounds = New Rectangle(200, 20, 50, 20)
        Me.nbHaut.Name = "nbHaut"
        'Label16
        Me.Label16.Bounds = New Rectangle(260, 22, 68, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Tickets"
        'nbBillets
        Me.nbBillets.DataBindings.Add("Text", Me.DsBillets, "Billets.nbBillets", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.nbBillets.Bounds = New Rectangle(330, 20, 70, 20)
        Me.nbBillets.Name = "nbBillets"
        'Label17
        Me.Label17.Bounds = New Rectangle(8, 52, 90, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Start number"
        'noDepart
        Me.noDepart.DataBindings.Add("Text", Me.DsBillets, "Billets.noDepart", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.noDepart.Bounds = New Rectangle(100, 50, 70, 20)
        Me.noDepart.Name = "noDepart"
        'Label18
        Me.Label18.Bounds = New Rectangle(180, 52, 58, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Digits"
        'nbChiffre
        Me.nbChiffre.DataBindings.Add("Text", Me.DsBillets, "Billets.nbChiffre", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.nbChiffre.Bounds = New Rectangle(240, 50, 50, 20)
        Me.nbChiffre.Name = "nbChiffre"
        'Label48
        Me.Label48.Bounds = New Rectangle(300, 52, 58, 18)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "Copies"
        'nbCopy
        Me.nbCopy.DataBindings.Add("Text", Me.DsBillets, "Billets.nbCopy", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.nbCopy.Bounds = New Rectangle(360, 50, 50, 20)
        Me.nbCopy.Name = "nbCopy"
        'Label19
        Me.Label19.Bounds = New Rectangle(8, 82, 50, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Prefix"
        'prefixe
        Me.prefixe.DataBindings.Add("Text", Me.DsBillets, "Billets.prefixe", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.prefixe.Bounds = New Rectangle(60, 80, 100, 20)
        Me.prefixe.Name = "prefixe"
        'Label47
        Me.Label47.Bounds = New Rectangle(170, 82, 48, 18)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "Suffix"
        'suffixe
        Me.suffixe.DataBindings.Add("Text", Me.DsBillets, "Billets.suffixe", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.suffixe.Bounds = New Rectangle(220, 80, 100, 20)
        Me.suffixe.Name = "suffixe"
        'preassemble
        Me.preassemble.DataBindings.Add("Checked", Me.DsBillets, "Billets.preassemble", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.preassemble.Bounds = New Rectangle(330, 80, 150, 22)
        Me.preassemble.Name = "preassemble"
        Me.preassemble.Text = "Pre-assembled"
        'GroupBox5
        Me.GroupBox5.Controls.AddRange(New Control() {Me.Label49, Me.typePapier, Me.portrait, Me.paysage})
        Me.GroupBox5.Bounds = New Rectangle(504, 462, 240, 120)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Text = "Paper"
        'Label49
        Me.Label49.Bounds = New Rectangle(8, 22, 100, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "Paper size"
        'typePapier
        Me.typePapier.DataBindings.Add("Text", Me.DsBillets, "Billets.typePapier", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.typePapier.Bounds = New Rectangle(8, 44, 224, 21)
        Me.typePapier.Name = "typePapier"
        'portrait
        Me.portrait.DataBindings.Add("Checked", Me.DsBillets, "Billets.portrait", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.portrait.Bounds = New Rectangle(8, 78, 100, 22)
        Me.portrait.Name = "portrait"
        Me.portrait.Text = "Portrait"
        'paysage
        Me.paysage.DataBindings.Add("Checked", Me.DsBillets, "Billets.paysage", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.paysage.Bounds = New Rectangle(120, 78, 110, 22)
        Me.paysage.Name = "paysage"
        Me.paysage.Text = "Landscape"
        'GroupBox6
        Me.GroupBox6.Controls.AddRange(New Control() {Me.Label50, Me.typeImpression, Me.imprim})
        Me.GroupBox6.Bounds = New Rectangle(750, 462, 242, 120)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Text = "Print"
        'Label50
        Me.Label50.Bounds = New Rectangle(8, 22, 100, 18)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "Print type"
        'typeImpression
        Me.typeImpression.DropDownStyle = ComboBoxStyle.DropDownList
        Me.typeImpression.DataBindings.Add("Text", Me.DsBillets, "Billets.typeImpression", True, DataSourceUpdateMode.OnPropertyChanged)
        Me.typeImpression.Bounds = New Rectangle(8, 44, 226, 21)
        Me.typeImpression.Name = "typeImpression"
        'imprim
        Me.imprim.Bounds = New Rectangle(8, 74, 226, 36)
        Me.imprim.Name = "imprim"
        Me.imprim.Text = "PRINT"
        'billets
        Me.ClientSize = New Size(1000, 590)
        Me.Name = "billets"
        Me.Text = "Tickets"
        Me.Controls.AddRange(New Control() {Me.Panel2, Me.GroupBox1, Me.GroupBox2, Me.GroupBox3, Me.GroupBox4, Me.GroupBox5, Me.GroupBox6})
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

#End Region

End Class
End Namespace
