' Stand-in for the web servers TSViewer reads (TeamSpeak status picture, game-server banners,
' update server, radio stations). A proxy on 127.0.0.1 that answers http://host/path and, after
' CONNECT, https requests as that host from the file <web folder>/<host>/<path> ("index" for a
' bare /), 404 where no file is. Usage: WebStub <port> <web folder> <certificate.pfx>
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

Module WebStub

    Private web_ordner As String
    Private zertifikat As X509Certificate2

    Sub Main(ByVal args As String())
        web_ordner = args(1)
        zertifikat = New X509Certificate2(args(2), "")
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("WebStub: 127.0.0.1:" & args(0) & " serves " & web_ordner)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Bearbeiten(client))
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    Private Sub Bearbeiten(ByVal client As TcpClient)
        Try
            Using client
                Dim strom As Stream = client.GetStream()
                Dim teile As String() = Kopf_lesen(strom).Split(" "c)
                ' Only the first line of the request is used, and all headers are ignored.
                If teile(0) = "CONNECT" Then
                    Dim host As String = teile(1).Split(":"c)(0)
                    Schreiben(strom, "HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                    Dim ssl As New SslStream(strom)
                    ssl.AuthenticateAsServer(zertifikat)
                    teile = Kopf_lesen(ssl).Split(" "c)
                    Antworten(ssl, host, teile(1))
                Else
                    Dim adresse As New Uri(teile(1))
                    Antworten(strom, adresse.Host, adresse.AbsolutePath)
                End If
            End Using
        Catch ex As Exception
            Console.WriteLine("WebStub: " & ex.Message)
        End Try
    End Sub

    Private Sub Antworten(ByVal strom As Stream, ByVal host As String, ByVal pfad As String)
        ' Every method is answered like GET, and the query string is cut off, so URLs that differ
        ' only in their query get the same file, unlike a live server.
        pfad = pfad.Split("?"c)(0).TrimStart("/"c)
        If pfad.Length = 0 Then pfad = "index"
        Dim datei As String = Path.Combine(web_ordner, host, pfad.Replace("/"c, Path.DirectorySeparatorChar))
        Console.WriteLine("WebStub: " & host & "/" & pfad)
        If File.Exists(datei) Then
            Dim inhalt As Byte() = File.ReadAllBytes(datei)
            Schreiben(strom, "HTTP/1.1 200 OK" & vbCrLf & "Content-Length: " & inhalt.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            strom.Write(inhalt, 0, inhalt.Length)
        Else
            Schreiben(strom, "HTTP/1.1 404 Not Found" & vbCrLf & "Content-Length: 0" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        End If
        strom.Flush()
    End Sub

    ' Reads the request head up to the blank line and returns its first line.
    Private Function Kopf_lesen(ByVal strom As Stream) As String
        Dim kopf As New StringBuilder
        Do
            Dim b As Integer = strom.ReadByte()
            If b < 0 Then Exit Do
            kopf.Append(ChrW(b))
        Loop Until kopf.ToString.EndsWith(vbCrLf & vbCrLf)
        Return kopf.ToString.Split(New String() {vbCrLf}, StringSplitOptions.None)(0)
    End Function

    Private Sub Schreiben(ByVal strom As Stream, ByVal text As String)
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(text)
        strom.Write(bytes, 0, bytes.Length)
    End Sub

End Module
