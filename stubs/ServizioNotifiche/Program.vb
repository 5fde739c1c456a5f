' Stands in for the vendor's push-notification web service (the back-end of the guests' phone app),
' which InviaNotificaPushApp and InviaNotificaPushComunicazioneApp call. It answers from the devices
' registered in webservicesyderel.Tokens; nothing is really sent: a registered device counts as reached.
' Run: mono ServizioNotifiche.exe [address, default http://127.0.0.1:8089/]
Module Program
    Const Server As String = "Host=127.0.0.1;Port=5432;Username=syderel;Password=syderel;Pooling=false;Database="

    Sub Main(ByVal Argomenti As String())
        Dim Ascoltatore As New System.Net.HttpListener
        Ascoltatore.Prefixes.Add(If(Argomenti.Length > 0, Argomenti(0), "http://127.0.0.1:8089/"))
        Ascoltatore.Start()
        Do
            Dim Contesto As System.Net.HttpListenerContext = Ascoltatore.GetContext()
            Dim Risposta As String
            Try
                Dim Dati = System.Web.HttpUtility.ParseQueryString(New System.IO.StreamReader(Contesto.Request.InputStream, System.Text.Encoding.UTF8).ReadToEnd())
                Risposta = Rispondi(Contesto.Request.Url.AbsolutePath.Trim("/"c), Dati)
            Catch ex As Exception
                Risposta = Esito(0, ex.Message)
            End Try
            Console.WriteLine(Now & " " & Contesto.Request.Url.AbsolutePath & " " & Risposta)
            Try
                Dim Corpo As Byte() = System.Text.Encoding.UTF8.GetBytes(Risposta)
                Contesto.Response.ContentType = "application/json; charset=utf-8"
                Contesto.Response.OutputStream.Write(Corpo, 0, Corpo.Length)
                Contesto.Response.Close()
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
        Loop
    End Sub

    ' /notifica: IDStruttura, CodiceOspite (+ Data, Messaggio) → the guest's devices.
    ' /comunicazione: IDStruttura, NomeDB, IndiceComunicazione → every guest's devices of the hotel
    ' (TipoComunicazione G) or those of the guest in Ospite, "Camera: 101 (code)" (O).
    Function Rispondi(ByVal Percorso As String, ByVal Dati As System.Collections.Specialized.NameValueCollection) As String
        Select Case Percorso
            Case "notifica"
                Return Esito(Dispositivi(Dati("IDStruttura"), Dati("CodiceOspite"), False), "Nessun dispositivo registrato per l'ospite " & Dati("CodiceOspite"))
            Case "comunicazione"
                Using Cn As New Npgsql.NpgsqlConnection(Server & LCase(Dati("NomeDB")))
                    Cn.Open()
                    Dim Cmd As New Npgsql.NpgsqlCommand("select tipocomunicazione, ospite from tabellacomunicazioni where indice = @i", Cn)
                    Cmd.Parameters.AddWithValue("i", CInt(Val(Dati("IndiceComunicazione"))))
                    Using Rd = Cmd.ExecuteReader()
                        If Not Rd.Read() Then Return Esito(0, "Comunicazione non trovata")
                        Dim Codice As String = System.Text.RegularExpressions.Regex.Match(Rd(1) & "", "\(([^()]*)\)\s*$").Groups(1).Value
                        Return Esito(Dispositivi(Dati("IDStruttura"), Codice, Rd(0) & "" <> "O"), "Nessun dispositivo registrato per i destinatari")
                    End Using
                End Using
        End Select
        Return Esito(0, "Richiesta non riconosciuta")
    End Function

    Function Dispositivi(ByVal IDStruttura As String, ByVal CodiceOspite As String, ByVal TuttiGliOspiti As Boolean) As Long
        Using Cn As New Npgsql.NpgsqlConnection(Server & "webservicesyderel")
            Cn.Open()
            Dim Cmd As New Npgsql.NpgsqlCommand("select count(*) from tokens where idstruttura = @s and attivo = 1 and coalesce(riepilogoweb, 0) = 0 and codiceospite <> '' and (@t or codiceospite = @c)", Cn)
            Cmd.Parameters.AddWithValue("s", IDStruttura & "")
            Cmd.Parameters.AddWithValue("c", CodiceOspite & "")
            Cmd.Parameters.AddWithValue("t", TuttiGliOspiti)
            Return CLng(Cmd.ExecuteScalar())
        End Using
    End Function

    ' Devices reached > 0: "status": true and "Notifica Inviata"; else "status": false with Errore.
    Function Esito(ByVal Raggiunti As Long, ByVal Errore As String) As String
        If Raggiunti > 0 Then Return "{""status"": true, ""message"": ""Notifica Inviata"", ""dispositivi"": " & Raggiunti & "}"
        Return "{""status"": false, ""message"": """ & Errore.Replace("\", "\\").Replace("""", "\""") & """}"
    End Function
End Module
