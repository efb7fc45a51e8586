' Stands in for Supremo.exe, the remote-assistance program that Strumenti → Lancia Assistenza starts
' (MDIMain BntAssistenza_Click opens ModuleFile.FileDiAssistenza, Supremo.exe beside the program).
' It connects to nothing: it only shows a window saying that the assistance was started.
Public Module Supremo

    Public Sub Main()
        Dim finestra As New Form With {.Text = "Supremo - Assistenza remota", .Width = 420, .Height = 140, .StartPosition = FormStartPosition.CenterScreen}
        finestra.Controls.Add(New Label With {.Text = "Assistenza remota avviata (programma sostitutivo: nessuna connessione).", .Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter})
        Application.Run(finestra)
    End Sub

End Module
