' A picker form that lists the schools where one book is adopted and hands the chosen school back
' to its caller through public fields. The constructor runs the adoption query for the book code
' and stores the title and search type. Load shows the title and fills the grid through Filter,
' ConnettiGrigliaConClassi and LayOutGridConClassi, which keeps five known columns and hides the
' rest. A selection copies the current row into the output fields and hides the form, so the
' caller reads them afterwards. When PublicVariabili.StackChiamateBanco holds entries, the select
' button is hidden and Esci closes the form, which clears the shared queue.
Imports System.Data.SqlClient
Imports TenTec.Windows.iGridLib
Imports dbutility.CalriRia.Database.Mapping
Imports dbutility.CalriRia
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar
Imports System.Drawing.Printing
Imports Calriria.Strutture


Public Class FrmElencoScuoleCheAdottanoLibro


#Region "Variabili"
    ''' <summary>
    ''' Matters only in the TIPO_ADOZIONICONCLASSE branch. When True, CODSCU goes to _idScuola and
    ''' SPE to _Codicestr. When False, SPE goes into _idScuola.
    ''' </summary>
    Public _FlagMdi As Boolean = False

#Region "Variabili Property in Uscita"
    '------variabili Publiche-------
    Public _idScuola As Int32 = -1
    Public _Codicestr As String = ""
    Public _Descrizione1 As String = ""
    Public _Descrizione2 As String = ""
    ''' <summary>
    ''' The caller should check this first. It becomes True only when a row's cells were read
    ''' without an exception.
    ''' </summary>
    Public _Selezionato As Boolean = False
    ''' <summary>
    ''' Holds "Nessun Record Presente" for an empty grid or the exception text when reading cells
    ''' fails. It is reset to empty after a successful read or on Esci.
    ''' </summary>
    Public _ErroreSearch As String = ""
#End Region

#Region "Variabili Usate in Private"
    Private _CampoRicerca As String = ""
    Private _Titolo As String = ""
    Private _DtGenerico As DataTable
    ''' <summary>
    ''' Chooses which cells cmdSeleziona_Click reads. The constructor shown sets it to
    ''' TIPO_SCUOLECONADOZIONE.
    ''' </summary>
    Private _TipoRicerca As String = ""
    Private _idLibro As Int32 = -1
    Private _idComune As Int32 = -1
    Private _idProvincia As Int32 = -1
    Private _FlagPersonali As Boolean = False

#End Region

#End Region

#Region "New"

    ''' <summary>
    '''New per la visualizzazione del form e caricamento delle scuole che adottano il libro
    ''' </summary>
    Public Sub New(ByVal iCodLib As Int32, ByVal iTitoloLibro As String)

        Me.InitializeComponent()


        ' Aggiungere le eventuali istruzioni di costruzione dopo la chiamata a InitializeComponent().
        Dim oAdozione As New ANADO0F

        oAdozione.CODLIB = iCodLib

        ' The lookup is filtered by CODLIB alone. Errors go to the shared PublicVariabili._pErrore
        ' instead of being raised, and the table is kept for the grid fill at Load.
        _DtGenerico = oAdozione.GetElencoScuoleConAdozioneRicerca_AsDataTable(oAdozione, PublicVariabili._pErrore, False)

        ' The <b> markup is meant for lblTitolo, which receives this text at Load. The book title
        ' is inserted unchanged.
        _Titolo = "Mappa Scuola in cui è adottato il libro <b> " & iTitoloLibro & "</b>"
        _TipoRicerca = "TIPO_SCUOLECONADOZIONE"
    End Sub


#End Region

#Region "Load"

    ''' <summary>
    ''' Form Load del Form
    ''' </summary>
    Private Sub FrmElencoScuoleCheAdottanoLibro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblTitolo.Text = _Titolo
        Filter()
    End Sub

#End Region

    Private Sub FrmElencoScuoleCheAdottanoLibro_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        ' Only the select button is hidden. Double-clicking the grid still runs the selection
        ' handler.
        If Not PublicVariabili.StackChiamateBanco Is Nothing AndAlso PublicVariabili.StackChiamateBanco.Count > 0 Then
            Me.cmdSeleziona.Visible = False
        End If

    End Sub


