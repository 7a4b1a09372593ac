Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports Microsoft.Win32
Imports Xunit

''' <summary>One test for each thing the program does, through its window as the program opens it.</summary>
Public Class LavoriTest

    <Fact>
    Public Sub SiApreLaFinestraColTitoloEIcona()
        Using banco As New Banco()
            banco.Avvia()
            ' SulForm runs each lambda on the window's own thread through Invoke, so the title and
            ' icon are read from the thread that owns the form rather than from the test thread.
            Assert.Equal("Download di Prodotto", banco.SulForm(Function() banco.Finestra.Text))
            Assert.NotNull(banco.SulForm(Function() banco.Finestra.Icon))
        End Using
    End Sub

    <Fact>
    Public Sub ScaricaIlFileCheIlServizioIndica()
        Using banco As New Banco()
            banco.Avvia()
            ' AttendiDownload polls every 100 ms, for at most 30 seconds, until the elapsed-time
            ' label reads "Download completato".
            banco.AttendiDownload()
            Assert.Equal("http://localhost:" & banco.Porta & "/files/Prova/Setup.exe", banco.Chiamate("Downloader_StartDownload").Single()("url"))
            Assert.True(File.Exists(banco.FileScaricato))
        End Using
    End Sub

    <Fact>
    Public Sub SenzaIndirizzoDalServizioScaricaQuelloDelleImpostazioni()
        ' Without conSetup, files\Prova stays empty, so Prove_Indirizzo answers "" and the program
        ' must fall back to NomeFileDaScaricare. Banco set that setting to files/Altro/Setup.exe,
        ' and the next two lines put the setup there before the window opens.
        Using banco As New Banco(conSetup:=False)
            Directory.CreateDirectory(Path.Combine(banco.Cartella, "files", "Altro"))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Setup.exe"), Path.Combine(banco.Cartella, "files", "Altro", "Setup.exe"))
            banco.Avvia()
            banco.AttendiDownload()
            Assert.Equal("http://localhost:" & banco.Porta & "/files/Altro/Setup.exe", banco.Chiamate("Downloader_StartDownload").Single()("url"))
            Assert.True(File.Exists(banco.FileScaricato))
        End Using
    End Sub

    <Fact>
    Public Sub LEmailDiRicordaLoginNewVaAlServizio()
        Using banco As New Banco()
            ' Both files are written before Avvia, so they exist when the window loads. The test
            ' expects the part before the semicolon of RicordaLoginNew.txt to win in all three
            ' calls. Banco.Dispose deletes both files, so later tests start without them.
            File.WriteAllText(Path.Combine(Banco.Documenti, "RicordaLoginNew.txt"), "nuovo@example.com;segreta")
            File.WriteAllText(Path.Combine(Banco.Documenti, "RicordaLogin.txt"), "vecchio@example.com;segreta")
            banco.Avvia()
            banco.AttendiDownload()
            Assert.Equal("nuovo@example.com", banco.Chiamate("Downloader_StartDownload").Single()("email"))
            Assert.Equal("nuovo@example.com", banco.Chiamate("Downloader_Codice").Single()("email"))
            Assert.Equal("nuovo@example.com", banco.Chiamate("Downloader_EndDownload").Single()("email"))
        End Using
    End Sub

    <Fact>
    Public Sub SenzaRicordaLoginNewVaLEmailDiRicordaLogin()
        Using banco As New Banco()
            ' With only the older file present, its address is expected in place of the missing
            ' RicordaLoginNew.txt.
            File.WriteAllText(Path.Combine(Banco.Documenti, "RicordaLogin.txt"), "vecchio@example.com;segreta")
            banco.Avvia()
            banco.AttendiDownload()
            Assert.Equal("vecchio@example.com", banco.Chiamate("Downloader_StartDownload").Single()("email"))
        End Using
    End Sub

    <Fact>
    Public Sub IlSetupArrivaNeiDocumentiEAvantiSiAccende()
        Using banco As New Banco()
            banco.Avvia()
            banco.AttendiDownload()
            ' A byte-for-byte comparison with the served file, so a partial or altered download
            ' fails here even when the file exists.
            Assert.Equal(File.ReadAllBytes(banco.FileServito), File.ReadAllBytes(banco.FileScaricato))
            Assert.True(banco.SulForm(Function() banco.Controllo("cmdAvanti").Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub LeStatisticheDelDownloadHannoUnSoloGuid()
        Using banco As New Banco()
            banco.Avvia()
            banco.AttendiDownload()
            ' Chiamate splits each journal line at tabs and then each value at its first "=". Each
            ' operation here must appear exactly once.
            Dim inizio = banco.Chiamate("Downloader_StartDownload").Single()
            Dim codice = banco.Chiamate("Downloader_Codice").Single()
            Dim fine = banco.Chiamate("Downloader_EndDownload").Single()
            Assert.True(Guid.TryParse(inizio("guid"), Nothing))
            ' One guid must tie together the start, the customer code and the end of the same
            ' download.
            Assert.Equal(inizio("guid"), codice("guid"))
            Assert.Equal(inizio("guid"), fine("guid"))
            ' SO must be some text, a bar, then two numbers joined by x, for example
            ' "abc|1024x768".
            Assert.Matches("^.+\|\d+x\d+$", inizio("SO"))
            Assert.Equal("Prova", inizio("programma"))
            Assert.Equal("Prova", fine("programma"))
            ' Parsed with the invariant culture, so the program must write the seconds with a
            ' decimal point, and the elapsed time must be above zero.
            Assert.True(Double.Parse(fine("Secondi"), Globalization.CultureInfo.InvariantCulture) > 0)
        End Using
    End Sub

    <Fact>
    Public Sub AvantiEsegueIlSetupEChiudeIlProgramma()
        Using banco As New Banco()
            banco.Avvia()
            banco.AttendiDownload()
            ' Premi clicks through BeginInvoke, so the test does not wait on the click while the
            ' program runs the setup and closes.
            banco.Premi("cmdAvanti")
            Assert.True(banco.Terminato())
            Assert.True(File.Exists(Path.ChangeExtension(banco.FileScaricato, ".log")))
            ' The service answers EndInstall with true only for a guid that already ended a
            ' download, and this checks that the guid matches the one used at the start.
            Assert.Equal(banco.Chiamate("Downloader_StartDownload").Single()("guid"), banco.Chiamate("Downloader_EndInstall").Single()("guid"))
        End Using
    End Sub

    <Fact>
    Public Sub UnDownloadFallitoLoDiceELasciaSpentoAvanti()
        ' Nothing is served at files/Prova or at files/Altro here, so the GET for the fallback
        ' address gets a 404. Messaggio closes each box before the next one can be awaited, so the
        ' two messages are checked in the order they appear.
        Using banco As New Banco(conSetup:=False)
            banco.Avvia()
            Assert.Contains("404", banco.Messaggio())
            Assert.Contains("il download non è terminato in maniera corretta", banco.Messaggio())
            Assert.False(banco.SulForm(Function() banco.Controllo("cmdAvanti").Enabled))
            Assert.Empty(banco.Chiamate("Downloader_EndDownload"))
        End Using
    End Sub

    <Fact>
    Public Sub ChiudereLaFinestraFermaIlDownload()
        ' This is a raw TCP server that promises a million bytes but sends only a thousand, then
        ' blocks on a second Read. That Read returns 0 only when the program closes its end of the
        ' connection.
        Dim lento As New TcpListener(IPAddress.Loopback, 0)
        lento.Start()
        Dim servito = Threading.Tasks.Task.Run(Function()
                                                   Using client = lento.AcceptTcpClient(), flusso = client.GetStream()
                                                       flusso.Read(New Byte(4095) {}, 0, 4096)
                                                       Dim inizio = Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: 1000000" & vbCrLf & vbCrLf & New String("x"c, 1000))
                                                       flusso.Write(inizio, 0, inizio.Length)
                                                       Return flusso.Read(New Byte(4095) {}, 0, 4096)
                                                   End Using
                                               End Function)
        Using banco As New Banco(conSetup:=False)
            ' Set after New Banco so that it overrides the fallback address. Since the service has
            ' no Prova file, the program downloads from this slow server.
            Banco.Imposta("NomeFileDaScaricare", "http://localhost:" & CType(lento.LocalEndpoint, IPEndPoint).Port & "/Setup.exe")
            banco.Avvia()
            ' A visible progress bar is taken as the sign that the download has started and is
            ' hanging on the missing bytes.
            Banco.Attendi(Function() banco.SulForm(Function() banco.Controllo("ProgressBar1").Visible), "il download in corso")
            banco.Finestra.BeginInvoke(New Action(AddressOf banco.Finestra.Close))
            Assert.True(banco.Terminato())
            ' A result of 0 means the server saw the connection closed, so closing the window
            ' stopped the transfer rather than leaving it open.
            Assert.True(servito.Wait(30000) AndAlso servito.Result = 0, "il download si ferma")
            Assert.Empty(banco.Chiamate("Downloader_EndDownload"))
        End Using
        lento.Stop()
    End Sub

    <Fact>
    Public Sub ConIlProxyLeChiamateArrivanoAttraversoIlProxy()
        Using banco As New Banco()
            ' A host under .invalid never resolves, so the calls can reach the service only
            ' through the proxy. The proxy is the same port, where the stub answers
            ' absolute-address requests with 407 until Basic credentials arrive, then journals the
            ' user as proxy=.
            Banco.Imposta("Downloader_it_logical_www_ServiceLogical", "http://servizio.invalid:" & banco.Porta & "/ServiceLogical.asmx")
            Banco.Imposta("HoProxy", True)
            Banco.Imposta("indirizzoProxy", "localhost")
            Banco.Imposta("PortaProxy", banco.Porta.ToString())
            Banco.Imposta("userproxy", "utente")
            Banco.Imposta("pwdproxy", "segreta")
            banco.Avvia()
            banco.AttendiDownload()
            ' Only the SOAP calls are checked; the GET of the file is not journaled.
            For Each operazione In {"Prove_Indirizzo", "Downloader_StartDownload", "Downloader_Codice", "Downloader_EndDownload"}
                Assert.Equal("utente", banco.Chiamate(operazione).Single()("proxy"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SenzaAbilitazioneValidaIlCodiceClienteEZero()
        Using banco As New Banco()
            banco.Avvia()
            banco.AttendiDownload()
            ' With no licence data in the registry, the program sends 0 as the customer code.
            Assert.Equal("0", banco.Chiamate("Downloader_Codice").Single()("codiceCliente"))
        End Using
        Const Sezione As String = ".DEFAULT\SOFTWARE\KH1140\10"
        Try
            Using chiave = Registry.Users.CreateSubKey(Sezione)
                ' Sets the value named 000 to the single ASCII byte "0"; with it, LeggiKHREG for
                ' section 10 must answer False.
                chiave.SetValue("000", Encoding.ASCII.GetBytes("0"))
            End Using
            Assert.False(New Abili().LeggiKHREG("10"), "porzione diversa da 1")
            Using chiave = Registry.Users.CreateSubKey(Sezione)
                chiave.SetValue("000", Encoding.ASCII.GetBytes("1"))
                ' Now 000 holds "1", and 007 holds a 32-character value that the test expects to
                ' fail the check. LeggiKHREG must still answer False and leave daAbi_CodiceCliente
                ' at 0.
                chiave.SetValue("007", Encoding.ASCII.GetBytes("ABCDEFGHJKLMNPQRSTUVWXYZ23456789"))
            End Using
            Dim abili As New Abili()
            Assert.False(abili.LeggiKHREG("10"), "chiave che non passa il controllo")
            Assert.Equal(0L, abili.daAbi_CodiceCliente)
        Finally
            ' Deletes the whole subtree in Finally, so that a failing assert still leaves no keys
            ' behind for later runs.
            Registry.Users.DeleteSubKeyTree(Sezione)
        End Try
    End Sub

    <Fact>
    Public Sub SonoConnessoQuandoLaReteCe()
        ' This is a shared method called without opening a window; the test assumes the machine
        ' has a network.
        Assert.True(frmMAIN.SonoConnesso())
    End Sub
End Class
