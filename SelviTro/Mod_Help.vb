''' <summary>
''' Opens topic X_Sc from the _Ita CHM beside the executable when X_Lang_Value is 0, otherwise the
''' _Eng one, unless an hh process already runs.
''' </summary>
Module Mod_Help
	'- CHM HELP SYSAREX
	Sub Apre_CHM(ByVal X_Sc As String, ByVal X_Form As Form)
		Dim Name As Process() = Process.GetProcessesByName("hh", My.Computer.Name)
		If Name.Length > 0 Then Exit Sub

		If X_Lang_Value = 0 Then
			Help.ShowHelp(X_Form, Application.StartupPath & "/Sysarex_Att_Ita.chm", HelpNavigator.Topic, X_Sc)
		Else
			Help.ShowHelp(X_Form, Application.StartupPath & "/Sysarex_Att_Eng.chm", HelpNavigator.Topic, X_Sc)
		End If
	End Sub
End Module
