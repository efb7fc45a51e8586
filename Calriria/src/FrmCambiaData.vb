Public Class FrmCambiaData
    Private _Titolo As String = ""
    ''' <summary>
    ''' Stays "XXX" unless the user confirms; that marker means no change.
    ''' </summary>
    Public _dataSelezionata As String = "XXX"

    Public Sub New(ByVal iTitolo As String)

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        _Titolo = iTitolo
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    Private Sub FrmCambiaData_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        LabelTitolo.Text = _Titolo
    End Sub

    Private Sub cmdSeleziona_Click(sender As System.Object, e As System.EventArgs) Handles cmdSeleziona.Click
        ' The text follows the current culture's date and time format.
        _dataSelezionata = DdataChange.Value.ToString
        ' Hide rather than Close, so the caller can still read _dataSelezionata.
        Me.Hide()
    End Sub

    Private Sub CmdEsci_Click(sender As System.Object, e As System.EventArgs) Handles cmdEsci.Click
        _dataSelezionata = "XXX"
        Me.Hide()
    End Sub

End Class
