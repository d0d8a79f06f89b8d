' Declares the fields and designer-created controls of a Windows Forms window, plus the
' construction and disposal steps that frame them. Construction builds the base Form first and
' then runs InitializeComponent, which creates the controls declared below. Disposal releases the
' shared components container before handing off to the base Form. Most controls come in numbered
' groups of four (no1 to no4), each with a top and left position, a font name, size and style, a
' colour box with its button, and a rotation box. The data fields pair OleDb connections, adapters
' and commands with typed DataSets, alongside a SqlConnection, a PrintDocument and colour, font
' and file dialogs.
Imports System.Data.OleDb
Imports System.Data.DataRow
Imports System.Data.SqlClient
Imports System.Drawing.Graphics
Imports System.Drawing.Printing

Namespace Cheque
Partial Public Class billets
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts at 7 for each new form instance; nothing in this class assigns it again.
    ''' </summary>
    Dim noClient As Integer = 7
    Dim msg As MessageBox
    ''' <summary>
    ''' One As clause applies to every name before it in the list, so both page and vNbBillets are
    ''' Integer and start at 0.
    ''' </summary>
    Dim page, vNbBillets As Integer
    ''' <summary>
    ''' A Double, unlike the Integer counters around it, so it can hold fractional results without
    ''' truncation.
    ''' </summary>
    Dim nbBillet As Double
    Dim clic As String
    ''' <summary>
    ''' A new StringFormat with default settings is created for each form instance as soon as the
    ''' form object is constructed, before the constructor body runs.
    ''' </summary>
    Private verticale As New StringFormat
    Dim sameFont As Boolean
    ''' <summary>
    ''' Int16 is a 16-bit integer, so it only holds values from -32768 to 32767.
    ''' </summary>
    Dim etat As Int16
    ''' <summary>
    ''' Int32 is the same type as Integer; only the spelling differs from the fields around it.
    ''' </summary>
    Dim VarCopie As Int32
    Dim fili As Integer
    Dim nbImpression As Integer
#Region " Code généré par le Concepteur Windows Form "

    ''' <summary>
    ''' MyBase.New must complete first so the Form's handle-independent state exists before
    ''' InitializeComponent creates controls and adds them to it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' True only when called through Dispose() rather than from the finalizer; on the finalizer
        ' path, managed objects such as components may already be finalized and must not be
        ' touched.
        If disposing Then
            ' The designer only creates this container when some component needs it, so it can be
            ' Nothing and must be checked first.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whatever the value of disposing, so the base Form always releases its own window
        ' handle and controls.
        MyBase.Dispose(disposing)
    End Sub

    'Requis par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses; assigning
    ''' a new instance to such a field moves those handlers to the new object automatically.
    ''' </summary>
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents no2Gauche As System.Windows.Forms.TextBox
    Friend WithEvents no2Haut As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents no1Gauche As System.Windows.Forms.TextBox
    Friend WithEvents no1Haut As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nomBillet As System.Windows.Forms.TextBox
    Friend WithEvents listeBillets As System.Windows.Forms.ComboBox
    Friend WithEvents nbHaut As System.Windows.Forms.TextBox
    Friend WithEvents nbLarge As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The OleDb connection, adapter and typed DataSet work as a set: the adapter's commands run
    ''' over the connection and fill or update the DataSet's tables.
    ''' </summary>
    Friend WithEvents cnnData As System.Data.OleDb.OleDbConnection
    Friend WithEvents DASearchBillet As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' A typed DataSet whose generated table and column accessors replace string-keyed lookups.
    ''' </summary>
    Friend WithEvents DsSearchBillet As Cheque.DSearchBillet
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnMod As System.Windows.Forms.Button
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents nbBillets As System.Windows.Forms.TextBox
    Friend WithEvents imprim As System.Windows.Forms.Button
    Friend WithEvents noDepart As System.Windows.Forms.TextBox
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents no2FontStyle As System.Windows.Forms.RichTextBox
    Friend WithEvents no4FontStyle As System.Windows.Forms.RichTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents no4Haut As System.Windows.Forms.TextBox
    Friend WithEvents no3FontName As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' A separate SqlClient connection, independent of the OleDb connection above; opening one does
    ''' not open the other.
    ''' </summary>
    Friend WithEvents cnnSQL As System.Data.SqlClient.SqlConnection
    Friend WithEvents no4Coul As System.Windows.Forms.TextBox
    Friend WithEvents no3Coul As System.Windows.Forms.TextBox
    Friend WithEvents no2Coul As System.Windows.Forms.TextBox
    Friend WithEvents no1Coul As System.Windows.Forms.TextBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents btnCoulNo4 As System.Windows.Forms.Button
    Friend WithEvents btnCoulNo3 As System.Windows.Forms.Button
    Friend WithEvents btnCoulNo2 As System.Windows.Forms.Button
    Friend WithEvents btnCoulNo1 As System.Windows.Forms.Button
    Friend WithEvents typePapier As System.Windows.Forms.ComboBox
    Friend WithEvents portrait As System.Windows.Forms.RadioButton
    Friend WithEvents paysage As System.Windows.Forms.RadioButton
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds its value as text, so any numeric use of it must parse it first.
    ''' </summary>
    Friend WithEvents nbCopy As System.Windows.Forms.TextBox
    Friend WithEvents preassemble As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents textBoxFontSize As System.Windows.Forms.RichTextBox
    Friend WithEvents textBoxFontStyle As System.Windows.Forms.RichTextBox
    Friend WithEvents textBoxHaut As System.Windows.Forms.TextBox
    Friend WithEvents textBoxGauche As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The type name repeats the namespace name, so both parts are needed to reach the class.
    ''' </summary>
    Friend WithEvents Rtf1 As RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
    Friend WithEvents rotTxt As System.Windows.Forms.TextBox
    Friend WithEvents typeImpression As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxFontName As System.Windows.Forms.RichTextBox
    Friend WithEvents btnFontTextBox As System.Windows.Forms.Button
    Friend WithEvents adresseImage As System.Windows.Forms.TextBox
    Friend WithEvents btnImage As System.Windows.Forms.Button
    Friend WithEvents gaucheImage As System.Windows.Forms.TextBox
    Friend WithEvents hautImage As System.Windows.Forms.TextBox
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents largeurImage As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rot1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rot2 As System.Windows.Forms.TextBox
    Friend WithEvents rot3 As System.Windows.Forms.TextBox
    Friend WithEvents rot4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents no1FontSize As System.Windows.Forms.RichTextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' A second instance of the same typed DataSet as DsBillets; the two hold separate rows, so
    ''' changes to one do not appear in the other.
    ''' </summary>
    Friend WithEvents DsBillets2 As Cheque.DSBillets
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents no3Gauche As System.Windows.Forms.TextBox
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents no3FontSize As System.Windows.Forms.RichTextBox
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents no1FontName As System.Windows.Forms.RichTextBox
    Friend WithEvents btnFontNo1 As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    ''' <summary>
    ''' Printing through a PrintDocument raises its PrintPage event once per page, and the page
    ''' count depends on how HasMorePages is set in that event.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents prefixe As System.Windows.Forms.TextBox
    Friend WithEvents no2FontSize As System.Windows.Forms.RichTextBox
    Friend WithEvents no3FontStyle As System.Windows.Forms.RichTextBox
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DABillets As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents btnFontNo2 As System.Windows.Forms.Button
    Friend WithEvents no2FontName As System.Windows.Forms.RichTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents no4FontName As System.Windows.Forms.RichTextBox
    Friend WithEvents btnFontNo3 As System.Windows.Forms.Button
    Friend WithEvents DsBillets As Cheque.DSBillets
    Friend WithEvents no1FontStyle As System.Windows.Forms.RichTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents no4FontSize As System.Windows.Forms.RichTextBox
    Friend WithEvents no4Gauche As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnFontNo4 As System.Windows.Forms.Button
    Friend WithEvents nbChiffre As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents no3Haut As System.Windows.Forms.TextBox
    Friend WithEvents suffixe As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label

#End Region

    ''' <summary>
    ''' Declared outside the designer region so regenerating designer code leaves it untouched; it
    ''' is Nothing until a Bitmap is assigned.
    ''' </summary>
    Dim imageBit As System.Drawing.Bitmap

End Class
End Namespace
