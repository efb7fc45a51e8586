' Keeps seven numeric input controls inside a group box in step with seven discount fields of an
' ANEDI0F record, picking the SCCL1 to SCCL7 or the SCFR1 to SCFR7 set by subject type. popola
' copies record values into the controls and GetValori copies them back with the same
' control-to-field pairing, so a record loaded and read back unchanged keeps its values.
' MettiInLettura switches editing on or off, PulisciControlli resets every control to zero, and
' the focus handlers colour whichever control is active. The host sets the operation type, which
' is held in _TipoOperazione and read by the lost-focus handler.
Imports dbutility.CalriRia.Database.Mapping

Public Class UcSconti7

    ''' <summary>
    ''' Operation type supplied by the host form; it starts blank, and the lost-focus handler
    ''' replaces a blank value with LETTURA.
    ''' </summary>
    Dim _TipoOperazione As String = ""

 
    '*****************************************************************************
    '*****************************************************************************
    '*****************************************************************************


#Region "Proprietà Pubbliche"

    Public Property SetTipoOperazione() As String
        Get
            Return _TipoOperazione
        End Get
        Set(ByVal value As String)
            Me._TipoOperazione = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the group box caption directly, so the property keeps no copy of its own.
    ''' </summary>
    Public Property SetTitoloGroupBox() As String
        Get
            Return Me.GrBox.Text
        End Get
        Set(ByVal value As String)
            Me.GrBox.Text = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Writes the seven control values into the field set chosen by iTipoSoggetto and returns
    ''' iAnagrafica. Fornitore fills SCCL1 to SCCL7 and Cliente fills SCFR1 to SCFR7; a type that
    ''' matches neither Case assigns no field.
    ''' </summary>
    Public Function GetValori(ByVal iAnagrafica As ANEDI0F, ByVal iTipoSoggetto As String) As ANEDI0F

        Select Case iTipoSoggetto
            Case eTipoSoggetto.Fornitore
                iAnagrafica.SCCL1 = Me.EDiz.Value
                iAnagrafica.SCCL2 = Me.ENar.Value
                iAnagrafica.SCCL3 = Me.EPsc.Value
                iAnagrafica.SCCL4 = Me.ESco.Value
                iAnagrafica.SCCL5 = Me.EUni.Value
                iAnagrafica.SCCL6 = Me.EVar.Value
                iAnagrafica.SCCL7 = Me.EVR.Value

            Case eTipoSoggetto.Cliente
                iAnagrafica.SCFR1 = Me.EDiz.Value
                iAnagrafica.SCFR2 = Me.ENar.Value
                iAnagrafica.SCFR3 = Me.EPsc.Value
                iAnagrafica.SCFR4 = Me.ESco.Value
                iAnagrafica.SCFR5 = Me.EUni.Value
                iAnagrafica.SCFR6 = Me.EVar.Value
                iAnagrafica.SCFR7 = Me.EVR.Value

        End Select

        Return iAnagrafica
    End Function


    '*****************************************************************************
    '*****************************************************************************
    '*****************************************************************************

    Public Sub popola(ByVal iAnagrafica As ANEDI0F, ByVal iTipoSoggetto As String)

        ' Mirror of GetValori, giving each control the same field index: with Cliente, EDiz shows
        ' SCFR1 and ENar shows SCFR2. A type that matches neither Case leaves the controls as they
        ' were.
        Select Case iTipoSoggetto
            Case eTipoSoggetto.Fornitore
                Me.EDiz.Value = iAnagrafica.SCCL1
                Me.ENar.Value = iAnagrafica.SCCL2
                Me.EPsc.Value = iAnagrafica.SCCL3
                Me.ESco.Value = iAnagrafica.SCCL4
                Me.EUni.Value = iAnagrafica.SCCL5
                Me.EVar.Value = iAnagrafica.SCCL6
                Me.EVR.Value = iAnagrafica.SCCL7

            Case eTipoSoggetto.Cliente
                Me.EDiz.Value = iAnagrafica.SCFR1
                Me.ENar.Value = iAnagrafica.SCFR2
                Me.EPsc.Value = iAnagrafica.SCFR3
                Me.ESco.Value = iAnagrafica.SCFR4
                Me.EUni.Value = iAnagrafica.SCFR5
                Me.EVar.Value = iAnagrafica.SCFR6
                Me.EVR.Value = iAnagrafica.SCFR7

        End Select

    End Sub

    '*****************************************************************************
    '*****************************************************************************
    '*****************************************************************************

    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")
        ' Enabled is the inverse of FlagLettura, so True locks all seven controls and False
        ' unlocks them.
        Me.EDiz.Enabled = Not FlagLettura
        Me.ENar.Enabled = Not FlagLettura
        Me.EPsc.Enabled = Not FlagLettura
        Me.ESco.Enabled = Not FlagLettura
        Me.EUni.Enabled = Not FlagLettura
        Me.EVar.Enabled = Not FlagLettura
        Me.EVR.Enabled = Not FlagLettura

    End Sub

    '*****************************************************************************
    '*****************************************************************************
    '*****************************************************************************

    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)
        ' Zero is the reset value for every control; the record itself changes only when GetValori
        ' is next called.
        Me.EDiz.Value = 0
        Me.ENar.Value = 0
        Me.EPsc.Value = 0
        Me.ESco.Value = 0
        Me.EUni.Value = 0
        Me.EVar.Value = 0
        Me.EVR.Value = 0
    End Sub

    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************
    Private Sub PrendeFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EVar.GotFocus, ESco.GotFocus, EPsc.GotFocus, EUni.GotFocus, ENar.GotFocus, EDiz.GotFocus, EVR.GotFocus
        ' sender is typed as Object, so BackColor and Refresh are resolved late-bound at run time;
        ' Refresh repaints at once so the highlight appears before further input.
        sender.BackColor = Color.LightBlue
        sender.Refresh()
    End Sub

    '*******************************************************************************
    '*******************************************************************************
    '*******************************************************************************

    Private Sub PerdeFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EVar.LostFocus, ESco.LostFocus, EPsc.LostFocus, EUni.LostFocus, ENar.LostFocus, EDiz.LostFocus, EVR.LostFocus
        ' A blank or whitespace-only operation type is treated as read mode and stored, so later
        ' focus changes see LETTURA.
        If _TipoOperazione.Trim.Length = 0 Then
            _TipoOperazione = "LETTURA"
        End If

        ' Undoes the highlight set by PrendeFocus, returning the control to a white background.
        sender.BackColor = Color.White
        sender.Refresh()
        If _TipoOperazione = "LETTURA" Then
        End If
    End Sub

 
End Class
