' Stand-in for the Jet OLE DB provider (System.Data.OleDb with Provider=Microsoft.Jet.OLEDB.4.0),
' which Linux does not have. Only the members that BRANOVO calls are here; each hands on to SQLite
' through Mono.Data.Sqlite. It is compiled into BRANOVO itself, so these types win over the
' System.Data types of the same names. The .MDB and .M03 files are SQLite files made by the build.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Takes the Data Source of a Jet connection string as the file to open; a path written with
    ''' backslashes names the file on this machine, and the provider and password parts are ignored.
    ''' As with Jet, a missing file is an error when the connection opens.
    ''' </summary>
    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Inner As SqliteConnection
        Private ReadOnly FileName As String = ""

        Public Sub New(ByVal connectionString As String)
            For Each Part As String In connectionString.Split(";"c)
                Dim Pair() As String = Part.Split(New Char() {"="c}, 2)
                If Pair.Length = 2 AndAlso Pair(0).Trim.Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    FileName = Pair(1).Trim.Replace("\", IO.Path.DirectorySeparatorChar)
                End If
            Next
            Inner = New SqliteConnection("Data Source=" & FileName)
        End Sub

        Public Sub Open()
            If Not IO.File.Exists(FileName) Then
                Throw New IO.FileNotFoundException("Could not find file '" & FileName & "'.", FileName)
            End If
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
        Friend ReadOnly Inner As SqliteCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Inner = New SqliteCommand(cmdText, connection.Inner)
            Parameters = New OleDbParameterCollection(Inner.Parameters)
        End Sub

        Public Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Return New OleDbDataReader(Inner.ExecuteReader(behavior))
        End Function
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly Inner As SqliteParameterCollection

        Friend Sub New(ByVal inner As SqliteParameterCollection)
            Me.Inner = inner
        End Sub

        ''' <summary>
        ''' OLE DB binds the ? markers by position, so the name is not used: the value goes in as
        ''' the next unnamed parameter.
        ''' </summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Dim Param As New SqliteParameter()
            Param.Value = value
            Inner.Add(Param)
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Inner As SqliteDataReader

        Friend Sub New(ByVal inner As SqliteDataReader)
            Me.Inner = inner
        End Sub

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Inner As New SqliteDataAdapter()
        Private Command As OleDbCommand

        Public Property SelectCommand() As OleDbCommand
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
    ''' Gives the adapter the INSERT, UPDATE and DELETE commands that its Select implies.
    ''' </summary>
    Public Class OleDbCommandBuilder
        Private ReadOnly Inner As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Inner = New SqliteCommandBuilder(adapter.Inner)
        End Sub
    End Class

End Namespace
