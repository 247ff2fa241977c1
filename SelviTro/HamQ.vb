Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Xml

''' <summary>
''' Fetches XML from a web service with WebClient, loads it into the shared HAMQ_Data DataSet with
''' an inferred schema, and copies fields into shared module-level variables. Chiama_HamQ reads a
''' session reply and stores its session_id in Xml_Sess_H and X_HamQ_Key. Legge_Call_H puts that id
''' into its lookup URL, so it needs an earlier successful Chiama_HamQ. Both report failure through
''' X_Err_HamQ and a resource message in X_Err_St_HamQ.
''' </summary>
Module HamQ

    ''' <summary>
    ''' An inferred schema only has columns for elements present in the reply, so a missing field
    ''' returns "" instead of throwing.
    ''' </summary>
    Function HAMQ_Field(ByRef dr As DataRow, ByVal field As String) As String
        If dr.Table.Columns.Contains(field) = True Then
            Return dr.Item(field).ToString
        Else
            Return ""
        End If
    End Function

    Sub Chiama_HamQ(ByVal url As String)

        X_Err_HamQ = False

        Try
            HAMQ_Data.Clear()

            X_Web_Client = New System.Net.WebClient

            X_Strm = X_Web_Client.OpenRead(url)
            ' InferSchema names tables after XML elements, which is why the checks below look for
            ' "HamQTH", "session" and "search".
            HAMQ_Data.ReadXml(XmlReader.Create(X_Strm, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Ignore, .XmlResolver = Nothing}), XmlReadMode.InferSchema)

            X_Strm.Close()

            If Not HAMQ_Data.Tables.Contains("HamQTH") Then
                X_Err_HamQ = True
                X_Err_St_HamQ = My.Resources.ResourceManager.GetString("String" & Trim$(Str$(180 + X_Lang_Value)))
                Exit Sub
            End If

            Dim drH As DataRow = HAMQ_Data.Tables("HamQTH").Rows(0)

            ' A reply with HamQTH but no session row throws here and ends in the Catch, giving
            ' message 118 instead of 180.
            drH = HAMQ_Data.Tables("session").Rows(0)
            Xml_Sess_H = HAMQ_Field(drH, "session_id")
            Xml_Error_H = HAMQ_Field(drH, "error")
            X_HamQ_Key = Xml_Sess_H
            ' An empty or missing session_id marks the service offline.
            If Xml_Sess_H.Length > 0 Then
                X_HamQ_is_Online = True
            Else
                X_HamQ_is_Online = False
            End If

        Catch ex As Exception
            If X_Strm IsNot Nothing Then X_Strm.Close()
            If X_Web_Client IsNot Nothing Then X_Web_Client.Dispose()
            ' Any exception, network or parsing, gives message 118.
            X_Err_HamQ = True
            X_Err_St_HamQ = My.Resources.ResourceManager.GetString("String" & Trim$(Str$(118 + X_Lang_Value)))
            Exit Sub
        End Try

    End Sub


    Sub Legge_Call_H(ByVal cs As String)

        ' Calls shorter than three characters return without clearing X_Err_HamQ or X_QH_Str, so
        ' earlier values remain.
        If cs.Length < 3 Then Exit Sub

        Dim X_Url As String = X_H_Url & "id=" & Xml_Sess_H & "&callsign=" & cs & "&prg=SysarexAward"

        X_Err_HamQ = False

        Try
            HAMQ_Data.Clear()

            X_Web_Client = New System.Net.WebClient

            X_Strm = X_Web_Client.OpenRead(X_Url)
            HAMQ_Data.ReadXml(XmlReader.Create(X_Strm, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Ignore, .XmlResolver = Nothing}), XmlReadMode.InferSchema)

            X_Strm.Close()

            If Not HAMQ_Data.Tables.Contains("HamQTH") Then
                X_Err_HamQ = True
                X_Err_St_HamQ = My.Resources.ResourceManager.GetString("String" & Trim$(Str$(119 + X_Lang_Value)))
                Exit Sub
            End If

            Dim drH As DataRow = HAMQ_Data.Tables("HamQTH").Rows(0)

            ' A reply without a search row throws and ends in the Catch with message 118.
            drH = HAMQ_Data.Tables("search").Rows(0)
            X_QH_Str(0) = HAMQ_Field(drH, "adr_name")
            X_QH_Str(2) = HAMQ_Field(drH, "adr_street1")
            X_QH_Str(3) = HAMQ_Field(drH, "adr_street2")
            X_QH_Str(4) = HAMQ_Field(drH, "adr_city")
            X_QH_Str(5) = HAMQ_Field(drH, "adr_zip")
            X_QH_Str(6) = HAMQ_Field(drH, "grid")
            X_QH_Str(7) = HAMQ_Field(drH, "adr_country")
            X_QH_Str(8) = HAMQ_Field(drH, "email")
            X_QH_Str(9) = HAMQ_Field(drH, "eqsl")
            X_QH_Str(10) = HAMQ_Field(drH, "qsl")
            X_QH_Str(11) = HAMQ_Field(drH, "cq")
            X_QH_Str(12) = HAMQ_Field(drH, "itu")
            X_QH_Str(13) = HAMQ_Field(drH, "continent")
            X_QH_Str(14) = HAMQ_Field(drH, "adif")
            ' With only one street line the result ends in a space: "Via Roma 1" and "" give "Via
            ' Roma 1 ".
            X_QH_Str(20) = X_QH_Str(2) & " " & X_QH_Str(3)

            ' X_Error is cleared only when every field was read.
            X_Error = False

        Catch ex As Exception
            If X_Strm IsNot Nothing Then X_Strm.Close()
            If X_Web_Client IsNot Nothing Then X_Web_Client.Dispose()
            X_Err_HamQ = True
            X_Err_St_HamQ = My.Resources.ResourceManager.GetString("String" & Trim$(Str$(118 + X_Lang_Value)))
            Exit Sub
        End Try

    End Sub

End Module
