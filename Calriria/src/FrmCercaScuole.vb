' Lets the user pick a school, or a school's class and section, from a filterable grid, and hands
' the choice back through public fields. The constructor and the Load handler load the source
' table for the chosen search type into _DtGenerico. Filter then sends the data to one of four
' Connetti methods, which filter it by the text boxes, fill fGrid and call a matching LayOut
' method. Every text box change runs Filter again. Select writes the current row into the public
' result fields and hides the form, so the caller can still read them; Exit clears those fields
' first.
Imports TenTec.Windows.iGridLib
Imports DevComponents.DotNetBar
Imports dbutility.CalriRia.Database.Mapping

Public Class FrmCercaScuole

#Region "Variabili"
    ''' <summary>
    ''' Initial school name passed in by the four-argument constructor; the Shown handler copies it
    ''' into TxtScuola.
    ''' </summary>
    Private _CampoRicerca As String = ""
    Private _TipoTabella As String = ""
    ''' <summary>
    ''' Source rows for the current search type. Most paths copy or filter it, but ConnettiGriglia
    ''' replaces it on every pass with the rows it just filtered.
    ''' </summary>
    Private _DtGenerico As DataTable
    ''' <summary>
    ''' One of the literal type strings tested in the Select Case blocks. Any other value makes
    ''' Filter exit, so the grid is never filled.
    ''' </summary>
    Private _TipoRicerca As String = ""
    ''' <summary>
    ''' Inputs for the queries; -1 is the value they take when the constructor does not receive
    ''' them.
    ''' </summary>
    Private _idLibro As Integer = -1
    Private _idComune As Integer = -1
    Private _idProvincia As Integer = -1
    Private _FlagPersonali As Boolean = False
    'variabile logica per capire se la funzione è chiamata in modalità MDI
    Public _FlagMdi As Boolean = False
    ''' <summary>
    ''' Results read by the caller once the form is hidden. _idScuola is also an input: the
    ''' four-argument constructor uses it as CODSCU for the class query.
    ''' </summary>
    Public _idScuola As Integer = -1
    Public _Codicestr As String = ""
    Public _Descrizione1 As String = ""
    Public _Descrizione2 As String = ""
    Public _Selezionato As Boolean = False
    Public _ErroreSearch As String = ""
#End Region

