' Stand-in for the two XML callsign lookup services that Qrz.vb and HamQ.vb call: a QRZ-style one
' (/xml?username=..;password=.. then /xml?s=<key>;callsign=..) and a HamQTH-style one
' (/xml.php?u=..&p=.. then /xml.php?id=<key>&callsign=..). Users and stations come from the lists in
' Sito/Servizi; a good login hands out a session key that stays valid while the server runs.
Imports System.Collections.Concurrent
Imports System.IO

''' <summary>
''' Carica_Servizi has to run before the first request: it fills the two user tables and the station
''' table, clearing each first so that a second call replaces them rather than merging. Avvia calls
''' it right after the listener starts. Each request then goes through Legge_Query and takes the
''' login branch when username or u is present; otherwise it checks the key against X_Sessioni. Both
''' services share X_Sessioni, so a key from either login passes on the other. A found station's
''' fields are renamed to each service's element names, and an absent field gives an empty element.
''' Documento puts the XML declaration in front and encodes as UTF-8 without a byte order mark.
''' </summary>
Module Mod_Servizi

    Private X_Utenti_Q As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private X_Utenti_H As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private X_Stazioni As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
    Private X_Sessioni As New ConcurrentDictionary(Of String, String)

    ''' <summary>
    ''' Utenti_Qrz.txt and Utenti_HamQ.txt hold user&lt;password lines; Stazioni.txt a header line of
    ''' field names, then one station a line, fields separated by ';'. Lines starting with # are notes.
    ''' </summary>
    Public Sub Carica_Servizi(ByVal X_Cartella As String)
        Dim X_Dir As String = Path.Combine(X_Cartella, "Servizi")
        Legge_Utenti(Path.Combine(X_Dir, "Utenti_Qrz.txt"), X_Utenti_Q)
        Legge_Utenti(Path.Combine(X_Dir, "Utenti_HamQ.txt"), X_Utenti_H)

        X_Stazioni.Clear()
        Dim X_Campi() As String = Nothing
        For Each X_Riga As String In File.ReadAllLines(Path.Combine(X_Dir, "Stazioni.txt"))
            If X_Riga.Trim = "" OrElse X_Riga.StartsWith("#") Then Continue For
            Dim X_Val() As String = X_Riga.Split(";"c)
            If X_Campi Is Nothing Then
                X_Campi = X_Val
                Continue For
            End If
            Dim X_Staz As New Dictionary(Of String, String)
            For X_I As Integer = 0 To Math.Min(X_Campi.Length, X_Val.Length) - 1
                X_Staz(X_Campi(X_I).Trim) = X_Val(X_I).Trim
            Next
            X_Stazioni(X_Staz("call")) = X_Staz
        Next
    End Sub

    Private Sub Legge_Utenti(ByVal X_File As String, ByVal X_Utenti As Dictionary(Of String, String))
        X_Utenti.Clear()
        For Each X_Riga As String In File.ReadAllLines(X_File)
            If X_Riga.Trim = "" OrElse X_Riga.StartsWith("#") Then Continue For
            Dim X_Val() As String = X_Riga.Split("<"c)
            X_Utenti(X_Val(0).Trim) = X_Val(1).Trim
        Next
    End Sub

    ''' <summary>The query split on both '&amp;' and ';', as the QRZ-style client joins its fields with ';'.</summary>
    Private Function Legge_Query(ByVal X_Query As String) As Dictionary(Of String, String)
        Dim X_Par As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each X_Coppia As String In X_Query.TrimStart("?"c).Split({"&"c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim X_Pos As Integer = X_Coppia.IndexOf("="c)
            If X_Pos > 0 Then X_Par(Uri.UnescapeDataString(X_Coppia.Substring(0, X_Pos))) = Uri.UnescapeDataString(X_Coppia.Substring(X_Pos + 1))
        Next
        Return X_Par
    End Function

    Private Function Accesso(ByVal X_Utenti As Dictionary(Of String, String), ByVal X_User As String, ByVal X_Pwd As String) As String
        If X_User Is Nothing OrElse Not X_Utenti.ContainsKey(X_User) OrElse X_Utenti(X_User) <> X_Pwd Then Return ""
        Dim X_Key As String = Guid.NewGuid().ToString("N")
        X_Sessioni(X_Key) = X_User
        Return X_Key
    End Function

    Private Function Valore(ByVal X_Par As Dictionary(Of String, String), ByVal X_Nome As String) As String
        If X_Par.ContainsKey(X_Nome) Then Return X_Par(X_Nome)
        Return Nothing
    End Function

    Private Function Campo(ByVal X_Staz As Dictionary(Of String, String), ByVal X_Nome As String, ByVal X_Come As String) As XElement
        Dim X_Val As String = ""
        If X_Staz.ContainsKey(X_Nome) Then X_Val = X_Staz(X_Nome)
        Return New XElement(X_Come, X_Val)
    End Function

    Private Function Documento(ByVal X_Radice As XElement) As Byte()
        Return New Text.UTF8Encoding(False).GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf & X_Radice.ToString())
    End Function

    Public Function Risposta_Qrz(ByVal X_Query As String) As Byte()
        Dim X_Par = Legge_Query(X_Query)
        Dim X_Radice As New XElement("QRZDatabase", New XAttribute("version", "1.34"))
        Dim X_Sess As New XElement("Session")
        Dim X_Key As String = Valore(X_Par, "s")

        If X_Par.ContainsKey("username") Then
            X_Key = Accesso(X_Utenti_Q, Valore(X_Par, "username"), Valore(X_Par, "password"))
            If X_Key = "" Then
                X_Sess.Add(New XElement("Error", "Username/password incorrect"))
            Else
                X_Sess.Add(New XElement("Key", X_Key))
            End If
        ElseIf X_Key Is Nothing OrElse Not X_Sessioni.ContainsKey(X_Key) Then
            X_Sess.Add(New XElement("Error", "Session Timeout"))
        Else
            Dim X_Call As String = If(Valore(X_Par, "callsign"), "")
            If X_Stazioni.ContainsKey(X_Call) Then
                Dim X_St = X_Stazioni(X_Call)
                X_Radice.Add(New XElement("Callsign",
                    Campo(X_St, "call", "call"), Campo(X_St, "fname", "fname"), Campo(X_St, "name", "name"),
                    Campo(X_St, "addr1", "addr1"), Campo(X_St, "addr2", "addr2"), Campo(X_St, "zip", "zip"),
                    Campo(X_St, "country", "country"), Campo(X_St, "grid", "grid"), Campo(X_St, "email", "email"),
                    Campo(X_St, "county", "county"), Campo(X_St, "cqzone", "cqzone"), Campo(X_St, "ituzone", "ituzone"),
                    Campo(X_St, "dxcc", "dxcc")))
            Else
                X_Sess.Add(New XElement("Error", "Not found: " & X_Call))
            End If
            X_Sess.Add(New XElement("Key", X_Key))
        End If

        X_Radice.Add(X_Sess)
        Return Documento(X_Radice)
    End Function

    Public Function Risposta_HamQ(ByVal X_Query As String) As Byte()
        Dim X_Par = Legge_Query(X_Query)
        Dim X_Radice As New XElement("HamQTH", New XAttribute("version", "2.7"))
        Dim X_Key As String = Valore(X_Par, "id")

        If X_Par.ContainsKey("u") Then
            X_Key = Accesso(X_Utenti_H, Valore(X_Par, "u"), Valore(X_Par, "p"))
            If X_Key = "" Then
                X_Radice.Add(New XElement("session", New XElement("error", "Wrong user name or password")))
            Else
                X_Radice.Add(New XElement("session", New XElement("session_id", X_Key)))
            End If
        ElseIf X_Key Is Nothing OrElse Not X_Sessioni.ContainsKey(X_Key) Then
            X_Radice.Add(New XElement("session", New XElement("error", "Session does not exist or expired")))
        Else
            Dim X_Call As String = If(Valore(X_Par, "callsign"), "")
            If X_Stazioni.ContainsKey(X_Call) Then
                Dim X_St = X_Stazioni(X_Call)
                X_Radice.Add(New XElement("search",
                    Campo(X_St, "call", "callsign"), Campo(X_St, "fname", "adr_name"),
                    Campo(X_St, "addr1", "adr_street1"), Campo(X_St, "addr2", "adr_city"), Campo(X_St, "zip", "adr_zip"),
                    Campo(X_St, "country", "adr_country"), Campo(X_St, "dxcc", "adif"), Campo(X_St, "grid", "grid"),
                    Campo(X_St, "email", "email"), Campo(X_St, "cqzone", "cq"), Campo(X_St, "ituzone", "itu"),
                    Campo(X_St, "continent", "continent")))
            Else
                X_Radice.Add(New XElement("session", New XElement("error", "Callsign not found")))
            End If
        End If

        Return Documento(X_Radice)
    End Function

End Module
