' A dialog asks, before orders are printed, whether the print is final and whether to export a
' file, and returns the answers through public fields. The constructor stores the title, route
' code, distributor code and order date. Load uses them to fill the export path and file name from
' a record-layout lookup, and enables the print option group only when an order is not yet
' printed. The confirm and exit buttons set _Esito and the two flags, then hide the form, so the
' caller reads the public fields afterwards.
Imports dbutility.CalriRia
Public Class FrmControlloStampaOrdini

    Dim _Titolo As String = ""
    ''' <summary>
    ''' A value of -1 in this field and the next makes Load skip the matching lookup.
    ''' </summary>
    Dim _CodRed As Integer = -1
    Dim _CodiceDistributore As Integer = -1
    Dim _DataOrdine As Date = Nothing
    Dim _ObjTracciato As New Database.Mapping.APP_TRACCIATORECORD
    Dim _DtTracciatoRecord As DataTable
    Public _pathFile As String = ""
    Public _NomeFileEsportazione As String = ""
    Public _FlagStampaDefinitiva As Boolean = False
    Public _FlagEsportaFile As Boolean = False
    Public _Esito As Boolean = False

    Public Sub New(ByVal iTitolo As String, _
                   ByVal iCodRed As Integer, _
                   ByVal iCodiceDistributore As Integer, _
                   ByVal iDataOrdine As Date)

        ' This call is required by the designer.
        InitializeComponent()
        _Titolo = iTitolo
        _CodRed = iCodRed
        _CodiceDistributore = iCodiceDistributore
        _DataOrdine = iDataOrdine
        ' Load passes this object to the layout lookup, so the route code must be set on it before
        ' Load runs.
        _ObjTracciato.CodRed = iCodRed
    End Sub

    Private Sub FrmControlloStampaOrdini_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblTitolo.Text = _Titolo
        Select Case _CodRed
            Case -1
                LabelTuttiIRighi.Visible = True
                LabelTuttiIRighi.Refresh()
                ' With no route code, both values become "X". cmdSalva then sees a non-empty path,
                ' and the export flag follows the No checkbox.
                _pathFile = "X"
                _NomeFileEsportazione = "X"
            Case Else
                Dim dttb As DataTable = _ObjTracciato.GetRecord_AsDataTable(_ObjTracciato, PublicVariabili._pErrore)
                If Not dttb Is Nothing AndAlso dttb.Rows.Count > 0 Then
                    GrEsportazioneFile.Enabled = True
                    _pathFile = dttb.Rows(0)("FilePath").ToString().Trim
                    _NomeFileEsportazione = dttb.Rows(0)("NomeFile").ToString.Trim
                Else
                    ' The path stays "" here, so cmdSalva always returns _FlagEsportaFile as
                    ' False.
                    GrEsportazioneFile.Enabled = False
                End If
        End Select

        Select Case _CodiceDistributore
            Case -1
            Case Else
                Dim obj As New Database.Mapping.TBL_ORDINI
                obj.CodDistr = CStr(_CodiceDistributore)
                obj.DATAORD = _DataOrdine

                PublicVariabili._pErrore = ""
                ' The group starts disabled and is enabled at the first order whose isStampato is
                ' False. If every order is already printed, it stays disabled, and cmdSalva treats
                ' the print as final.
                Gr_OpzStampa.Enabled = False
                Dim dttbElencoOrdini As DataTable = obj._GetElencoOrdini_asDataTable(obj, PublicVariabili._pErrore, False, Nothing)
                For Each rwOrd As DataRow In dttbElencoOrdini.Rows()
                    If rwOrd("isStampato") = False Then
                        Gr_OpzStampa.Enabled = True
                        Exit For
                    End If
                Next
        End Select
      
    End Sub

    Private Sub CkSi_OpzStampa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkSi_OpzStampa.CheckedChanged
        If CkSi_OpzStampa.Checked Then
            CkSi_OpzStampa.TextColor = System.Drawing.Color.DarkGreen
            CKNo_OpzStampa.TextColor = System.Drawing.Color.Red
        Else
            CkSi_OpzStampa.TextColor = System.Drawing.Color.Red
            CKNo_OpzStampa.TextColor = System.Drawing.Color.DarkGreen
        End If
    End Sub

    Private Sub CKNo_OpzStampa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CKNo_OpzStampa.CheckedChanged
        ' This handler and the one above both read only the Yes box, so the colours are the same
        ' whichever box raised the event.
        If CkSi_OpzStampa.Checked Then
            CkSi_OpzStampa.TextColor = System.Drawing.Color.DarkGreen
            CKNo_OpzStampa.TextColor = System.Drawing.Color.Red
        Else
            CkSi_OpzStampa.TextColor = System.Drawing.Color.Red
            CKNo_OpzStampa.TextColor = System.Drawing.Color.DarkGreen
        End If
    End Sub

    Private Sub CkSI_OpzEsportaFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkSI_OpzEsportaFile.CheckedChanged
        If CkSI_OpzEsportaFile.Checked Then
            CkSI_OpzEsportaFile.TextColor = System.Drawing.Color.DarkGreen
            Ckno_OpzEsportaFile.TextColor = System.Drawing.Color.Red
        Else
            CkSI_OpzEsportaFile.TextColor = System.Drawing.Color.Red
            Ckno_OpzEsportaFile.TextColor = System.Drawing.Color.DarkGreen
        End If
    End Sub

    Private Sub CkNo_EsportaFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckno_OpzEsportaFile.CheckedChanged
        ' As with the print option pair, the colours depend only on the Yes export box.
        If CkSI_OpzEsportaFile.Checked Then
            CkSI_OpzEsportaFile.TextColor = System.Drawing.Color.DarkGreen
            Ckno_OpzEsportaFile.TextColor = System.Drawing.Color.Red
        Else
            CkSI_OpzEsportaFile.TextColor = System.Drawing.Color.Red
            Ckno_OpzEsportaFile.TextColor = System.Drawing.Color.DarkGreen
        End If
    End Sub

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        ' Exit returns every answer as False, so the caller does nothing.
        _Esito = False
        _FlagEsportaFile = False
        _FlagStampaDefinitiva = False
        Me.Hide()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        _Esito = True
        ' A disabled group means Load found no unprinted order, so no choice is offered and the
        ' print counts as final.
        If Gr_OpzStampa.Enabled = False Then
            _FlagStampaDefinitiva = True
        Else
            _FlagStampaDefinitiva = CkSi_OpzStampa.Checked
        End If
        ' With path "X" and No unchecked, export is True. With No checked, the path is cleared to
        ' "" and export is False. With an empty path, export is always False.
        If _pathFile.Trim.Length > 0 Then
            If Ckno_OpzEsportaFile.Checked Then
                _pathFile = ""
                _FlagEsportaFile = False
            Else
                _FlagEsportaFile = True
            End If

        Else
            _FlagEsportaFile = False
        End If
        Me.Hide()
    End Sub
End Class
