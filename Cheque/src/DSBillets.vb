Option Strict Off
Option Explicit On

Namespace Cheque
''' <summary>
''' Typed DataSet over Cheques.mdb's Billets table: one ticket layout per row. billets binds its
''' fields to the columns of Billets and holds one record at a time in it.
''' </summary>
Partial Public Class DSBillets
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The one table of this set, created in the constructor and returned by the Billets property,
    ''' so every caller shares the same instance.
    ''' </summary>
    Private tableBillets As BilletsDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DSBillets"
        Me.tableBillets = New BilletsDataTable
        ' Adding it to Tables makes the set own it, so Tables("Billets") and the Billets property
        ' reach the same table.
        MyBase.Tables.Add(Me.tableBillets)
    End Sub

    Public ReadOnly Property Billets() As BilletsDataTable
        Get
            Return Me.tableBillets
        End Get
    End Property

    Partial Public Class BilletsDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            ' The table is named Billets, and InitClass runs here, before any row exists, so every
            ' row gets the full column list.
            MyBase.New("Billets")
            Me.InitClass()
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As BilletsRow
            Get
                ' The cast holds because NewRowFromBuilder makes every row of this table a
                ' BilletsRow; an index outside 0 to Rows.Count - 1 throws.
                Return CType(Me.Rows(index), BilletsRow)
            End Get
        End Property

        Public Function NewBilletsRow() As BilletsRow
            ' NewRow builds the row through NewRowFromBuilder, so it is a BilletsRow, still
            ' detached until AddBilletsRow, with id already taken from the auto-increment.
            Return CType(Me.NewRow, BilletsRow)
        End Function

        Public Sub AddBilletsRow(ByVal row As BilletsRow)
            ' The row should come from this table's NewBilletsRow; a row already in a table is
            ' refused, and an id that repeats another row's breaks the primary key and throws.
            Me.Rows.Add(row)
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' DataTable calls this when it clones or copies the table, so the copy is again a
            ' BilletsDataTable with the same columns.
            Return New BilletsDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BilletsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells DataTable which row class its rows are.
            Return GetType(BilletsRow)
        End Function

        ''' <summary>
        ''' The columns of the Billets table, each typed as the field that is bound to it reads it.
        ''' id numbers new rows from -1 downwards until the database gives them theirs.
        ''' </summary>
        Private Sub InitClass()
            ' The order of columns set here is the order of ItemArray and of positional Rows.Add:
            ' 54 columns in all, 28 of them from the loop.
            Dim colId As Global.System.Data.DataColumn = MyBase.Columns.Add("id", GetType(Integer))
            colId.AutoIncrement = True
            colId.AutoIncrementSeed = -1
            colId.AutoIncrementStep = -1
            ' As primary key, id becomes unique and non-null, and Rows.Find locates a row by it.
            Me.PrimaryKey = New Global.System.Data.DataColumn() {colId}
            MyBase.Columns.Add("nomBillet", GetType(String))
            MyBase.Columns.Add("nbLarge", GetType(Integer))
            MyBase.Columns.Add("nbHaut", GetType(Integer))
            MyBase.Columns.Add("nbBillets", GetType(Integer))
            MyBase.Columns.Add("noDepart", GetType(Integer))
            MyBase.Columns.Add("nbChiffre", GetType(Integer))
            MyBase.Columns.Add("prefixe", GetType(String))
            MyBase.Columns.Add("suffixe", GetType(String))
            MyBase.Columns.Add("nbCopy", GetType(Integer))
            MyBase.Columns.Add("preassemble", GetType(Boolean))
            MyBase.Columns.Add("typePapier", GetType(String))
            MyBase.Columns.Add("portrait", GetType(Boolean))
            MyBase.Columns.Add("paysage", GetType(Boolean))
            MyBase.Columns.Add("typeImpression", GetType(String))
            ' Each pass adds seven columns for one number, named with its index, so number 2 gets
            ' no2Haut through no2Coul, plus rot2.
            For no As Integer = 1 To 4
                MyBase.Columns.Add("no" & no & "Haut", GetType(Integer))
                MyBase.Columns.Add("no" & no & "Gauche", GetType(Integer))
                MyBase.Columns.Add("no" & no & "FontName", GetType(String))
                MyBase.Columns.Add("no" & no & "FontSize", GetType(Double))
                MyBase.Columns.Add("no" & no & "FontStyle", GetType(Integer))
                MyBase.Columns.Add("no" & no & "Coul", GetType(String))
                MyBase.Columns.Add("rot" & no, GetType(Integer))
            Next
            MyBase.Columns.Add("textBoxHaut", GetType(Integer))
            MyBase.Columns.Add("textBoxGauche", GetType(Integer))
            MyBase.Columns.Add("textBoxFontName", GetType(String))
            MyBase.Columns.Add("textBoxFontSize", GetType(Double))
            MyBase.Columns.Add("textBoxFontStyle", GetType(Integer))
            MyBase.Columns.Add("rotTxt", GetType(Integer))
            MyBase.Columns.Add("texte", GetType(String))
            MyBase.Columns.Add("adresseImage", GetType(String))
            MyBase.Columns.Add("hautImage", GetType(Integer))
            MyBase.Columns.Add("gaucheImage", GetType(Integer))
            MyBase.Columns.Add("largeurImage", GetType(Integer))
        End Sub
    End Class

    Partial Public Class BilletsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property id() As Integer
            Get
                Return CType(Me("id"), Integer)
            End Get
            Set(ByVal value As Integer)
                ' A new id must not match another row's, or the primary key throws.
                Me("id") = value
            End Set
        End Property

        Public Property nomBillet() As String
            Get
                ' An empty nomBillet is DBNull, and converting DBNull to String throws, so check
                ' IsNull("nomBillet") first when the name may be missing.
                Return CType(Me("nomBillet"), String)
            End Get
            Set(ByVal value As String)
                Me("nomBillet") = value
            End Set
        End Property
    End Class
End Class
End Namespace
