''' <summary>
''' Fetches XML replies from a lookup service over HTTP into the shared DataSet QRZ_Data. Chiama_QRZ
''' opens a session and keeps its key, then Legge_Call_Q uses that key to fill X_QH_Str for one call
''' sign. Both clear the DataSet first and treat a reply without a QRZDatabase table as an error.
''' Both report failures through X_Err_Qrz and a resource string whose number is offset by
''' X_Lang_Value.
''' </summary>
Module Qrz
    Dim x_form_num As Integer
    ''' <summary>
    ''' Returns an empty string for any column the reply lacks, since the inferred schema holds only
    ''' the fields that reply contained.
    ''' </summary>
    Public Function QRZ_Field(ByRef dr As DataRow, ByVal field As String) As String
        If dr.Table.Columns.Contains(field) Then
            Return dr(field).ToString()
        Else
            Return ""
        End If
    End Function

    Public Sub Chiama_QRZ(ByVal url As String)
        X_Err_Qrz = False
        Try
            QRZ_Data.Clear()
            X_Web_Client = New Net.WebClient
            X_Strm = X_Web_Client.OpenRead(url)
            QRZ_Data.ReadXml(X_Strm, XmlReadMode.InferSchema)
            X_Strm.Close()
            If Not QRZ_Data.Tables.Contains("QRZDatabase") Then
                X_Err_Qrz = True
                ' Str pads positive numbers with a leading space, hence Trim; with X_Lang_Value 0
                ' the key is String113.
                X_Err_St_Qrz = My.Resources.ResourceManager.GetString("String" & Trim(Str(113 + X_Lang_Value)))
                Exit Sub
            End If
            Dim dr As DataRow
            dr = QRZ_Data.Tables("QRZDatabase").Rows(0)
            dr = QRZ_Data.Tables("Session").Rows(0)
            Xml_Sess_Q = QRZ_Field(dr, "Key")
            Xml_Error_Q = QRZ_Field(dr, "Error")
            Xml_Mess_Q = QRZ_Field(dr, "Message")

            X_Qrz_Key = Xml_Sess_Q
            ' The session counts as online only when the reply carried a non-empty Key.
            If Xml_Sess_Q.Length > 0 Then
                X_Qrz_is_Online = True
            Else
                X_Qrz_is_Online = False
            End If

        Catch ex As Exception
            X_Err_Qrz = True
            X_Err_St_Qrz = My.Resources.ResourceManager.GetString("String" & Trim(Str(114 + X_Lang_Value)))
        Finally
            If X_Strm IsNot Nothing Then X_Strm.Close()
            If X_Web_Client IsNot Nothing Then X_Web_Client.Dispose()
        End Try
    End Sub

    Public Sub Legge_Call_Q(ByVal X_Sc As String)
        ' Call signs shorter than three characters return at once, leaving X_Err_Qrz and X_QH_Str
        ' unchanged.
        If X_Sc.Length < 3 Then Exit Sub
        Dim x_url = X_Q_Url & "?s=" & Xml_Sess_Q & ";callsign=" & X_Sc
        X_Err_Qrz = False
        Dim dr, dr_1 As DataRow
        Try
            QRZ_Data.Clear()
            X_Web_Client = New Net.WebClient
            X_Strm = X_Web_Client.OpenRead(x_url)
            QRZ_Data.ReadXml(X_Strm, XmlReadMode.InferSchema)
            X_Strm.Close()
            If Not QRZ_Data.Tables.Contains("QRZDatabase") Then
                X_Err_Qrz = True
                X_Err_St_Qrz = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(137 + X_Lang_Value)))
                Exit Sub
            End If
            dr_1 = QRZ_Data.Tables("QRZDatabase").Rows(0)
            dr_1 = QRZ_Data.Tables("Session").Rows(0)
            ' A reply without a Callsign table makes Tables return Nothing, so this line throws
            ' and the Catch branch reports resource String136 plus the language offset.
            dr = QRZ_Data.Tables("Callsign").Rows(0)

            X_QH_Str(0) = QRZ_Field(dr, "name")
            X_QH_Str(1) = QRZ_Field(dr, "fname")
            X_QH_Str(2) = QRZ_Field(dr, "addr1")
            X_QH_Str(3) = QRZ_Field(dr, "addr2")
            X_QH_Str(4) = QRZ_Field(dr, "land")
            X_QH_Str(5) = QRZ_Field(dr, "zip")
            X_QH_Str(6) = QRZ_Field(dr, "grid")
            X_QH_Str(7) = QRZ_Field(dr, "country")
            X_QH_Str(8) = QRZ_Field(dr, "email")
            X_QH_Str(9) = QRZ_Field(dr, "eqsl")
            X_QH_Str(10) = QRZ_Field(dr, "mqsl")
            X_QH_Str(11) = QRZ_Field(dr, "cqzone")
            X_QH_Str(12) = QRZ_Field(dr, "ituzone")
            X_QH_Str(13) = QRZ_Field(dr, "county")
            X_QH_Str(14) = QRZ_Field(dr, "dxcc")
            ' Slot 20 joins both address lines with a space; slots 15 to 19 are not written here.
            X_QH_Str(20) = X_QH_Str(2) & " " & X_QH_Str(3)
            X_Error = False

        Catch ex As Exception
            X_Err_Qrz = True
            X_Err_St_Qrz = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(136 + X_Lang_Value)))
        Finally
            If X_Strm IsNot Nothing Then X_Strm.Close()
        End Try
    End Sub
End Module
