Imports System.IO
Imports Xunit

''' <summary>The rules and error paths that the download and the install rest on.</summary>
Public Class RegoleTest

    <Fact>
    Public Sub UnFileDiDimensioneDiversaDalDownloadNonVieneEseguito()
        Using banco As New Banco()
            banco.Avvia()
            banco.AttendiDownload()
            ' Appending five bytes makes the file's size differ from the download's, so Avanti
            ' must refuse to run it. The expected result is a message, the program ending, no .log
            ' from the setup and no EndInstall call.
            File.AppendAllText(banco.FileScaricato, "altro")
            banco.Premi("cmdAvanti")
            Assert.Contains("non sono riuscito a scaricare il programma", banco.Messaggio())
            Assert.True(banco.Terminato())
            Assert.False(File.Exists(Path.ChangeExtension(banco.FileScaricato, ".log")))
            Assert.Empty(banco.Chiamate("Downloader_EndInstall"))
        End Using
    End Sub

    <Fact>
    Public Sub SeIlServizioNonRispondeScaricaDalleImpostazioni()
        Using banco As New Banco()
            ' PortaLibera gives a port that was free when asked, so the service address reaches
            ' nothing. The program must then download from NomeFileDaScaricare, pointed here at
            ' the file that Banco serves.
            Banco.Imposta("Downloader_it_logical_www_ServiceLogical", "http://localhost:" & Banco.PortaLibera() & "/ServiceLogical.asmx")
            Banco.Imposta("NomeFileDaScaricare", "http://localhost:" & banco.Porta & "/files/Prova/Setup.exe")
            banco.Avvia()
            banco.AttendiDownload()
            Assert.Equal(File.ReadAllBytes(banco.FileServito), File.ReadAllBytes(banco.FileScaricato))
        End Using
    End Sub
End Class
