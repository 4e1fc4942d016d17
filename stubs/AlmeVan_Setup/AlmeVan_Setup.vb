' Stand-in for the workshop's installer AlmeVan_Setup.exe, a Windows setup program that is not
' rebuilt: it only records in AlmeVan_Setup.log, in the folder it was started from, that it ran.
Module AlmeVan_Setup
    Sub Main()
        IO.File.AppendAllText("AlmeVan_Setup.log", Date.Now.ToString("s") & " instalador ejecutado" & Environment.NewLine)
    End Sub
End Module