#Region "Procedure Filter"

    ''' <summary>
    ''' Carica nella griglia le scuole che adottano il libro
    ''' </summary>
    Private Sub ConnettiGrigliaConClassi()
        '------------------------------------
        'Connetto la griglia
        '------------------------------------
        Me.fGrid.FillWithData(_DtGenerico)
        ' Must follow FillWithData, because the layout recognises columns by the header text taken
        ' from the DataTable column names.
        LayOutGridConClassi()
    End Sub
    Private Sub LayOutGridConClassi()

        For indCol As Int32 = 0 To Me.fGrid.Cols.Count - 1
            ' Headers are compared in upper case, so a column "Descri" is shown as
            ' "Specializzazione". Any other column, such as CODSCU or SPE, is hidden but stays
            ' readable by the selection code.
            Select Case Me.fGrid.Cols(indCol).Text.ToString.ToUpper
                Case "DESCRI"
                    Me.fGrid.Cols(indCol).Text = "Specializzazione"
                    Me.fGrid.Cols(indCol).Visible = True
                    Me.fGrid.Cols(indCol).AutoWidth(True)

                Case "CLASSE"
                    Me.fGrid.Cols(indCol).Text = "Classe"
                    Me.fGrid.Cols(indCol).Visible = True
                    Me.fGrid.Cols(indCol).AutoWidth(True)

                Case "SCUOLA"
                    Me.fGrid.Cols(indCol).Text = "Scuola"
                    Me.fGrid.Cols(indCol).Visible = True
                    Me.fGrid.Cols(indCol).AutoWidth(True)

                Case "TIPOISTITUTO"
                    Me.fGrid.Cols(indCol).Text = "Tipo Ist."
                    Me.fGrid.Cols(indCol).Visible = True
                    Me.fGrid.Cols(indCol).AutoWidth(True)

                Case "SEZ"
                    Me.fGrid.Cols(indCol).Text = "Sez."
                    Me.fGrid.Cols(indCol).Visible = True
                    Me.fGrid.Cols(indCol).AutoWidth(True)

                Case Else
                    Me.fGrid.Cols(indCol).Visible = False

            End Select
        Next
    End Sub

    ''' <summary>
    ''' Carica i dati nella griglia
    ''' </summary>
    Private Sub Filter()
        ConnettiGrigliaConClassi()
    End Sub

#End Region

#Region "Funzioni"

    ''' <summary>
    ''' Torna i valori selezionati nel form chiamante
    ''' </summary>
    Private Sub cmdSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click, fGrid.DoubleClick
        ' With no rows, the outputs are reset and an error message is set. The form is still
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


                Select Case _TipoRicerca
                    Case "TIPO_SCUOLECONADOZIONE"
                        ' The cell value is converted implicitly to the field type. A missing
                        ' column or a value that cannot be converted throws, which the Catch turns
                        ' into _Selezionato False with the exception text.
                        _idScuola = Me.fGrid.CurRow.Cells("CODSCU").Value
                        _Descrizione1 = Me.fGrid.CurRow.Cells("SCUOLA").Value
                        _Descrizione2 = ""
                        _Selezionato = True

                    Case "TIPO_SCUOLE"
                        _idScuola = Me.fGrid.CurRow.Cells("CODSCU").Value
                        _Descrizione1 = Me.fGrid.CurRow.Cells("SCUOLA").Value
                        _Descrizione2 = ""
                        _Selezionato = True

                    Case "TIPO_ADOZIONICONCLASSE"
                        If _FlagMdi Then
                            _idScuola = Me.fGrid.CurRow.Cells("CODSCU").Value
                            _Descrizione1 = Me.fGrid.CurRow.Cells("CLASSE").Value
                            _Descrizione2 = Me.fGrid.CurRow.Cells("SEZ").Value
                            _Codicestr = Me.fGrid.CurRow.Cells("SPE").Value
                        Else
                            _idScuola = Me.fGrid.CurRow.Cells("SPE").Value
                            _Descrizione1 = Me.fGrid.CurRow.Cells("CLASSE").Value
                            _Descrizione2 = Me.fGrid.CurRow.Cells("SEZ").Value
                        End If
                        _Selezionato = True
                End Select
                ' This is also cleared when _TipoRicerca matches no case. In that case
                ' _Selezionato keeps whatever value it had before.
                _ErroreSearch = ""
            Catch ex As Exception
                _Selezionato = False
                _ErroreSearch = ex.ToString
            End Try
        End If
        ' The form is hidden, not closed, so the instance and its output fields survive for the
        ' caller to read.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Esce dal form senza selezionare la scuola
    ''' </summary>
    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        _idScuola = -1
        _Codicestr = ""
        _Descrizione1 = ""
        _Descrizione2 = ""
        _Selezionato = False
        _ErroreSearch = ""
        ' In stack mode the form is closed and disposed, which raises FormClosing. Otherwise it is
        ' only hidden, so it can be shown again.
        If Not PublicVariabili.StackChiamateBanco Is Nothing AndAlso PublicVariabili.StackChiamateBanco.Count > 0 Then
            Me.Close()
            Me.Dispose()
        Else
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Cancella Coda prima della chiusura
    ''' </summary>
    Private Sub FrmElencoScuoleCheAdottanoLibro_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This runs on every close. The queue is deleted first, then MostraFormCoda is called on
        ' the same shared PublicVariabili._cStack.
        PublicVariabili._cStack.DeleteCoda()
        PublicVariabili._cStack.MostraFormCoda()
    End Sub

#End Region

#Region "Subroutine"

#End Region



End Class
