' Stand-in for the product's setup, which the program downloads and runs: it records that it ran
' (a line with the time in a file named like itself, .log, beside itself) and exits 0.
Imports System.IO

Module Setup
    Function Main() As Integer
        Dim pEseguibile As String = Reflection.Assembly.GetExecutingAssembly().Location
        File.AppendAllText(Path.ChangeExtension(pEseguibile, ".log"), "Setup eseguito " & DateTime.Now.ToString("s") & Environment.NewLine)
        Return 0
    End Function
End Module
