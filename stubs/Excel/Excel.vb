' Stand-in for Excel's automation object: CreateObject("Excel.Application") finds Application by
' its ProgId (under Mono, Interaction.CreateObject looks through the .dll and .exe files in the
' program folder). It holds the members Frm_Exp_Log.Esporta_Excel calls late-bound; the cells
' live in memory and Workbook.SaveAs writes them to the named file as tab-separated text.
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("Excel.Application")>
Public Class Application
    Public Property Visible As Boolean = False
    Public Property DisplayAlerts As Boolean = True
    Public ReadOnly Property Workbooks As New Workbooks

    ''' <summary>As Excel gives it: major.minor as text.</summary>
    Public ReadOnly Property Version As String
        Get
            Return "16.0"
        End Get
    End Property
End Class

Public Class Workbooks
    Private X_Libri As New List(Of Workbook)

    Public Function Add() As Workbook
        Dim X_Libro As New Workbook
        X_Libri.Add(X_Libro)
        Return X_Libro
    End Function
End Class

Public Class Workbook
    Private X_Fogli As New List(Of Worksheet) From {New Worksheet}

    Public ReadOnly Property Worksheets(ByVal X_Ind As Integer) As Worksheet
        Get
            Return X_Fogli(X_Ind - 1)
        End Get
    End Property

    ''' <summary>The first sheet, one line a row from row 1 to the last used, cells joined by tabs.</summary>
    Public Sub SaveAs(ByVal X_File As String)
        Dim X_Foglio As Worksheet = X_Fogli(0)
        Using X_Wr As New StreamWriter(X_File, False, New Text.UTF8Encoding(False))
            For X_R As Integer = 1 To X_Foglio.Ultima_Riga
                Dim X_Riga As New List(Of String)
                For X_C As Integer = 1 To X_Foglio.Ultima_Colonna
                    X_Riga.Add(X_Foglio.Testo(X_R, X_C).Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " "))
                Next
                X_Wr.WriteLine(String.Join(vbTab, X_Riga))
            Next
        End Using
    End Sub
End Class

Public Class Worksheet
    Private X_Celle As New Dictionary(Of Long, Object)
    Friend Ultima_Riga As Integer = 0
    Friend Ultima_Colonna As Integer = 0

    Friend Function Testo(ByVal X_R As Integer, ByVal X_C As Integer) As String
        Dim X_Val As Object = Nothing
        If X_Celle.TryGetValue(CLng(X_R) * 100000 + X_C, X_Val) AndAlso X_Val IsNot Nothing Then Return X_Val.ToString
        Return ""
    End Function

    Friend Sub Scrive(ByVal X_R As Integer, ByVal X_C As Integer, ByVal X_Val As Object)
        X_Celle(CLng(X_R) * 100000 + X_C) = X_Val
        Ultima_Riga = Math.Max(Ultima_Riga, X_R)
        Ultima_Colonna = Math.Max(Ultima_Colonna, X_C)
    End Sub

    ''' <summary>Cells(row, column) = value writes the cell; reading it gives that cell as a Range.</summary>
    Public Property Cells(ByVal X_R As Integer, ByVal X_C As Integer) As Object
        Get
            Return New Range(Me, X_R, X_C, X_R, X_C)
        End Get
        Set(ByVal value As Object)
            Scrive(X_R, X_C, value)
        End Set
    End Property

    ''' <summary>An A1-style address, one cell ("A1") or a block ("A1:K1").</summary>
    Public ReadOnly Property Range(ByVal X_Ind As String) As Range
        Get
            Dim X_Parti() As String = X_Ind.ToUpperInvariant.Split(":"c)
            Dim X_Da = Cella(X_Parti(0))
            Dim X_A = Cella(X_Parti(X_Parti.Length - 1))
            Return New Range(Me, X_Da.Item1, X_Da.Item2, X_A.Item1, X_A.Item2)
        End Get
    End Property

    Private Shared Function Cella(ByVal X_Ind As String) As Tuple(Of Integer, Integer)
        Dim X_C As Integer = 0
        Dim X_I As Integer = 0
        Do While X_I < X_Ind.Length AndAlso Char.IsLetter(X_Ind(X_I))
            X_C = X_C * 26 + (AscW(X_Ind(X_I)) - AscW("A"c) + 1)
            X_I += 1
        Loop
        Return Tuple.Create(CInt(X_Ind.Substring(X_I)), X_C)
    End Function
End Class

Public Class Range
    Private X_Foglio As Worksheet
    Private X_R1, X_C1, X_R2, X_C2 As Integer

    Public Property Font As New Font
    Public Property Borders As New Borders
    Public Property HorizontalAlignment As Object
    Public Property MergeCells As Boolean
    Public Property NumberFormat As String = "General"

    Friend Sub New(ByVal X_Fg As Worksheet, ByVal X_Ra As Integer, ByVal X_Ca As Integer, ByVal X_Rb As Integer, ByVal X_Cb As Integer)
        X_Foglio = X_Fg
        X_R1 = X_Ra : X_C1 = X_Ca : X_R2 = X_Rb : X_C2 = X_Cb
    End Sub

    Public ReadOnly Property EntireRow As Range
        Get
            Return New Range(X_Foglio, X_R1, 1, X_R2, 16384)
        End Get
    End Property

    Public ReadOnly Property EntireColumn As Range
        Get
            Return New Range(X_Foglio, 1, X_C1, 1048576, X_C2)
        End Get
    End Property

    ''' <summary>Column widths have no place in the tab-separated text SaveAs writes.</summary>
    Public Sub AutoFit()
    End Sub
End Class

Public Class Font
    Public Property Bold As Boolean
    Public Property Name As String = "Calibri"
    Public Property Size As Double = 11
    Public Property Color As Object
End Class

Public Class Borders
    Public Property LineStyle As Object
    Public Property Weight As Object
End Class
