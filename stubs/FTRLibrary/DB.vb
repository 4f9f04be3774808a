' SEED (from the member list): bodies to be written.
Namespace Global.FTRLibrary.PCBank.FBWCommon.DB
    Public Class Database
        Implements IDisposable
        Public Sub New()
        End Sub
        Public Sub New(ByVal connectionString As String)
        End Sub
        Public Property ConnectionString As String
        Public Sub Open()
        End Sub
        Public Sub Close()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
        Public Function Execute(ByVal sqlOrTable As String) As Recordset
            Return Nothing
        End Function
        Public Function OpenRecordset(ByVal sql As String) As Recordset
            Return Nothing
        End Function
        Public Function ExecuteNonQuery(ByVal sql As String, ByVal flag As Boolean) As Integer
            Return 0
        End Function
        Public Sub BeginTrans()
        End Sub
        Public Sub CommitTrans()
        End Sub
        Public Sub RollbackTrans()
        End Sub
        Public ReadOnly Property Command As System.Data.OleDb.OleDbCommand
            Get
                Return Nothing
            End Get
        End Property
        Public Function ViewsCommand(ByVal queryName As String) As Command
            Return Nothing
        End Function
        Public Function CreateQueryDef(ByVal name As String, ByVal sql As String) As Command
            Return Nothing
        End Function
        Public Sub DropQuerydef(ByVal name As String)
        End Sub
    End Class
    Public Class Recordset
        Public Sub New()
        End Sub
        Default Public ReadOnly Property Item(ByVal key As Object) As Field
            Get
                Return Nothing
            End Get
        End Property
        Public Function Fields(ByVal key As Object) As Field
            Return Nothing
        End Function
        Public ReadOnly Property EOF As Boolean
            Get
                Return True
            End Get
        End Property
        Public ReadOnly Property RecordCount As Integer
            Get
                Return 0
            End Get
        End Property
        Public Property RecordPostion As Integer
        Public ReadOnly Property NewNo As Object
            Get
                Return Nothing
            End Get
        End Property
        Public Property DataSource As System.Data.DataTable
        Public Property Filter As String
        Public Property Sort As String
        Public Sub MoveFirst()
        End Sub
        Public Sub MoveLast()
        End Sub
        Public Sub MoveNext()
        End Sub
        Public Sub MovePrevious()
        End Sub
        Public Sub AddNew(Optional ByVal flag As Boolean = False)
        End Sub
        Public Sub Update()
        End Sub
        Public Sub Requery()
        End Sub
        Public Sub Close()
        End Sub
        Public Function Find(ByVal criteria As String, ByVal skip As Integer, ByVal direction As FTRLibrary.mdlEnum.SearchDirectionEnum) As Integer
            Return 0
        End Function
    End Class
    Public Class Field
        Public Property Value As Object
    End Class
    Public Class Command
        Public Sub New()
        End Sub
        Public Property CommandText As String
        Public Property Parameters(ByVal key As Object) As Object
            Get
                Return Nothing
            End Get
            Set(value As Object)
            End Set
        End Property
        Public Function Execute() As Recordset
            Return Nothing
        End Function
    End Class
    Public Class EBICDIC
        Public Shared Sub pfss_fromRSToVariant(ByVal rs As Recordset, ByVal fieldName As String, ByRef value As Object)
        End Sub
    End Class
End Namespace
