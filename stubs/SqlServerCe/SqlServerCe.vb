' Stand-in for SQL Server Compact (System.Data.SqlServerCe), a Windows-only engine that no
' registry here serves. Each .sdf file is a SQLite database; the work is handed on to
' Mono.Data.Sqlite. Only the members the program calls are here. The SQL is passed on as
' the program writes it, with the few forms SQLite reads differently rewritten (Adatta_Sql).
Imports System.Data
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class SqlCeException
    Inherits Exception

    Public Sub New(X_Msg As String, Optional X_Inner As Exception = Nothing)
        MyBase.New(X_Msg, X_Inner)
    End Sub
End Class

Public Class SqlCeConnection
    Implements IDisposable

    Private X_File As String
    Friend X_Con As SqliteConnection

    Public Sub New(X_Stringa As String)
        For Each X_Parte As String In X_Stringa.Split(";"c)
            Dim X_Pos As Integer = X_Parte.IndexOf("="c)
            ' The password of SQL Server Compact has no meaning for SQLite.
            If X_Pos > 0 AndAlso X_Parte.Substring(0, X_Pos).Trim.ToLowerInvariant = "data source" Then
                X_File = X_Parte.Substring(X_Pos + 1).Trim
            End If
        Next
    End Sub

    Public ReadOnly Property State As ConnectionState
        Get
            If X_Con Is Nothing Then Return ConnectionState.Closed
            Return X_Con.State
        End Get
    End Property

    Private Function Percorso() As String
        Dim X_Dir As Object = AppDomain.CurrentDomain.GetData("DataDirectory")
        If X_Dir Is Nothing OrElse X_Dir.ToString = "" Then X_Dir = AppDomain.CurrentDomain.BaseDirectory
        Dim X_Path As String = X_File.Replace("|DataDirectory|", X_Dir.ToString.TrimEnd("\"c, "/"c) & "\")
        Return X_Path.Replace("\"c, Path.DirectorySeparatorChar)
    End Function

    Public Sub Open()
        Dim X_Path As String = Percorso()
        ' As SQL Server Compact: a missing file is an error, never a new empty database.
        If Not File.Exists(X_Path) Then
            Throw New SqlCeException("The database file cannot be found. Check the path to the database. [ Data Source = " & X_Path & " ]")
        End If
        X_Con = New SqliteConnection("Data Source=" & X_Path & ";Version=3;FailIfMissing=True;Default Timeout=30")
        X_Con.Open()
        Using X_Cmd As New SqliteCommand("PRAGMA busy_timeout = 30000", X_Con)
            X_Cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Close()
        If X_Con IsNot Nothing Then
            X_Con.Close()
            X_Con.Dispose()
            X_Con = Nothing
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Close()
    End Sub
End Class

Public Class SqlCeParameterCollection
    Friend X_Lista As New List(Of KeyValuePair(Of String, Object))

    Public Function AddWithValue(X_Nome As String, X_Valore As Object) As Object
        X_Lista.Add(New KeyValuePair(Of String, Object)(X_Nome, X_Valore))
        Return X_Valore
    End Function
End Class

Public Class SqlCeCommand
    Implements IDisposable

    Private X_Sql As String
    Private X_Conn As SqlCeConnection
    Public ReadOnly Property Parameters As New SqlCeParameterCollection

    Public Sub New(X_Testo As String, X_Connessione As SqlCeConnection)
        X_Sql = X_Testo
        X_Conn = X_Connessione
    End Sub

    Friend Function Crea() As SqliteCommand
        If X_Conn Is Nothing OrElse X_Conn.X_Con Is Nothing Then
            Throw New SqlCeException("ExecuteReader requires an open and available Connection. The connection's current state is closed.")
        End If
        Dim X_Cmd As New SqliteCommand(Adatta_Sql(X_Sql), X_Conn.X_Con)
        For Each X_Par In Parameters.X_Lista
            X_Cmd.Parameters.AddWithValue(X_Par.Key, If(X_Par.Value, DBNull.Value))
        Next
        Return X_Cmd
    End Function

    Public Function ExecuteNonQuery() As Integer
        Using X_Cmd As SqliteCommand = Crea()
            Return X_Cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' The rows are read at once and the statement released, so a reader the program leaves open
    ''' holds no lock on the file while other connections write to it.
    ''' </summary>
    Public Function ExecuteReader() As SqlCeDataReader
        Using X_Cmd As SqliteCommand = Crea()
            Using X_Rd As SqliteDataReader = X_Cmd.ExecuteReader()
                Return New SqlCeDataReader(X_Rd)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' What SQL Server Compact reads and SQLite does not, outside the string literals:
    ''' DELETE without FROM, SELECT TOP(n), and a number glued to the next keyword (2024ORDER).
    ''' </summary>
    Public Shared Function Adatta_Sql(X_Testo As String) As String
        Dim X_Parti() As String = Regex.Split(X_Testo, "('(?:[^']|'')*')")
        Dim X_Top As String = ""
        For X_I As Integer = 0 To X_Parti.Length - 1 Step 2
            Dim X_P As String = Regex.Replace(X_Parti(X_I), "(?<![\w@.])(\d+)([A-Za-z_])", "$1 $2")
            If X_I = 0 Then
                X_P = Regex.Replace(X_P, "^(\s*)DELETE\s+(?!FROM\b)", "$1DELETE FROM ", RegexOptions.IgnoreCase)
                Dim X_M As Match = Regex.Match(X_P, "^(\s*SELECT\s+)TOP\s*\(?\s*(\d+)\s*\)?\s*", RegexOptions.IgnoreCase)
                If X_M.Success Then
                    X_Top = " LIMIT " & X_M.Groups(2).Value
                    X_P = X_M.Groups(1).Value & X_P.Substring(X_M.Length)
                End If
            End If
            X_Parti(X_I) = X_P
        Next
        Return String.Join("", X_Parti).TrimEnd(" "c, ";"c, vbCr, vbLf, vbTab) & X_Top
    End Function

    ''' <summary>Nothing to release: each statement is made and released by the call that runs it.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class

Public Class SqlCeDataReader

    Private X_Nomi As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
    Private X_Righe As New List(Of Object())
    Private X_Riga As Integer = -1

    Friend Sub New(X_Rd As SqliteDataReader)
        For X_I As Integer = 0 To X_Rd.FieldCount - 1
            If Not X_Nomi.ContainsKey(X_Rd.GetName(X_I)) Then X_Nomi.Add(X_Rd.GetName(X_I), X_I)
        Next
        While X_Rd.Read()
            Dim X_Val(X_Rd.FieldCount - 1) As Object
            X_Rd.GetValues(X_Val)
            X_Righe.Add(X_Val)
        End While
    End Sub

    Public Function Read() As Boolean
        X_Riga += 1
        Return X_Riga < X_Righe.Count
    End Function

    Default Public ReadOnly Property Item(X_Nome As String) As Object
        Get
            Dim X_I As Integer
            If Not X_Nomi.TryGetValue(X_Nome, X_I) Then Throw New IndexOutOfRangeException(X_Nome)
            Return X_Righe(X_Riga)(X_I)
        End Get
    End Property

    Public Sub Close()
        X_Righe.Clear()
    End Sub
End Class

Public Class SqlCeDataAdapter
    Private X_Comando As SqlCeCommand

    Public Sub New(X_Cmd As SqlCeCommand)
        X_Comando = X_Cmd
    End Sub

    ''' <summary>Keeps the SELECT list's column order: grids read cells by index.</summary>
    Public Function Fill(X_Ds As DataSet, X_Tabella As String) As Integer
        Using X_Cmd As SqliteCommand = X_Comando.Crea()
            Using X_Ad As New SqliteDataAdapter(X_Cmd)
                Return X_Ad.Fill(X_Ds, X_Tabella)
            End Using
        End Using
    End Function
End Class
