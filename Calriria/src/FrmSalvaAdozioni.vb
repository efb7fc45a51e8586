''' <summary>
''' Builds one new row per row of the table passed to the constructor, on the schema ANADO0F
''' supplies, filling fixed defaults plus the stored school code and specialization, then
''' bulk-inserts them and closes. Load only enables the timer; its tick runs the save, so the form
''' can appear before work begins.
''' </summary>
Public Class FrmSalvaAdozioni
    Dim _dtRigheDaSalvare As DataTable = Nothing
    Dim _CodScu As Integer
    Dim _IdSpecializzaazione As Integer
    Sub New(ByVal IDtDaInserire As DataTable, ByVal iCodSCu As Integer, ByVal iIdSpecializzazioni As Integer)

        ' Aggiungere qui il codice del costruttore.
        InitializeComponent()
        '
        _dtRigheDaSalvare = IDtDaInserire
        _CodScu = iCodSCu
        _IdSpecializzaazione = iIdSpecializzazioni

    End Sub

    Private Sub FrmSalvaAdozioni_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Tstart.Enabled = True


    End Sub
    Private Sub Salvataggio()
        ' Stops the timer first so a later tick, which DoEvents could let through, does not start
        ' a second save.
        Tstart.Enabled = False
        Dim iPos As Integer = 0
        Dim dtRiga As DataRow
        Dim dtDaAggiornare As New DataTable
        Dim _Anado0F As New dbutility.CalriRia.Database.Mapping.ANADO0F
        _Anado0F.GetSchema(dtDaAggiornare, _pErrore)
        Dim _Stato As String = "Prenotato"
        Dim _Richiesto As Integer = 0
        '
        For Each dr As Object In _dtRigheDaSalvare.Rows
            iPos += 1
            dtRiga = dtDaAggiornare.NewRow
            Application.DoEvents()
            LblMessaggio.Text = "Caricamento Riga " & iPos.ToString & " di " & _dtRigheDaSalvare.Rows.Count
            dtRiga("ANN") = ""
            '
            dtRiga("NPROG") = 0
            dtRiga("CODSCU") = _CodScu
            '
            dtRiga("CODLIB") = dr("CDPAR")
            dtRiga("CODED") = dr("CODED")
            dtRiga("CLASSE") = dr("Classe")
            dtRiga("SEZ") = dr("sez")
            dtRiga("SPE") = _IdSpecializzaazione
            dtRiga("ADOZ") = ""
            dtRiga("pagina") = 1
            dtRiga("EDISCU") = 0
            dtRiga("TIPO") = "A"
            dtRiga("STAMPATO") = ""
            dtRiga("ANNOADO") = ""
            dtRiga("FLAG") = False
            dtRiga("Possesso") = dr("Possesso")
            dtRiga("Consigliato") = dr("Consigliato")
            dtRiga("Tipologia") = ""
            ' Position in the input, 1-based: the third row gets 3.
            dtRiga("IdAdozioni") = iPos
            dtDaAggiornare.Rows.Add(dtRiga)
        Next
        Application.DoEvents()
        LblMessaggio.Text = "Inserimento Dati"
        ' Nothing reaches the database until here, in one call for all rows.
        _Anado0F._InsertMassivo(dtDaAggiornare, _pErrore)
        '
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Tstart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tstart.Tick
        Salvataggio()
    End Sub
End Class
