' Holds two independent helpers: one recursively shows or hides every PictureBox under a control,
' and the other reads a whole file into a byte array.
Imports System.IO
Imports System.Windows.Forms

Namespace GestoreForm.Controlli
Public Class imgBox

    Public Shared Sub PutPictureBox_Visible(ByVal Ctl As Control, ByVal FlagVisibili As Boolean)

        Dim ctr As PictureBox = TryCast(Ctl, PictureBox)

        If ctr IsNot Nothing Then
            ctr.Visible = FlagVisibili
        ElseIf Ctl.Controls.Count > 0 Then
            ' Se esistono altri controlli dentro il controllo principale
            ' li analizzo chiamandomi ricorsivamente
            For i As Integer = 0 To Ctl.Controls.Count - 1
                PutPictureBox_Visible(Ctl.Controls(i), FlagVisibili)
            Next
        End If

    End Sub


    Public Shared Function GetBytesFromFile(ByVal sFilename As String) As Byte()
        Using fs As New FileStream(sFilename, FileMode.Open, FileAccess.Read)
            Using br As New BinaryReader(fs)
                ' Reads the whole file in one call sized by the stream length; a length above
                ' Int32.MaxValue makes Convert.ToInt32 throw OverflowException.
                Return br.ReadBytes(Convert.ToInt32(br.BaseStream.Length))
            End Using
        End Using
    End Function

End Class
End Namespace
