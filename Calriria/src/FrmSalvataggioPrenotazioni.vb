' Saves a batch of reservation rows for one customer, showing progress in a label, then closes
' itself. Loading the form enables the Tstart timer, whose tick runs Salvataggio. Salvataggio
' first writes the deposit onto the customer record, then reads that customer's existing
' reservations to choose a path. With none on file, every new row is stamped and bulk inserted;
' otherwise new rows are bulk inserted and rows to modify are updated one by one. _CPrenotazioni
' is created in Salvataggio and used by both insert routines, so they can run only after it.
Imports dbutility.CalriRia.Database.Mapping

Public Class FrmSalvataggioPrenotazioni
    Private _dtRigheDaSalvare As DataTable = Nothing
    Private _dtRigheDaModificare As DataTable = Nothing
    Private _CodCli As Integer = -1
    Private _VCaparra1 As Double = 0
    Private _CPrenotazioni As TBL_PRENOTAZIONI
    Public Sub New(ByVal IDtDaInserire As DataTable, ByVal iDtDaModificare As DataTable, ByVal iCodCLi As Integer, ByVal VCaparra1 As Double)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _dtRigheDaModificare = iDtDaModificare
        _dtRigheDaSalvare = IDtDaInserire
        _CodCli = iCodCLi
        _VCaparra1 = VCaparra1
    End Sub

    Private Sub FrmSalvataggioPrenotazioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Saving starts from the timer's tick instead of Load, so the form can show its label
        ' before the work begins.
        Tstart.Enabled = True
    End Sub
    Private Sub SoloInserisci()
        Dim iRiga As Integer = 0
        Dim Istato As String = If(_VCaparra1 > 0, "Prenotato Con Caparra", "Prenotato")
        Dim IfkStato As Integer = If(_VCaparra1 > 0, 10, 0)
        For Each iDR As DataRow In _dtRigheDaSalvare.Rows
            ' DoEvents lets the label repaint between rows, since the loop runs on the UI thread.
            Application.DoEvents()
            LblMessaggio.Text = "Caricamento Riga " & (iRiga + 1).ToString & " di " & _dtRigheDaSalvare.Rows.Count
            iDR("Stato") = Istato
            iDR("FkStato") = IfkStato
            ' DataRicevuto is cleared to database null on every new row before the bulk insert.
            iDR("dataRicevuto") = System.Convert.DBNull
            iRiga = iRiga + 1
        Next
        Application.DoEvents()
        LblMessaggio.Text = "Inserimento Dati"
        _CPrenotazioni._InserisciMassivo(_dtRigheDaSalvare, _pErrore)
    End Sub
    Private Sub AppendInserimento()
        Dim iRiga As Integer = 0
        Dim Istato As String = "Prenotato"
        Dim IfkStato As Integer = 0
        For Each iDR As DataRow In _dtRigheDaSalvare.Rows
            ' The deposit is checked only on the first row, but Istato and IfkStato keep their
            ' values, so every row gets the same status as in SoloInserisci.
            If iRiga = 0 Then
                If _VCaparra1 > 0 Then
                    Istato = "Prenotato Con Caparra"
                    IfkStato = 10
                End If
            End If
            Application.DoEvents()
            LblMessaggio.Text = "Inserimento Riga " & (iRiga + 1).ToString & " di " & _dtRigheDaSalvare.Rows.Count
            iDR("FkStato") = IfkStato
            iDR("Stato") = Istato
            iDR("DataRicevuto") = System.Convert.DBNull
            iRiga = iRiga + 1
        Next
        Application.DoEvents()
        LblMessaggio.Text = "Inserimento Dati"
        _CPrenotazioni._InserisciMassivo(_dtRigheDaSalvare, _pErrore)
    End Sub
    Private Sub UpdateRighe()
        Dim iRiga As Integer = 0
        Dim Istato As String = ""
        Dim IfkStato As Integer = -1
        For Each iDR As DataRow In _dtRigheDaModificare.Rows
            Istato = ""
            IfkStato = -1
            Application.DoEvents()
            LblMessaggio.Text = "Modifica Riga " & (iRiga + 1).ToString & " di " & _dtRigheDaModificare.Rows.Count
            ' Each reservation is loaded by its id, which must parse as an integer, and only
            ' Totale and Quantita are copied from the row before it is saved.
            Dim iPrenotazione As New TBL_PRENOTAZIONI(CInt(iDR("id").ToString))
            iPrenotazione.Totale = CDbl(iDR("Totale"))
            iPrenotazione.Quantita = CInt(iDR("Quantita"))
            If IfkStato >= 0 Then
                iPrenotazione.FkStato = IfkStato
                iPrenotazione.Stato = Istato
            End If
            iPrenotazione._Modifica(iPrenotazione, _pErrore)
            iRiga = iRiga + 1
        Next
    End Sub
    Private Sub Salvataggio()
        _pErrore = ""
        Application.DoEvents()
        LblMessaggio.Text = "Sincronizzazione Caparra "
        Dim oCliente As New ANACLI0F(_CodCli)
        ' The customer's Caparra is overwritten with the deposit passed in, before any reservation
        ' is saved.
        oCliente.Caparra = _VCaparra1
        _pErrore = ""
        oCliente._Modifica(oCliente, _pErrore)
        Dim tPrID As Integer = -1
        ' Disabling the timer keeps later ticks from running the save again.
        Tstart.Enabled = False
        'Verifico se il cliente ha delle preNotazioni in corso --->senò mi mette essi in errore
        _CPrenotazioni = New TBL_PRENOTAZIONI
        _CPrenotazioni.CodCli = _CodCli
        ' Only whether rows come back matters here: it chooses between the first-booking path and
        ' the append and update path.
        Dim dtPrenotazioniCliente As DataTable = _CPrenotazioni._GetElencoPrenotazioni_asDataTable(_CPrenotazioni, _pErrore, False, False, Nothing)
        ' A customer with no reservations yet gets every new row as Prenotato with FkStato 0, or
        ' Prenotato Con Caparra with FkStato 10 when a deposit was given.
        If dtPrenotazioniCliente Is Nothing OrElse dtPrenotazioniCliente.Rows.Count = 0 Then
            SoloInserisci()
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        ' Inserts run before updates whenever both tables have rows; when only the modify table
        ' has rows, just the updates run, and with both empty nothing is written.
        If _dtRigheDaModificare Is Nothing OrElse _dtRigheDaModificare.Rows.Count = 0 Then
            If _dtRigheDaSalvare IsNot Nothing AndAlso _dtRigheDaSalvare.Rows.Count > 0 Then
                AppendInserimento()
            End If
        Else
            If _dtRigheDaSalvare IsNot Nothing AndAlso _dtRigheDaSalvare.Rows.Count > 0 Then
                AppendInserimento()
            End If
            UpdateRighe()
        End If
        ' The form closes and disposes itself once the save ends, on either path.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Tstart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tstart.Tick
        Salvataggio()
    End Sub
End Class
