Imports System.Collections.Concurrent
Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Runs the program's window as the program does (New frmMAIN, then Application.Run), against the
''' service replacement of stubs/ServiceLogical started on a port of its own, with its files folder
''' and journal in a temporary folder. Documents is $HOME under Mono: the test command points it at
''' a temporary folder.
''' </summary>
Public NotInheritable Class Banco
    Implements IDisposable

    Public Const Pacchetto As String = "Prova"
    Public Shared ReadOnly Documenti As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    Private Shared ReadOnly Qui As String = AppDomain.CurrentDomain.BaseDirectory
    Private Shared ReadOnly Impostazioni As ApplicationSettingsBase = CType(GetType(frmMAIN).Assembly.GetType("Downloader.My.MySettings").GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
    Private Shared ReadOnly Richieste As New BlockingCollection(Of Banco)
    Private Shared ReadOnly Filo As Thread = FiloDelleFinestre()
    Public ReadOnly Cartella As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    Public ReadOnly Porta As Integer = PortaLibera()
    Public ReadOnly FileServito As String = Path.Combine(Cartella, "files", Pacchetto, "Setup.exe")
    Public ReadOnly FileScaricato As String = Path.Combine(Documenti, "My Contoso", Pacchetto, "Setup.exe")
    Private ReadOnly pGiornale As String = Path.Combine(Cartella, "journal.txt")
    Private ReadOnly pServizio As Process
    Private ReadOnly pMostrata As New ManualResetEvent(False)
    Private ReadOnly pTerminata As New ManualResetEvent(False)
    Public Finestra As frmMAIN

    ''' <summary>Starts the service, serving the setup stand-in for the package when conSetup is True.</summary>
    Public Sub New(Optional ByVal conSetup As Boolean = True)
        Directory.CreateDirectory(Path.GetDirectoryName(FileServito))
        If conSetup Then File.Copy(Path.Combine(Qui, "Setup.exe"), FileServito)
        If Directory.Exists(Path.Combine(Documenti, "My Contoso")) Then Directory.Delete(Path.Combine(Documenti, "My Contoso"), True)
        Dim avvio As New ProcessStartInfo("mono", String.Join(" ", Path.Combine(Qui, "ServiceLogical.exe"), Porta, Path.Combine(Cartella, "files"), pGiornale)) With {.UseShellExecute = False}
        pServizio = Process.Start(avvio)
        Attendi(Function() Risponde(Porta), "il servizio risponde")
        Imposta("Downloader_it_logical_www_ServiceLogical", "http://localhost:" & Porta & "/ServiceLogical.asmx")
        Imposta("NomeFileDaScaricare", "http://localhost:" & Porta & "/files/Altro/Setup.exe")
        Imposta("Pacchetto", Pacchetto)
        Imposta("HoProxy", False)
    End Sub

    Public Shared Sub Imposta(ByVal nome As String, ByVal valore As Object)
        Impostazioni(nome) = valore
    End Sub

    ''' <summary>Opens the window and waits until it is shown (its Load has run).</summary>
    Public Sub Avvia()
        Richieste.Add(Me)
        Assert.True(pMostrata.WaitOne(30000), "la finestra si apre")
    End Sub

    ''' <summary>
    ''' Mono's WindowsFormsSynchronizationContext posts every completion to the thread of the first
    ''' window, so the windows of a run open one after another on one thread that lives as long as
    ''' the run.
    ''' </summary>
    Private Shared Function FiloDelleFinestre() As Thread
        Dim filo As New Thread(Sub()
                                   For Each banco As Banco In Richieste.GetConsumingEnumerable()
                                       banco.Finestra = New frmMAIN
                                       AddHandler banco.Finestra.Shown, Sub() banco.pMostrata.Set()
                                       Application.Run(banco.Finestra)
                                       banco.pTerminata.Set()
                                   Next
                               End Sub) With {.IsBackground = True}
        filo.SetApartmentState(ApartmentState.STA)
        filo.Start()
        Return filo
    End Function

    Public Function SulForm(Of T)(ByVal funzione As Func(Of T)) As T
        Return CType(Finestra.Invoke(funzione), T)
    End Function

    Public Function Controllo(ByVal nome As String) As Control
        Return SulForm(Function() Finestra.Controls.Find(nome, True)(0))
    End Function

    Public Sub Premi(ByVal nome As String)
        Dim pulsante As Button = CType(Controllo(nome), Button)
        Finestra.BeginInvoke(New Action(AddressOf pulsante.PerformClick))
    End Sub

    Public Sub AttendiDownload()
        Attendi(Function() SulForm(Function() Controllo("LabelTempoTrascorso").Text = "Download completato"), "Download completato")
    End Sub

    ''' <summary>True once the program has ended (its window closed and Application.Run returned).</summary>
    Public Function Terminato() As Boolean
        Return pTerminata.WaitOne(30000)
    End Function

    ''' <summary>Waits for a message box, closes it and answers its text.</summary>
    Public Function Messaggio() As String
        Dim casella As Form = Nothing
        Attendi(Function()
                    casella = SulForm(AddressOf MessaggioAperto)
                    Return casella IsNot Nothing
                End Function, "un messaggio")
        Dim testo As String = CStr(casella.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(casella))
        casella.BeginInvoke(New Action(AddressOf casella.Close))
        Attendi(Function() Not casella.Visible, "il messaggio si chiude")
        Return testo
    End Function

    Private Shared Function MessaggioAperto() As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
    End Function

    ''' <summary>The values of each call of the operation that the service recorded in its journal.</summary>
    Public Function Chiamate(ByVal operazione As String) As List(Of Dictionary(Of String, String))
        Dim righe() As String = If(File.Exists(pGiornale), File.ReadAllLines(pGiornale), New String() {})
        Return righe.Select(Function(r) r.Split(ControlChars.Tab)).Where(Function(c) c(0) = operazione).
            Select(Function(c) c.Skip(1).ToDictionary(Function(v) v.Split("="c)(0), Function(v) v.Substring(v.IndexOf("="c) + 1))).ToList()
    End Function

    Public Shared Sub Attendi(ByVal condizione As Func(Of Boolean), ByVal cosa As String)
        Dim limite As DateTime = DateTime.Now.AddSeconds(30)
        Do Until condizione()
            Assert.True(DateTime.Now < limite, "atteso: " & cosa)
            Thread.Sleep(100)
        Loop
    End Sub

    Public Shared Function PortaLibera() As Integer
        Dim ascolto As New TcpListener(IPAddress.Loopback, 0)
        ascolto.Start()
        PortaLibera = CType(ascolto.LocalEndpoint, IPEndPoint).Port
        ascolto.Stop()
    End Function

    Private Shared Function Risponde(ByVal porta As Integer) As Boolean
        Try
            Using client As New TcpClient("localhost", porta)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A window left open is closed, its message boxes first, so that the next test finds the thread free.
        For tentativo As Integer = 1 To 30
            If Not pMostrata.WaitOne(0) OrElse pTerminata.WaitOne(0) Then Exit For
            Dim aperta As Form = Application.OpenForms.Cast(Of Form).LastOrDefault()
            If aperta IsNot Nothing Then aperta.BeginInvoke(New Action(Sub() If aperta Is MessaggioAperto() Then aperta.Close() Else Application.Exit()))
            pTerminata.WaitOne(1000)
        Next
        pServizio.Kill()
        pServizio.WaitForExit()
        Directory.Delete(Cartella, True)
        File.Delete(Path.Combine(Documenti, "RicordaLoginNew.txt"))
        File.Delete(Path.Combine(Documenti, "RicordaLogin.txt"))
    End Sub
End Class
