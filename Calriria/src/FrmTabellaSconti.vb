' Maintains a table of discount records, each holding a description and three percentage values,
' through a grid, an edit panel and a toolbar. ConnettiDataGrid loads the records into the grid
' through DIZ_SCONTI._GetRecord and then hides every column except the description and the three
' discounts. Whenever the grid selection changes, SelezionaRiga reads the chosen record again by
' id and copies it into the edit fields. The StatoForm string holds the mode: the add and modify
' buttons set it and unlock the fields, and the save button reads it to choose insert or update,
' then reloads the grid and reselects the affected row.
Imports dbutility
Imports dbutility.CalriRia.Database.Mapping
Imports DevComponents.DotNetBar

Public Class FrmTabellaSconti
     Inherits Office2007Form
     ''' <summary>
     ''' Empty record passed to _GetRecord on every grid reload, so each reload runs the same query.
     ''' </summary>
     Dim ObjSconti As New DIZ_SCONTI
     ''' <summary>
     ''' Row count taken at load and raised by one after each successful insert.
     ''' </summary>
     Dim Nrecord As Integer
     ''' <summary>
     ''' Set only by the first and previous buttons; the other navigation works from the grid's
     ''' selected row instead.
     ''' </summary>
     Dim RecordCorrente As Integer
     ''' <summary>
     ''' Mode string: "LETTURA" when browsing, "INSERIMENTO" or "MODIFICA" while editing.
     ''' SalvaAnagrafica branches on it, and the selection handler skips its work when it is
     ''' "RICERCA".
     ''' </summary>
     Dim StatoForm As String
     Public Sub New()
          ' This call is required by the Windows Form Designer.
          InitializeComponent()
     End Sub
     Private Sub FrmTabellaSconti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
          ' The mode is set before the grid is filled, so the selection events raised below load
          ' fields instead of being skipped.
          StatoForm = "LETTURA"
          ModalitaNormale()
          ConnettiDataGrid(ObjSconti)
          ' The count decides which toolbar items are enabled.
          Nrecord = IGridSconti.Rows.Count

          If Nrecord = 0 Then
               Calriria.GestoreForm.Controlli.MenuTool.PutItem_InRecordZero(Me.ToolStrip)
          Else
               Calriria.GestoreForm.Controlli.MenuTool.PutItem_InRecordNONZero(Me.ToolStrip)
               ' Selecting the first cell and then moving down and back up ends on row 0. The
               ' moves raise SelectionChanged, which fills the edit fields from that row.
               IGridSconti.Cells(0, 0).Selected = True
               IGridSconti.PerformAction(TenTec.Windows.iGridLib.iGActions.DownSingleCell)
               IGridSconti.PerformAction(TenTec.Windows.iGridLib.iGActions.UpSingleCell)
          End If
     End Sub
#Region " FUNZIONI CONNECT AL DB "
     ''' <summary>
     ''' Matches columns by their header text in upper case. Unknown columns, including "id", are
     ''' hidden but keep their values, because the code still reads cells by name.
     ''' </summary>
     Private Sub ModificaLayoutDataGrid()
          For colonna As Integer = 0 To IGridSconti.Cols.Count - 1
               Select Case IGridSconti.Cols(colonna).Text.ToString.ToUpper
                    Case "DENOMINAZIONE"
                         IGridSconti.Cols(colonna).Visible = True
                         ' The header text is replaced, so a later pass finds this column only if
                         ' the grid has rebuilt its headers from the data.
                         IGridSconti.Cols(colonna).Text = "Descrizione "
                         IGridSconti.Cols(colonna).AutoWidth(True)

                    Case "SCONTO1"
                         IGridSconti.Cols(colonna).Visible = True
                         IGridSconti.Cols(colonna).Text = "Sconto 1 %"
                         IGridSconti.Cols(colonna).AutoWidth(True)
                    Case "SCONTO2"
                         IGridSconti.Cols(colonna).Visible = True
                         IGridSconti.Cols(colonna).Text = "Sconto 2 %"
                         IGridSconti.Cols(colonna).AutoWidth(True)
                    Case "SCONTO3"
                         IGridSconti.Cols(colonna).Visible = True
                         IGridSconti.Cols(colonna).Text = "Sconto 3 %"
                         IGridSconti.Cols(colonna).AutoWidth(True)
                    Case Else
                         IGridSconti.Cols(colonna).Visible = False

               End Select
          Next
     End Sub
     ''' <summary>
     ''' Replaces the grid contents with the rows that _GetRecord returns for oSconti, with errors
     ''' reported through _pErrore.
     ''' </summary>
     Private Sub ConnettiDataGrid(ByVal oSconti As DIZ_SCONTI)
          'ritorna dataset con tutti i campi
          Dim _Sconti As New DIZ_SCONTI
          Dim Dt As New DataTable("Sconti")
          _pErrore = ""
          Dt = _Sconti._GetRecord(oSconti, _pErrore)
          ' The grid is filled before the Nothing check, so the layout pass runs only when a table
          ' came back.
          IGridSconti.FillWithData(Dt)
          If Dt Is Nothing Then
          Else
               ModificaLayoutDataGrid()
          End If
     End Sub
     ''' <summary>
     ''' With idSconti at 0, reads the id from the selected rows. With several rows selected, the
     ''' last one wins. The record is then loaded by id into the edit fields. The Integer is
     ''' returned through the String return type, but the shown callers discard the result.
     ''' </summary>
     Private Function SelezionaRiga(Optional ByVal idSconti As Integer = 0) As String
          Dim RigaDatagridCorrente As DataRow = Nothing
          Dim idG As Integer = 0

          If idSconti = 0 Then
               With IGridSconti.SelectedRows
                    For I As Integer = 0 To .Count - 1
                         idG = 0
                         Try
                              ' An id cell that is missing or not numeric shows a warning and
                              ' returns "" without touching the fields.
                              idG = Convert.ToInt32(.Item(I).Cells("id").Value.ToString)
                         Catch ex As Exception
                              MessageBox.Show("Selezione Errata. ", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                              Return ""
                         End Try

                    Next
               End With
          Else
               idG = idSconti
          End If

          ' Ids of 0 or below leave the edit fields as they are.
          If idG > 0 Then
               _pErrore = ""
               Dim Osconti As New DIZ_SCONTI(idG, _pErrore)

               txtDescrizione.Text = Osconti.Denominazione
               dSconto1.Value = Osconti.sconto1
               DSconto2.Value = Osconti.SCONTO2
               dSconto3.Value = Osconti.SCONTO3

          End If

          Return idG
     End Function
#End Region
#Region " FUNZIONE RICERCA / AGGIORNAMENTO "
     '______________________________________
     '          INSERIMENTO / AGGIORNMENTO 
     '______________________________________
     Private Sub ModalitaNormale()
          StatoForm = "LETTURA"

          'bottoni menu
          txtDescrizione.Enabled = False
          dSconto1.Enabled = False
          DSconto2.Enabled = False
          dSconto3.Enabled = False
          txtDescrizione.BackColor = dSconto1.DisabledBackColor
          IGridSconti.Enabled = True

          Calriria.GestoreForm.Controlli.MenuTool.PutItem_redo(ToolStrip)
     End Sub
     ''' <summary>
     ''' Unlocks the fields for editing. "INSERIMENTO" also clears them to an empty description and
     ''' zero discounts, while "MODIFICA" keeps the loaded values. For any state, the grid is locked
     ''' so the selection, which save relies on, cannot change.
     ''' </summary>
     Private Sub ModalitaInserisci(ByVal stato As String)
          Select Case stato
               Case "INSERIMENTO"
                    Dim idS As Integer = 0
                    Dim strErrore As String = String.Empty
                    txtDescrizione.Text = ""
                    dSconto1.Value = 0
                    DSconto2.Value = 0
                    dSconto3.Value = 0
                    txtDescrizione.Enabled = True
                    dSconto1.Enabled = True
                    DSconto2.Enabled = True
                    dSconto3.Enabled = True
                    txtDescrizione.BackColor = Color.White
                    Calriria.GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)

               Case "MODIFICA"
                    txtDescrizione.Enabled = True
                    dSconto1.Enabled = True
                    DSconto2.Enabled = True
                    dSconto3.Enabled = True
                    txtDescrizione.BackColor = Color.White
                    Calriria.GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)
          End Select

          IGridSconti.Enabled = False
     End Sub
     ''' <summary>
     ''' Returns True only after a successful insert or update and the grid's repositioning.
     ''' Validation failures exit with the Boolean default False. A StatoForm other than the two
     ''' edit modes still reloads the grid but returns False.
     ''' </summary>
     Private Function SalvaAnagrafica() As Boolean
          Dim idSconto As Integer = -1
          Dim idriga As Integer = -1
          Dim Osconti As New DIZ_SCONTI

          Osconti.Denominazione = txtDescrizione.Text
          Osconti.sconto1 = dSconto1.Value
          Osconti.SCONTO2 = DSconto2.Value
          Osconti.SCONTO3 = dSconto3.Value

          'controllo vincoli e dati nulli
          If Not (ControllaVincoli(Osconti, StatoForm)) Then
               Exit Function
          End If


          Select Case StatoForm
               Case "INSERIMENTO"
                    Dim erroreInserimento As String = ""
                    ' On failure erroreInserimento carries the text shown after "Errore".
                    Dim ris_out As Boolean = Osconti._Inserisci(Osconti, erroreInserimento)
                    If Not (ris_out) Then
                         MessageBox.Show("Attenzione !!! " & vbNewLine & "L'inserimento non è andato a buon fine" & vbNewLine & "Controllare La connessione al Server " & vbNewLine & "Errore : " & erroreInserimento, "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                         Return False
                    End If
                    _pErrore = ""
                    If ris_out Then
                         Nrecord = Nrecord + 1
                    End If

               Case "MODIFICA"
                    ' The id and row index come from the first selected row, which was left
                    ' unchanged because the grid stays disabled while editing.
                    idSconto = CType(IGridSconti.SelectedRows.Item(0).Cells("id").Value, Integer)
                    idriga = IGridSconti.SelectedRows.Item(0).Index
                    _pErrore = ""
                    Osconti.id = idSconto
                    If Not (Osconti._Modifica(Osconti, _pErrore)) Then
                         MessageBox.Show("Attenzione !!! " & vbNewLine & "La modifica di " & Osconti.Denominazione & " non è andato a buon fine" & vbNewLine & "Controllare La connessione al Server ", "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                         Return False
                    End If

          End Select
          ' The grid is reloaded after either write so it shows the stored data.
          ConnettiDataGrid(ObjSconti)

          Select Case StatoForm
               Case "INSERIMENTO"
                    'riposizionamento cursore su datagrid a fine griglia
                    idriga = IGridSconti.Rows.Count - 1
                    IGridSconti.CurRow = IGridSconti.Rows(idriga)
                    IGridSconti.Rows(idriga).Selected = True

                    SelezionaRiga()
                    Return True

               Case "MODIFICA"
                    IGridSconti.CurRow = (IGridSconti.Rows(idriga))
                    IGridSconti.Rows(idriga).Selected = True
                    ' Passing idSconto reloads the fields by id, even if the row at idriga now holds
                    ' a different record.
                    SelezionaRiga(idSconto)
                    Return True
          End Select
     End Function
     ''' <summary>
     ''' The only rule checked is a non-empty description; the discount values are not checked. The
     ''' StatoForm parameter hides the field of the same name and is not read.
     ''' </summary>
     Private Function ControllaVincoli(ByVal Ianagrafica As DIZ_SCONTI, ByVal StatoForm As String) As Boolean
          '3) DEFINIZIONE MESSAGGIO AL CONTROLLO SUI VINCOLI 
          Dim msg As String = " Il Campo XXX è un dato necessario per il completamento dell'operazione" & vbNewLine & " Impossibile continuare!!!"
          '4) CONTROLLO VINCOLO DATO NON NULLO 
          If Ianagrafica.Denominazione.Length = 0 Then
               ' The placeholder XXX in msg is replaced with the field name, so the message reads
               ' "Il Campo DENOMINAZIONE è un dato necessario…".
               MessageBox.Show("Attenzione  " & vbNewLine & msg.Replace("XXX", "DENOMINAZIONE"), "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Information)
               Return False
          End If

          Return True
     End Function
#End Region
#Region " BUTTON TOOLS MOVIMENTO "
     '______________________________________
     '          BUTTON MOVIMENTO TOOLS BAR
     '______________________________________
     Private Sub Tredo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tredo.Click
          ' Cancels an edit by locking the fields again and reloading the selected record, which
          ' discards any unsaved changes.
          ModalitaNormale()
          SelezionaRiga()
     End Sub
     Private Sub TPrimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrimo.Click
          IGridSconti.Rows(0).Selected = True
          RecordCorrente = 0
          IGridSconti.CurRow = IGridSconti.Rows(0)
          IGridSconti.Rows(0).Selected = True
          SelezionaRiga()
     End Sub
     Private Sub TPrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrec.Click
          If IGridSconti.SelectedRows.Count = 0 Then
               Exit Sub
          End If
          ' If the selected row is index 0, the method exits. From index 3 it moves to row 2.
          RecordCorrente = IGridSconti.SelectedRows.Item(0).Index
          If RecordCorrente < 1 Then
               Exit Sub
          End If

          RecordCorrente -= 1
          Dim RigaCorrente As Integer = IGridSconti.SelectedRows.Item(0).Index - 1
          If RigaCorrente = -1 Then
               Exit Sub
          End If
          IGridSconti.CurRow = IGridSconti.Rows(RigaCorrente)
          IGridSconti.Rows(RigaCorrente).Selected = True
          SelezionaRiga()
     End Sub
     Private Sub TSucc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSucc.Click
          If IGridSconti.SelectedRows.Count = 0 Then
               Exit Sub
          End If
          ' With 5 rows and index 4 selected, the next index is 5, which is not below 5, so the
          ' selection stays put.
          Dim RigaCorrente As Integer = IGridSconti.SelectedRows.Item(0).Index + 1
          If RigaCorrente >= IGridSconti.Rows.Count Then
               Exit Sub
          End If

          IGridSconti.CurRow = IGridSconti.Rows(RigaCorrente)
          IGridSconti.Rows(RigaCorrente).Selected = True
          SelezionaRiga()
     End Sub
     Private Sub TUltimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TUltimo.Click
          ' Rows.Count - 1 is the last index, for example 4 when there are 5 rows.
          Dim RigaCorrente As Integer = IGridSconti.Rows.Count - 1

          IGridSconti.CurRow = IGridSconti.Rows(RigaCorrente)
          IGridSconti.Rows(RigaCorrente).Selected = True
          SelezionaRiga()
     End Sub
     '
     ' INSERISCI  MODIFICA  CANCELLA
     '
     Private Sub TAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAdd.Click
          ' The mode must be set before saving, because SalvaAnagrafica uses it to choose between
          ' insert and update.
          StatoForm = "INSERIMENTO"
          ModalitaInserisci(StatoForm)
          txtDescrizione.Focus()
     End Sub
     Private Sub TDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDel.Click
          If IGridSconti.SelectedRows.Count = 0 Then
               Exit Sub
          End If

          ' The id is read before the confirmation dialog, and the delete goes by id alone.
          Dim idSconto As Integer = CType(IGridSconti.SelectedRows.Item(0).Cells("id").Value, Integer)

          If MessageBox.Show("Sicuro di voler cancellare lo sconto " & IGridSconti.SelectedRows.Item(0).Cells("DENOMINAZIONE").Value & " ?", "Cancellazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
               Exit Sub
          End If

          Dim o_sconti As New DIZ_SCONTI
          o_sconti.id = idSconto
          _pErrore = ""
          If Not (o_sconti._Cancella(o_sconti, _pErrore)) Then
               MessageBox.Show("Attenzione !!! " & vbNewLine & "La cancellazione non è andata a buon fine" & vbNewLine & "Controllare La connessione al Server " & vbNewLine & "Errore : " & _pErrore, "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
               Exit Sub
          End If
          ' Reloading removes the deleted row from the grid.
          ConnettiDataGrid(ObjSconti)
     End Sub
     Private Sub TModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TModifica.Click
          ' Edits the record currently loaded in the fields; saving updates the selected row's id.
          StatoForm = "MODIFICA"
          ModalitaInserisci(StatoForm)
          txtDescrizione.Focus()
     End Sub
     Private Sub TSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSave.Click
          ' On failure the form stays in edit mode so the user can correct the data and save
          ' again.
          If Not SalvaAnagrafica() Then
               Exit Sub
          End If

          StatoForm = "LETTURA"
          ModalitaNormale()
     End Sub
     ' ESCI
     Private Sub TEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEsci.Click
          ' The form is disposed before Close is called.
          Me.Dispose()
          Me.Close()
     End Sub
#End Region
     '______________________________________
     '        ROW CHANGE DATAGRID
     '______________________________________
     Private Sub IGridSconti_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IGridSconti.SelectionChanged
          ' In any other mode the edit fields follow the selection, including the selection
          ' changes made while the grid is repositioned after a save.
          If (StatoForm = "RICERCA") Then Exit Sub
          SelezionaRiga()
     End Sub
End Class
