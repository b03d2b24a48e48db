' Stand-in for the mail server smtp.free.fr (not to be had here): a small SMTP server run under Mono.
' It answers EHLO, STARTTLS (TLS 1.0 accepted), AUTH LOGIN (any login is accepted, in place of the
' provider's sign-in), MAIL, RCPT, DATA and QUIT, and writes each message, as received, to its own
' file in the folder given.
' Usage : mono SmtpStub.exe <certificat.pfx> <dossier des messages> [port]
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Authentication
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

Module Serveur

    Sub Main(args As String())
        Dim certificat As New X509Certificate2(args(0), "")
        Dim dossier As String = args(1)
        Directory.CreateDirectory(dossier)
        ' Listens only on the loopback address and serves one connection at a time, whereas the
        ' public server takes many remote clients side by side.
        Dim ecoute As New TcpListener(IPAddress.Loopback, If(args.Length > 2, CInt(args(2)), 25))
        ecoute.Start()
        Do
            Using client As TcpClient = ecoute.AcceptTcpClient()
                Try
                    Servir(client.GetStream(), certificat, dossier)
                Catch ex As Exception
                    Console.Error.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Private Sub Servir(flux As Stream, certificat As X509Certificate2, dossier As String)
        Dim lecteur As New StreamReader(flux, New UTF8Encoding(False))
        Dim ecrivain As New StreamWriter(flux, New UTF8Encoding(False)) With {.NewLine = vbCrLf, .AutoFlush = True}
        Dim chiffre As Boolean = False
        ecrivain.WriteLine("220 smtp.free.fr ESMTP")
        Do
            Dim ligne As String = lecteur.ReadLine()
            If ligne Is Nothing Then Exit Sub
            Dim commande As String = ligne.Split(" "c)(0).ToUpperInvariant()
            Select Case commande
                Case "EHLO"
                    ecrivain.WriteLine("250-smtp.free.fr")
                    ecrivain.WriteLine(If(chiffre, "250-AUTH LOGIN", "250-STARTTLS"))
                    ecrivain.WriteLine("250 OK")
                ' MAIL and RCPT get 250 whatever their address and in any order, with none of the
                ' command-sequence checks a real SMTP server applies.
                Case "HELO", "MAIL", "RCPT", "RSET", "NOOP"
                    ecrivain.WriteLine("250 OK")
                Case "STARTTLS"
                    ecrivain.WriteLine("220 Pret pour TLS")
                    Dim ssl As New SslStream(flux, False)
                    ssl.AuthenticateAsServer(certificat, False, SslProtocols.Tls Or SslProtocols.Tls12, False)
                    flux = ssl
                    lecteur = New StreamReader(flux, New UTF8Encoding(False))
                    ecrivain = New StreamWriter(flux, New UTF8Encoding(False)) With {.NewLine = vbCrLf, .AutoFlush = True}
                    chiffre = True
                Case "AUTH"
                    ecrivain.WriteLine("334 VXNlcm5hbWU6")
                    lecteur.ReadLine()
                    ecrivain.WriteLine("334 UGFzc3dvcmQ6")
                    lecteur.ReadLine()
                    ecrivain.WriteLine("235 Authentification reussie")
                Case "DATA"
                    ecrivain.WriteLine("354 Terminez par <CRLF>.<CRLF>")
                    Dim message As New StringBuilder()
                    ligne = lecteur.ReadLine()
                    Do Until ligne Is Nothing OrElse ligne = "."
                        If ligne.StartsWith(".") Then ligne = ligne.Substring(1)
                        message.Append(ligne).Append(vbCrLf)
                        ligne = lecteur.ReadLine()
                    Loop
                    File.WriteAllText(Path.Combine(dossier, DateTime.Now.ToString("yyyyMMdd-HHmmss-fffffff") & ".eml"), message.ToString())
                    ecrivain.WriteLine("250 OK message enregistre")
                Case "QUIT"
                    ecrivain.WriteLine("221 Au revoir")
                    Exit Sub
                Case Else
                    ecrivain.WriteLine("502 Commande non reconnue")
            End Select
        Loop
    End Sub

End Module
