Imports System.Management

Namespace Utility
Public Class Hardware
    ''' <summary>
    ''' Returns the first trimmed disk serial longer than three characters. Failing that, it returns
    ''' the last non-empty serial seen. If there is none, or WMI throws, it returns the fixed
    ''' fallback.
    ''' </summary>
    Public Shared Function GetHddID() As String
        Dim vHDDid As String = "Y23W8QMC"
        Try
            Dim query As New SelectQuery("Win32_PhysicalMedia")
            Dim searcher As New ManagementObjectSearcher(query)
            For Each hd As ManagementObject In searcher.Get()
                If hd("SerialNumber") <> "" Then
                    Dim pHDDId As String = hd("SerialNumber").ToString
                    If pHDDId.Trim.Length > 0 Then
                        vHDDid = pHDDId.Trim
                    End If
                    If vHDDid.Trim.Length > 3 Then Exit For ' se  serial number valido
                End If
            Next 'For Each hd
            If vHDDid.Trim.Length = 0 Then vHDDid = "Y23W8QMC"
        Catch ex As Exception
            Return "Y23W8QMC" ' in caso di eccezione ritorno il valore della chiave
        End Try
        If vHDDid.Trim.Length = 0 Then vHDDid = "Y23W8QMC" ' in caso non sia riuscito ad  ottenere il serial number devo generare un blocco controllato sulla tabella licenza
        Return vHDDid.Trim
    End Function
End Class
End Namespace
