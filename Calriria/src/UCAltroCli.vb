' User control that links a client record to an "ente" picked from a combo box, which is filled
' from ANAENT0F records plus a leading "none" row with code -1. PopolaElencoEnti builds that list,
' and popola and PulisciControlli call it before they set the selected value. GetValori copies the
' selected code and its three discounts back into an ANACLI0F. The selection-changed handler shows
' the discounts in three labels, and MettiInLettura switches the read/write state and enables the
' combo according to the form state.
Imports dbutility.CalriRia.Database.Mapping
Imports DevComponents.DotNetBar

Public Class UCAltroCli

    Public Event ExeEnteChageStopped(ByVal Result As Boolean)
    Private _TipoOperazione As String = ""
    ''' <summary>
    ''' Stays Nothing until PopolaElencoEnti runs, so GetScontoEnteSelezionato returns 0 before the
    ''' list is loaded.
    ''' </summary>
    Private _CEnti As ANAENT0F

    Public ReadOnly Property GetScontoEnteSelezionato() As Double
        Get
            If _CEnti Is Nothing OrElse Me.ComboEnte.SelectedItem Is Nothing Then
                Return 0
            Else
                Dim Sconto As Object = Me.ComboEnte.SelectedItem("SCONTO1")
                ' A null, DBNull or blank discount gives 0, so CDbl never receives an empty value.
                If Sconto Is Nothing OrElse IsDBNull(Sconto) OrElse Sconto.ToString.Trim.Length = 0 Then Return 0
                Return CDbl(Sconto)
            End If
        End Get
    End Property

    Public Property SetTipoOperazione() As String
        Get
            Return _TipoOperazione
        End Get
        Set(ByVal value As String)
            _TipoOperazione = value
        End Set
    End Property

    Function GetValori(ByRef IAnagrafica As ANACLI0F) As ANACLI0F

        Try
            ' Each field is read in its own Try, so a missing column or an empty selection affects
            ' only that field. A failed code read sets -1, the same code as the "none" row, while
            ' a failed discount read leaves the earlier value in place.
            IAnagrafica.CODENT = Me.ComboEnte.SelectedItem("CODENT").ToString
        Catch ex As Exception
            IAnagrafica.CODENT = -1
        End Try
        Try
            IAnagrafica.Sconto1 = Me.ComboEnte.SelectedItem("sconto1").ToString
        Catch ex As Exception

        End Try
        Try
            IAnagrafica.Sconto2 = Me.ComboEnte.SelectedItem("sconto2").ToString
        Catch ex As Exception

        End Try
        Try
            IAnagrafica.Sconto3 = Me.ComboEnte.SelectedItem("sconto3").ToString
        Catch ex As Exception

        End Try
        Return IAnagrafica

    End Function

    Sub popola(ByVal IAnagrafica As ANACLI0F)
        Me.PopolaElencoEnti()
        ' The list is reloaded first so the stored code is matched against the fresh data source.
        ComboEnte.SelectedValue = IAnagrafica.CODENT
    End Sub

    Sub PulisciControlli(ByVal FlagLettura As Boolean)
        Me.PopolaElencoEnti()
        ' -1 selects the placeholder row that PopolaElencoEnti inserts at index 0.
        ComboEnte.SelectedValue = -1

        MettiInLettura(FlagLettura)
    End Sub

    Sub MettiInLettura(ByVal FlagLettura As Boolean, _
                       Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")
        GestoreForm.Controlli.CaselleTesto.PutTextBox_RW(Me, FlagLettura)
        ' Only INSERIMENTO and MODIFICA enable the combo, so the default empty state leaves it
        ' disabled. INSERIMENTO also reloads the list.
        Select Case StatoForm
            Case "INSERIMENTO"
                ComboEnte.Enabled = True
                Me.PopolaElencoEnti()
            Case "MODIFICA"
                ComboEnte.Enabled = True
            Case "LETTURA"
                ComboEnte.Enabled = False
            Case Else
                ComboEnte.Enabled = False
        End Select

        ' A false flag leaves the current operation type unchanged.
        If FlagLettura Then
            Me._TipoOperazione = "LETTURA"
        End If

    End Sub

    Private Sub ComboEnte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboEnte.SelectedIndexChanged

        ' A negative value means the placeholder row, so all three labels show zero.
        If Me.ComboEnte.SelectedValue < 0 Then
            Me.lblScont3.Text = "(3) <b>0,00</b>"
            Me.lblScont2.Text = "(2) <b>0,00</b>"
            Me.lblScont1.Text = "(1) <b>0,00</b>"
        Else

            If Me.ComboEnte.SelectedValue IsNot Nothing AndAlso Me.ComboEnte.SelectedItem("SCONTO3").ToString.Trim.Length > 0 Then
                Dim Sconto As String
                Sconto = Me.ComboEnte.SelectedItem("SCONTO3").ToString.Trim

                ' The decimal point is shown as a comma, and whole numbers get a suffix: "5.5"
                ' becomes "5,5", and "10" becomes "10,00".
                Sconto = Sconto.Replace(".", ",")
                If Not Sconto.Contains(",") Then Sconto += ",00"

                Me.lblScont3.Text = "(3) <b>" & Sconto & "</b>"
            Else
                Me.lblScont3.Text = "(3) <b>0,00</b>"
            End If

            If Me.ComboEnte.SelectedValue IsNot Nothing AndAlso Me.ComboEnte.SelectedItem("SCONTO2").ToString.Trim.Length > 0 Then
                Dim Sconto As String
                Sconto = Me.ComboEnte.SelectedItem("SCONTO2").ToString.Trim

                Sconto = Sconto.Replace(".", ",")
                If Not Sconto.Contains(",") Then Sconto += ",00"

                Me.lblScont2.Text = "(2) <b>" & Sconto & "</b>"
            Else
                Me.lblScont2.Text = "(2) <b>0,00</b>"
            End If

            If Me.ComboEnte.SelectedValue IsNot Nothing AndAlso Me.ComboEnte.SelectedItem("SCONTO1").ToString.Trim.Length > 0 Then
                Dim Sconto As String
                Sconto = Me.ComboEnte.SelectedItem("SCONTO1").ToString.Trim

                Sconto = Sconto.Replace(".", ",")
                If Not Sconto.Contains(",") Then Sconto += ",00"

                Me.lblScont1.Text = "(1) <b>" & Sconto & "</b>"
            Else
                Me.lblScont1.Text = "(1) <b>0,00</b>"
            End If
        End If
    End Sub

    Sub PopolaElencoEnti()

        ' The error text is cleared so a message from an earlier load does not carry into this
        ' one.
        _pErrore = ""
        _CEnti = New ANAENT0F
        Dim dtEnti As DataTable = _CEnti.GetRecord_AsDataTable(_CEnti, _pErrore, False)

        ' The placeholder row gives the user an explicit "no ente" choice with code -1, which the
        ' rest of the control treats as "none".
        Dim newRow As DataRow = dtEnti.NewRow()
        newRow.Item("CODENT") = -1
        newRow.Item("ENTE") = "- NESSUN ENTE ASSOCIATO -"
        dtEnti.Rows.InsertAt(newRow, 0)


        ' Value and display members are set before DataSource, so the binding uses CODENT as the
        ' value from the start.
        Me.ComboEnte.ValueMember = "CODENT"
        Me.ComboEnte.DisplayMember = "ENTE"
        Me.ComboEnte.DataSource = dtEnti

    End Sub

End Class
