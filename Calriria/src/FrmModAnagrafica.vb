''' <summary>
''' A form for editing an existing customer, chosen by the code passed to the constructor. On load
''' it reads that customer and fills the two user controls, then locks the code and name. On save it
''' reads the customer again by the same code, takes the edited values from the controls and updates
''' the record. It then copies the customer name into the reservation and order rows that carry that
''' code. Both buttons close and dispose the form.
''' </summary>
Public Class FrmModAnagrafica
    ''' <summary>
    ''' Stays -1 until the constructor stores the code to edit.
    ''' </summary>
    Private _CodCLi As Integer = -1

    Public Sub New(ByVal iCodCli As Integer)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent().
        _CodCLi = iCodCli

    End Sub

    Private Sub FrmModAnagrafica_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' carico il Cliente secondo quanto deciso dell'utente 
        Dim oCli As New dbutility.CalriRia.Database.Mapping.ANACLI0F(_CodCLi)

        UAnagraficaCli.popola(oCli)

        UIndirizzo.popola(oCli)
        UAnagraficaCli.TxtCodice.ReadOnly = True
        UAnagraficaCli.TxtDenominazione.ReadOnly = True
        UAnagraficaCli.MettiInLettura(False, "", "")

        UIndirizzo.MettiInLettura(False, "", "")
        ' Set again after the MettiInLettura calls, so the code and name stay read-only whatever
        ' those calls change.
        UAnagraficaCli.TxtDenominazione.ReadOnly = True
        UAnagraficaCli.TxtCodice.ReadOnly = True
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalva.Click
        'vado a salvare 
        Dim oCli As New dbutility.CalriRia.Database.Mapping.ANACLI0F(_CodCLi)
        ' The type is set before the controls copy their values in, so it is kept unless GetValori
        ' overwrites it.
        oCli.TIPO = Strutture.TCliente.Cliente
        oCli = UAnagraficaCli.GetValori(oCli)
        oCli = UIndirizzo.GetValori(oCli)
        PublicVariabili._pErrore = ""

        Dim Esito As Boolean
        Esito = oCli._Modifica(oCli, PublicVariabili._pErrore)
        ' A failed update only shows a message; the name is still copied to the other tables and
        ' the form still closes.
        If Esito = False Then
            MessageBox.Show("Attenzione !!! " & vbCrLf & "La modifica di " & oCli.NOME & " non è andato a buon fine" & vbCrLf & "Controllare La connessione al Server ", "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        PublicVariabili._pErrore = ""
        Dim vCampi() As String = {"Denominazione"}
        Dim vValori() As String = {oCli.NOME}
        Dim vTipi() As String = {"System.String"}
        ' The filter is built by concatenation, e.g. CODCLI 42 gives " CodCli=42".
        Dim stringaSql As String = " CodCli=" & oCli.CODCLI

        Dim oPrenotazioni As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
        oPrenotazioni._ModificaParametrico(vCampi, vValori, vTipi, stringaSql, PublicVariabili._pErrore)
        Dim oOrdini As New dbutility.CalriRia.Database.Mapping.TBL_ORDINI
        stringaSql = " CodiceCliente=" & oCli.CODCLI
        ' The value and type arrays are reused; only the column name changes, because the orders
        ' table uses another column name.
        vCampi(0) = "DenominazioneCLiente"
        oOrdini._ModificaParametrico(vCampi, vValori, vTipi, stringaSql, PublicVariabili._pErrore)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEsci.Click
        Me.Close()
        Me.Dispose()
    End Sub

End Class
