' Sets up the multiple-sales form by building the grid table from the sales schema plus stock,
' price and under-stock columns, loading empty insert and cash schemas, filling the combos, then
' setting the ISBN. VB field initializers run before the constructor body, so every table and
' object below already exists when used.
Imports TenTec.Windows.iGridLib
Imports DevComponents.DotNetBar.Controls
Imports dbutility.CalriRia.Database.Mapping
Imports Calriria.Strutture
Partial Public Class FrmVenditeMultiple
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New(ByVal iisbn As String)
        MyBase.New()
        Me.InitializeComponent()

        dDataCarico.Value = Now
        TxtNumDoc.Text = _cMagazzino._getMaxNumeroDocumento
        Me._cMagazzino._GetSchemaVendite(Me._DtFrontEnd, _pErrore)
        ' These columns extend the loaded schema, so the schema must be fetched first.
        Me._DtFrontEnd.Columns.Add("Giacenza1", Type.GetType("System.Int32"))
        Me._DtFrontEnd.Columns.Add("Giacenza2", Type.GetType("System.Int32"))
        Me._DtFrontEnd.Columns.Add("Giacenza3", Type.GetType("System.Int32"))
        Me._DtFrontEnd.Columns.Add("Prezzo1", Type.GetType("System.Double"))
        Me._DtFrontEnd.Columns.Add("Prezzo2", Type.GetType("System.Double"))
        Me._DtFrontEnd.Columns.Add("Prezzo3", Type.GetType("System.Double"))
        Me._DtFrontEnd.Columns.Add("SottoScorta", Type.GetType("System.Boolean"))

        Me._cMagazzino._GetSchema(Me._DtMagazinoInsert, _pErrore)
        ' Always the first of January of the current year, as text.
        Me._cSwapMagazzino.DataINS = "01/01/" & Now.Year


        'SchemaCASSA DEFINITION
        Me._obJCassaGiornaliera._GetSchema(Me._DtCassaGiornaliera, _pErrore)

        ConnettiCombo()

        ' Setting index 0 on an unbound or empty combo would fail, so the first discount is
        ' selected only when items exist.
        If Not (cmbSconti.DataSource Is Nothing) AndAlso _
            cmbSconti.Items.Count > 0 Then
            cmbSconti.SelectedIndex = 0
        End If

        TxtIsbn.Text = iisbn

        ' Cleared last, so code triggered by the ISBN assignment above still sees loading in
        ' progress.
        Me._InLoading = False
    End Sub

    Private _totaledocumento As Double = 0D
    Private _ISBN As String = ""
    Private _DtFrontEnd As New DataTable
    Private _DtMagazinoInsert As New DataTable
    Private _DtCassaGiornaliera As New DataTable("Cassa")
    Private _HashIdLibri As New Hashtable
    Private _cSwapMagazzino As New TBL_CARICO 'DEFINITO PER AVERE IL DATAINS CORRETTO
    Private _cMagazzino As New TBL_CARICO
    Private _ObjLibro As New ANLIB0F
    Private _obJCassaGiornaliera As New TBL_CASSAGIORNALIERA
    Private _InLoading As Boolean = True
    Private _IndiceGrigliaSelezionato As Integer = -1
    Public _Esito As Boolean = False

End Class
