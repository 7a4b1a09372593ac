' Stand-in for the company's SOAP web service (the client is src/it/logical/www/ServiceLogical.vb),
' which cannot be had here. It answers the five operations that the program calls, writes each
' call with its values as one line of a journal file, and serves the setup files of a folder
' (files folder\<package>\<file>). Requests that a proxy client sends (absolute address in the
' request line) are asked for proxy credentials first, then answered the same way.
' Command line: ServiceLogical.exe [port (8090)] [files folder (files)] [journal file (journal.txt)]
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Xml.Linq

''' <summary>
''' Handles each request on a pool thread: a GET serves a file, and any other request is read as a
''' SOAP envelope and dispatched by the local name of the first element in its Body. pBlocco
''' serializes the operations so that the shared set of finished guids and the journal lines stay
''' whole. In this stub Downloader_StartDownload and Downloader_EndDownload answer a fixed "true",
''' and Downloader_Codice echoes the codiceCliente it received. Downloader_EndInstall answers true
''' only when Downloader_EndDownload came earlier in the same run of the process with the same guid.
''' </summary>
Module ServiceLogical
    Private ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly Ws As XNamespace = "http://www.softwarehouse.example/Ws/"
    Private pPorta As Integer
    Private pCartella As String
    Private pGiornale As String
    Private ReadOnly pDownloadFiniti As New HashSet(Of String)
    Private ReadOnly pBlocco As New Object

    Sub Main(ByVal args() As String)
        pPorta = If(args.Length > 0, CInt(args(0)), 8090)
        pCartella = Path.GetFullPath(If(args.Length > 1, args(1), "files"))
        pGiornale = Path.GetFullPath(If(args.Length > 2, args(2), "journal.txt"))
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://+:" & pPorta & "/")
        listener.Start()
        Console.WriteLine("ServiceLogical: porta " & pPorta & ", file da " & pCartella & ", giornale " & pGiornale)
        Do
            Dim contesto As HttpListenerContext = listener.GetContext()
            ThreadPool.QueueUserWorkItem(AddressOf Rispondi, contesto)
        Loop
    End Sub

    Private Sub Rispondi(ByVal stato As Object)
        Dim contesto As HttpListenerContext = CType(stato, HttpListenerContext)
        Dim risposta As HttpListenerResponse = contesto.Response
        Try
            Dim richiesta As HttpListenerRequest = contesto.Request
            Dim viaProxy As Boolean = richiesta.RawUrl.StartsWith("http://", StringComparison.OrdinalIgnoreCase)
            Dim utenteProxy As String = UtenteDelProxy(richiesta.Headers("Proxy-Authorization"))
            If viaProxy AndAlso utenteProxy Is Nothing Then
                risposta.StatusCode = 407
                risposta.AddHeader("Proxy-Authenticate", "Basic realm=""proxy""")
            ElseIf richiesta.HttpMethod = "GET" Then
                InviaFile(richiesta.Url.AbsolutePath, risposta)
            Else
                Dim corpo As XDocument = XDocument.Load(richiesta.InputStream)
                Dim operazione As XElement = corpo.Root.Element(Soap + "Body").Elements().First()
                Dim valori As New List(Of String)
                For Each parametro As XElement In operazione.Elements()
                    valori.Add(parametro.Name.LocalName & "=" & parametro.Value)
                Next
                If viaProxy Then valori.Add("proxy=" & utenteProxy)
                Dim nome As String = operazione.Name.LocalName
                Dim risultato As String = Esegui(nome, operazione, valori)
                If risultato Is Nothing Then
                    risposta.StatusCode = 500
                    Scrivi(risposta, New XElement(Soap + "Fault", New XElement("faultcode", "soap:Client"), New XElement("faultstring", "Operazione non prevista: " & nome)))
                Else
                    Scrivi(risposta, New XElement(Ws + (nome & "Response"), New XElement(Ws + (nome & "Result"), risultato)))
                End If
            End If
        Catch ex As Exception
            Console.Error.WriteLine(ex)
            risposta.StatusCode = 500
        Finally
            risposta.Close()
        End Try
    End Sub

    ''' <summary>The answer of one operation, or Nothing for one that the service does not have.</summary>
    Private Function Esegui(ByVal nome As String, ByVal operazione As XElement, ByVal valori As List(Of String)) As String
        Dim guid As String = CStr(operazione.Element(Ws + "guid"))
        Dim risultato As String = "true"
        SyncLock pBlocco
            Select Case nome
                Case "Prove_Indirizzo"
                    risultato = IndirizzoSetup(CStr(operazione.Element(Ws + "programma")))
                Case "Downloader_Codice"
                    risultato = CStr(operazione.Element(Ws + "codiceCliente"))
                Case "Downloader_EndDownload"
                    pDownloadFiniti.Add(guid)
                Case "Downloader_EndInstall"
                    risultato = System.Xml.XmlConvert.ToString(pDownloadFiniti.Contains(guid))
                Case "Downloader_StartDownload"
                Case Else
                    Return Nothing
            End Select
            File.AppendAllText(pGiornale, nome & vbTab & String.Join(vbTab, valori) & Environment.NewLine)
        End SyncLock
        Return risultato
    End Function

    ''' <summary>The address of the file in the package's folder, or "" when it holds none.</summary>
    Private Function IndirizzoSetup(ByVal programma As String) As String
        Dim cartella As String = Path.Combine(pCartella, programma)
        If programma = "" OrElse Not Directory.Exists(cartella) Then Return ""
        Dim files() As String = Directory.GetFiles(cartella)
        If files.Length = 0 Then Return ""
        Array.Sort(files)
        Return "http://localhost:" & pPorta & "/files/" & Uri.EscapeDataString(programma) & "/" & Uri.EscapeDataString(Path.GetFileName(files(0)))
    End Function

    Private Sub InviaFile(ByVal percorso As String, ByVal risposta As HttpListenerResponse)
        Dim parti() As String = Uri.UnescapeDataString(percorso).Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
        Dim nomeFile As String = If(parti.Length = 3 AndAlso parti(0) = "files", Path.Combine(pCartella, parti(1), parti(2)), Nothing)
        If nomeFile Is Nothing OrElse Not File.Exists(nomeFile) Then
            risposta.StatusCode = 404
            Return
        End If
        Dim contenuto() As Byte = File.ReadAllBytes(nomeFile)
        risposta.ContentType = "application/octet-stream"
        risposta.ContentLength64 = contenuto.Length
        risposta.OutputStream.Write(contenuto, 0, contenuto.Length)
    End Sub

    Private Function UtenteDelProxy(ByVal intestazione As String) As String
        If intestazione Is Nothing OrElse Not intestazione.StartsWith("Basic ") Then Return Nothing
        Dim credenziali As String = Encoding.UTF8.GetString(Convert.FromBase64String(intestazione.Substring(6)))
        Return credenziali.Split(":"c)(0)
    End Function

    Private Sub Scrivi(ByVal risposta As HttpListenerResponse, ByVal contenuto As XElement)
        Dim busta As New XDocument(New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap.NamespaceName), New XElement(Soap + "Body", contenuto)))
        Dim dati() As Byte = Encoding.UTF8.GetBytes(busta.ToString(SaveOptions.DisableFormatting))
        risposta.ContentType = "text/xml; charset=utf-8"
        risposta.ContentLength64 = dati.Length
        risposta.OutputStream.Write(dati, 0, dati.Length)
    End Sub
End Module
