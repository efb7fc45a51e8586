' A user control that moves the values of ESconto1, ESconto2 and ESconto3 to and from an ANAENT0F
' record. popola fills the inputs from a record, and GetValori writes them back onto the caller's
' record. MettiInLettura switches the inputs between editable and locked, PulisciControlli zeroes
' them, and the focus handlers highlight whichever input is active.
Imports dbutility
Partial Public Class Uc3Sconti

    Dim _TipoOperazione As String = ""
    Public Property SetTipoOperazione() As String
        Get
            Return _TipoOperazione
        End Get
        Set(ByVal value As String)
            _TipoOperazione = value

        End Set
    End Property

    ''' <summary>
    ''' The record is changed in place, so the returned object is the same one the caller passed.
    ''' </summary>
    Public Function GetValori(ByRef iAnagrafica As Global.dbutility.CalriRia.Database.Mapping.ANAENT0F) As Global.dbutility.CalriRia.Database.Mapping.ANAENT0F
        iAnagrafica.SCONTO1 = ESconto1.Value
        iAnagrafica.SCONTO2 = ESconto2.Value
        iAnagrafica.SCONTO3 = ESconto3.Value
        Return iAnagrafica
    End Function

    Public Sub popola(ByVal iAnagrafica As Global.dbutility.CalriRia.Database.Mapping.ANAENT0F)
        ESconto1.Value = iAnagrafica.SCONTO1
        ESconto2.Value = iAnagrafica.SCONTO2
        ESconto3.Value = iAnagrafica.SCONTO3

    End Sub
    ''' <summary>
    ''' Passing True disables all three inputs, and False enables them.
    ''' </summary>
    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")
        ESconto1.Enabled = Not FlagLettura
        ESconto2.Enabled = Not FlagLettura
        ESconto3.Enabled = Not FlagLettura


    End Sub

    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)
        ESconto1.Value = 0
        ESconto2.Value = 0
        ESconto3.Value = 0

    End Sub


    Private Sub PrendeFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ESconto1.GotFocus, ESconto2.GotFocus, ESconto3.GotFocus
        ' sender is typed as Object, so BackColor and Refresh are late-bound and need Option
        ' Strict Off.
        sender.BackColor = Color.LightBlue
        sender.Refresh()
    End Sub

    Private Sub PerdeFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ESconto1.LostFocus, ESconto2.LostFocus, ESconto3.LostFocus
        ' A blank operation type becomes "LETTURA" on the first focus loss, and a later
        ' SetTipoOperazione call overwrites it.
        If _TipoOperazione.Trim.Length = 0 Then _TipoOperazione = "LETTURA"
        sender.BackColor = Color.White
        sender.Refresh()

        If _TipoOperazione = "LETTURA" Then

        End If

    End Sub
End Class
