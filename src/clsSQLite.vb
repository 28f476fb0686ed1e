' Wraps one SQLite database connection: CreateDatabase makes an empty file, and OpenDatabase opens
' it and records its alias. After that, the query methods and the schema helpers built on them run
' against the shared connection. OpenDatabase must come first, because cnn is Nothing until then.
' Each public method catches errors, shows the message together with the SQL text in a message
' box, and returns 0, an empty string or an empty collection instead of throwing.
Imports System.Data.SQLite
Imports System.IO
Public Class clsSQLite

    ''' <summary>
    ''' Shared by every query method and by CloseDatabase.
    ''' </summary>
    Private cnn As SQLiteConnection
    ''' <summary>
    ''' File name without folder or extension, so "C:\data\logs.db" gives "logs".
    ''' </summary>
    Private fAlias As String

#Region "Properies"

    Public ReadOnly Property DataBaseAlias() As String
        Get
            Return fAlias
        End Get
    End Property

#End Region

#Region "Methods"
    Public Sub CreateDatabase(ByVal Filename As String)
        SQLiteConnection.CreateFile(Filename)
    End Sub

    ''' <summary>
    ''' The file name is placed straight into the connection string.
    ''' </summary>
    Public Sub OpenDatabase(ByVal Filename As String)
        cnn = New SQLiteConnection("Data Source=" & Filename)
        cnn.Open()
        fAlias = Path.GetFileNameWithoutExtension(Filename)
    End Sub

    Public Sub CloseDatabase()
        If cnn IsNot Nothing Then
            cnn.Close()
            ' Runs pending finalizers now, so command and reader objects that the query methods
            ' never dispose are finalized at once rather than later.
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If
    End Sub

    ''' <summary>
    ''' Returns the number of rows the statement affected. A failure also returns 0, so the caller
    ''' cannot tell it apart from a statement that touched no rows.
    ''' </summary>
    Public Function ExecuteNonQuery(ByVal sql As String) As Integer
        Dim rows As Integer
        Dim cmd As New SQLiteCommand(cnn)
        cmd.CommandText = sql
        Try
            rows = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & sql)
            rows = 0
        End Try
        Return rows
    End Function

    ''' <summary>
    ''' Parameters are bound by the provider rather than spliced into the SQL. If the command fails
    ''' before loading, the caller gets an empty table.
    ''' </summary>
    Public Function ExecuteQuery(ByVal sql As String, ParamArray parameters() As SQLiteParameter) As DataTable
        Dim table As New DataTable
        Try
            Dim cmd As New SQLiteCommand(cnn)
            cmd.CommandText = sql
            cmd.Parameters.AddRange(parameters)
            Dim reader As SQLiteDataReader = cmd.ExecuteReader()
            table.Load(reader)
            reader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & sql)
        End Try
        Return table
    End Function

    ''' <summary>
    ''' Returns the first column of the first row, converted with CStr. On an error it returns ""
    ''' after showing the message.
    ''' </summary>
    Public Function ExecuteScalar(ByVal sql As String) As String
        Dim result As String = ""
        Try
            Dim cmd As New SQLiteCommand(cnn)
            cmd.CommandText = sql
            result = CStr(cmd.ExecuteScalar)
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & sql)
            Return ""
        End Try
        Return result
    End Function

    Public Function GetColumnNames(ByVal table As String) As List(Of ColumnInfo)
        Dim cmd As String
        cmd = "PRAGMA table_info(" & table & ")"
        Dim dt As DataTable = ExecuteQuery(cmd)
        ' ColumnInfo is a structure, so each Add stores a copy, and reusing col across iterations
        ' does not alter entries already added.
        Dim col As ColumnInfo
        Dim collist As New List(Of ColumnInfo)
        For Each row As DataRow In dt.Rows
            col.name = CStr(row("name"))
            col.type = CStr(row("type"))
            collist.Add(col)
        Next
        Return collist
    End Function

    Public Function GetTables() As List(Of String)
        Dim lst As New List(Of String)
        Try
            Dim cmd As String = "SELECT name FROM sqlite_master "
            ' Excludes SQLite's internal objects, whose names start with sqlite_, and lists views
            ' alongside tables.
            cmd &= "WHERE type IN ('table','view') AND name NOT LIKE 'sqlite_%' "
            ' ORDER BY 1 sorts by the first selected column, the name.
            cmd &= "ORDER BY 1"
            Dim dt As DataTable = ExecuteQuery(cmd)
            For Each row As DataRow In dt.Rows
                lst.Add(CStr(row(0)))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "SQL Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return lst
    End Function

    Public Function GetTableSQL(ByVal tablename As String) As String
        Dim cmd As String
        Try
            cmd = "SELECT sql FROM sqlite_master "
            ' Doubling each single quote keeps the name inside the SQL literal, so O'Brien becomes
            ' 'O''Brien'.
            cmd = cmd & "WHERE type IN ('table','view') AND name ='" & Replace(tablename, "'", "''") & "'"
            cmd &= "ORDER BY 1"
            Return ExecuteScalar(cmd)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "SQL Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try
    End Function

#End Region
    Public Structure ColumnInfo
        Dim name As String
        Dim type As String
    End Structure

    Public Enum TDataType
        AMT_EN = 0
        AMT_HD = 1
        AMT_HS = 2
        AMT_AM = 3
        CDN = 4
        ZIP = 5
        GMRS_EN = 6
        GMRS_HD = 7
        GMRS_HS = 8
        GMRS_AM = 9
    End Enum

End Class
