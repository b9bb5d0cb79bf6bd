' Stand-in for the web hosts that PFrequency reads (files.example for the database version,
' downloads.example for the manual), which cannot be had here. It is the program's HTTP proxy on
' 127.0.0.1: a proxy-form GET gets the file sites/<host>/<path>, a CONNECT gets a TLS tunnel, with a
' certificate made at start with openssl and trusted with cert-sync --user, in which the GET is
' answered the same way. An unknown path gets 404.
' Start: mono Mandataire.exe <port> <sites folder>, then http_proxy=https_proxy=http://127.0.0.1:<port>.
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

Module Mandataire
    Private sites As String
    Private certificat As X509Certificate2

    Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8118)
        sites = Path.GetFullPath(If(args.Length > 1, args(1), "sites"))
        certificat = Certifier()
        Dim ecoute As New TcpListener(IPAddress.Loopback, port)
        ecoute.Start()
        Console.WriteLine("Mandataire prêt sur 127.0.0.1:" & port & ", fichiers de " & sites)
        Do
            Dim client As TcpClient = ecoute.AcceptTcpClient()
            Dim fil As New Threading.Thread(Sub() Servir(client))
            fil.IsBackground = True
            fil.Start()
        Loop
    End Sub

    ' Un certificat pour les deux hôtes, que Mono accepte une fois importé dans le magasin de
    ' l'utilisateur. Il est fait au premier démarrage puis repris, pour que deux mandataires lancés
    ' l'un après l'autre restent tous deux reconnus.
    Private Function Certifier() As X509Certificate2
        Dim dossier As String = Path.Combine(Path.GetTempPath(), "pfrequency-mandataire")
        Directory.CreateDirectory(dossier)
        If Not File.Exists(Path.Combine(dossier, "cert.pfx")) Then Fabriquer(dossier)
        Executer("cert-sync", "--quiet --user cert.pem", dossier)
        Return New X509Certificate2(Path.Combine(dossier, "cert.pfx"), "mandataire", X509KeyStorageFlags.Exportable)
    End Function

    Private Sub Fabriquer(ByVal dossier As String)
        Executer("openssl", "req -x509 -newkey rsa:2048 -nodes -days 365 -subj /O=mandataire-" & Date.Now.Ticks & "/CN=downloads.example" _
                 & " -addext subjectAltName=DNS:downloads.example,DNS:files.example -keyout cle.pem -out cert.pem", dossier)
        Executer("openssl", "pkcs12 -export -inkey cle.pem -in cert.pem -out cert.pfx -passout pass:mandataire" _
                 & " -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1", dossier)
    End Sub

    Private Sub Executer(ByVal programme As String, ByVal arguments As String, ByVal dossier As String)
        Dim info As New ProcessStartInfo(programme, arguments)
        info.WorkingDirectory = dossier
        info.UseShellExecute = False
        info.RedirectStandardError = True
        Using p As Process = Process.Start(info)
            Dim erreurs As String = p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New Exception(programme & " a échoué : " & erreurs)
        End Using
    End Sub

    Private Sub Servir(ByVal client As TcpClient)
        Try
            Using client
                Dim flux As Stream = client.GetStream()
                Dim demande() As String = LireEntete(flux)(0).Split(" "c)
                If demande(0) = "CONNECT" Then
                    Ecrire(flux, "HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                    Using tunnel As New SslStream(flux)
                        tunnel.AuthenticateAsServer(certificat)
                        Repondre(tunnel, demande(1).Split(":"c)(0), LireEntete(tunnel)(0).Split(" "c)(1))
                    End Using
                Else
                    Dim adresse As New Uri(demande(1))
                    Repondre(flux, adresse.Host, adresse.AbsolutePath)
                End If
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("Mandataire : " & ex.Message)
        End Try
    End Sub

    ' Les lignes de l'en-tête, lues octet par octet pour ne rien prendre de ce qui suit.
    Private Function LireEntete(ByVal flux As Stream) As String()
        Dim entete As New StringBuilder()
        Do Until entete.ToString().EndsWith(vbCrLf & vbCrLf)
            Dim octet As Integer = flux.ReadByte()
            If octet < 0 Then Throw New EndOfStreamException("En-tête incomplet")
            entete.Append(ChrW(octet))
        Loop
        Return entete.ToString().Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Sub Repondre(ByVal flux As Stream, ByVal hote As String, ByVal chemin As String)
        Dim fichier As String = Path.Combine(sites, hote, Uri.UnescapeDataString(chemin).TrimStart("/"c))
        Console.WriteLine(hote & chemin)
        If File.Exists(fichier) Then
            Dim corps() As Byte = File.ReadAllBytes(fichier)
            Ecrire(flux, "HTTP/1.1 200 OK" & vbCrLf & "Content-Length: " & corps.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            flux.Write(corps, 0, corps.Length)
        Else
            Ecrire(flux, "HTTP/1.1 404 Not Found" & vbCrLf & "Content-Length: 0" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        End If
        flux.Flush()
    End Sub

    Private Sub Ecrire(ByVal flux As Stream, ByVal texte As String)
        Dim octets() As Byte = Encoding.ASCII.GetBytes(texte)
        flux.Write(octets, 0, octets.Length)
    End Sub
End Module
