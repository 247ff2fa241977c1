Module Mod_Internet
	Sub Internet_Test()
		Try
			IF My.Computer.Network.IsAvailable Then		'se il computer è in rete
				If My.Computer.Network.Ping("www.award-site.example") Then			'se il sito è online
					X_Internet = True
				Else
					X_Internet = False
				End If
			Else
				X_Internet = False
			End If
		Catch ex As Exception
			X_Internet = False
		End Try
	End Sub
End Module
