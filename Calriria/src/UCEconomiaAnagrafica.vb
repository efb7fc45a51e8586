''' <summary>
''' A user control that moves a customer record's discount field and three date/amount pairs between
''' an ANACLI0F record and its input controls. popola fills the controls from a record, and
''' GetValori writes them back into that same record. PulisciControlli clears the controls and then
''' calls MettiInLettura to enable or disable all seven together. ControllaValidita asks for
''' confirmation before saving when either of two values is zero. The focus handlers on DSconto
''' recolour it and supply a default operation type.
''' </summary>
Public Class UCEconomiaAnagrafica

    ''' <summary>
    ''' Starts empty; PerdeFocus turns a blank or whitespace-only value into "LETTURA".
    ''' </summary>
    Private _TipoOperazione As String = ""
    Private _Nadulti As Integer = 0
    Private _NBambini As Integer = 0

    ''' <summary>
    ''' Reads and writes DSconto.Value directly, so no separate field holds the discount.
    ''' </summary>
    Public Property SetScontoEnte() As Double
        Set(ByVal Value As Double)
            DSconto.Value = Value
        End Set
        Get
            Return DSconto.Value
        End Get
    End Property
    Public Property SetTipoOperazione() As String
        Set(ByVal Value As String)
            _TipoOperazione = Value
        End Set
        Get
            Return _TipoOperazione
        End Get
    End Property

    ''' <summary>
    ''' The prompts run in order, DSconto first and then EIncasso1. Any answer other than Yes
    ''' returns False at once, so the second prompt is skipped. The result is True only when each
    ''' zero value has been confirmed.
    ''' </summary>
    Public Function ControllaValidita(ByRef Err As String) As Boolean
        Dim testoMessaggio As String = "Attenzione !!!" & vbCrLf & "Il campo XXX non puo avere valore vuoto "
        Dim sDenominazione As String = ""
        Dim iErr As Boolean = True

        If DSconto.Value = 0 Then
            testoMessaggio = "Attenzione " & vbCrLf & _
                                    "Si è impostato un prezzo per adulto pari a 0. Si desidera continuare con il salvataggio?"
            If MessageBox.Show(testoMessaggio, "Prezzo pari a 0 ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                Return False
            End If
        End If

        If EIncasso1.Value = 0 Then
            testoMessaggio = "Attenzione " & vbCrLf & _
                                    "Si è impostato un prezzo per Bambino pari a 0. Si desidera continuare con il salvataggio?"
            If MessageBox.Show(testoMessaggio, "Prezzo pari a 0 ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' The record passed in is modified in place and also returned, so the caller's reference
    ''' already holds the new values.
    ''' </summary>
    Public Function GetValori(ByRef iAnagrafica As dbutility.CalriRia.Database.Mapping.ANACLI0F) As dbutility.CalriRia.Database.Mapping.ANACLI0F
        iAnagrafica.SCONTO = DSconto.Value
        iAnagrafica.DATANT1 = DIncasso1.Value
        iAnagrafica.DATANT2 = DIncasso2.Value
        iAnagrafica.DATANT3 = DIncasso3.Value
        iAnagrafica.EIMPANT1 = EIncasso1.Value
        iAnagrafica.EIMPANT2 = EIncasso2.Value
        iAnagrafica.EIMPANT3 = EIncasso3.Value
        Return iAnagrafica
    End Function

    Public Sub popola(ByVal iAnagrafica As dbutility.CalriRia.Database.Mapping.ANACLI0F)

        DSconto.Value = iAnagrafica.SCONTO
        DIncasso1.Value = iAnagrafica.DATANT1
        DIncasso2.Value = iAnagrafica.DATANT2
        DIncasso3.Value = iAnagrafica.DATANT3
        EIncasso1.Value = iAnagrafica.EIMPANT1
        EIncasso2.Value = iAnagrafica.EIMPANT2
        EIncasso3.Value = iAnagrafica.EIMPANT3


    End Sub
    ''' <summary>
    ''' True disables all seven controls and False enables them; only FlagLettura affects the
    ''' result.
    ''' </summary>
    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")

        DSconto.Enabled = Not FlagLettura
        DIncasso1.Enabled = Not FlagLettura
        DIncasso2.Enabled = Not FlagLettura
        DIncasso3.Enabled = Not FlagLettura

        EIncasso1.Enabled = Not FlagLettura
        EIncasso2.Enabled = Not FlagLettura
        EIncasso3.Enabled = Not FlagLettura

    End Sub

    ''' <summary>
    ''' Dates reset to DateTime.MinValue and numbers to 0 before the enabled state is applied.
    ''' </summary>
    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)

        DSconto.Value = 0
        DIncasso1.Value = System.DateTime.MinValue
        DIncasso2.Value = System.DateTime.MinValue
        DIncasso3.Value = System.DateTime.MinValue

        EIncasso1.Value = 0
        EIncasso2.Value = 0
        EIncasso3.Value = 0

        MettiInLettura(FlagLettura)

    End Sub

    ''' <summary>
    ''' Highlights DSconto while it has focus; PerdeFocus restores white.
    ''' </summary>
    Private Sub PrendeFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DSconto.GotFocus
        sender.BackColor = Color.LightBlue
        sender.Refresh()
    End Sub

    Private Sub PerdeFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DSconto.LostFocus
        If _TipoOperazione.Trim.Length = 0 Then _TipoOperazione = "LETTURA"
        sender.BackColor = Color.White
        sender.Refresh()
        If _TipoOperazione = "LETTURA" Then
        End If
    End Sub

End Class
