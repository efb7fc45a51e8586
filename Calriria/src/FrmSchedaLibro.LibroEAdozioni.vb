' Shows one book's record: the constructor loads the book from the key it is given, plus the
' subject and publisher records that the book references. Load then fills the form in a fixed
' order: book details, adoption counts, orders, bookings and stock. Popola copies the book's
' fields into the controls and sums this year's stock movements for its ISBN. PopolaAdozioni sets
' the counts for the town, the rest of the province and personal adoptions, and marks each label
' as a link only when its count is not zero.
Imports dbutility.CalriRia.Database.Mapping
Imports System.Data.SqlClient
Imports IO = System.IO
Imports System.Web
Imports System.Web.Services
Partial Public Class FrmSchedaLibro
  Inherits DevComponents.DotNetBar.Office2007Form

#Region " costruzione della classe "


  Dim ObjAdozioni As New ANADO0F
  Dim ObjOrdini As New TBL_ORDINI
  Dim ObjPrenotazioni As New TBL_PRENOTAZIONI
    ''' <summary>
    ''' objLibro must be built before ObjMateria and ObjEditore, because their keys are read from
    ''' its CODMAT and CODED fields. The bookings object is recreated here and tied to this book's
    ''' key.
    ''' </summary>
    Public Sub New(ByVal iCDpar As Integer)

    ' La chiamata è richiesta dalla finestra di progettazione Windows Form.
    InitializeComponent()

    ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
        _CDPAR = iCDpar
        ObjMagazzino = New TBL_CARICO
        ObjPrenotazioni = New TBL_PRENOTAZIONI
        ObjPrenotazioni.FkANALIB = _CDPAR
        objLibro = New ANLIB0F(_CDPAR)
        ObjMateria = New ANMAT0F(objLibro.CODMAT)
        ObjEditore = New ANEDI0F(objLibro.CODED)


    End Sub

#End Region
  ''' <summary>
  ''' On close, the shared _cStack has DeleteCoda called first and then MostraFormCoda.
  ''' </summary>
  Private Sub FrmSchedaLibro_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    _cStack.DeleteCoda()
    _cStack.MostraFormCoda()

  End Sub
  Private Sub FrmSchedaLibro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    Me.WindowState = FormWindowState.Normal
    lblComune.Text = _cAppConfig.Citta
    Call Popola()
    Call PopolaAdozioni()
    Call PopolaOrdini()
    Call PopolaPrenotazione()
    Call PopolaMagazzino()
  End Sub
  Private Sub FrmSchedaLibro_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    txtIsbn.Focus()
  End Sub
  Private Sub Popola()

    ' A blank book type defaults to "10" and a blank school type to "-", so the dictionary lookups
    ' below always receive a non-empty code.
    If objLibro.TIPLIB.Trim.Length = 0 Then objLibro.TIPLIB = "10"
    If objLibro.TIPSCU.Trim.Length = 0 Then objLibro.TIPSCU = "-"
    Dim cDizCollana As New DIZ_COLLANA(objLibro.TIPLIB, _pErrore)
    Dim CDizTiposcuola As New DIZ_TIPOSCUOLE(objLibro.TIPSCU, _pErrore)
    Me.TxtAutore.Text = objLibro.AUTORE
    Me.TxtTitolo.Text = objLibro.TITOLO
    Me.TxtEditore.Text = ObjEditore.EDITORE
    Me.TxtMateria.Text = ObjMateria.DESCRI
    Me.TxtCollana.Text = cDizCollana.Descrizione
    Me.TxtTipoScuola.Text = CDizTiposcuola.Descrizione


    ' ESAURITO is read only when it has at least two characters. Its first letter selects the
    ' label: E gives ESAURITO, F gives FUORI CATALOGO, any other letter clears the box. A shorter
    ' value leaves the box as it was.
    If objLibro.ESAURITO.Trim.Length > 1 Then
      If objLibro.ESAURITO.StartsWith("E") Then
        Me.TxtEsaurito.Text = "ESAURITO "
      ElseIf objLibro.ESAURITO.StartsWith("F") Then
        Me.TxtEsaurito.Text = "FUORI CATALOGO"
      Else
        Me.TxtEsaurito.Text = ""
      End If
    End If
    If objLibro.ESAURITO.Trim.Length > 1 Then iEdizione.Value = CInt("200" & objLibro.ESAURITO.Substring(1, 1))
    Select Case objLibro.VARIATO
      Case "L"
        Me.TxtListCatal.Text = "LISTINO"
      Case "C"
        Me.TxtListCatal.Text = "CATALOGO"
      ' Any other code is shown as it is.
      Case Else
        Try
          Me.TxtListCatal.Text = objLibro.VARIATO
        Catch ex As Exception

        End Try
    End Select
    Me.IPg1.Value = objLibro.PAGINE
    Me.iPg2.Value = objLibro.PAGINE1
    Me.DPrezzo.Value = objLibro.EURO
    If objLibro.NOVITA.Trim.Length > 0 Then iEdizione.Value = CInt(objLibro.NOVITA)
    Me.txtIsbn.Text = objLibro.CODISBN
    Me.Cl1.Checked = objLibro.CL1
    Me.Cl2.Checked = objLibro.CL2
    Me.Cl3.Checked = objLibro.CL3
    Me.Cl4.Checked = objLibro.CL4
    Me.Cl5.Checked = objLibro.CL5


    Dim iStrprovenienza As String = "'RIASSORTIMENTO','MAGAZZINO','BANCO','PRENOTAZIONE A CLIENTE'"

    ' The stock queries use the ISBN already written to txtIsbn, so they must run after that box
    ' is filled. They count from 1 January of the current year.
    ObjMagazzino.isbn = txtIsbn.Text
    ObjMagazzino.DataINS = CDate("01/01/" & Now.Year)
    DtMagazzinoCAR = ObjMagazzino._GetConteggiProvenienzaIN(ObjMagazzino, iStrprovenienza, "CAR", _pErrore)
    Dim DtMagazzino As DataTable = ObjMagazzino._GetConteggiProvenienzaIN(ObjMagazzino, iStrprovenienza, "", _pErrore)
    Dim iStrprovenienzaSCA As String = "'CONSEGNA PRENOTAZIONE','VENDUTO AL BANCO'"
    DtMagazzinoSCA = ObjMagazzino._GetConteggiProvenienzaIN(ObjMagazzino, iStrprovenienzaSCA, "SCA", _pErrore)
    If DtMagazzino Is Nothing OrElse DtMagazzino.Rows.Count = 0 Then
      ITotaleGiacenza.Value = 0
    Else
      ' The first three columns of the first row are added together, with a blank cell counted as
      ' 0; for example, 5, blank and 3 give 8.
      ITotaleGiacenza.Value = IIf(DtMagazzino.Rows(0).Item(0).ToString.Trim.Length > 0, DtMagazzino.Rows(0).Item(0), 0) + _
                              IIf(DtMagazzino.Rows(0).Item(1).ToString.Trim.Length > 0, DtMagazzino.Rows(0).Item(1), 0) + _
                              IIf(DtMagazzino.Rows(0).Item(2).ToString.Trim.Length > 0, DtMagazzino.Rows(0).Item(2), 0)
    End If
  End Sub
  Private Sub PopolaAdozioni()
    Me.TxtComuneInCorso.Text = ObjAdozioni.GetCountAdozioni_2("", _CDPAR, InfoAzienda.IdComuniLavoro, "", False, False, _pErrore)
    Me.TxtProInCorso.Text = ObjAdozioni.GetCountAdozioni_2("", _CDPAR, InfoAzienda.IdComuniLavoro, InfoAzienda.IdProvinciaLavoro, True, False, _pErrore)
    ' The province count includes the town, so the town figure is subtracted; for example, 12 in
    ' the province and 4 in the town show 8. The total then equals the province count and excludes
    ' personal adoptions.
    Me.TxtProInCorso.Text = CInt(Me.TxtProInCorso.Text) - CInt(Me.TxtComuneInCorso.Text)
    Me.TxtPersonaliInCorso.Text = ObjAdozioni.GetCountAdozioni_2("", _CDPAR, "", InfoAzienda.IdProvinciaLavoro, False, True, _pErrore)
    Me.TxtTotaliInCorso.Text = CInt(Me.TxtComuneInCorso.Text) + CInt(Me.TxtProInCorso.Text)

    ' A count of "0" shows an arrow cursor and image 1. Any other value shows a hand cursor and
    ' image 0.
    Select Case Me.TxtComuneInCorso.Text.Trim.ToUpper
      Case "0"
        Me.lblComune.Cursor = Cursors.Arrow
        Me.lblComune.Image = ImgLink.Images(1)
      Case Else
        Me.lblComune.Cursor = Cursors.Hand
        Me.lblComune.Image = ImgLink.Images(0)
    End Select
    Select Case Me.TxtProInCorso.Text.Trim.ToUpper
      Case "0"
        Me.LblProvincia.Cursor = Cursors.Arrow
        Me.LblProvincia.Image = ImgLink.Images(1)
      Case Else
        Me.LblProvincia.Cursor = Cursors.Hand
        Me.LblProvincia.Image = ImgLink.Images(0)
    End Select
    Select Case Me.TxtPersonaliInCorso.Text.ToUpper.Trim
      Case "0"
        Me.LblPersonali.Cursor = Cursors.Arrow
        Me.LblPersonali.Image = ImgLink.Images(1)
      Case Else
        Me.LblPersonali.Cursor = Cursors.Hand
        Me.LblPersonali.Image = ImgLink.Images(0)
    End Select
  End Sub

End Class
