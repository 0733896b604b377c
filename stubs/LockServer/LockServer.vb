Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Stand-in for the lock server that Form1_Load asks (http://lock-host.example/Lock.txt), reached
''' through the http_proxy setting. It listens on loopback only and refuses every request, always:
''' its reply text holds no "0". Usage: LockServer.exe PORT (0 takes any free port). It prints the
''' port it listens on, then the request line of each request it refuses.
''' </summary>
Module LockServer

    Const Refusal As String = "1"

    Sub Main(args() As String)
        Dim Listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        Listener.Start()
        Console.WriteLine("Listening on 127.0.0.1:" & CType(Listener.LocalEndpoint, IPEndPoint).Port)
        Console.Out.Flush()
        Do
            Using Client As TcpClient = Listener.AcceptTcpClient()
                Dim Flux As NetworkStream = Client.GetStream()
                Dim Lecteur As New StreamReader(Flux, Encoding.ASCII)
                Dim Ligne As String = Lecteur.ReadLine()
                Console.WriteLine(Ligne)
                Console.Out.Flush()
                While Not String.IsNullOrEmpty(Ligne)
                    Ligne = Lecteur.ReadLine()
                End While
                Dim Reponse As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf &
                    "Content-Type: text/plain" & vbCrLf & "Content-Length: " & Refusal.Length & vbCrLf &
                    "Connection: close" & vbCrLf & vbCrLf & Refusal)
                Flux.Write(Reponse, 0, Reponse.Length)
            End Using
        Loop
    End Sub

End Module
