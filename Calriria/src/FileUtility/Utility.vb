Imports System.IO

Namespace FileUtility

''' <summary>
''' File helpers shared by BookRevolution and the updater (which links this file).
''' </summary>
Public Class Utility

    ''' <summary>
    ''' Full paths of the files in iCartella that match iFiltro, e.g. "SQL*.txt".
    ''' </summary>
    Public Function getListaFile(ByVal iCartella As String, ByVal iFiltro As String) As String()
        Return Directory.GetFiles(iCartella, iFiltro)
    End Function

    Public Sub DeleteFile(ByVal iFile As String, ByRef Err As String)
        Try
            File.Delete(iFile)
        Catch ex As Exception
            Err = ex.Message
        End Try
    End Sub

    Public Function LeggiFile(ByVal iFile As String) As String
        Return File.ReadAllText(iFile)
    End Function

    Public Function ControllaSeEsisteFile(ByVal iFile As String) As Boolean
        Return File.Exists(iFile)
    End Function

End Class

''' <summary>
''' Opens a file with the program the system associates with it, or starts it if it is a program.
''' </summary>
Public Class Generic

    Public Sub ApriFile(ByVal iFile As String)
        Process.Start(iFile)
    End Sub

End Class

End Namespace
