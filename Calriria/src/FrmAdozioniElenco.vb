' Form that lists the schools adopting one book, with that book's ISBN, title, author and
' publisher shown above the grid. Each constructor stores the book details and fills _dtAdozioni
' through GetElencoScuolePerAdozioneLibro before the form loads. The seven-argument constructor,
' when the comune id is negative, also drops every school that the same query returns for the
' first comune in InfoAzienda.IdComuniLavoro. Load then binds that table to the grid, lays out its
' columns and groups it, and FormClosing calls DeleteCoda and MostraFormCoda on the shared
' PublicVariabili._cStack.
Imports TenTec.Windows.iGridLib
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports dbutility.CalriRia.Database

Public Class FrmAdozioniElenco
    Private _codiceLibro As Integer = -1
    Private _Isbn As String = ""
    Private _Titolo As String = ""
    Private _Autore As String = ""
    Private _Editore As String = ""
    Private _idComune As Integer = -1
    Private _idProvincia As Integer = -1
    ''' <summary>
    ''' Keeps CODLIB set to the book code passed to the constructor; it also runs every school query
    ''' for this form.
    ''' </summary>
    Dim _CAdozioni As New dbutility.CalriRia.Database.Mapping.ANADO0F
    ''' <summary>
    ''' Built once in the constructor and only read afterwards, by Load through FillWithData.
    ''' </summary>
    Private _dtAdozioni As DataTable


    Public Sub New(ByVal iCodiceLibro As Integer, ByVal iIsbn As String, ByVal iTitolo As String, ByVal iAutore As String, ByVal iEditore As String)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Me._codiceLibro = iCodiceLibro
        Me._Isbn = iIsbn
        Me._Titolo = iTitolo
        Me._Autore = iAutore
        Me._Editore = iEditore
        ' Both ids stay at -1 here, so the query runs with -1 for comune and provincia and no zone
        ' rows are removed.
        Me._idComune = -1
        Me._idProvincia = -1
        _CAdozioni.CODLIB = iCodiceLibro
        Me._dtAdozioni = _CAdozioni.GetElencoScuolePerAdozioneLibro(Me._codiceLibro, Me._idComune, Me._idProvincia, PublicVariabili._pErrore)

    End Sub

    Public Sub New(ByVal iCodiceLibro As Integer, ByVal iIsbn As String, ByVal iTitolo As String, ByVal iAutore As String, ByVal iEditore As String, ByVal iCodiceComune As Integer, ByVal iCodiceProvincia As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me._codiceLibro = iCodiceLibro
        Me._Isbn = iIsbn
        Me._Titolo = iTitolo
        Me._Autore = iAutore
        Me._Editore = iEditore
        Me._idComune = iCodiceComune
        Me._idProvincia = iCodiceProvincia
        _CAdozioni.CODLIB = iCodiceLibro
        Me._dtAdozioni = _CAdozioni.GetElencoScuolePerAdozioneLibro(Me._codiceLibro, Me._idComune, Me._idProvincia, PublicVariabili._pErrore)

        Dim dtScuoleZona As DataTable
        ' A negative comune id triggers the zone exclusion below; a caller passing a comune id of
        ' 0 or more keeps the full list.
        If Me._idComune < 0 Then
            PublicVariabili._pErrore = ""
            ' Only the first comma-separated entry is used, so "12,40" queries comune 12 with
            ' provincia -1.
            dtScuoleZona = _CAdozioni.GetElencoScuolePerAdozioneLibro(Me._codiceLibro, CInt(InfoAzienda.IdComuniLavoro.Split(",")(0)), -1, PublicVariabili._pErrore)
            For Each ScuolaZona As DataRow In dtScuoleZona.Rows
                ' The filter is built by concatenation, so a school code of 7 gives " CODSCU = 7";
                ' a school with no matching rows gives an empty array and nothing is removed.
                Dim RigheScuola() As DataRow = _dtAdozioni.Select(" CODSCU = " & ScuolaZona("CODSCU"))
                Try
                    If RigheScuola.Length > 0 Then
                        For Indice As Integer = 0 To RigheScuola.Length - 1
                            _dtAdozioni.Rows.Remove(RigheScuola(Indice))
                        Next
                    End If
                Catch ex As Exception

                End Try
            Next
            ' Called once after all removals, so the table carries no pending row states when it
            ' is bound in Load.
            _dtAdozioni.AcceptChanges()
        End If

    End Sub
    Private Sub FrmAdozioniElenco_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        PublicVariabili._cStack.DeleteCoda()
        PublicVariabili._cStack.MostraFormCoda()
    End Sub

    Private Sub FrmAdozioniElenco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtAutore.Text = _Autore
        TxtEditore.Text = _Editore
        TxtTitolo.Text = _Titolo
        txtIsbn.Text = _Isbn
        ' Binding must come before LayOutGrid, which reads the column headers that this call
        ' creates.
        Me.IGridRisultato.FillWithData(Me._dtAdozioni)
        LayOutGrid()
        ' Groups on grid column index 1, then collapses all rows so only the group headers show at
        ' first.
        Me.IGridRisultato.GroupObject.Add(1)
        Me.IGridRisultato.Group()
        Me.IGridRisultato.Rows.CollapseAll()
    End Sub

    Private Sub LayOutGrid()
        Dim i As Integer
        For i = 0 To Me.IGridRisultato.Cols.Count - 1
            ' Headers are compared in upper case, so "Isbn" and "ISBN" both match; any column not
            ' listed is hidden.
            Select Case Me.IGridRisultato.Cols(i).Text.ToString.ToUpper
                Case "ISBN"
                    Me.IGridRisultato.Cols(i).Text = "Isbn"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).AutoWidth(True)
                Case "DESCRI"
                    Me.IGridRisultato.Cols(i).Text = "Specializzazione"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).AutoWidth(True)
                Case "CLASSE"
                    Me.IGridRisultato.Cols(i).Text = "Classe"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).AutoWidth(True)
                Case "SEZ"
                    Me.IGridRisultato.Cols(i).Text = "Sez."
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).AutoWidth(True)
                Case "SCOLA"
                    Me.IGridRisultato.Cols(i).Text = "Istituto"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).AutoWidth(True)
                Case Else
                    Me.IGridRisultato.Cols(i).Visible = False
            End Select
        Next
    End Sub

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        ' Close raises FormClosing, which runs the _cStack calls before Dispose releases the form.
        Me.Close()
        Me.Dispose()
    End Sub
End Class
