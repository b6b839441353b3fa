Option Strict Off
Option Explicit On
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite
''' <summary>
''' Stands in for the Jet OLE DB provider behind System.Data.OleDb: the classes and members the
''' program calls, handing the work to SQLite through Mono.Data.Sqlite. "Data source" names a
''' SQLite file; one that does not exist yet is made from JTDATA.sql beside the program. "?"
''' parameters bind by position. Jet's #M/d/yyyy# literals become the text Mono.Data.Sqlite
''' stores a date as ('yyyy-MM-dd HH:mm:ss'), the form date parameters bind in too.
''' </summary>
Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Date] = 7
        VarWChar = 202
    End Enum

    Public Class OleDbConnection
        Public Property ConnectionString As String

        ''' <summary>
        ''' Opens the file named by "Data source" (Provider and password are ignored).
        ''' </summary>
        Friend Function Open() As SqliteConnection
            Dim path As String = ""
            For Each part As String In ConnectionString.Split(";"c)
                If part.Trim.ToLower.StartsWith("data source=") Then
                    path = part.Substring(part.IndexOf("=") + 1).Trim.Replace("\", "/")
                End If
            Next
            Dim schema As String = Nothing
            If Not IO.File.Exists(path) Then
                schema = IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(OleDbConnection).Assembly.Location), "JTDATA.sql"))
            End If
            Dim cn As New SqliteConnection("Data Source=" & path)
            cn.Open()
            If schema IsNot Nothing Then
                Using cmd As New SqliteCommand(schema, cn)
                    cmd.ExecuteNonQuery()
                End Using
            End If
            Return cn
        End Function
    End Class

    Public Class OleDbParameter
        Public Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.Generic.List(Of OleDbParameter)

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter
            p.Value = value
            Add(p)
            Return p
        End Function

        Public Overloads Function Add(ByVal name As String, ByVal type As OleDbType) As OleDbParameter
            Return AddWithValue(name, Nothing)
        End Function
    End Class

    Public Class OleDbCommand
        Public Property Connection As New OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Friend Function ToSqlite(ByVal cn As SqliteConnection) As SqliteCommand
            ' Quoted text is matched first so that a literal inside it stays as typed.
            Dim sql As String = Regex.Replace(CommandText, "('[^']*'|""[^""]*"")|#(\d{1,2})/(\d{1,2})/(\d{4})#", AddressOf JetDate)
            Dim cmd As New SqliteCommand(sql, cn)
            For Each p As OleDbParameter In Parameters
                cmd.Parameters.Add(New SqliteParameter With {.Value = p.Value})
            Next
            Return cmd
        End Function

        Private Shared Function JetDate(ByVal m As Match) As String
            If m.Groups(1).Success Then Return m.Value
            Dim d As New DateTime(CInt(m.Groups(4).Value), CInt(m.Groups(2).Value), CInt(m.Groups(3).Value))
            Return "'" & d.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As New OleDbCommand
        Friend HasBuilder As Boolean

        Public Sub New(ByVal selectText As String, ByVal connection As String)
            SelectCommand.CommandText = selectText
            SelectCommand.Connection.ConnectionString = connection
        End Sub

        ''' <summary>
        ''' Runs the command (a SELECT, or a DELETE / UPDATE / INSERT) and adds any rows to table.
        ''' </summary>
        Public Function Fill(ByVal table As DataTable) As Integer
            Using cn As SqliteConnection = SelectCommand.Connection.Open()
                Return New SqliteDataAdapter(SelectCommand.ToSqlite(cn)).Fill(table)
            End Using
        End Function

        ''' <summary>
        ''' Writes the table's changes with the statements a builder derives from SelectCommand as
        ''' it stands now; without a builder there are none, as with OleDb.
        ''' </summary>
        Public Function Update(ByVal table As DataTable) As Integer
            Using cn As SqliteConnection = SelectCommand.Connection.Open()
                Dim da As New SqliteDataAdapter(SelectCommand.ToSqlite(cn))
                If HasBuilder Then
                    Dim cb As New SqliteCommandBuilder(da)
                End If
                Return da.Update(table)
            End Using
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Public Sub New(ByVal adapter As OleDbDataAdapter)
            adapter.HasBuilder = True
        End Sub
    End Class
End Namespace
