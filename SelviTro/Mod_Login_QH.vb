''' <summary>
''' Builds login query strings from stored URLs and credentials and passes them to Chiama_QRZ or
''' Chiama_HamQ.
''' </summary>
Module Mod_Login_QH
	Public Sub Login_Qrz()
		Dim X_Str As String
		
		X_Str = X_Q_Url & "?username=" & X_Qrz_User & ";password=" & X_Qrz_Pwd
		Call Chiama_QRZ(X_Str)
		
	End Sub
	
	Public Sub Login_HamQ()
		Dim X_Str As String
		
		X_Str = X_H_Url & "u=" & X_HamQ_User & "&p=" & X_HamQ_Pwd
		Call Chiama_HamQ(X_Str)
		
	End Sub
End Module
