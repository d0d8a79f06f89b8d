' Holds part of a strongly typed DataSet: null helpers for copie2Row, event arguments for
' copie2Row changes, and the copie3 table with its typed rows. copie3DataTable builds its 26
' columns, defaults and id key in InitClass when constructed. After cloning, InitVars instead
' rebinds its cached column fields by name. copie3Row keeps a reference to its owning table and
' reads and writes cells through those cached columns. Row notifications from the base DataTable
' are raised again as typed events that carry the row and its DataRowAction.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.ComponentModel

Namespace Cheque
Partial Public Class DSCheque
    Inherits DataSet

    Partial Public Class copie2Row
        Inherits DataRow

        ''' <summary>
        ''' Stores DBNull rather than a typed value, so IsNull on this column then reports True.
        ''' This is how a caller clears the setting without deleting the row.
        ''' </summary>
        Public Sub SetnoteFontSize2Null()
            ' The cell is addressed through the table's DataColumn object, not by column name, so
            ' renaming the column does not break this line.
            Me(Me.tablecopie2.noteFontSize2Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Returns True whenever the cell holds DBNull, whether it was cleared by
        ''' SetnoteFontStyle2Null or loaded empty. Test it before reading the value as a number.
        ''' </summary>
        Public Function IsnoteFontStyle2Null() As Boolean
            Return Me.IsNull(Me.tablecopie2.noteFontStyle2Column)
        End Function

        Public Sub SetnoteFontStyle2Null()
            Me(Me.tablecopie2.noteFontStyle2Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Follows the same pattern as the other Is…Null and Set…Null pairs here: each pair looks
        ''' at one column and never touches the others.
        ''' </summary>
        Public Function IsnoteGauche2Null() As Boolean
            Return Me.IsNull(Me.tablecopie2.noteGauche2Column)
        End Function

        Public Sub SetnoteGauche2Null()
            Me(Me.tablecopie2.noteGauche2Column) = System.Convert.DBNull
        End Sub

        Public Function IsnoteHaut2Null() As Boolean
            Return Me.IsNull(Me.tablecopie2.noteHaut2Column)
        End Function

        Public Sub SetnoteHaut2Null()
            Me(Me.tablecopie2.noteHaut2Column) = System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Event arguments that pair a copie2Row with the DataRowAction that caused the notification.
    ''' Both are fixed at construction and exposed read-only, so a handler cannot swap the row or
    ''' the action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class copie2RowChangeEvent
        Inherits EventArgs

        Private eventRow As copie2Row

        Private eventAction As DataRowAction

        ''' <summary>
        ''' No checks are made here: a Nothing row or any action value is stored as given and handed
        ''' back unchanged by Row and Action.
        ''' </summary>
        Public Sub New(ByVal row As copie2Row, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As copie2Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table named copie3 holding layout values: text, font name, size and style, several
    ''' Gauche and Haut integer pairs, image values, an id key and a micr_cp3 flag. Implementing
    ''' IEnumerable by delegating to Rows lets For Each walk the rows directly.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class copie3DataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Typed counterparts of the base row events. The OnRow… overrides raise them after the
        ''' base handlers have run. Each handler receives a copie3RowChangeEvent that wraps the row
        ''' and its action.
        ''' </summary>
        Public Event copie3RowChanged As copie3RowChangeEventHandler

        Public Event copie3RowChanging As copie3RowChangeEventHandler

        Public Event copie3RowDeleted As copie3RowChangeEventHandler

        Public Event copie3RowDeleting As copie3RowChangeEventHandler

        ''' <summary>
        ''' Cached column references, filled either by InitClass for a new table or by InitVars for
        ''' a clone. The Friend column properties and copie3Row read through them, so a field left
        ''' as Nothing makes the matching typed accessor fail.
        ''' </summary>
        Private columncp3Desing1 As DataColumn
        Private columncp3Desing1FontName As DataColumn
        Private columncp3Desing1FontSize As DataColumn
        Private columncp3Desing1FontStyle As DataColumn
        Private columncp3DesingGauche As DataColumn
        Private columncp3DesingHaut As DataColumn
        Private columncp3no1Gauche As DataColumn
        Private columncp3no1Haut As DataColumn
        Private columncp3no2Gauche As DataColumn
        Private columncp3no2Haut As DataColumn
        Private columncp3no3Gauche As DataColumn
        Private columncp3no3Haut As DataColumn
        Private columncp3no4Gauche As DataColumn
        Private columncp3no4Haut As DataColumn
        Private columncp3noDepart As DataColumn
        Private columngaucheImage_cp3 As DataColumn
        Private columnhautImage_cp3 As DataColumn
        Private columnlargeurImage_cp3 As DataColumn
        Private columnnote3 As DataColumn
        Private columnnoteFontName3 As DataColumn
        Private columnnoteFontSize3 As DataColumn
        Private columnnoteFontStyle3 As DataColumn
        Private columnnoteGauche3 As DataColumn
        Private columnnoteHaut3 As DataColumn
        Private columnid As DataColumn
        Private columnmicr_cp3 As DataColumn

        ''' <summary>
        ''' Fixes the table name to copie3 and builds the whole schema at once, so the cached column
        ''' fields are ready before any row exists.
        ''' </summary>
        Friend Sub New()
            MyBase.New("copie3")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from another table but creates no columns and does not call
        ''' InitVars. Columns must be added and InitVars run before the typed accessors can work.
        ''' table.DataSet is dereferenced below, so the source table must belong to a DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the
            ' DataSet's value. This keeps this table from pinning a value it would otherwise take
            ' from its DataSet.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString name, so two CultureInfo objects for the same
            ' culture name count as equal and nothing is copied.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression are copied every time, with no
            ' comparison against the DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Hidden from property browsers. It equals Rows.Count, so it includes rows marked Deleted
        ''' until their changes are accepted.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The Friend column accessors give copie3Row and other code in the same assembly the
        ''' cached DataColumn objects. Each returns exactly what InitClass or InitVars stored.
        ''' </summary>
        Friend ReadOnly Property cp3Desing1Column() As DataColumn
            Get
                Return Me.columncp3Desing1
            End Get
        End Property

        Friend ReadOnly Property cp3Desing1FontNameColumn() As DataColumn
            Get
                Return Me.columncp3Desing1FontName
            End Get
        End Property

        Friend ReadOnly Property cp3Desing1FontSizeColumn() As DataColumn
            Get
                Return Me.columncp3Desing1FontSize
            End Get
        End Property

        Friend ReadOnly Property cp3Desing1FontStyleColumn() As DataColumn
            Get
                Return Me.columncp3Desing1FontStyle
            End Get
        End Property

        Friend ReadOnly Property cp3DesingGaucheColumn() As DataColumn
            Get
                Return Me.columncp3DesingGauche
            End Get
        End Property

        Friend ReadOnly Property cp3DesingHautColumn() As DataColumn
            Get
                Return Me.columncp3DesingHaut
            End Get
        End Property

        Friend ReadOnly Property cp3no1GaucheColumn() As DataColumn
            Get
                Return Me.columncp3no1Gauche
            End Get
        End Property

        Friend ReadOnly Property cp3no1HautColumn() As DataColumn
            Get
                Return Me.columncp3no1Haut
            End Get
        End Property

        Friend ReadOnly Property cp3no2GaucheColumn() As DataColumn
            Get
                Return Me.columncp3no2Gauche
            End Get
        End Property

        Friend ReadOnly Property cp3no2HautColumn() As DataColumn
            Get
                Return Me.columncp3no2Haut
            End Get
        End Property

        Friend ReadOnly Property cp3no3GaucheColumn() As DataColumn
            Get
                Return Me.columncp3no3Gauche
            End Get
        End Property

        Friend ReadOnly Property cp3no3HautColumn() As DataColumn
            Get
                Return Me.columncp3no3Haut
            End Get
        End Property

        Friend ReadOnly Property cp3no4GaucheColumn() As DataColumn
            Get
                Return Me.columncp3no4Gauche
            End Get
        End Property

        Friend ReadOnly Property cp3no4HautColumn() As DataColumn
            Get
                Return Me.columncp3no4Haut
            End Get
        End Property

        Friend ReadOnly Property cp3noDepartColumn() As DataColumn
            Get
                Return Me.columncp3noDepart
            End Get
        End Property

        Friend ReadOnly Property gaucheImage_cp3Column() As DataColumn
            Get
                Return Me.columngaucheImage_cp3
            End Get
        End Property

        Friend ReadOnly Property hautImage_cp3Column() As DataColumn
            Get
                Return Me.columnhautImage_cp3
            End Get
        End Property

        Friend ReadOnly Property largeurImage_cp3Column() As DataColumn
            Get
                Return Me.columnlargeurImage_cp3
            End Get
        End Property

        Friend ReadOnly Property note3Column() As DataColumn
            Get
                Return Me.columnnote3
            End Get
        End Property

        Friend ReadOnly Property noteFontName3Column() As DataColumn
            Get
                Return Me.columnnoteFontName3
            End Get
        End Property

        Friend ReadOnly Property noteFontSize3Column() As DataColumn
            Get
                Return Me.columnnoteFontSize3
            End Get
        End Property

        Friend ReadOnly Property noteFontStyle3Column() As DataColumn
            Get
                Return Me.columnnoteFontStyle3
            End Get
        End Property

        Friend ReadOnly Property noteGauche3Column() As DataColumn
            Get
                Return Me.columnnoteGauche3
            End Get
        End Property

        Friend ReadOnly Property noteHaut3Column() As DataColumn
            Get
                Return Me.columnnoteHaut3
            End Get
        End Property

        ''' <summary>
        ''' The id column is the primary key created in InitClass, and FindByid searches through it.
        ''' </summary>
        Friend ReadOnly Property idColumn() As DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        ''' <summary>
        ''' micr_cp3 is the only Boolean column and, besides id, the only one that refuses DBNull.
        ''' </summary>
        Friend ReadOnly Property micr_cp3Column() As DataColumn
            Get
                Return Me.columnmicr_cp3
            End Get
        End Property

        ''' <summary>
        ''' Looks a row up by zero-based position in Rows and casts it. An out-of-range index throws
        ''' from Rows. The cast holds because NewRowFromBuilder creates only copie3Row instances.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As copie3Row
            Get
                Return CType(Me.Rows(index), copie3Row)
            End Get
        End Property

        ''' <summary>
        ''' Adds a row usually obtained from Newcopie3Row. Rows.Add throws if the row already
        ''' belongs to a table, lacks an id, or repeats an existing id.
        ''' </summary>
        Public Overloads Sub Addcopie3Row(ByVal row As copie3Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Positional overload that takes one argument per column. ItemArray assigns values by
        ''' column index, so the argument order must match the Columns.Add order in InitClass
        ''' exactly. Reordering either side silently moves values into other columns or fails the
        ''' type conversion.
        ''' </summary>
        Public Overloads Function Addcopie3Row(ByVal cp3Desing1 As String, ByVal cp3Desing1FontName As String, ByVal cp3Desing1FontSize As Double, ByVal cp3Desing1FontStyle As Integer, ByVal cp3DesingGauche As Integer, ByVal cp3DesingHaut As Integer, ByVal cp3no1Gauche As Integer, ByVal cp3no1Haut As Integer, ByVal cp3no2Gauche As Integer, ByVal cp3no2Haut As Integer, ByVal cp3no3Gauche As Integer, ByVal cp3no3Haut As Integer, ByVal cp3no4Gauche As Integer, ByVal cp3no4Haut As Integer, ByVal cp3noDepart As Integer, ByVal gaucheImage_cp3 As Integer, ByVal hautImage_cp3 As Integer, ByVal largeurImage_cp3 As Integer, ByVal note3 As String, ByVal noteFontName3 As String, ByVal noteFontSize3 As Double, ByVal noteFontStyle3 As Integer, ByVal noteGauche3 As Integer, ByVal noteHaut3 As Integer, ByVal id As Integer, ByVal micr_cp3 As Boolean) As copie3Row
            Dim rowcopie3Row As copie3Row = CType(Me.NewRow, copie3Row)
            ' Example: the 25th value, id, lands in the id column because id is the 25th column
            ' added. A duplicate id makes the Rows.Add below throw and the row is not kept. All 26
            ' values are supplied, so no column defaults apply here.
            rowcopie3Row.ItemArray = New Object() {cp3Desing1, cp3Desing1FontName, cp3Desing1FontSize, cp3Desing1FontStyle, cp3DesingGauche, cp3DesingHaut, cp3no1Gauche, cp3no1Haut, cp3no2Gauche, cp3no2Haut, cp3no3Gauche, cp3no3Haut, cp3no4Gauche, cp3no4Haut, cp3noDepart, gaucheImage_cp3, hautImage_cp3, largeurImage_cp3, note3, noteFontName3, noteFontSize3, noteFontStyle3, noteGauche3, noteHaut3, id, micr_cp3}
            Me.Rows.Add(rowcopie3Row)
            Return rowcopie3Row
        End Function

        ''' <summary>
        ''' Rows.Find needs a primary key. The UniqueConstraint created in InitClass with
        ''' isPrimaryKey True makes id that key. Returns Nothing when no row has the given id.
        ''' </summary>
        Public Function FindByid(ByVal id As Integer) As copie3Row
            Return CType(Me.Rows.Find(New Object() {id}), copie3Row)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone builds the copy through CreateInstance and gives it this table's schema.
        ''' InitVars then rebinds the cached fields by name to the columns actually in the clone's
        ''' Columns collection. Without this step, typed accessors on the clone would not address
        ''' the clone's own columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As copie3DataTable = CType(MyBase.Clone, copie3DataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Lets base operations such as Clone produce this typed class instead of a plain
        ''' DataTable. The new instance runs InitClass through the parameterless constructor.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New copie3DataTable
        End Function

        ''' <summary>
        ''' Looks each column up by name. An absent name stores Nothing in its field instead of
        ''' throwing, so a schema missing one column fails only later, when that column's accessor
        ''' is used.
        ''' </summary>
        Friend Sub InitVars()
            Me.columncp3Desing1 = Me.Columns("cp3Desing1")
            Me.columncp3Desing1FontName = Me.Columns("cp3Desing1FontName")
            Me.columncp3Desing1FontSize = Me.Columns("cp3Desing1FontSize")
            Me.columncp3Desing1FontStyle = Me.Columns("cp3Desing1FontStyle")
            Me.columncp3DesingGauche = Me.Columns("cp3DesingGauche")
            Me.columncp3DesingHaut = Me.Columns("cp3DesingHaut")
            Me.columncp3no1Gauche = Me.Columns("cp3no1Gauche")
            Me.columncp3no1Haut = Me.Columns("cp3no1Haut")
            Me.columncp3no2Gauche = Me.Columns("cp3no2Gauche")
            Me.columncp3no2Haut = Me.Columns("cp3no2Haut")
            Me.columncp3no3Gauche = Me.Columns("cp3no3Gauche")
            Me.columncp3no3Haut = Me.Columns("cp3no3Haut")
            Me.columncp3no4Gauche = Me.Columns("cp3no4Gauche")
            Me.columncp3no4Haut = Me.Columns("cp3no4Haut")
            Me.columncp3noDepart = Me.Columns("cp3noDepart")
            Me.columngaucheImage_cp3 = Me.Columns("gaucheImage_cp3")
            Me.columnhautImage_cp3 = Me.Columns("hautImage_cp3")
            Me.columnlargeurImage_cp3 = Me.Columns("largeurImage_cp3")
            Me.columnnote3 = Me.Columns("note3")
            Me.columnnoteFontName3 = Me.Columns("noteFontName3")
            Me.columnnoteFontSize3 = Me.Columns("noteFontSize3")
            Me.columnnoteFontStyle3 = Me.Columns("noteFontStyle3")
            Me.columnnoteGauche3 = Me.Columns("noteGauche3")
            Me.columnnoteHaut3 = Me.Columns("noteHaut3")
            Me.columnid = Me.Columns("id")
            Me.columnmicr_cp3 = Me.Columns("micr_cp3")
        End Sub

        ''' <summary>
        ''' Column order here fixes the ItemArray positions that Addcopie3Row depends on, and the
        ''' defaults set below give new rows usable values.
        ''' </summary>
        Private Sub InitClass()
            ' MappingType.Element writes the column as an XML child element when the DataSet is
            ' serialised. The Nothing expression means the column stores values rather than
            ' computing them.
            Me.columncp3Desing1 = New DataColumn("cp3Desing1", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3Desing1)
            Me.columncp3Desing1FontName = New DataColumn("cp3Desing1FontName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3Desing1FontName)
            Me.columncp3Desing1FontSize = New DataColumn("cp3Desing1FontSize", GetType(System.Double), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3Desing1FontSize)
            Me.columncp3Desing1FontStyle = New DataColumn("cp3Desing1FontStyle", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3Desing1FontStyle)
            Me.columncp3DesingGauche = New DataColumn("cp3DesingGauche", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3DesingGauche)
            Me.columncp3DesingHaut = New DataColumn("cp3DesingHaut", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3DesingHaut)
            Me.columncp3no1Gauche = New DataColumn("cp3no1Gauche", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3no1Gauche)
            Me.columncp3no1Haut = New DataColumn("cp3no1Haut", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3no1Haut)
            Me.columncp3no2Gauche = New DataColumn("cp3no2Gauche", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3no2Gauche)
            Me.columncp3no2Haut = New DataColumn("cp3no2Haut", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3no2Haut)
            Me.columncp3no3Gauche = New DataColumn("cp3no3Gauche", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3no3Gauche)
            Me.columncp3no3Haut = New DataColumn("cp3no3Haut", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3no3Haut)
            Me.columncp3no4Gauche = New DataColumn("cp3no4Gauche", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3no4Gauche)
            Me.columncp3no4Haut = New DataColumn("cp3no4Haut", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3no4Haut)
            Me.columncp3noDepart = New DataColumn("cp3noDepart", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncp3noDepart)
            Me.columngaucheImage_cp3 = New DataColumn("gaucheImage_cp3", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columngaucheImage_cp3)
            Me.columnhautImage_cp3 = New DataColumn("hautImage_cp3", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnhautImage_cp3)
            Me.columnlargeurImage_cp3 = New DataColumn("largeurImage_cp3", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnlargeurImage_cp3)
            Me.columnnote3 = New DataColumn("note3", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnote3)
            Me.columnnoteFontName3 = New DataColumn("noteFontName3", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnoteFontName3)
            Me.columnnoteFontSize3 = New DataColumn("noteFontSize3", GetType(System.Double), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnoteFontSize3)
            Me.columnnoteFontStyle3 = New DataColumn("noteFontStyle3", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnoteFontStyle3)
            Me.columnnoteGauche3 = New DataColumn("noteGauche3", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnoteGauche3)
            Me.columnnoteHaut3 = New DataColumn("noteHaut3", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnoteHaut3)
            Me.columnid = New DataColumn("id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnid)
            Me.columnmicr_cp3 = New DataColumn("micr_cp3", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnmicr_cp3)
            ' isPrimaryKey True makes id the primary key that Rows.Find in FindByid needs. It also
            ' rejects two rows with the same id.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnid}, True))
            ' Defaults apply to rows from Newcopie3Row that are added without an explicit value.
            ' For example, a fresh row gets size 8.25, style 0 and every position and image value
            ' 0. cp3Desing1 and note3 get no default and remain DBNull.
            Me.columncp3Desing1FontName.DefaultValue = "Microsoft Sans Serif"
            Me.columncp3Desing1FontSize.DefaultValue = 8.25
            Me.columncp3Desing1FontStyle.DefaultValue = 0
            Me.columncp3DesingGauche.DefaultValue = 0
            Me.columncp3DesingHaut.DefaultValue = 0
            Me.columncp3no1Gauche.DefaultValue = 0
            Me.columncp3no1Haut.DefaultValue = 0
            Me.columncp3no2Gauche.DefaultValue = 0
            Me.columncp3no2Haut.DefaultValue = 0
            Me.columncp3no3Gauche.DefaultValue = 0
            Me.columncp3no3Haut.DefaultValue = 0
            Me.columncp3no4Gauche.DefaultValue = 0
            Me.columncp3no4Haut.DefaultValue = 0
            Me.columncp3noDepart.DefaultValue = 0
            Me.columngaucheImage_cp3.DefaultValue = 0
            Me.columnhautImage_cp3.DefaultValue = 0
            Me.columnlargeurImage_cp3.DefaultValue = 0
            Me.columnnoteFontName3.DefaultValue = "Microsoft Sans Serif"
            Me.columnnoteFontSize3.DefaultValue = 8.25
            Me.columnnoteFontStyle3.DefaultValue = 0
            Me.columnnoteGauche3.DefaultValue = 0
            Me.columnnoteHaut3.DefaultValue = 0
            ' Every row must carry an id: with AllowDBNull False and Unique, a row without an id,
            ' or with a duplicate one, is refused when it is added.
            Me.columnid.AllowDBNull = False
            Me.columnid.Unique = True
            ' The False default lets a new row meet the non-null rule on micr_cp3 without an
            ' explicit value.
            Me.columnmicr_cp3.AllowDBNull = False
            Me.columnmicr_cp3.DefaultValue = False
        End Sub

        ''' <summary>
        ''' Returns a detached row that already holds the column defaults. It joins the table only
        ''' when passed to Addcopie3Row.
        ''' </summary>
        Public Function Newcopie3Row() As copie3Row
            Return CType(Me.NewRow, copie3Row)
        End Function

        ''' <summary>
        ''' Used for every row this table creates, including rows built by NewRow and rows loaded
        ''' from data. The casts in Item and in the event overrides depend on every row being a
        ''' copie3Row.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New copie3Row(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(copie3Row)
        End Function

        ''' <summary>
        ''' The base handlers run first, then the typed event is raised with the same row and
        ''' action.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent copie3RowChanged(Me, New copie3RowChangeEvent(CType(e.Row, copie3Row), e.Action))
        End Sub

        ''' <summary>
        ''' Handlers of copie3RowChanging run before the change is committed, so an exception thrown
        ''' by a handler stops the change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent copie3RowChanging(Me, New copie3RowChangeEvent(CType(e.Row, copie3Row), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after a row is marked deleted. The row is still the same copie3Row instance, but
        ''' its current values can no longer be read.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent copie3RowDeleted(Me, New copie3RowChangeEvent(CType(e.Row, copie3Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent copie3RowDeleting(Me, New copie3RowChangeEvent(CType(e.Row, copie3Row), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection instead of only marking it Deleted. It
        ''' therefore does not remain in the table as a pending deletion.
        ''' </summary>
        Public Sub Removecopie3Row(ByVal row As copie3Row)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> _
    Partial Public Class copie3Row
        Inherits DataRow

        ''' <summary>
        ''' Owning table stored once at construction, so each property reaches its column without
        ''' casting Me.Table every time.
        ''' </summary>
        Private tablecopie3 As copie3DataTable

        ''' <summary>
        ''' Friend constructor: rows are created through the table's NewRowFromBuilder, so Me.Table
        ''' is already a copie3DataTable when it is cast here.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tablecopie3 = CType(Me.Table, copie3DataTable)
        End Sub

        ''' <summary>
        ''' A DBNull cell fails the CType to String. That InvalidCastException is thrown again as
        ''' StrongTypingException with the original as inner exception. cp3Desing1 has no default,
        ''' so on a fresh row this getter throws until a value is set.
        ''' </summary>
        Public Property cp3Desing1() As String
            Get
                Try
                    Return CType(Me(Me.tablecopie3.cp3Desing1Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tablecopie3.cp3Desing1Column) = Value
            End Set
        End Property

        ''' <summary>
        ''' Unlike cp3Desing1, this column has a default font name, so a newly created row returns
        ''' that name instead of throwing.
        ''' </summary>
        Public Property cp3Desing1FontName() As String
            Get
                Try
                    Return CType(Me(Me.tablecopie3.cp3Desing1FontNameColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tablecopie3.cp3Desing1FontNameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' CType unboxes the stored Double. A new row returns 8.25 from the column default, and a
        ''' cell set to DBNull throws StrongTypingException.
        ''' </summary>
        Public Property cp3Desing1FontSize() As Double
            Get
                Try
                    Return CType(Me(Me.tablecopie3.cp3Desing1FontSizeColumn), Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Double)
                Me(Me.tablecopie3.cp3Desing1FontSizeColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The column is Int32, so the stored value is read back unchanged. A new row returns 0
        ''' from the column default.
        ''' </summary>
        Public Property cp3Desing1FontStyle() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecopie3.cp3Desing1FontStyleColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tablecopie3.cp3Desing1FontStyleColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' All the Integer properties follow the same shape. Only a cell holding DBNull, which is
        ''' possible after loading data or an explicit null, turns the cast into
        ''' StrongTypingException.
        ''' </summary>
        Public Property cp3DesingGauche() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecopie3.cp3DesingGaucheColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tablecopie3.cp3DesingGaucheColumn) = Value
            End Set
        End Property

        Public Property cp3DesingHaut() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecopie3.cp3DesingHautColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tablecopie3.cp3DesingHautColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' cp3no1 through cp3no4 each have a Gauche and a Haut Int32 cell. All of them default to
        ''' 0, so they can be read on a fresh row without setting them first.
        ''' </summary>
        Public Property cp3no1Gauche() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecopie3.cp3no1GaucheColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                ' The assignment goes through the DataRow indexer, so it raises the table's
                ' RowChanging and RowChanged events, and with them the typed copie3 events.
                Me(Me.tablecopie3.cp3no1GaucheColumn) = Value
            End Set
        End Property

        Public Property cp3no1Haut() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecopie3.cp3no1HautColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tablecopie3.cp3no1HautColumn) = Value
            End Set
        End Property

        Public Property cp3no2Gauche() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecopie3.cp3no2GaucheColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tablecopie3.cp3no2GaucheColumn) = Value
            End Set
        End Property

        Public Property cp3no2Haut() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecopie3.cp3no2HautColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tablecopie3.cp3no2HautColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Reads return the value as stored. No conversion or scaling is applied between the cell
        ''' and the Integer.
        ''' </summary>
        Public Property cp3no3Gauche() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecopie3.cp3no3GaucheColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tablecopie3.cp3no3GaucheColumn) = Value
            End Set
        End Property

        Public Property cp3no3Haut() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecopie3.cp3no3HautColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tablecopie3.cp3no3HautColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts any Integer. Neither this property nor the column applies a range
        ''' check, so negative or very large values are stored as given.
        ''' </summary>
        Public Property cp3no4Gauche() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecopie3.cp3no4GaucheColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tablecopie3.cp3no4GaucheColumn) = Value
            End Set
        End Property

    End Class

End Class
End Namespace