#Region "Costruttori"
    ''' <summary>
    ''' Apre il FORM passando come parametro il valore statico del tipo di ricerca richiesto.
    ''' TIPO_SCUOLE
    ''' </summary>
    ''' <param name="iTipoRicerca"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal iTipoRicerca As String)
        InitializeComponent()
        _CampoRicerca = ""
        _TipoRicerca = iTipoRicerca
        _idComune = -1
        _idProvincia = -1
        _idLibro = -1
        _idScuola = -1
        _FlagPersonali = False
        _FlagMdi = False
    End Sub

    ''' <summary>
    ''' Used with a known school code and name. For TIPO_SCUOLECONADOZIONE this is the only place
    ''' _DtGenerico is loaded, because the Load handler has no branch for that type.
    ''' </summary>
    Public Sub New(ByVal iTipoRicerca As String, _
                   ByVal iCodSco As Integer, _
                   ByVal iDenominazioneScuo As String, ByVal iFlagMDI As Boolean)
        InitializeComponent()
        _CampoRicerca = ""
        _idScuola = iCodSco
        _idLibro = -1
        _idComune = -1
        _idProvincia = -1
        _FlagPersonali = False
        ' This replaces the empty value set a few lines above, so the name passed in is what Shown
        ' puts into TxtScuola.
        _CampoRicerca = iDenominazioneScuo
        _TipoRicerca = iTipoRicerca
        ' For the two adoption types the Load handler runs the same queries again before the first
        ' Filter, so the table loaded here is replaced.
        Select Case _TipoRicerca
            Case "TIPO_SCUOLECONADOZIONE"
                Dim dbSco As New ANSCU0F
                _DtGenerico = dbSco.GetElencoScuoleConAdozione_AsDataTable(PublicVariabili._pErrore)
                lblPrenotazopmo.Text = "Scuola"
            Case "TIPO_ADOZIONICONCLASSE"
                Dim dbANADO0F As New ANADO0F
                dbANADO0F.CODSCU = _idScuola
                _DtGenerico = dbANADO0F.GetElencoScuoleConAdozioneRicerca_AsDataTable(dbANADO0F, PublicVariabili._pErrore, False)
                TxtScuola.ReadOnly = False
                TxtScuola.BackColor = Color.White
                'setto la proprietà GROUP BY nella maschera del trovalibro
                fGrid.GroupBox.Visible = True
                fGrid.UIStrings.GroupBoxHintText = "Trascina qui una colonna per effettuare il raggruppamento"
                LabelClasse.Visible = True
                LabelSezione.Visible = True
                TxtClasse.Visible = True
                txtSezione.Visible = True
            Case "TIPO_ADOZIONIPERLIBRO"
                Dim dbANADO0F As New ANADO0F
                dbANADO0F.CODLIB = _idLibro
                _DtGenerico = dbANADO0F.GetElencoScuoleConAdozioneRicerca_AsDataTable(dbANADO0F, PublicVariabili._pErrore, False)
                TxtScuola.ReadOnly = True
                TxtScuola.BackColor = Color.LightYellow
        End Select
        ' Set after the switch. The other constructors leave it False, so selection then takes the
        ' non-MDI branch for TIPO_ADOZIONICONCLASSE.
        _FlagMdi = iFlagMDI
    End Sub
    ''' <summary>
    ''' Apre il FORM passando come parametri il valore statico del tipo di ricerca richiesto,
    ''' con l' id del libro, id del Comune . Qualora non sia
    ''' comune passa il valore del campo iCodDoc con la stringa vuota (iCodDoc = ""), mentre 
    ''' nel caso che il comune sia vuoto passa il valore iidComune = -1. Stesso discorso vale per 
    ''' la provincia.
    ''' TIPO_ADOZIONIPERLIBRO
    ''' </summary>
    ''' <param name="iTipoRicerca"></param>
    ''' <param name="iCodLibro"></param>
    ''' <param name="iIdComune"></param>    
    ''' <param name="iidProvincia"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal iTipoRicerca As String, _
                   ByVal iCodLibro As Integer, _
                   ByVal iIdComune As Integer, _
                   ByVal iidProvincia As Integer, _
                   ByVal iFlagPersonali As Boolean)
        InitializeComponent()
        _CampoRicerca = ""
        _idScuola = -1
        _idLibro = iCodLibro
        _idComune = iIdComune
        _idProvincia = iidProvincia
        _FlagPersonali = iFlagPersonali
        _TipoRicerca = iTipoRicerca
        ' _FlagMdi stays False here, and _idScuola is -1, so the class query runs with CODSCU =
        ' -1.
        Select Case _TipoRicerca
            Case "TIPO_ADOZIONICONCLASSE"
                Dim dbANADO0F As New ANADO0F
                dbANADO0F.CODSCU = _idScuola
                _DtGenerico = dbANADO0F.GetElencoScuoleConAdozioneRicerca_AsDataTable(dbANADO0F, PublicVariabili._pErrore, False)
                ' The Load handler runs later and sets TxtScuola back to editable and white for
                ' this type.
                TxtScuola.ReadOnly = True
                TxtScuola.BackColor = Color.LightYellow
            Case "TIPO_ADOZIONIPERLIBRO"
                Dim dbANADO0F As New ANADO0F
                dbANADO0F.CODLIB = _idLibro
                ' This overload also passes comune, provincia and the personal flag. The Load
                ' handler calls it again with the same values.
                _DtGenerico = dbANADO0F.GetElencoScuoleConAdozioneRicerca_AsDataTable(dbANADO0F, _idComune, _idProvincia, _FlagPersonali, PublicVariabili._pErrore, False)
                TxtScuola.ReadOnly = True
                TxtScuola.BackColor = Color.LightYellow
        End Select
    End Sub
#End Region

#Region "Form"
    Private Sub FrmCercaScuole_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the Close called by the Exit button. The two calls on the
        ' shared stack are made in this order.
        PublicVariabili._cStack.DeleteCoda()
        PublicVariabili._cStack.MostraFormCoda()
    End Sub

    Private Sub FrmCercaScuole_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblTitolo.Text = " Digitare nelle caselle sottostanti i filtri di ricerca desiderati"
        ' Runs before Shown, so the grid is filled from fresh query results before any initial
        ' text is typed in. TIPO_SCUOLE needs nothing here because ConnettiGriglia reads the
        ' shared table itself.
        Select Case _TipoRicerca
            Case "TIPO_ADOZIONICONCLASSE"
                Dim dbANADO0F As New ANADO0F
                dbANADO0F.CODSCU = _idScuola
                _DtGenerico = dbANADO0F.GetElencoScuoleConAdozioneRicerca_AsDataTable(dbANADO0F, PublicVariabili._pErrore, False)
                TxtScuola.ReadOnly = False
                TxtScuola.BackColor = Color.White
            Case "TIPO_ADOZIONIPERLIBRO"
                Dim dbANADO0F As New ANADO0F
                dbANADO0F.CODLIB = _idLibro
                _DtGenerico = dbANADO0F.GetElencoScuoleConAdozioneRicerca_AsDataTable(dbANADO0F, _idComune, _idProvincia, _FlagPersonali, PublicVariabili._pErrore, False)
                TxtScuola.ReadOnly = True
                TxtScuola.BackColor = Color.LightYellow
        End Select
        ' First fill, with TxtScuola still empty, so the full data is shown.
        Filter()
    End Sub
    Private Sub FrmCercaScuole_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If _CampoRicerca.Trim.Length > 0 Then
            ' Setting Text fires TxtScuola_TextChanged, which filters the grid by the name passed
            ' in.
            TxtScuola.Text = _CampoRicerca
        End If
        TxtScuola.Focus()
        ' With a non-empty call stack the Select button is hidden, but a double-click on the grid
        ' still selects, because the same handler handles fGrid.DoubleClick.
        If Not PublicVariabili.StackChiamateBanco Is Nothing AndAlso PublicVariabili.StackChiamateBanco.Count > 0 Then
            cmdSeleziona.Visible = False
        End If
    End Sub
#End Region

#Region "Servizi"
    ''' <summary>
    ''' Connette griglia per libri
    ''' </summary>    
    ''' <remarks></remarks>
    Private Sub ConnettiGrigliaPerLibri()
        ' Carica dati griglia La copio così non modifica _DtGenerico
        Dim mDt As DataTable
        ' No text filter is applied on this path; the typed text reaches only the grid's
        ' search-as-type set in Filter.
        mDt = _DtGenerico.Copy()
        fGrid.FillWithData(mDt)
        LayOutGridPerLibri()
    End Sub
    ''' <summary>
    ''' Connette griglia per scuole con classi_sezioni
    ''' </summary>    
    ''' <remarks></remarks>
    Private Sub ConnettiGrigliaConClassi()
        ' Carica dati griglia La copio così non modifica _DtGenerico
        Dim mDt As DataTable
        Dim mdv As DataView = _DtGenerico.DefaultView
        ' Untrimmed lengths for the first two boxes: text made only of spaces takes the Else
        ' branch, builds an empty filter and so shows every row.
        If TxtScuola.Text.Length = 0 AndAlso TxtSez_2Strip.Text.Length = 0 AndAlso TxtClasse.Text.Trim.Length = 0 AndAlso txtSezione.Text.Trim.Length = 0 Then
            mDt = _DtGenerico.Copy()
        Else
            Dim mFiltro As String = ""
            If TxtScuola.Text.Trim.Length > 0 Then
                ' Contains match on the trimmed, upper-cased name. Quotes are doubled before
                ' EscapeLike runs. Each clause ends with " AND ".
                mFiltro = mFiltro + "trim(Scuola) Like '%" + EscapeLike(TxtScuola.Text.Replace("'", "''").Trim.ToUpper) + "%' AND "
            End If
            If TxtSez_2Strip.Text.Trim.Length > 0 Then
                mFiltro = mFiltro + "trim(Comune) Like '%" + EscapeLike(TxtSez_2Strip.Text.Replace("'", "''").Trim.ToUpper) + "%' AND "
            End If
            If TxtClasse.Text.Trim.Length > 0 Then
                ' Class and section text goes in neither trimmed nor upper-cased, unlike school
                ' and comune.
                mFiltro = mFiltro + "Classe Like '%" + EscapeLike(TxtClasse.Text.Replace("'", "''")) + "%' AND "
            End If
            If txtSezione.Text.Trim.Length > 0 Then
                mFiltro = mFiltro + "SEZ Like '%" + EscapeLike(txtSezione.Text.Replace("'", "''")) + "%' AND "
            End If
            If mFiltro.Trim.Length > 0 Then
                ' Removes the trailing " AND ". For example "a AND " has length 6, its trimmed
                ' length is 5, and 5 - 4 = 1 keeps just "a".
                mFiltro = mFiltro.Substring(0, mFiltro.Trim.Length - 4)
            End If
            ' Sets the filter on the table's DefaultView, so it stays there until the next call
            ' replaces it; ToTable copies only the rows that match.
            mdv.RowFilter = mFiltro
            mDt = mdv.ToTable()
        End If
        fGrid.FillWithData(mDt)
        LayOutGridConClassi()
    End Sub
    ''' <summary>
    ''' Connette griglia per scuole in caso che 
    ''' 1 - si apra il trova libri per mandare in stampa gli adottati su quel libro
    ''' </summary>    
    ''' <remarks></remarks>
    Private Sub ConnettiGrigliaScuoleConAdozione()
        ' Carica dati griglia La copio così non modifica _DtGenerico
        Dim mDt As DataTable
        Dim mdv As DataView = _DtGenerico.DefaultView
        If TxtScuola.Text.Length = 0 AndAlso TxtSez_2Strip.Text.Length = 0 Then
            mDt = _DtGenerico.Copy()
        Else
            If TxtScuola.Text.Trim.Length > 0 Then
                ' Prefix match, unlike the contains match used for the class search. The result
                ' goes into a new table so the comune filter below narrows it further rather than
                ' replacing it.
                mdv.RowFilter = "trim(Scuola) Like '" + EscapeLike(TxtScuola.Text.Replace("'", "''").Trim.ToUpper) + "%'"
                mdv = mdv.ToTable.DefaultView
            End If
            If TxtSez_2Strip.Text.Trim.Length > 0 Then
                ' Comune filter on the Scuola_Comune column. When only this box has text it is set
                ' directly on _DtGenerico's DefaultView.
                mdv.RowFilter = "trim(Scuola_Comune) Like '" + EscapeLike(TxtSez_2Strip.Text.Replace("'", "''").Trim.ToUpper) + "%'"
            End If
            mDt = mdv.ToTable()
        End If
        fGrid.FillWithData(mDt)
        LayOutGridConScuoleAdozioni()
    End Sub
    ''' <summary>
    ''' Connette griglia
    ''' </summary>    
    ''' <remarks></remarks>
    Private Sub ConnettiGriglia()
        ' Reads the shared PublicDataTable table instead of a query result, so each pass filters
        ' the full list again.
        Dim mdv As DataView = PublicDataTable.pFiltriScuoleUtilizzate.DefaultView
        If TxtScuola.Text.Length = 0 AndAlso TxtSez_2Strip.Text.Length = 0 Then
            ' _DtGenerico becomes the rows shown, which the Select handler reads back through
            ' fGrid.
            _DtGenerico = PublicDataTable.pFiltriScuoleUtilizzate.Copy()
        Else
            If TxtScuola.Text.Trim.Length > 0 Then
                ' Contains match on the school name, but prefix match on comune below; the two
                ' filters run in sequence as in ConnettiGrigliaScuoleConAdozione.
                mdv.RowFilter = "trim(Scuola) Like '%" + EscapeLike(TxtScuola.Text.Replace("'", "''").Trim.ToUpper) + "%'"
                mdv = mdv.ToTable.DefaultView
            End If
            If TxtSez_2Strip.Text.Trim.Length > 0 Then
                mdv.RowFilter = "trim(Comune) Like '" + EscapeLike(TxtSez_2Strip.Text.Replace("'", "''").Trim.ToUpper) + "%'"
            End If
            _DtGenerico = mdv.ToTable()
        End If
        fGrid.FillWithData(_DtGenerico)
        LayOutGrid()
    End Sub
    ''' <summary>
    ''' Lay Out griglia
    ''' </summary>    
    ''' <remarks></remarks>
    Private Sub LayOutGrid()
        ' Matches the upper-cased header text against data column names and renames the matches.
        ' It depends on the FillWithData just before it: run twice, the renamed "Denominazione"
        ' would match no case and be hidden.
        For mCol As Integer = 0 To fGrid.Cols.Count - 1
            Select Case (CType(fGrid.Cols(mCol).Text, Object)).ToString.ToUpper()
                Case "SCUOLA"
                    fGrid.Cols(mCol).Text = "Denominazione"
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case "CODMECCANOGRAFICO"
                    fGrid.Cols(mCol).Text = "Meccanografico"
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case "COMUNE"
                    fGrid.Cols(mCol).Text = "Comune"
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case "CAP"
                    fGrid.Cols(mCol).Text = "Cap"
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                ' Other columns stay in the grid, only hidden, so the Select handler can still
                ' read cells such as CODSCU by key.
                Case Else
                    fGrid.Cols(mCol).Visible = False
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Lay Out griglia Scuole Con Adozione
    ''' </summary>    
    ''' <remarks></remarks>
    Private Sub LayOutGridConScuoleAdozioni()
        For mCol As Integer = 0 To fGrid.Cols.Count - 1
            Select Case (CType(fGrid.Cols(mCol).Text, Object)).ToString.ToUpper()
                Case "SCUOLA"
                    fGrid.Cols(mCol).Text = "Denominazione"
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case "SCUOLA_COMUNE"
                    fGrid.Cols(mCol).Text = "Comune"
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case "CAP"
                    fGrid.Cols(mCol).Text = "Cap"
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case Else
                    fGrid.Cols(mCol).Visible = False
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Lay Out griglia Scuole Con Classi
    ''' </summary>    
    ''' <remarks></remarks>
    Private Sub LayOutGridConClassi()
        For mCol As Integer = 0 To fGrid.Cols.Count - 1
            Select Case (CType(fGrid.Cols(mCol).Text, Object)).ToString.ToUpper()
                Case "DESCRI"
                    fGrid.Cols(mCol).Text = "Specializzazione"
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case "COMUNE"
                    fGrid.Cols(mCol).Text = "Comune"
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case "CLASSE"
                    fGrid.Cols(mCol).Text = "Classe"
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case "SCUOLA"
                    fGrid.Cols(mCol).Text = "Scuola"
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case "TIPOISTITUTO"
                    fGrid.Cols(mCol).Text = "Tipo Ist."
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case "SEZ"
                    fGrid.Cols(mCol).Text = "Sez."
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case Else
                    fGrid.Cols(mCol).Visible = False
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Lay Out griglia per libri con classi_sezioni
    ''' </summary>    
    ''' <remarks></remarks>
    Private Sub LayOutGridPerLibri()
        ' SCUOLA keeps its original header here; only the other three are renamed.
        For mCol As Integer = 0 To fGrid.Cols.Count - 1
            Select Case (CType(fGrid.Cols(mCol).Text, Object)).ToString.ToUpper()
                Case "SCUOLA"
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case "DESCRI"
                    fGrid.Cols(mCol).Text = "Specializzazione"
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case "CLASSE"
                    fGrid.Cols(mCol).Text = "Classe"
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case "SEZ"
                    fGrid.Cols(mCol).Text = "Sez."
                    fGrid.Cols(mCol).Visible = True
                    fGrid.Cols(mCol).AutoWidth(True)
                Case Else
                    fGrid.Cols(mCol).Visible = False
            End Select
        Next
    End Sub


    ''' <summary>
    ''' Filtra e connette la griglia in base al tipo di ricerca
    ''' </summary>    
    ''' <remarks></remarks>
    Private Sub Filter()
        Dim mCampo As String = TxtScuola.Text.ToUpper
        ' The grid's search-as-type gets the upper-cased school text on every pass, even for types
        ' whose Connetti method does not filter on it.
        fGrid.SearchAsType.SearchText = mCampo
        Select Case _TipoRicerca
            Case "TIPO_SCUOLE"
                ConnettiGriglia()
            Case "TIPO_ADOZIONICONCLASSE"
                ConnettiGrigliaConClassi()
            Case "TIPO_ADOZIONIPERLIBRO"
                ConnettiGrigliaPerLibri()
            Case "TIPO_SCUOLECONADOZIONE"
                ConnettiGrigliaScuoleConAdozione()
            ' Unknown search type: the grid is left as it is.
            Case Else
                Exit Sub
        End Select

    End Sub
