' A user control that edits a book record's price fields: dIva, euro price, reorder level, stock
' and last-update date. popola copies an ANLIB0F record into the controls, and GetValori writes
' the control values back into a record. PulisciControlli resets the fields, and MettiInLettura
' locks or unlocks them. The focus handlers highlight whichever field is active.
Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Mapping
Imports dbutility.CalriRia.Database.Entity
Public Class UcPrezziLibroAna

    Private _TipoOperazione As String = ""
    Private _TipoInterfaccia As String = ""


    Public WriteOnly Property SetInterfaccia() As String
        Set(ByVal value As String)
            _TipoInterfaccia = value
            Select Case value
                Case "TIPO_LIBROxTITOLO"
                Case Else
            End Select
        End Set
    End Property
    Property SetTipoOperazione() As String
        Get
            Return _TipoOperazione
        End Get
        Set(ByVal value As String)
            _TipoOperazione = value
        End Set
    End Property

    ''' <summary>
    ''' The passed record is changed in place and also returned. dIva is stored as text, so 22
    ''' becomes "22".
    ''' </summary>
    Public Function GetValori(ByRef iAnagrafica As ANLIB0F) As ANLIB0F
        iAnagrafica.ALIVA = CStr(dIva.Value)
        iAnagrafica.EURO = Dprezzo.Value
        iAnagrafica.RIORDI = iRiordino.Value
        iAnagrafica.SCORTA = iScorta.Value
        iAnagrafica.DATA = DUltAgg.Value
        Return iAnagrafica
    End Function
    Public Function popola(ByVal iAnagrafica As ANLIB0F) As ANLIB0F
        Try
            ' IIf evaluates both branches, so an empty ALIVA still reaches CDbl("") and throws.
            ' The catch then sets 0, as it does for any non-numeric text, while "10" gives 10.
            Me.dIva.Value = CDbl(IIf(iAnagrafica.ALIVA.ToString.Length = 0, Nothing, CDbl(iAnagrafica.ALIVA.ToString)))
        Catch ex As Exception
            Me.dIva.Value = 0
        End Try
        Me.Dprezzo.Value = iAnagrafica.EURO
        Me.iRiordino.Value = iAnagrafica.RIORDI
        Me.iScorta.Value = iAnagrafica.SCORTA
        Me.DUltAgg.Value = iAnagrafica.DATA
        Return iAnagrafica
    End Function
    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", _
                            Optional ByVal Codice As String = "")

        ' A true FlagLettura disables all five fields, and false enables them.
        Me.dIva.Enabled = Not FlagLettura
        Me.Dprezzo.Enabled = Not FlagLettura
        Me.iRiordino.Enabled = Not FlagLettura
        Me.iScorta.Enabled = Not FlagLettura
        Me.DUltAgg.Enabled = Not FlagLettura
    End Sub
    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)
        Me.dIva.Value = 0
        Me.Dprezzo.Value = 0
        Me.iRiordino.Value = 0
        Me.iScorta.Value = 0
        Me.DUltAgg.Value = System.DateTime.MinValue
    End Sub

    Private Sub PrendeFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dIva.GotFocus, Dprezzo.GotFocus, DUltAgg.GotFocus, iRiordino.GotFocus, iScorta.GotFocus
        ' The calls on sender are late-bound, so each handled control must expose BackColor and
        ' Refresh.
        sender.BackColor = Color.LightBlue
        sender.Refresh()
    End Sub
    Private Sub PerdeFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dIva.LostFocus, Dprezzo.LostFocus, DUltAgg.LostFocus, iRiordino.LostFocus, iScorta.LostFocus

        ' An unset operation becomes "LETTURA" on the first focus loss and keeps that value for
        ' later calls.
        If _TipoOperazione.Trim.Length = 0 Then _TipoOperazione = "LETTURA"

        sender.BackColor = Color.White
        sender.Refresh()

        Select Case _TipoOperazione

            Case "LETTURA"
        End Select
    End Sub
End Class
