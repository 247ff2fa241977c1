' Stand-in for the award's web site: a small HTTP server on 127.0.0.1 that serves the update site
' kept in the Sito folder beside the program (software version file, update zip, data and book
' version files, numbered update scripts) and answers the two XML callsign lookup services
' (Mod_Servizi.vb). Start: mono AwardSite.exe <porta> [<cartella del sito>]
Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports System.Threading

Public Module Mod_Sito

    Sub Main(ByVal X_Arg() As String)
        Dim X_Porta As Integer = 8765
        Dim X_Cartella As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sito")

        If X_Arg.Length > 0 Then X_Porta = CInt(X_Arg(0))
        If X_Arg.Length > 1 Then X_Cartella = X_Arg(1)

        Avvia(X_Porta, X_Cartella)
        Console.WriteLine("AwardSite: http://127.0.0.1:" & X_Porta & "/  (" & X_Cartella & ")")
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Starts listening on 127.0.0.1:X_Porta and answers every request on the thread pool; the
    ''' returned listener stops the server with Close.
    ''' </summary>
    Public Function Avvia(ByVal X_Porta As Integer, ByVal X_Cartella As String) As HttpListener
        Dim X_List As New HttpListener
        X_List.Prefixes.Add("http://127.0.0.1:" & X_Porta & "/")
        X_List.Start()
        Carica_Servizi(X_Cartella)

        Dim X_Th As New Thread(Sub()
                                   Do While X_List.IsListening
                                       Dim X_Ctx As HttpListenerContext
                                       Try
                                           X_Ctx = X_List.GetContext()
                                       Catch ex As Exception
                                           Exit Do
                                       End Try
                                       ThreadPool.QueueUserWorkItem(Sub() Risponde(X_Ctx, X_Cartella))
                                   Loop
                               End Sub)
        X_Th.IsBackground = True
        X_Th.Start()
        Return X_List
    End Function

    Private Sub Risponde(ByVal X_Ctx As HttpListenerContext, ByVal X_Cartella As String)
        Dim X_Percorso As String = Uri.UnescapeDataString(X_Ctx.Request.Url.AbsolutePath)
        Dim X_Corpo As Byte() = Nothing
        Dim X_Tipo As String = "text/plain; charset=utf-8"

        Try
            Select Case X_Percorso
                Case "/xml"
                    X_Corpo = Risposta_Qrz(X_Ctx.Request.Url.Query)
                    X_Tipo = "text/xml; charset=utf-8"
                Case "/xml.php"
                    X_Corpo = Risposta_HamQ(X_Ctx.Request.Url.Query)
                    X_Tipo = "text/xml; charset=utf-8"
                Case Else
                    X_Corpo = Legge_File_Sito(X_Cartella, X_Percorso)
                    If X_Percorso.EndsWith(".zip", StringComparison.OrdinalIgnoreCase) Then X_Tipo = "application/zip"
            End Select

            If X_Corpo Is Nothing Then
                X_Ctx.Response.StatusCode = 404
                X_Corpo = Text.Encoding.UTF8.GetBytes("Not found: " & X_Percorso)
            End If
        Catch ex As Exception
            X_Ctx.Response.StatusCode = 500
            X_Corpo = Text.Encoding.UTF8.GetBytes(ex.Message)
        End Try

        Console.WriteLine(DateTime.UtcNow.ToString("HH:mm:ss") & " " & X_Ctx.Request.HttpMethod & " " & X_Ctx.Request.RawUrl & " " & X_Ctx.Response.StatusCode)
        ' A client that went away must not end the server.
        Try
            X_Ctx.Response.ContentType = X_Tipo
            X_Ctx.Response.ContentLength64 = X_Corpo.Length
            X_Ctx.Response.OutputStream.Write(X_Corpo, 0, X_Corpo.Length)
            X_Ctx.Response.Close()
        Catch ex As Exception
            X_Ctx.Response.Abort()
        End Try
    End Sub

    ''' <summary>
    ''' A file of the site as it is. A .zip that is not there as a file is built from the folder of
    ''' the same name without ".zip": its files become flat entries, as Agg_Gen expects them.
    ''' </summary>
    Private Function Legge_File_Sito(ByVal X_Cartella As String, ByVal X_Percorso As String) As Byte()
        Dim X_File As String = Path.Combine(X_Cartella, X_Percorso.TrimStart("/"c).Replace("/"c, Path.DirectorySeparatorChar))

        If File.Exists(X_File) Then Return File.ReadAllBytes(X_File)

        Dim X_Dir As String = Path.ChangeExtension(X_File, Nothing)
        If Not X_File.EndsWith(".zip", StringComparison.OrdinalIgnoreCase) OrElse Not Directory.Exists(X_Dir) Then Return Nothing

        Using X_Mem As New MemoryStream
            Using X_Zip As New ZipArchive(X_Mem, ZipArchiveMode.Create, True)
                For Each X_Nome As String In Directory.GetFiles(X_Dir)
                    Using X_Ent As Stream = X_Zip.CreateEntry(Path.GetFileName(X_Nome)).Open()
                        Dim X_Dati As Byte() = File.ReadAllBytes(X_Nome)
                        X_Ent.Write(X_Dati, 0, X_Dati.Length)
                    End Using
                Next
            End Using
            Return X_Mem.ToArray()
        End Using
    End Function

End Module
