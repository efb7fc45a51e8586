' Handles the assistance button of the main MDI form. It first ends every running process whose
' name starts with "SUPREMO" in any letter case, waiting for each one to exit. It then opens the
' assistance file through FileUtility.Generic and shows an error box if that fails.
#Region "Imports"

Imports System

Imports System.Drawing
Imports System.Windows.Forms

Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering


Imports DBUtility
Imports StrutCliente
Imports StrutFornitori
Imports StrutScFatture
Imports StrutScFattAcq
Imports StrutMovimenti

Imports StrutFasiLavoro
Imports StrutVettori
Imports StrutDstb
Imports StrutUtenti
Imports StrutCategorie
Imports StrutExpArticoli
Imports StrutDettRese
Imports StrutOperatori

Imports ModuleBase
Imports ModuleTipiPagamento
Imports database_utility
Imports StrutScadenzario


#End Region


Partial Public Class MDIMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "Eventi MDI"


#End Region
#Region "metodi richiamati dagli eventi locali"

    Private Sub BntAssistenza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BntAssistenza.Click

        Dim processi As System.Diagnostics.Process()
        Dim processo As System.Diagnostics.Process
        Dim _Generic As FileUtility.Generic
        processi = Process.GetProcesses()
        For Each processo In processi

            ' Each process has its own Try, so a process that cannot be read or killed is skipped
            ' and the loop goes on.
            Try
                If processo.ProcessName.ToUpper.StartsWith("SUPREMO") Then
                    processo.Kill()
                    ' Waiting here means the matching process has exited before the assistance
                    ' file is opened.
                    processo.WaitForExit()
                End If
            Catch ex As Exception

            End Try

        Next
        _Generic = New FileUtility.Generic
        ' If the file cannot be opened, only the exception message is shown to the user and
        ' nothing is thrown on.
        Try
            _Generic.ApriFile(ModuleFile.FileDiAssistenza)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Assistenza", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region
End Class
