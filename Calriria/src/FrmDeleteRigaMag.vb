''' <summary>
''' Lets the user choose three quantities for a book record, each capped at the amount passed in.
''' The constructor stores the inputs, the Shown handler fills the controls, and each button sets
''' the public _Oqta fields before hiding the form so the caller can read them.
''' </summary>
Public Class FrmDeleteRigaMag
    Dim _Isbn, _Titolo, _Editore, _Autore As String
    Dim _qta1, _qta2, _qta3 As Integer

    ''' <summary>
    ''' Results for the caller; they stay 0 unless the select button is pressed.
    ''' </summary>
    Public _Oqta1, _Oqta2, _Oqta3 As Integer

    Public Sub New(ByVal iIsbn As String, ByVal iTitolo As String, ByVal iAutore As String, ByVal iEditore As String, ByVal iQt1 As Integer, _
                   ByVal iqt2 As Integer, ByVal iqt3 As Integer)

        _Oqta1 = 0
        _Oqta2 = 0
        _Oqta3 = 0


        InitializeComponent()

        _Isbn = iIsbn
        _Titolo = iTitolo
        _Editore = iEditore
        _Autore = iAutore
        _qta1 = iQt1
        _qta2 = iqt2
        _qta3 = iqt3

    End Sub

    Private Sub FrmDeleteRigaMag_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TxtAutore.Text = _Autore
        TxtEditore.Text = _Editore
        txtISBN.Text = _Isbn
        TxtTitolo.Text = _Titolo

        Me.iQta1.Value = _qta1
        Me.iQta2.Value = _qta2
        Me.iQta3.Value = _qta3

        ' Each maximum equals the passed quantity, so with _qta1 = 5 iQta1 cannot go above 5.
        Me.iQta1.MaxValue = _qta1
        Me.iQta2.MaxValue = _qta2
        Me.iQta3.MaxValue = _qta3

        GrCarico.Enabled = True
        iQta1.Focus()
    End Sub

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        _Oqta1 = 0
        _Oqta2 = 0
        _Oqta3 = 0
        ' Hiding instead of closing keeps the instance, so the caller can still read the zeroed
        ' results.
        Me.Hide()
    End Sub

    Private Sub cmdSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click
        _Oqta1 = Me.iQta1.Value
        _Oqta2 = Me.iQta2.Value
        _Oqta3 = Me.iQta3.Value
        Me.Hide()
    End Sub
End Class
