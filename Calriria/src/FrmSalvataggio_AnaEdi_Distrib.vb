' Applies distributor codes from the DataTable given to the constructor, with a looping progress
' indicator. When the form is shown, the timer starts and the save loop runs on the UI thread,
' updating tbl_Ordini and the EDI record per row, then it confirms and closes.
Imports dbutility.CalriRia
Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Mapping

Public Class FrmSalvataggio_AnaEdi_Distrib

    Private _Dt As DataTable
    Public Sub New(ByVal iDt As DataTable)
        InitializeComponent()
        _Dt = iDt

    End Sub
    Private Sub FrmSalvataggio_AnaEdi_Distrib_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        CP_Caricamento.Visible = True
        Me.Timer_Avanzamento.Enabled = True
        ' The pause and DoEvents let the indicator paint before the blocking loop starts.
        System.Threading.Thread.Sleep(100)
        Application.DoEvents()

        Call AvviSalvataggio()
    End Sub
    Private Sub AvviSalvataggio()

        Dim idxA As Integer = 1

        Dim objDistrib As New ANEDI0F
        ' Each row must have CODED and CODICE columns. One objDistrib is reused and overwritten
        ' per row.
        For Each R In _Dt.Rows
            objDistrib.CODED = R("CODED")
            objDistrib.DISTRIB = R("CODICE")
            'MODIFICO IL DISTRIBUTORE NELLA TBL_ORDINI
            Dim objOrd As New TBL_ORDINI

            ' Single quotes in the code are doubled. CInt throws on a non-numeric CODED.
            objOrd._ModificaParametricoLibero(" update tbl_Ordini     Set CodDistr='" & objDistrib.DISTRIB.ToString.Trim.Replace("'", "''") & "'   where CodEd=" & CInt(R("CODED")),
                                              PublicVariabili._pErrore)
            'MODIFICO NEL FILE EDI
            objDistrib._ModificaDISTRIB(objDistrib.CODED, objDistrib.DISTRIB, PublicVariabili._pErrore)
            Application.DoEvents()
            lblAlarm.Text = "Aggiornamento " & idxA & " di " & _Dt.Rows.Count
            idxA += 1
        Next

        Timer_Avanzamento.Enabled = False
        Call MessageBox.Show("Operazione Terminata ", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub Timer_Avanzamento_Tick(sender As Object, e As EventArgs) Handles Timer_Avanzamento.Tick
        ' The value steps 20, 40 … 100, then resets to 0, so it cycles rather than tracking real
        ' progress.
        CP_Caricamento.Value += 20
        If CP_Caricamento.Value = 100 Then
            CP_Caricamento.Value = 0
        End If
        Application.DoEvents()
    End Sub
End Class