#End Region

#Region "Pulsanti"
    Private Sub cmdSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click, fGrid.DoubleClick
        ' Empty grid: results are cleared and _ErroreSearch holds a message, but the form is still
        ' hidden below.
        If fGrid.Rows.Count = 0 Then
            _idScuola = -1
            _Codicestr = ""
            _Descrizione1 = ""
            _Descrizione2 = ""
            _Selezionato = False
            _ErroreSearch = "Nessun Record Presente"
        Else
            Try
                'modificato 28022013 il popolamento delle variabili relative alla scuola selezionata
                Select Case _TipoRicerca
                    Case "TIPO_SCUOLECONADOZIONE"
                        _idScuola = CType(fGrid.CurRow.Cells("CODSCU").Value, Integer)
                        _Descrizione1 = CType(fGrid.CurRow.Cells("SCUOLA").Value, String)
                        _Descrizione2 = ""
                        _Selezionato = True
                    Case "TIPO_SCUOLE"
                        _idScuola = CType(fGrid.CurRow.Cells("CODSCU").Value, Integer)
                        _Descrizione1 = CType(fGrid.CurRow.Cells("SCUOLA").Value, String)
                        _Descrizione2 = ""
                        _Selezionato = True
                    Case "TIPO_ADOZIONICONCLASSE"
                        ' In MDI mode _idScuola gets the school code and _Codicestr the SPE value.
                        ' Otherwise SPE, converted to Integer, goes into _idScuola and _Codicestr
                        ' is left as it was.
                        If _FlagMdi = True Then
                            _idScuola = CType(fGrid.CurRow.Cells("CODSCU").Value, Integer)
                            _Descrizione1 = CType(fGrid.CurRow.Cells("CLASSE").Value, String)
                            _Descrizione2 = CType(fGrid.CurRow.Cells("SEZ").Value, String)
                            _Codicestr = CType(fGrid.CurRow.Cells("SPE").Value, String)
                        Else
                            _idScuola = CType(fGrid.CurRow.Cells("SPE").Value, Integer)
                            _Descrizione1 = CType(fGrid.CurRow.Cells("CLASSE").Value, String)
                            _Descrizione2 = CType(fGrid.CurRow.Cells("SEZ").Value, String)
                        End If

                        _Selezionato = True
                    ' TIPO_ADOZIONIPERLIBRO lands here: no field is set and _Selezionato keeps its
                    ' previous value, while _ErroreSearch is cleared below.
                    Case Else
                End Select
                _ErroreSearch = ""
            Catch ex As Exception
                ' A failed cell read or conversion can leave fields set by earlier lines; only
                ' _Selezionato and the error text are reset.
                _Selezionato = False
                _ErroreSearch = ex.ToString
            End Try
        End If
        ' Hidden rather than closed, so the caller can read the public fields and FormClosing does
        ' not run.
        Me.Hide()
    End Sub
    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsciTS1.Click
        ' Exit clears the results the same way as an empty grid, but leaves no error text.
        _idScuola = -1
        _Codicestr = ""
        _Descrizione1 = ""
        _Descrizione2 = ""
        _Selezionato = False
        _ErroreSearch = ""
        If Not PublicVariabili.StackChiamateBanco Is Nothing AndAlso PublicVariabili.StackChiamateBanco.Count > 0 Then
            ' With a non-empty call stack the form is closed and disposed, which runs FormClosing;
            ' otherwise it is only hidden, as in Select.
            Me.Close()
            Me.Dispose()
        Else
            Me.Hide()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Each keystroke in any of the four boxes refilters from the source data and redraws the grid,
    ''' so for the query-based types no database call is made while typing.
    ''' </summary>
    Private Sub TxtScuola_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtScuola.TextChanged
        Filter()
    End Sub

    Private Sub TxtSez_2Strip_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSez_2Strip.TextChanged
        Filter()
    End Sub

    Private Sub TxtClasse_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtClasse.TextChanged
        Filter()
    End Sub

    Private Sub txtSezione_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSezione.TextChanged
        Filter()
    End Sub

End Class
