''' <summary>
''' Shows, read-only in a grid, one list tied to a single book: its bookings filtered by status
''' codes, its orders, or its stock loads. The constructor does all data access, choosing a query
''' from the search-type string and keeping the resulting DataTable in _DtGenerico. The Load handler
''' then sets the title, binds that table to fGrid and runs the layout routine for the same type.
''' The constructors, Load and ConnettiGriglia each branch on the same string literals, so a new
''' type must be added in all of them. Closing the form, by either button, calls the _cStack
''' methods.
''' </summary>
Public Class FrmElencoPrenotazioni
    ''' <summary>
    ''' Holds the table loaded by the constructor; it stays Nothing when the search type matches no
    ''' case of the constructor that was called.
    ''' </summary>
    Private _DtGenerico As DataTable
    ''' <summary>
    ''' Search-type key, compared case-sensitively against fixed literals in the constructors, Load
    ''' and ConnettiGriglia.
    ''' </summary>
    Private _TipoRicerca As String = ""
    ''' <summary>
    ''' Book code; the first constructor filters bookings on it through FkANALIB, while the branches
    ''' of the second constructor read only _ISbn.
    ''' </summary>
    Private _CDPar As Integer
    ''' <summary>
    ''' ISBN used by the order and stock-load queries; it stays empty when the two-argument
    ''' constructor is used.
    ''' </summary>
    Private _ISbn As String = ""


    ''' <summary>
    ''' Handles the four booking types; the order and stock types belong to the three-argument
    ''' constructor and match nothing here. Each branch builds a status-code array, sets the book
    ''' code on a TBL_PRENOTAZIONI instance and passes that same instance to its list method, which
    ''' returns the table.
    ''' </summary>
    Sub New(ByVal iTipoRicerca As String, ByVal iCodiceLibro As Integer)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        _TipoRicerca = iTipoRicerca
        Me._CDPar = iCodiceLibro
        Select Case _TipoRicerca
            Case "TIPO_ELENCOPRENOTAZIONI_PERLIBRO"
                ' Three codes: -999, 200 and 500. Every array in this constructor starts with
                ' -999; the branches differ only in which codes follow.
                Dim ar_statoprenota(2) As Integer
                ar_statoprenota(0) = -999
                ar_statoprenota(1) = 200
                ar_statoprenota(2) = 500
                Dim iTbl_prenotazioni_dbClient As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
                ' The list method receives this instance as its first argument, so the book code
                ' must be set on it before the call.
                iTbl_prenotazioni_dbClient.FkANALIB = Me._CDPar
                Me._DtGenerico = iTbl_prenotazioni_dbClient._GetElencoPrenotazioni_asDataTable(iTbl_prenotazioni_dbClient, _pErrore, False, True, ar_statoprenota)
                Exit Sub

            Case "ELENCOPRENOTAZIONI_INORDINE_PERLIBRO"
                ' Eight codes: -999, 0, 10, then 200, 201, 210 and 211, then 500.
                Dim ar_statoprenota(7) As Integer
                ar_statoprenota(0) = -999
                ar_statoprenota(1) = 0
                ar_statoprenota(2) = 10
                ar_statoprenota(3) = 200
                ar_statoprenota(4) = 201
                ar_statoprenota(5) = 210
                ar_statoprenota(6) = 211
                ar_statoprenota(7) = 500
                Dim iTbl_prenotazioni_dbClient As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
                iTbl_prenotazioni_dbClient.FkANALIB = Me._CDPar
                Me._DtGenerico = iTbl_prenotazioni_dbClient._GetElencoPrenotazioni_asDataTable(iTbl_prenotazioni_dbClient, _pErrore, False, True, ar_statoprenota)
                Exit Sub

            Case "ELENCOPRENOTAZIONI_CONSEGNATI_PERLIBRO"
                ' Eleven codes: the same as the in-order list up to 211, then 100, 101, 110 and
                ' 111 in place of 500.
                Dim ar_statoprenota(10) As Integer
                ar_statoprenota(0) = -999
                ar_statoprenota(1) = 0
                ar_statoprenota(2) = 10
                ar_statoprenota(3) = 200
                ar_statoprenota(4) = 201
                ar_statoprenota(5) = 210
                ar_statoprenota(6) = 211
                ar_statoprenota(7) = 100
                ar_statoprenota(8) = 101
                ar_statoprenota(9) = 110
                ar_statoprenota(10) = 111
                Dim iTbl_prenotazioni_dbClient As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
                iTbl_prenotazioni_dbClient.FkANALIB = Me._CDPar
                Me._DtGenerico = iTbl_prenotazioni_dbClient._GetElencoPrenotazioni_asDataTable(iTbl_prenotazioni_dbClient, _pErrore, False, True, ar_statoprenota)
                Exit Sub

            Case "ELENCOPRENOTAZIONI_ASSEGNATI_PERLIBRO"
                ' Eight codes: -999, 0, 10, then 100 to 111 and 500; unlike the in-order list it
                ' has no code from 200 to 211.
                Dim ar_statoprenota(7) As Integer
                ar_statoprenota(0) = -999
                ar_statoprenota(1) = 0
                ar_statoprenota(2) = 10
                ar_statoprenota(3) = 100
                ar_statoprenota(4) = 101
                ar_statoprenota(5) = 110
                ar_statoprenota(6) = 111
                ar_statoprenota(7) = 500
                Dim iTbl_prenotazioni_dbClient As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
                iTbl_prenotazioni_dbClient.FkANALIB = Me._CDPar
                Me._DtGenerico = iTbl_prenotazioni_dbClient._GetElencoPrenotazioni_asDataTable(iTbl_prenotazioni_dbClient, _pErrore, False, True, ar_statoprenota)
                Exit Sub

        End Select
    End Sub
    ''' <summary>
    ''' Handles the two order types and the stock-load type; iCodiceLibro is stored, but these
    ''' branches query only by ISBN.
    ''' </summary>
    Sub New(ByVal iTipoRicerca As String, ByVal iCodiceLibro As Integer, ByVal iIsbn As String)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        _TipoRicerca = iTipoRicerca
        Me._CDPar = iCodiceLibro
        Me._ISbn = iIsbn
        Select Case _TipoRicerca
            Case "ELENCOORDINI_RIASSORTIMENTO_PERLIBRO"
                Dim iTbl_ordini_dbClient As New dbutility.CalriRia.Database.Mapping.TBL_ORDINI
                ' Both order branches call _GetDetailCountOrdini with the ISBN and -1; only the
                ' third argument, "9999" here and ">>" in the next branch, tells them apart.
                Me._DtGenerico = iTbl_ordini_dbClient._GetDetailCountOrdini(Me._ISbn, -1, "9999", _pErrore)
                Exit Sub

            Case "ELENCOORDINI_PRENOTAZIONE_PERLIBRO"
                Dim iTbl_ordini_dbClient As New dbutility.CalriRia.Database.Mapping.TBL_ORDINI
                Me._DtGenerico = iTbl_ordini_dbClient._GetDetailCountOrdini(Me._ISbn, -1, ">>", _pErrore)
                Exit Sub
            Case "ELENCOMAGAZZINO_CARICO"
                Dim iTbl_carico_dbClient As New dbutility.CalriRia.Database.Mapping.TBL_CARICO
                ' The load query reads the ISBN from the instance passed in, so it is set before
                ' the call.
                iTbl_carico_dbClient.isbn = Me._ISbn
                Me._DtGenerico = iTbl_carico_dbClient._GetDettaglioCarico(iTbl_carico_dbClient, _pErrore)
        End Select
    End Sub

    ''' <summary>
    ''' Runs whenever the form closes, including through both buttons, calling DeleteCoda before
    ''' MostraFormCoda on _cStack.
    ''' </summary>
    Private Sub FrmElencoPrenotazioni_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        _cStack.DeleteCoda()
        _cStack.MostraFormCoda()
    End Sub
    ''' <summary>
    ''' Data is already loaded by the constructor; this handler only sets the title and binds. For a
    ''' type outside the seven literals, the title keeps its designer value.
    ''' </summary>
    Private Sub FrmElencoPrenotazioni_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case _TipoRicerca
            Case "TIPO_ELENCOPRENOTAZIONI_PERLIBRO"
                Me.Text = "Elenco prenotazioni"
            Case "ELENCOPRENOTAZIONI_INORDINE_PERLIBRO"
                Me.Text = "Elenco prenotazioni in Ordine"
            Case "ELENCOPRENOTAZIONI_ASSEGNATI_PERLIBRO"
                Me.Text = "Elenco Prenotazioni Assegnati"
            Case "ELENCOPRENOTAZIONI_CONSEGNATI_PERLIBRO"
                Me.Text = "Elenco Prenotazioni Consegnate"
            Case "ELENCOORDINI_RIASSORTIMENTO_PERLIBRO"
                Me.Text = "Elenco Ordini Da Riassortimento"
            Case "ELENCOORDINI_PRENOTAZIONE_PERLIBRO"
                Me.Text = "Elenco Ordini Da Prenotazione"
            Case "ELENCOMAGAZZINO_CARICO"
                Me.Text = "Elenco Carico da Magazzino"
        End Select
        ' Binding happens after the title is set and before the button check.
        Call Filter()

        ' Any entry in StackChiamateBanco hides cmdSeleziona. When it is empty, or Nothing as
        ' Gestione Banco leaves it when it opens, the button stays visible.
        If StackChiamateBanco IsNot Nothing AndAlso StackChiamateBanco.Count > 0 Then
            cmdSeleziona.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Only forwards to ConnettiGriglia; it applies no filter of its own.
    ''' </summary>
    Private Sub Filter()

        ConnettiGriglia()
    End Sub

    Private Sub ConnettiGriglia()
        ' Filling must come first, because each layout routine recognises columns by the captions
        ' the grid has right after filling.
        fGrid.FillWithData(_DtGenerico)
        Select Case _TipoRicerca
            ' All four booking types share one layout, since their tables come from the same list
            ' method.
            Case "TIPO_ELENCOPRENOTAZIONI_PERLIBRO", "ELENCOPRENOTAZIONI_INORDINE_PERLIBRO", "ELENCOPRENOTAZIONI_ASSEGNATI_PERLIBRO", "ELENCOPRENOTAZIONI_CONSEGNATI_PERLIBRO"
                Call LayOutGrid()

            Case "ELENCOORDINI_RIASSORTIMENTO_PERLIBRO"
                Call LayOutGridRiassortimento()
            Case "ELENCOORDINI_PRENOTAZIONE_PERLIBRO"
                Call LayOutGridOrdiniPrenotazione()
            Case "ELENCOMAGAZZINO_CARICO"
                Call LayOutGridCarico()

        End Select
    End Sub
    ''' <summary>
    ''' Walks every column and matches its caption uppercased, so "DataOrdine" and "DATAORDINE" both
    ''' match. It renames and auto-sizes the seven listed columns and hides all others. A renamed
    ''' column would not match on a second pass: "Prenotato il" uppercased is not
    ''' "DATAPRENOTAZIONE", so it would be hidden.
    ''' </summary>
    Private Sub LayOutGrid()
        For t As Integer = 0 To fGrid.Cols.Count - 1
            Select Case fGrid.Cols(t).Text.ToString.ToUpper
                Case "DENOMINAZIONE"
                    fGrid.Cols(t).Text = "Prenotato DA"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)
                Case "QUANTITA"
                    fGrid.Cols(t).Text = "Q.ta"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "DATAPRENOTAZIONE"
                    fGrid.Cols(t).Text = "Prenotato il"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "DATAORDINE"
                    fGrid.Cols(t).Text = "Ordinato il"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "DATACONSEGNA"
                    fGrid.Cols(t).Text = "Consegnato il"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "DATARICEVUTO"
                    fGrid.Cols(t).Text = "Ricevuto il"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)
                Case "STATO"
                    fGrid.Cols(t).Text = "Stato"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)
                Case Else
                    fGrid.Cols(t).Visible = False
            End Select
        Next

    End Sub
    ''' <summary>
    ''' Same pattern for orders from bookings: it shows the customer, the dates, the ordered and
    ''' received quantities and the status. Any other column, the ISBN included, is hidden.
    ''' </summary>
    Private Sub LayOutGridOrdiniPrenotazione()
        For t As Integer = 0 To fGrid.Cols.Count - 1
            Select Case fGrid.Cols(t).Text.ToString.ToUpper

                Case "DENOMINAZIONECLIENTE"
                    fGrid.Cols(t).Text = "Cliente"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "DATAORD"
                    fGrid.Cols(t).Text = "Ordinato il"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "DATARIC"
                    fGrid.Cols(t).Text = "Ricevuto il"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "QTAORD"
                    fGrid.Cols(t).Text = "Q.ta Ordinata"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "QTARIC"
                    fGrid.Cols(t).Text = "Q.ta Ricev."
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "STATO"
                    fGrid.Cols(t).Text = "Stato"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)
                Case Else
                    fGrid.Cols(t).Visible = False
            End Select
        Next

    End Sub
    ''' <summary>
    ''' For restocking orders: the same columns as the booking-order layout, but with the ISBN in
    ''' place of the customer name.
    ''' </summary>
    Private Sub LayOutGridRiassortimento()
        For t As Integer = 0 To fGrid.Cols.Count - 1
            Select Case fGrid.Cols(t).Text.ToString.ToUpper

                Case "ISBN"
                    fGrid.Cols(t).Text = "Isbn"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "DATAORD"
                    fGrid.Cols(t).Text = "Ordinato il"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "DATARIC"
                    fGrid.Cols(t).Text = "Ricevuto il"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "QTAORD"
                    fGrid.Cols(t).Text = "Q.ta Ordinata"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "QTARIC"
                    fGrid.Cols(t).Text = "Q.ta Ricev."
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "STATO"
                    fGrid.Cols(t).Text = "Stato"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)
                Case Else
                    fGrid.Cols(t).Visible = False

            End Select
        Next

    End Sub
    ''' <summary>
    ''' For stock loads: shows the ISBN, title, author, the three quantity columns under the generic
    ''' captions Q.ta 1 to Q.ta 3, the operation date and the source. Every other column is hidden.
    ''' </summary>
    Private Sub LayOutGridCarico()
        For t As Integer = 0 To fGrid.Cols.Count - 1
            Select Case fGrid.Cols(t).Text.ToString.ToUpper

                Case "ISBN"
                    fGrid.Cols(t).Text = "isbn"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "TITOLO"
                    fGrid.Cols(t).Text = "Titolo"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "AUTORE"
                    fGrid.Cols(t).Text = "Autore"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "QTA_NUOVO"
                    fGrid.Cols(t).Text = "Q.ta 1"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "QTA_USATO"
                    fGrid.Cols(t).Text = "Q.ta 2"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "QTA_SAGGIO"
                    fGrid.Cols(t).Text = "Q.ta 3"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)

                Case "DATAINS"
                    fGrid.Cols(t).Text = "Data Operazione"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)
                Case "PROVENIENZA"
                    fGrid.Cols(t).Text = "Flusso da"
                    fGrid.Cols(t).Visible = True
                    fGrid.Cols(t).AutoWidth(True)
                Case Else
                    fGrid.Cols(t).Visible = False
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Close raises FormClosing, so the _cStack calls run before Dispose.
    ''' </summary>
    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Closes the form exactly as CmdEsci does; Load hides this button when StackChiamateBanco has
    ''' entries.
    ''' </summary>
    Private Sub cmdSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
