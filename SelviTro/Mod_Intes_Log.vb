Imports System.IO
Imports System.Data.SqlServerCe

Module Mod_Intes_Log
    Dim X_Con_Dbg As New System.Data.SqlServerCe.SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=<DB_PASSWORD>")
    Dim X_Cmd As SqlCeCommand
    ''' <summary>
    ''' Shared line buffer; each case fills its slots from index 0 before writing, so text left from
    ''' an earlier call is never written.
    ''' </summary>
    Dim X_Line(15) As String

	''' <summary>
	''' Writes an ADIF header to X_Percorso: X_Sc 1 writes nine lines, X_Sc 2 adds a GEN_AT field
	''' and writes ten, and any other value writes nothing.
	''' </summary>
	Sub Intest_Log(ByVal X_Sc As Integer, ByVal X_Percorso As String)
		Select Case X_Sc
			Case 1		'Sysarex APList
				Dim X_Tw As StreamWriter
				X_Line(0) = "<ADIF_VER:4>3.12"
				' Each tag carries the length of its value: if the date and time joined by a space
				' make 15 characters, the tag reads <CREATO_TIMESTAMP:15>.
				X_Line(1) = "<CREATO_TIMESTAMP:" & Trim$(CStr(Len(X_Date_Code & " " & X_Time_Code))) & ">" & X_Date_Code & " " & X_Time_Code
				' Str$ puts a leading space before a positive number, so a four-digit year gives a
				' length of 14 + 5 = 19.
				X_Line(2) = "<PROGRAMID:" & Trim$(CStr(Len("C.O.T.A. Award" & Str$(X_Year)))) & ">C.O.T.A. Award" & Str$(X_Year)
				X_Line(3) = "<PROGRAMVERSION:" & Trim$(CStr(Len(X_Vers_Num))) & ">" & X_Vers_Num
				X_Line(4) = "<USERDEF1:6:>GEN_QS"
				X_Line(5) = "<USERDEF2:7:S>QSO_ANN"
				X_Line(6) = "<USERDEF3:9:N>POINT_QSO"
				X_Line(7) = "<EOH>"
				X_Line(8) = " "			'riga bianca

				' CreateText replaces any existing file, so earlier contents at X_Percorso are
				' lost.
				X_Tw = File.CreateText(X_Percorso)
				For Fld As Integer = 0 To 8
					'Scrive un campo del file
					X_Tw.WriteLine(X_Line(Fld))
				Next
				' Close flushes the buffered lines to disk and releases the file.
				X_Tw.Close()

			Case 2		'Sysarex Att_PC
				Dim X_Tw As StreamWriter
				X_Line(0) = "<ADIF_VER:4>3.12"
				X_Line(1) = "<CREATO_TIMESTAMP:" & Trim$(CStr(Len(X_Date_Code & " " & X_Time_Code))) & ">" & X_Date_Code & " " & X_Time_Code
				X_Line(2) = "<PROGRAMID:" & Trim$(CStr(Len("C.O.T.A. Award" & Str$(X_Year)))) & ">C.O.T.A. Award" & Str$(X_Year)
				X_Line(3) = "<PROGRAMVERSION:" & Trim$(CStr(Len(X_Vers_Num))) & ">" & X_Vers_Num
				X_Line(4) = "<USERDEF0:6:S>GEN_AT"
				X_Line(5) = "<USERDEF1:6:S>GEN_QS"
				X_Line(6) = "<USERDEF2:7:S>QSO_ANN"
				X_Line(7) = "<USERDEF3:9:N>POINT_QSO"
				X_Line(8) = "<EOH>"
				X_Line(9) = " "			'riga bianca

				X_Tw = File.CreateText(X_Percorso)
				For Fld As Integer = 0 To 9
					'Scrive un campo del file
					X_Tw.WriteLine(X_Line(Fld))
				Next
				X_Tw.Close()

		End Select
	End Sub
End Module
