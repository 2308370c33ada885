Public Class DBContent
    Implements IDisposable

#Region " Public Properties "

    ''' <summary>
    ''' Built on each read. At open time, |DataDirectory| is replaced with the AppDomain's
    ''' "DataDirectory" value, which the constructor sets first if it is missing.
    ''' </summary>
    Public ReadOnly Property ConnectionString()
        Get
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|DB_RendaVia_Content.mdb;Persist Security Info=True"
        End Get
    End Property

#End Region

#Region " Private members "
    ''' <summary>
    ''' Opened in the constructor and shared by every query and update below; Close and Dispose set
    ''' it to Nothing, after which no further commands can run on this instance.
    ''' </summary>
    Private _connection As OleDb.OleDbConnection
#End Region

#Region " Public Members "
    ' Opens a connection when the class is initialized
    Sub New()
        ' Sets the data directory only when none is set yet, so a location already chosen for this
        ' AppDomain is kept.
        If AppDomain.CurrentDomain.GetData("DataDirectory") Is Nothing Then
            Common.SetDataDirectoryLocation()
        End If
        _connection = New OleDb.OleDbConnection(ConnectionString)
        ' The connection stays open for the object's lifetime, so callers must call Close or
        ' Dispose to release the database file.
        _connection.Open()
    End Sub

    ' Basic Data Services
    Public ReadOnly Property Connection() As OleDb.OleDbConnection
        Get
            Return _connection
        End Get
    End Property

#End Region

#Region " YesNo Functions "
    ''' <summary>
    ''' Builds an in-memory two-row table for pick lists, bound by the "Display" and "Value"
    ''' columns: "Yes" maps to "1" and "No" to "0". On an error it shows the message and returns
    ''' Nothing.
    ''' </summary>
    Public Function GetYesNoValues() As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable
            dt.Columns.Add("Display", GetType(System.String))
            dt.Columns.Add("Value", GetType(System.String))
            dt.Rows.Add(New Object() {"Yes", "1"})
            dt.Rows.Add(New Object() {"No", "0"})
            Return dt
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region " Lookup Functions "

    ''' <summary>
    ''' Returns one tool's lookup rows sorted by key in a table named "Variable". On an error it
    ''' shows the message and returns Nothing.
    ''' </summary>
    Public Function GetLookupVariablesForTool(ByVal toolID As Common.Tools) As DataTable
        Dim ds As DataSet
        Dim da As OleDb.OleDbDataAdapter
        Dim cmd As OleDb.OleDbCommand
        Dim sql As String

        Try
            sql = "Select LookupID, lookupkey, lookupValueType From Lookup where ToolID = ? order by lookupkey"
            cmd = New OleDb.OleDbCommand(sql, Me.Connection)
            With cmd.Parameters
                ' OLE DB binds ? placeholders by position, so parameter names are only labels; the
                ' enum is passed as its integer value.
                .Add("@ToolID", OleDb.OleDbType.Integer).Value = toolID
            End With
            da = New OleDb.OleDbDataAdapter(cmd)
            ds = New DataSet()
            da.Fill(ds, "Variable")
            Return ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the value for one lookup ID as text. A missing ID gives an empty string, a DBNull
    ''' value also becomes an empty string through ToString, and an error shows a message and
    ''' returns Nothing.
    ''' </summary>
    Public Function GetLookupValue(ByVal lookupID As Integer) As String
        Dim ds As DataSet
        Dim da As OleDb.OleDbDataAdapter
        Dim cmd As OleDb.OleDbCommand
        Dim sql As String

        Try

            sql = "Select lookupvalue From Lookup where lookupID = ?"
            cmd = New OleDb.OleDbCommand(sql, Me.Connection)
            With cmd.Parameters
                .Add("@lookupID", OleDb.OleDbType.Integer).Value = lookupID
            End With
            da = New OleDb.OleDbDataAdapter(cmd)
            ds = New DataSet()
            da.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Return ds.Tables(0).Rows(0).Item(0).ToString
            Else
                Return String.Empty
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Matches on both tool and key; if several rows match, only the first returned row's value is
    ''' used.
    ''' </summary>
    Public Function GetLookupValue(ByVal toolID As Common.Tools, ByVal lookupKey As String) As String
        Dim ds As DataSet
        Dim da As OleDb.OleDbDataAdapter
        Dim cmd As OleDb.OleDbCommand
        Dim sql As String

        Try

            sql = "Select lookupvalue From Lookup where toolID = ? and lookupkey = ?"
            cmd = New OleDb.OleDbCommand(sql, Me.Connection)
            With cmd.Parameters
                .Add("@toolID", OleDb.OleDbType.Integer).Value = toolID
                .Add("@lookupKey", OleDb.OleDbType.VarChar).Value = lookupKey
            End With
            da = New OleDb.OleDbDataAdapter(cmd)
            ds = New DataSet()
            da.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Return ds.Tables(0).Rows(0).Item(0).ToString
            Else
                Return String.Empty
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Searches by key across all tools, so when one key exists under two tools the first row
    ''' returned wins; the tool overload narrows it to one tool.
    ''' </summary>
    Public Function GetLookupValue(ByVal lookupKey As String) As String
        Dim ds As DataSet
        Dim da As OleDb.OleDbDataAdapter
        Dim cmd As OleDb.OleDbCommand
        Dim sql As String

        Try

            sql = "Select lookupvalue From Lookup where lookupkey = ?"
            cmd = New OleDb.OleDbCommand(sql, Me.Connection)
            With cmd.Parameters
                .Add("@lookupKey", OleDb.OleDbType.VarChar).Value = lookupKey
            End With
            da = New OleDb.OleDbDataAdapter(cmd)
            ds = New DataSet()
            da.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Return ds.Tables(0).Rows(0).Item(0).ToString
            Else
                Return String.Empty
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Public Sub UpdateLookupValue(ByVal lookupID As Integer, ByVal lookupValue As String)
        Dim cmd As OleDb.OleDbCommand
        Dim rowCount As Integer
        Dim sql As String

        Try

            sql = "update Lookup set lookupvalue = ? where lookupID = ?"
            cmd = New OleDb.OleDbCommand(sql, Me.Connection)
            ' The value must be added before the ID because the placeholders are filled in the
            ' order they appear in the SQL.
            With cmd.Parameters
                .Add("@lookupValue", OleDb.OleDbType.VarChar).Value = lookupValue
                .Add("@lookupID", OleDb.OleDbType.Integer).Value = lookupID
            End With
            rowCount = cmd.ExecuteNonQuery()
            ' False converts to 0 in this comparison, so the message appears exactly when no row
            ' has that lookupID.
            If rowCount = False Then MsgBox("Could not update lookup value.")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

#Region " IDisposable Support "

    ''' <summary>
    ''' Releases the connection the same way Dispose does, but does not mark the object as disposed.
    ''' </summary>
    Public Sub Close()
        _connection.Close()
        _connection = Nothing
    End Sub

    Private disposedValue As Boolean

    ''' <summary>
    ''' Only the managed connection is released, and only when disposing is True. disposedValue is
    ''' set after any call, so the connection is closed at most once through this path.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing AndAlso _connection IsNot Nothing Then
                _connection.Close()
                _connection = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Standard public entry point that runs the full cleanup and tells the garbage collector no
    ''' finalization is needed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
