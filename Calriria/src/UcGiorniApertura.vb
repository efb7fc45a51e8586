''' <summary>
''' A user control that shows seven checkboxes for the GGAPER1–GGAPER7 flags of an ANADIS0F record
''' and switches them between editable and read-only. popola copies the flags into the boxes, and
''' GetValori writes the boxes back into a record using the same box-to-flag mapping, so a round
''' trip keeps every flag. PulisciControlli unchecks all boxes, then hands the enabled state to
''' MettiInLettura. _TipoOperazione is shared state: SetTipoOperazione writes it, and MettiInLettura
''' overwrites it with "LETTURA" when locking.
''' </summary>
Public Class UcGiorniApertura

    ''' <summary>
    ''' 'Definisco proprietà per il tipo di operazione che deve sraticare la Uc
    ''' 
    ''' </summary>
    Private _TipoOperazione As String = ""
    Public Property SetTipoOperazione() As String
        Set(value As String)
            _TipoOperazione = value
        End Set
        Get
            Return _TipoOperazione
        End Get
    End Property

    Public Property SetTitoloUC() As String
        Set(value As String)
            ' The title lives only in the group box text, so the getter always reflects the
            ' current caption.
            GrBox.Text = value
        End Set
        Get
            SetTitoloUC = GrBox.Text
        End Get
    End Property

    ''' <summary>
    ''' The same instance is modified and returned, so the caller's variable and the result refer to
    ''' one record.
    ''' </summary>
    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANADIS0F) As dbutility.CalriRia.Database.Mapping.ANADIS0F
        IAnagrafica.GGAPER1 = CkLun.Checked
        IAnagrafica.GGAPER2 = CkMar.Checked
        IAnagrafica.GGAPER3 = CkMer.Checked
        IAnagrafica.GGAPER4 = CkGiov.Checked
        IAnagrafica.GGAPER5 = CkVen.Checked
        IAnagrafica.GGAPER6 = CkSab.Checked
        IAnagrafica.GGAPER7 = CkDom.Checked
        GetValori = IAnagrafica

    End Function

    Public Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANADIS0F) As dbutility.CalriRia.Database.Mapping.ANADIS0F
        ' The record is only read here and is handed back unchanged.
        popola = IAnagrafica
        'Popolo l'uc con i valori dell'anagrafica
        CkLun.Checked = IAnagrafica.GGAPER1
        CkMar.Checked = IAnagrafica.GGAPER2
        CkMer.Checked = IAnagrafica.GGAPER3
        CkGiov.Checked = IAnagrafica.GGAPER4
        CkVen.Checked = IAnagrafica.GGAPER5
        CkSab.Checked = IAnagrafica.GGAPER6
        CkDom.Checked = IAnagrafica.GGAPER7
    End Function

    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)
        CkLun.Checked = False
        CkMar.Checked = False
        CkMer.Checked = False
        CkGiov.Checked = False
        CkVen.Checked = False
        CkSab.Checked = False
        CkDom.Checked = False
        MettiInLettura(FlagLettura)
    End Sub

    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")
        CkLun.Enabled = Not FlagLettura
        CkMar.Enabled = Not FlagLettura
        CkMer.Enabled = Not FlagLettura
        CkGiov.Enabled = Not FlagLettura
        CkVen.Enabled = Not FlagLettura
        CkSab.Enabled = Not FlagLettura
        CkDom.Enabled = Not FlagLettura
        Select Case StatoForm
            Case "INSERIMENTO"

            Case "LETTURA", "MODIFICA"

            Case Else

        End Select
        ' Passing False leaves any earlier "LETTURA" value in place until SetTipoOperazione
        ' changes it.
        If FlagLettura Then _TipoOperazione = "LETTURA"
    End Sub

End Class
