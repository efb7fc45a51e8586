Imports System.IO

''' <summary>
''' Cartelle del programma; ognuna termina col separatore, così i nomi dei file si accodano.
''' </summary>
Public Module PublicDir

    Public PathApplicazione As String = Application.StartupPath.ToString.Trim & Path.DirectorySeparatorChar
    Public PathFileTemp As String = PathApplicazione & "tmpProj" & Path.DirectorySeparatorChar
    Public PathVarReport As String = PathApplicazione & "Report" & Path.DirectorySeparatorChar
    Public PathXSD As String = PathApplicazione & "XSD" & Path.DirectorySeparatorChar
    Public PathTracciatiRecord As String = PathApplicazione & "TracciatiRecord" & Path.DirectorySeparatorChar
    Public PathStati As String = PathApplicazione & "Img" & Path.DirectorySeparatorChar & "Stati" & Path.DirectorySeparatorChar
    Public PathNote As String = PathApplicazione & "Img" & Path.DirectorySeparatorChar & "Note" & Path.DirectorySeparatorChar

    ''' <summary>Font dei codici a barre, accanto al programma.</summary>
    Public FileFontCodicebarra As String = "c39hrp48dhtt.ttf"

End Module
