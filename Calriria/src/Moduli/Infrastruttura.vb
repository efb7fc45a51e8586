Imports System.IO

''' <summary>
''' Infrastruttura del processo, avviata da MDIMain.
''' </summary>
Public Module Infrastruttura

    ''' <summary>Crea le cartelle di lavoro del programma che mancano.</summary>
    Public Sub InfrastrutturaAvvio()
        For Each cartella As String In {PublicDir.PathFileTemp, PublicDir.PathVarReport}
            If Not Directory.Exists(cartella) Then Directory.CreateDirectory(cartella)
        Next
    End Sub

End Module
