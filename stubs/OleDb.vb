' Stand-in for the Jet OLE DB provider (System.Data.OleDb), which throws NotImplementedException
' under Mono. These classes are compiled into the program, so they take the place of System.Data's,
' and hand the work on to SQLite through Mono.Data.Sqlite: the .MDB and .M03 files are SQLite
' databases. Only the members the program calls are here. The Data Source of the Jet connection
' string names the file (its backslashes turned to slashes); the database password is ignored.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim Source As String = ""
            For Each Part As String In connectionString.Split(";"c)
                Dim Pair() As String = Part.Split(New Char() {"="c}, 2)
                If Pair.Length = 2 AndAlso Pair(0).Trim.ToUpperInvariant = "DATA SOURCE" Then Source = Pair(1).Trim.Replace("\"c, "/"c)
            Next
            ' Jet fails on a missing file, where SQLite would make an empty one.
            Inner = New SqliteConnection("Data Source=" & Source & ";Version=3;FailIfMissing=True")
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub

    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Friend ReadOnly Inner As SqliteCommand
        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Inner = New SqliteCommand(cmdText, connection.Inner)
            Parameters = New OleDbParameterCollection(Inner)
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Inner.ExecuteReader())
        End Function

        Public Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Return New OleDbDataReader(Inner.ExecuteReader(behavior))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub

    End Class

    Public Class OleDbParameterCollection

        Private ReadOnly Command As SqliteCommand

        Friend Sub New(ByVal Command As SqliteCommand)
            Me.Command = Command
        End Sub

        ''' <summary>
        ''' OLE DB binds the ? placeholders by position, so the name is not handed on: unnamed
        ''' SQLite parameters bind in the order they are added.
        ''' </summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Command.Parameters.Add(New SqliteParameter() With {.Value = value})
        End Sub

    End Class

    Public Class OleDbDataReader

        Private ReadOnly Inner As SqliteDataReader

        Friend Sub New(ByVal Inner As SqliteDataReader)
            Me.Inner = Inner
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Inner.HasRows
            End Get
        End Property

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Public Sub Close()
            Inner.Close()
        End Sub

    End Class

    Public Class OleDbDataAdapter

        Friend ReadOnly Inner As New SqliteDataAdapter()
        Private Command As OleDbCommand

        Public Property SelectCommand As OleDbCommand
            Get
                Return Command
            End Get
            Set(ByVal value As OleDbCommand)
                Command = value
                Inner.SelectCommand = value.Inner
            End Set
        End Property

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Inner.Fill(dataSet, srcTable)
        End Function

        Public Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType, ByVal srcTable As String) As DataTable()
            Return Inner.FillSchema(dataSet, schemaType, srcTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Inner.Update(dataTable)
        End Function

    End Class

    ''' <summary>
    ''' Hooks SQLite's command builder to the adapter, which then derives the INSERT, UPDATE and
    ''' DELETE commands from the adapter's SELECT when Update runs.
    ''' </summary>
    Public Class OleDbCommandBuilder

        Private ReadOnly Inner As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Inner = New SqliteCommandBuilder(adapter.Inner)
        End Sub

    End Class

End Namespace
