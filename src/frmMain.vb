Imports System.Net
Imports System.ComponentModel

Public Class frmMAIN

    ''' <summary>
    ''' This one client is shared by the start, progress and completion handlers. FormClosing
    ''' cancels whatever download it is running.
    ''' </summary>
    Private pMyWebClient As New System.Net.WebClient
    ''' <summary>
    ''' This is the default remote address. frmMAIN_Load replaces it when the web service returns a
    ''' non-empty address for the configured package.
    ''' </summary>
    Private pNomeFileScaricare As String = My.Settings.NomeFileDaScaricare
    Private pNomeFileLocale As String
    ''' <summary>
    ''' Started by ScaricaSetup. Its elapsed time drives the remaining-time estimate and is reported
    ''' to the web service when the download completes.
    ''' </summary>
    Private pStopWatch As System.Diagnostics.Stopwatch

    ''' <summary>
    ''' Counts progress events; it divides pVelocitàAttualeDownload to average the per-event
    ''' milliseconds-per-byte samples.
    ''' </summary>
    Private pContatore As Long

    Private pVelocitàAttualeDownload As Double
    Private pUserName As String
    Private pEmail As String = ""
    Private pPassWord As String
    ''' <summary>
    ''' Set only when the download ends with the bar at 99 or more. Until then Aggiorna does nothing
    ''' on step 2.
    ''' </summary>
    Private pPronto As Boolean
    ''' <summary>
    ''' pIndice is the wizard step: 1 shows the start panel, 2 installs.
    ''' </summary>
    Private pIndice, pIndiceMin As Integer
    Private pFilmatoAvviato As Boolean
    ''' <summary>
    ''' A fresh value each run, passed as the session key in every web service call.
    ''' </summary>
    Private pGUID As String
    Private pCodiceCliente As Integer
    ''' <summary>
    ''' Expected file size, taken from the first progress event that reports a total. A value of 0
    ''' means unknown, and DownloadOK then skips its size check.
    ''' </summary>
    Private pDimensioneDownload As Long

    Public Sub New()
        InitializeComponent()
        initForm()
    End Sub

    Private Sub frmMAIN_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        pMyWebClient.CancelAsync()
    End Sub

    Private Sub frmMAIN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        pGUID = System.Guid.NewGuid.ToString

        ' The service is asked for a package-specific address first, because the local file name
        ' is taken from whichever address is finally used.
        Dim utenteServizioWeb As New it.logical.www.ServiceLogical
        AggiungiProxy(utenteServizioWeb)
        Dim pTmp As String = utenteServizioWeb.Prove_Indirizzo(My.Settings.Pacchetto)
        If pTmp <> "" Then
            pNomeFileScaricare = pTmp
        End If
        utenteServizioWeb.Dispose()

        ' Example: an address ending in /setup.exe gives setup.exe inside the package folder under
        ' My Documents.
        pNomeFileLocale = My.Computer.FileSystem.GetName(pNomeFileScaricare)
        pNomeFileLocale = My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "My Contoso\" & My.Settings.Pacchetto & "\" & pNomeFileLocale)

        initForm()

        ' The handlers are attached before ScaricaSetup starts the asynchronous download, so no
        ' early event is missed.
        AddHandler pMyWebClient.DownloadFileCompleted, AddressOf DownloadFileCallback
        AddHandler pMyWebClient.DownloadProgressChanged, AddressOf DownloadProgressCallback

        ' Avvia loads the saved login first, so pEmail is already filled when ScaricaSetup reports
        ' the start.
        Avvia()
        ScaricaSetup()
    End Sub

    Private Sub DownloadFileCallback(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        On Error Resume Next

        ' A cancel from FormClosing ends here, with no message and no report.
        If e.Cancelled Then
            Exit Sub
        End If
        ' Finishing below 99 percent counts as failure, and e.Error carries the transfer's reason.
        If ProgressBar1.Value < 99 Then
            MsgBox(e.Error.Message)
            MsgBox("Attenzione, il download non è terminato in maniera corretta. Riprova più tardi", MsgBoxStyle.Information, "Attenzione")
        Else
            ' Enabling cmdAvanti lets the user reach step 2, where Aggiorna runs the installer.
            pPronto = True
            cmdAvanti.Enabled = True
            LabelTempoTrascorso.Text = "Download completato"
            Dim utenteServizioWeb As New it.logical.www.ServiceLogical
            AggiungiProxy(utenteServizioWeb)
            ' Elapsed seconds are read before the watch is stopped.
            utenteServizioWeb.Downloader_EndDownload(pGUID, pEmail, pStopWatch.Elapsed.TotalSeconds, My.Settings.Pacchetto)
            utenteServizioWeb.Dispose()
            pStopWatch.Stop()

        End If

    End Sub


    Private Sub DownloadProgressCallback(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        On Error Resume Next
        If ProgressBar1.Visible = False Then
            ProgressBar1.Visible = True
            ProgressBar1.Style = ProgressBarStyle.Continuous
        End If
        pContatore += 1
        ' Each event adds elapsed ms divided by bytes so far. Example: 1000 ms at 100000 bytes,
        ' then 3000 ms at 200000 bytes, sum to 0.025; divided by 2 events that is 0.0125 ms per
        ' byte, so 800000 bytes left give 10000 ms, shown as 00:10.
        pVelocitàAttualeDownload += pStopWatch.Elapsed.TotalMilliseconds / e.BytesReceived
        Dim pTempoRimanente As TimeSpan = TimeSpan.FromMilliseconds((e.TotalBytesToReceive - e.BytesReceived) * (pVelocitàAttualeDownload / pContatore))
        ' The TimeSpan is formatted through a DateTime built from its ticks, and the hour field is
        ' dropped when it is zero.
        If pTempoRimanente.Hours = 0 Then
            LabelTempoTrascorso.Text = "Tempo rimanente: " & New DateTime(pTempoRimanente.Ticks).ToString("mm:ss")
        Else
            LabelTempoTrascorso.Text = "Tempo rimanente: " & New DateTime(pTempoRimanente.Ticks).ToString("HH:mm:ss")
        End If
        ProgressBar1.Value = e.ProgressPercentage
        ' The total is captured only once. TotalBytesToReceive is -1 when the server sends no
        ' length, so the size stays 0 in that case.
        If pDimensioneDownload = 0 AndAlso e.TotalBytesToReceive > 0 Then
            pDimensioneDownload = e.TotalBytesToReceive
        End If


    End Sub

    Private Sub ScaricaSetup()
        On Error Resume Next
        ' The clock starts before the download, so the first progress event already has a running
        ' time.
        pStopWatch = System.Diagnostics.Stopwatch.StartNew
        Dim pCartella As String = My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "My Contoso\" & My.Settings.Pacchetto)
        ' The target folder must exist before DownloadFileAsync writes the file.
        If My.Computer.FileSystem.DirectoryExists(pCartella) = False Then
            Call MkDir(pCartella)
        End If
        ' This call returns at once; progress and completion arrive through the handlers attached
        ' in frmMAIN_Load.
        pMyWebClient.DownloadFileAsync(New System.Uri(pNomeFileScaricare), pNomeFileLocale)

        Dim utenteServizioWeb As New it.logical.www.ServiceLogical
        AggiungiProxy(utenteServizioWeb)
        ' The start report includes the OS name and the primary screen's working area, for example
        ' "...|1920x1040".
        utenteServizioWeb.Downloader_StartDownload(pGUID, pEmail, My.Computer.Info.OSFullName & "|" & Screen.PrimaryScreen.WorkingArea.Width.ToString & "x" & Screen.PrimaryScreen.WorkingArea.Height.ToString, My.Settings.Pacchetto, pNomeFileScaricare)
        utenteServizioWeb.Downloader_Codice(pGUID, pEmail, pCodiceCliente)
        utenteServizioWeb.Dispose()

    End Sub
    Private Sub initForm()
        On Error Resume Next
        Me.Text = "Download di " & My.Settings.NomeProdotto

        ' This customer code is sent to the service by ScaricaSetup.
        pCodiceCliente = Abili.GetCodiceCliente
    End Sub


    Private Sub Avvia()
        On Error Resume Next

        ' The newer file is tried first and the older one is the fallback. Both hold
        ' "email;password", split on ';', and the email also serves as the user name.
        Dim pFile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\RicordaLoginNew.txt"
        If My.Computer.FileSystem.FileExists(pFile) Then
            Dim account() As String
            account = Split(My.Computer.FileSystem.ReadAllText(pFile), ";")
            pEmail = account(0)
            pPassWord = account(1)
            pUserName = account(0)
            pPassWord = account(1)
            AbilitaUtenteSubito(account(0), account(1))

        Else
            pFile = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\RicordaLogin.txt"
            If My.Computer.FileSystem.FileExists(pFile) Then
                Dim account() As String
                account = Split(My.Computer.FileSystem.ReadAllText(pFile), ";")
                pEmail = account(0)
                pPassWord = account(1)
                pUserName = account(0)
                pPassWord = account(1)
                AbilitaUtenteSubito(account(0), account(1))

            End If
        End If

        ' The wizard always starts on step 1, showing the start panel.
        pIndice = 1
        pIndiceMin = 1
        Aggiorna()


    End Sub
    Private Sub AbilitaUtenteSubito(ByVal usr As String, ByVal pwd As String)
        pUserName = usr
        pPassWord = pwd
    End Sub



    Private Sub Aggiorna()
        On Error Resume Next
        ' Step 2 waits for pPronto, then verifies the file, runs the installer, waits for it, and
        ' reports the install. Whether verification or start fails or succeeds, the application
        ' then exits.
        Select Case pIndice
            Case 1
                pFilmatoAvviato = False
                PanelStart.Visible = True
            Case 2
                If pPronto Then
                    If DownloadOK() Then
                        Dim prsInstall As New System.Diagnostics.Process()
                        prsInstall.StartInfo.FileName = pNomeFileLocale
                        ' Err is cleared so the check below sees only a failure of Start.
                        Err.Clear()
                        prsInstall.Start()
                        If Err.Number <> 0 Then
                            MsgBox("Attenzione, non sono riuscito ad avviare l'installazione." & vbCrLf & Err.Description, MsgBoxStyle.Information, "Attenzione")
                        Else
                            ' WaitForExit blocks the form until the installer closes.
                            prsInstall.WaitForExit()
                            Dim utenteServizioWeb As New it.logical.www.ServiceLogical
                            AggiungiProxy(utenteServizioWeb)
                            utenteServizioWeb.Downloader_EndInstall(pGUID, pEmail)
                        End If

                    Else
                        MsgBox("Attenzione, non sono riuscito a scaricare il programma." & vbCrLf & "Riprova in un secondo momento.", MsgBoxStyle.Information, "Attenzione")
                    End If
                    Application.Exit()
                End If
        End Select

    End Sub

    Private Function DownloadOK() As Boolean
        On Error Resume Next

        ' The file must exist, must match the captured size when one is known, and the bar must be
        ' above 99, which means 100.
        If My.Computer.FileSystem.FileExists(pNomeFileLocale) = False Then
            Return False
        End If
        If pDimensioneDownload <> 0 Then
            Dim pDiff As Long = My.Computer.FileSystem.GetFileInfo(pNomeFileLocale).Length - pDimensioneDownload
            If pDiff <> 0 Then
                Return False
            End If
        End If

        If ProgressBar1.Value <= 99 Then
            Return False
        End If
        Return True
    End Function


    Private Sub cmdAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAvanti.Click
        ' The step is capped at 2, so further clicks do nothing.
        If pIndice >= 2 Then
            Exit Sub
        End If
        pIndice += 1
        Aggiorna()
    End Sub

    ''' <summary>
    ''' The back button quits the application outright.
    ''' </summary>
    Private Sub cmdIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIndietro.Click
        System.Windows.Forms.Application.Exit()
    End Sub


    Private Sub PanelBottom_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelBottom.Paint
        e.Graphics.DrawLine(Pens.Silver, 0, 0, PanelBottom.Width, 0)
    End Sub

    Private Sub LabelTempoTrascorso_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelTempoTrascorso.TextChanged
        On Error Resume Next
        ' Keeps the label horizontally centred on the form each time its text is updated.
        LabelTempoTrascorso.Left = (Me.Width / 2) - (LabelTempoTrascorso.Width / 2)
    End Sub

    Public Shared Function SonoConnesso() As Boolean

        On Error Resume Next
        ' Shows a notice and returns False when no network is available.
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("ATTENZIONE: Per poter accedere al servizio è necessario che il computer sia connesso ad Internet." & Chr(13) & "Il programma verrà ora avviato in modalità dimostrativa, riavvialo con la connessione attiva per riattivare il funzionamento completo.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Contoso")
            Return False
        Else
            Return True
        End If
    End Function

    Public Shared Sub AggiungiProxy(ByRef utenteWeb As it.logical.www.ServiceLogical)
        On Error Resume Next
        ' This setting is process-wide, so it affects every later web request, not only this
        ' service.
        System.Net.ServicePointManager.Expect100Continue = False
        ' A proxy is used only when HoProxy is set and both address and port are non-empty; the
        ' port string is converted with CInt.
        If My.Settings.HoProxy And My.Settings.indirizzoProxy <> "" And My.Settings.PortaProxy <> "" Then
            Dim pWebProxy As New WebProxy(My.Settings.indirizzoProxy, CInt(My.Settings.PortaProxy))
            Dim pCredential As New NetworkCredential(My.Settings.userproxy, My.Settings.pwdproxy)
            pWebProxy.Credentials = pCredential
            utenteWeb.Proxy = pWebProxy

        End If
    End Sub

End Class
