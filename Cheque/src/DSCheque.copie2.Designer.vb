Namespace Cheque
Partial Public Class DSCheque
    Inherits Global.System.Data.DataSet
    
    Partial Public Class copie2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event copie2RowChanged As copie2RowChangeEventHandler
        
        Public Event copie2RowChanging As copie2RowChangeEventHandler
        
        Public Event copie2RowDeleted As copie2RowChangeEventHandler
        
        Public Event copie2RowDeleting As copie2RowChangeEventHandler
        
        Private columncp2Desing1 As Global.System.Data.DataColumn
        
        Private columncp2Desing1FontName As Global.System.Data.DataColumn
        
        Private columncp2Desing1FontSize As Global.System.Data.DataColumn
        
        Private columncp2Desing1FontStyle As Global.System.Data.DataColumn
        
        Private columncp2DesingGauche As Global.System.Data.DataColumn
        
        Private columncp2DesingHaut As Global.System.Data.DataColumn
        
        Private columncp2no1Gauche As Global.System.Data.DataColumn
        
        Private columncp2no1Haut As Global.System.Data.DataColumn
        
        Private columncp2no2Gauche As Global.System.Data.DataColumn
        
        Private columncp2no2Haut As Global.System.Data.DataColumn
        
        Private columncp2no3Gauche As Global.System.Data.DataColumn
        
        Private columncp2no3Haut As Global.System.Data.DataColumn
        
        Private columncp2no4Gauche As Global.System.Data.DataColumn
        
        Private columncp2no4Haut As Global.System.Data.DataColumn
        
        Private columncp2noDepart As Global.System.Data.DataColumn
        
        Private columngaucheImage_cp2 As Global.System.Data.DataColumn
        
        Private columnhautImage_cp2 As Global.System.Data.DataColumn
        
        Private columnlargeurImage_cp2 As Global.System.Data.DataColumn
        
        Private columnnote2 As Global.System.Data.DataColumn
        
        Private columnnoteFontName2 As Global.System.Data.DataColumn
        
        Private columnnoteFontSize2 As Global.System.Data.DataColumn
        
        Private columnnoteFontStyle2 As Global.System.Data.DataColumn
        
        Private columnnoteGauche2 As Global.System.Data.DataColumn
        
        Private columnnoteHaut2 As Global.System.Data.DataColumn
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnmicr_cp2 As Global.System.Data.DataColumn
        
        Private Sub InitClass()
            Me.columncp2Desing1 = New Global.System.Data.DataColumn("cp2Desing1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2Desing1)
            Me.columncp2Desing1FontName = New Global.System.Data.DataColumn("cp2Desing1FontName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2Desing1FontName)
            Me.columncp2Desing1FontSize = New Global.System.Data.DataColumn("cp2Desing1FontSize", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2Desing1FontSize)
            Me.columncp2Desing1FontStyle = New Global.System.Data.DataColumn("cp2Desing1FontStyle", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2Desing1FontStyle)
            Me.columncp2DesingGauche = New Global.System.Data.DataColumn("cp2DesingGauche", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2DesingGauche)
            Me.columncp2DesingHaut = New Global.System.Data.DataColumn("cp2DesingHaut", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2DesingHaut)
            Me.columncp2no1Gauche = New Global.System.Data.DataColumn("cp2no1Gauche", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2no1Gauche)
            Me.columncp2no1Haut = New Global.System.Data.DataColumn("cp2no1Haut", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2no1Haut)
            Me.columncp2no2Gauche = New Global.System.Data.DataColumn("cp2no2Gauche", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2no2Gauche)
            Me.columncp2no2Haut = New Global.System.Data.DataColumn("cp2no2Haut", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2no2Haut)
            Me.columncp2no3Gauche = New Global.System.Data.DataColumn("cp2no3Gauche", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2no3Gauche)
            Me.columncp2no3Haut = New Global.System.Data.DataColumn("cp2no3Haut", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2no3Haut)
            Me.columncp2no4Gauche = New Global.System.Data.DataColumn("cp2no4Gauche", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2no4Gauche)
            Me.columncp2no4Haut = New Global.System.Data.DataColumn("cp2no4Haut", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2no4Haut)
            Me.columncp2noDepart = New Global.System.Data.DataColumn("cp2noDepart", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp2noDepart)
            Me.columngaucheImage_cp2 = New Global.System.Data.DataColumn("gaucheImage_cp2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngaucheImage_cp2)
            Me.columnhautImage_cp2 = New Global.System.Data.DataColumn("hautImage_cp2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhautImage_cp2)
            Me.columnlargeurImage_cp2 = New Global.System.Data.DataColumn("largeurImage_cp2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlargeurImage_cp2)
            Me.columnnote2 = New Global.System.Data.DataColumn("note2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnote2)
            Me.columnnoteFontName2 = New Global.System.Data.DataColumn("noteFontName2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoteFontName2)
            Me.columnnoteFontSize2 = New Global.System.Data.DataColumn("noteFontSize2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoteFontSize2)
            Me.columnnoteFontStyle2 = New Global.System.Data.DataColumn("noteFontStyle2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoteFontStyle2)
            Me.columnnoteGauche2 = New Global.System.Data.DataColumn("noteGauche2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoteGauche2)
            Me.columnnoteHaut2 = New Global.System.Data.DataColumn("noteHaut2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoteHaut2)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnmicr_cp2 = New Global.System.Data.DataColumn("micr_cp2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmicr_cp2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columncp2Desing1FontName.DefaultValue = "Microsoft Sans Serif"
            Me.columncp2Desing1FontSize.DefaultValue = CType(8.25,Double)
            Me.columncp2Desing1FontStyle.DefaultValue = CType(0,Integer)
            Me.columncp2DesingGauche.DefaultValue = CType(0,Integer)
            Me.columncp2DesingHaut.DefaultValue = CType(0,Integer)
            Me.columncp2no1Gauche.DefaultValue = CType(0,Integer)
            Me.columncp2no1Haut.DefaultValue = CType(0,Integer)
            Me.columncp2no2Gauche.DefaultValue = CType(0,Integer)
            Me.columncp2no2Haut.DefaultValue = CType(0,Integer)
            Me.columncp2no3Gauche.DefaultValue = CType(0,Integer)
            Me.columncp2no3Haut.DefaultValue = CType(0,Integer)
            Me.columncp2no4Gauche.DefaultValue = CType(0,Integer)
            Me.columncp2no4Haut.DefaultValue = CType(0,Integer)
            Me.columncp2noDepart.DefaultValue = CType(0,Integer)
            Me.columngaucheImage_cp2.DefaultValue = CType(0,Integer)
            Me.columnhautImage_cp2.DefaultValue = CType(0,Integer)
            Me.columnlargeurImage_cp2.DefaultValue = CType(0,Integer)
            Me.columnnoteFontName2.DefaultValue = "Microsoft Sans Serif"
            Me.columnnoteFontSize2.DefaultValue = CType(8.25,Double)
            Me.columnnoteFontStyle2.DefaultValue = CType(0,Integer)
            Me.columnnoteGauche2.DefaultValue = CType(0,Integer)
            Me.columnnoteHaut2.DefaultValue = CType(0,Integer)
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnmicr_cp2.AllowDBNull = false
            Me.columnmicr_cp2.DefaultValue = false
        End Sub
        
        Public Function Newcopie2Row() As copie2Row
            Return CType(Me.NewRow,copie2Row)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New copie2Row(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(copie2Row)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent copie2RowChanged(Me, New copie2RowChangeEvent(CType(e.Row,copie2Row), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent copie2RowChanging(Me, New copie2RowChangeEvent(CType(e.Row,copie2Row), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent copie2RowDeleted(Me, New copie2RowChangeEvent(CType(e.Row,copie2Row), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent copie2RowDeleting(Me, New copie2RowChangeEvent(CType(e.Row,copie2Row), e.Action))
        End Sub
        
        Public Sub Removecopie2Row(ByVal row As copie2Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class copie2Row
        Inherits Global.System.Data.DataRow
        
        Private tablecopie2 As copie2DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecopie2 = CType(Me.Table,copie2DataTable)
        End Sub
        
        Public Property cp2Desing1() As String
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2Desing1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2Desing1Column) = value
            End Set
        End Property
        
        Public Property cp2Desing1FontName() As String
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2Desing1FontNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2Desing1FontNameColumn) = value
            End Set
        End Property
        
        Public Property cp2Desing1FontSize() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2Desing1FontSizeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2Desing1FontSizeColumn) = value
            End Set
        End Property
        
        Public Property cp2Desing1FontStyle() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2Desing1FontStyleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2Desing1FontStyleColumn) = value
            End Set
        End Property
        
        Public Property cp2DesingGauche() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2DesingGaucheColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2DesingGaucheColumn) = value
            End Set
        End Property
        
        Public Property cp2DesingHaut() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2DesingHautColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2DesingHautColumn) = value
            End Set
        End Property
        
        Public Property cp2no1Gauche() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2no1GaucheColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2no1GaucheColumn) = value
            End Set
        End Property
        
        Public Property cp2no1Haut() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2no1HautColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2no1HautColumn) = value
            End Set
        End Property
        
        Public Property cp2no2Gauche() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2no2GaucheColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2no2GaucheColumn) = value
            End Set
        End Property
        
        Public Property cp2no2Haut() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2no2HautColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2no2HautColumn) = value
            End Set
        End Property
        
        Public Property cp2no3Gauche() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2no3GaucheColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2no3GaucheColumn) = value
            End Set
        End Property
        
        Public Property cp2no3Haut() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2no3HautColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2no3HautColumn) = value
            End Set
        End Property
        
        Public Property cp2no4Gauche() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2no4GaucheColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2no4GaucheColumn) = value
            End Set
        End Property
        
        Public Property cp2no4Haut() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2no4HautColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2no4HautColumn) = value
            End Set
        End Property
        
        Public Property cp2noDepart() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.cp2noDepartColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.cp2noDepartColumn) = value
            End Set
        End Property
        
        Public Property gaucheImage_cp2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.gaucheImage_cp2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.gaucheImage_cp2Column) = value
            End Set
        End Property
        
        Public Property hautImage_cp2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.hautImage_cp2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.hautImage_cp2Column) = value
            End Set
        End Property
        
        Public Property largeurImage_cp2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.largeurImage_cp2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.largeurImage_cp2Column) = value
            End Set
        End Property
        
        Public Property note2() As String
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.note2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.note2Column) = value
            End Set
        End Property
        
        Public Property noteFontName2() As String
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.noteFontName2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.noteFontName2Column) = value
            End Set
        End Property
        
        Public Property noteFontSize2() As Double
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.noteFontSize2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.noteFontSize2Column) = value
            End Set
        End Property
        
        Public Property noteFontStyle2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.noteFontStyle2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.noteFontStyle2Column) = value
            End Set
        End Property
        
        Public Property noteGauche2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.noteGauche2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.noteGauche2Column) = value
            End Set
        End Property
        
        Public Property noteHaut2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecopie2.noteHaut2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecopie2.noteHaut2Column) = value
            End Set
        End Property
        
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tablecopie2.idColumn),Integer)
            End Get
            Set
                Me(Me.tablecopie2.idColumn) = value
            End Set
        End Property
        
        Public Property micr_cp2() As Boolean
            Get
                Return CType(Me(Me.tablecopie2.micr_cp2Column),Boolean)
            End Get
            Set
                Me(Me.tablecopie2.micr_cp2Column) = value
            End Set
        End Property
        
        Public Function Iscp2Desing1Null() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2Desing1Column)
        End Function
        
        Public Sub Setcp2Desing1Null()
            Me(Me.tablecopie2.cp2Desing1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Iscp2Desing1FontNameNull() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2Desing1FontNameColumn)
        End Function
        
        Public Sub Setcp2Desing1FontNameNull()
            Me(Me.tablecopie2.cp2Desing1FontNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Iscp2Desing1FontSizeNull() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2Desing1FontSizeColumn)
        End Function
        
        Public Sub Setcp2Desing1FontSizeNull()
            Me(Me.tablecopie2.cp2Desing1FontSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Iscp2Desing1FontStyleNull() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2Desing1FontStyleColumn)
        End Function
        
        Public Sub Setcp2Desing1FontStyleNull()
            Me(Me.tablecopie2.cp2Desing1FontStyleColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Iscp2DesingGaucheNull() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2DesingGaucheColumn)
        End Function
        
        Public Sub Setcp2DesingGaucheNull()
            Me(Me.tablecopie2.cp2DesingGaucheColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Iscp2DesingHautNull() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2DesingHautColumn)
        End Function
        
        Public Sub Setcp2DesingHautNull()
            Me(Me.tablecopie2.cp2DesingHautColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Iscp2no1GaucheNull() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2no1GaucheColumn)
        End Function
        
        Public Sub Setcp2no1GaucheNull()
            Me(Me.tablecopie2.cp2no1GaucheColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Iscp2no1HautNull() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2no1HautColumn)
        End Function
        
        Public Sub Setcp2no1HautNull()
            Me(Me.tablecopie2.cp2no1HautColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Iscp2no2GaucheNull() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2no2GaucheColumn)
        End Function
        
        Public Sub Setcp2no2GaucheNull()
            Me(Me.tablecopie2.cp2no2GaucheColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Iscp2no2HautNull() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2no2HautColumn)
        End Function
        
        Public Sub Setcp2no2HautNull()
            Me(Me.tablecopie2.cp2no2HautColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Iscp2no3GaucheNull() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2no3GaucheColumn)
        End Function
        
        Public Sub Setcp2no3GaucheNull()
            Me(Me.tablecopie2.cp2no3GaucheColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Iscp2no3HautNull() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2no3HautColumn)
        End Function
        
        Public Sub Setcp2no3HautNull()
            Me(Me.tablecopie2.cp2no3HautColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Iscp2no4GaucheNull() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2no4GaucheColumn)
        End Function
        
        Public Sub Setcp2no4GaucheNull()
            Me(Me.tablecopie2.cp2no4GaucheColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Iscp2no4HautNull() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2no4HautColumn)
        End Function
        
        Public Sub Setcp2no4HautNull()
            Me(Me.tablecopie2.cp2no4HautColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Iscp2noDepartNull() As Boolean
            Return Me.IsNull(Me.tablecopie2.cp2noDepartColumn)
        End Function
        
        Public Sub Setcp2noDepartNull()
            Me(Me.tablecopie2.cp2noDepartColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsgaucheImage_cp2Null() As Boolean
            Return Me.IsNull(Me.tablecopie2.gaucheImage_cp2Column)
        End Function
        
        Public Sub SetgaucheImage_cp2Null()
            Me(Me.tablecopie2.gaucheImage_cp2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IshautImage_cp2Null() As Boolean
            Return Me.IsNull(Me.tablecopie2.hautImage_cp2Column)
        End Function
        
        Public Sub SethautImage_cp2Null()
            Me(Me.tablecopie2.hautImage_cp2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IslargeurImage_cp2Null() As Boolean
            Return Me.IsNull(Me.tablecopie2.largeurImage_cp2Column)
        End Function
        
        Public Sub SetlargeurImage_cp2Null()
            Me(Me.tablecopie2.largeurImage_cp2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Isnote2Null() As Boolean
            Return Me.IsNull(Me.tablecopie2.note2Column)
        End Function
        
        Public Sub Setnote2Null()
            Me(Me.tablecopie2.note2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsnoteFontName2Null() As Boolean
            Return Me.IsNull(Me.tablecopie2.noteFontName2Column)
        End Function
        
        Public Sub SetnoteFontName2Null()
            Me(Me.tablecopie2.noteFontName2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsnoteFontSize2Null() As Boolean
            Return Me.IsNull(Me.tablecopie2.noteFontSize2Column)
        End Function
        
    End Class
    
End Class
End Namespace
