' A three-field editing control that serves either a subject record (ANMAT0F) or a publisher
' record (ANEDI0F), depending on the interface type string. SetInterfaccia should be set first: it
' relabels the fields and stores _TipoInterfaccia, which PopolaButtom, MettiInLettura and
' BGruppoMat_Click all branch on. PopolaButtom fills the BGruppoMat drop-down with one item per
' group or distributor row, each carrying its numeric code in Tag. Picking an item copies its text
' and code onto BGruppoMat. popola loads a record by simulating a click on the matching item, and
' GetValori reads BGruppoMat.Tag and the text boxes back into the record.
Imports System.ComponentModel
Imports dbutility.CalriRia.Database.Mapping
Imports Calriria.Costanti
Imports Calriria.GestoreForm
Imports dbutility

Public Class UcAltridati3Campi
    Private _CGruppoMat As ANGRU0F
    Private _cDistributore As ANADIS0F
    Private _TipoOperazione As String = ""
    Private _TipoInterfaccia As String = ""

    ''' <summary>
    ''' A value other than the two handled cases only stores the type, leaving labels and limits as
    ''' they are. In editor mode the second field is shown read-only and preset to "0".
    ''' </summary>
    Public WriteOnly Property SetInterfaccia() As String
        Set(ByVal value As String)
            Select Case value
                Case "TIPO_MATERIE"
                    Label1Campo.Text = "Sigla"
                    Label2Campo.Text = "Priorità"
                    label3Campo.Text = "Raggruppamento"
                    TxtCampo1.MaxLength = 10
                    TxtCampo2.MaxLength = 1
                Case "TIPO_EDITORE"
                    Label1Campo.Text = "Sigla"
                    Label2Campo.Text = "Tot. Adozioni"
                    label3Campo.Text = "Distributori"
                    TxtCampo1.MaxLength = 10
                    TxtCampo2.ReadOnly = True
                    TxtCampo2.BackColor = Costanti.Colori.TestoDisabilitatoBackColor
                    TxtCampo2.ForeColor = Costanti.Colori.TestoDisabilitatoForeColor
                    TxtCampo2.Text = "0"
            End Select
            _TipoInterfaccia = value
        End Set
    End Property

    Public Property SetTipoOperazione() As String
        Get
            Return _TipoOperazione
        End Get
        Set(ByVal value As String)
            _TipoOperazione = value
        End Set
    End Property

    Public Property SetTitoloGroupBox() As String
        Get
            Return GrBox.Text
        End Get
        Set(ByVal value As String)
            GrBox.Text = value
        End Set
    End Property


    ''' <summary>
    ''' BGruppoMat.Tag holds the code set by the last BGruppoMat_Click. A Tag that cannot be
    ''' converted gives -1, and the priority is stored upper-cased.
    ''' </summary>
    Public Function GetValori(ByRef IAnagrafica As ANMAT0F) As ANMAT0F
        Try
            IAnagrafica.CODMATERIA = Convert.ToInt32(BGruppoMat.Tag)
        Catch ex As Exception
            IAnagrafica.CODMATERIA = -1
        End Try
        IAnagrafica.PRIORITA = TxtCampo2.Text.ToUpper()
        IAnagrafica.SIGLA = TxtCampo1.Text
        Return IAnagrafica
    End Function


    ''' <summary>
    ''' Here a Tag that cannot be converted falls back to 0 rather than -1. An empty adoption field
    ''' becomes 0, but non-numeric text makes CInt throw, and that exception is not caught here.
    ''' </summary>
    Public Function GetValori(ByRef IAnagrafica As ANEDI0F) As ANEDI0F
        Try
            IAnagrafica.DISTRIB = Convert.ToInt32(BGruppoMat.Tag)
        Catch ex As Exception
            IAnagrafica.DISTRIB = 0
        End Try
        If TxtCampo2.Text.Trim.Length = 0 Then
            IAnagrafica.ADOZ = 0
        Else
            IAnagrafica.ADOZ = CInt(TxtCampo2.Text.Trim)
        End If

        IAnagrafica.SIGLA = TxtCampo1.Text
        Return IAnagrafica
    End Function

    Public Sub popola(ByVal IAnagrafica As ANMAT0F)
        ' The menu is rebuilt first, because the lookup below needs the items PopolaButtom
        ' creates. The name follows that method's pattern, so CODMATERIA 7 looks for
        ' "BGruppoMat_7".
        PopolaButtom()
        Dim nome As String = "BGruppoMat_" & IAnagrafica.CODMATERIA.ToString
        Dim bm As New DevComponents.DotNetBar.ButtonItem
        ' If the lookup throws, the neutral BNoEnte item is selected instead.
        Try
            bm = CType(BGruppoMat.SubItems.Item(nome), DevComponents.DotNetBar.ButtonItem)
        Catch ex As Exception
            bm = BNoEnte
        End Try

        ' The click handler is called directly so that BGruppoMat gets the item's text and Tag,
        ' exactly as if the user had picked it, and GetValori later returns that same code.
        BGruppoMat_Click(bm, New System.EventArgs)
        TxtCampo2.Text = IAnagrafica.PRIORITA
        TxtCampo1.Text = IAnagrafica.SIGLA
    End Sub

    Public Sub popola(ByVal IAnagrafica As ANEDI0F)
        PopolaButtom()
        ' Distributor items use the "BDistrib_" prefix from PopolaButtom's editor branch, so
        ' DISTRIB 3 looks for "BDistrib_3".
        Dim nome As String = "BDistrib_" & IAnagrafica.DISTRIB.ToString
        Dim bm As New DevComponents.DotNetBar.ButtonItem
        Try
            bm = CType(BGruppoMat.SubItems.Item(nome), DevComponents.DotNetBar.ButtonItem)
        Catch ex As Exception
            bm = BNoEnte
        End Try

        BGruppoMat_Click(bm, New System.EventArgs)
        TxtCampo2.Text = CStr(IAnagrafica.ADOZ)
        TxtCampo1.Text = IAnagrafica.SIGLA
    End Sub

    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)
        ' The selection is reset to BNoEnte before the fields are cleared and the read state is
        ' applied.
        BGruppoMat_Click(BNoEnte, New System.EventArgs)
        TxtCampo2.Text = ""
        TxtCampo1.Text = ""
        MettiInLettura(FlagLettura)
    End Sub


    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")
        ' The state-specific settings below run after PutTextBox_RW, so in editor mode the second
        ' field ends up locked whatever FlagLettura asks for.
        GestoreForm.Controlli.CaselleTesto.PutTextBox_RW(Me, FlagLettura)
        Select Case StatoForm
            Case "INSERIMENTO"
                BGruppoMat.Enabled = True
                Select Case _TipoInterfaccia
                    Case "TIPO_EDITORE"
                        TxtCampo2.ReadOnly = True
                        TxtCampo2.BackColor = Costanti.Colori.TestoDisabilitatoBackColor
                        TxtCampo2.ForeColor = Costanti.Colori.TestoDisabilitatoForeColor
                        TxtCampo2.Text = "0"
                    Case Else
                        'niente da fare
                End Select

                ' Insert and search rebuild the menu from the database; edit keeps the items
                ' popola already loaded.
                Call PopolaButtom()
            Case "MODIFICA"
                BGruppoMat.Enabled = True
                Select Case _TipoInterfaccia
                    Case "TIPO_EDITORE"
                        TxtCampo2.ReadOnly = True
                        TxtCampo2.BackColor = Costanti.Colori.TestoDisabilitatoBackColor
                        TxtCampo2.ForeColor = Costanti.Colori.TestoDisabilitatoForeColor
                        ' Unlike insert, edit keeps the loaded adoption count and only fills "0"
                        ' when the field is empty.
                        If TxtCampo2.Text.Trim.Length = 0 Then TxtCampo2.Text = "0"
                    Case Else
                        'niente da fare
                End Select

            Case "RICERCA"
                BGruppoMat.Enabled = True
                Call PopolaButtom()

            Case "LETTURA"
                BGruppoMat.Enabled = False
            Case Else
                BGruppoMat.Enabled = False
        End Select

        ' A false FlagLettura leaves the previous operation value unchanged.
        If FlagLettura = True Then
            _TipoOperazione = "LETTURA"
        End If

    End Sub
    ''' <summary>
    ''' popola il menu di ricerca
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PopolaButtom()
        ' The error text is cleared before each fetch, which reports into it.
        _pErrore = ""
        Select Case _TipoInterfaccia
            Case "TIPO_MATERIE"
                'dati materia
                _CGruppoMat = New ANGRU0F
                Dim dt As DataTable = _CGruppoMat.GetRecord_AsDataTable(_CGruppoMat, _pErrore, False)
                Try
                    ' This also removes BNoEnte from the menu, so it is added back. If the table is
                    ' empty, the menu is left with only that item.
                    BGruppoMat.SubItems.Clear()
                    BGruppoMat.SubItems.Add(BNoEnte)
                Catch ex As Exception
                End Try


                If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub
                For Each item As Object In dt.Rows
                    Dim bm As New DevComponents.DotNetBar.ButtonItem
                    ' Every generated item shares the handler that BNoEnte is bound to through
                    ' Handles.
                    AddHandler bm.Click, New EventHandler(AddressOf BGruppoMat_Click)

                    ' A COD that is not numeric leaves -1, producing the item name
                    ' "BGruppoMat_-1". The click handler treats that Tag as "no record".
                    Dim cod As Integer = -1
                    Try
                        cod = Convert.ToInt32(item.Item("COD").ToString)
                    Catch ex As Exception
                    End Try


                    ' The row description is upper-cased and trimmed for display.
                    bm.Text = item.Item("DESCRI").ToString.ToUpper.Trim
                    bm.Tag = cod
                    bm.Name = "BGruppoMat_" & cod
                    bm.Refresh()
                    BGruppoMat.SubItems.Add(bm)
                Next
            Case "TIPO_EDITORE"
                'dati distributori
                _cDistributore = New ANADIS0F
                ' Distributors are read the same way, but their code comes from the CODICE column
                ' instead of COD.
                Dim dt As DataTable = _cDistributore.GetRecord_AsDataTable(_cDistributore, _pErrore, False)
                Try
                    BGruppoMat.SubItems.Clear()
                    BGruppoMat.SubItems.Add(BNoEnte)
                Catch ex As Exception
                End Try


                If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub
                For Each item As Object In dt.Rows
                    Dim bm As New DevComponents.DotNetBar.ButtonItem
                    AddHandler bm.Click, New EventHandler(AddressOf BGruppoMat_Click)

                    Dim cod As Integer = -1
                    Try
                        cod = Convert.ToInt32(item.Item("CODICE").ToString)
                    Catch ex As Exception
                    End Try


                    bm.Text = item.Item("DESCRI").ToString.ToUpper.Trim
                    bm.Tag = cod
                    bm.Name = "BDistrib_" & cod
                    bm.Refresh()
                    BGruppoMat.SubItems.Add(bm)
                Next


        End Select
    End Sub


    ''' <summary>
    ''' This method serves both as the BNoEnte handler and as the target of every generated item. It
    ''' copies the clicked item's text and code onto BGruppoMat. For example, an item tagged 5 sets
    ''' BGruppoMat.Tag to 5, and GetValori then returns 5. An empty Tag converts to 0.
    ''' </summary>
    Private Sub BGruppoMat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNoEnte.Click
        Dim bm As DevComponents.DotNetBar.ButtonItem = CType(sender, DevComponents.DotNetBar.ButtonItem)

        Select Case _TipoInterfaccia
            Case "TIPO_MATERIE"
                Dim cod As Integer = -1
                Try
                    cod = Convert.ToInt32(bm.Tag)
                Catch ex As Exception
                End Try

                ' Only a positive code loads the group record. For 0 or -1, _CGruppoMat keeps the
                ' instance it already held.
                If cod > 0 Then
                    _CGruppoMat = New ANGRU0F(cod)
                End If

                BGruppoMat.Text = bm.Text
                BGruppoMat.Tag = cod
                BGruppoMat.Refresh()

            Case "TIPO_EDITORE"
                Dim cod As Integer = -1
                Try
                    cod = Convert.ToInt32(bm.Tag)
                Catch ex As Exception
                End Try

                ' The same rule applies to distributors: codes of 0 or below leave _cDistributore
                ' unchanged.
                If cod > 0 Then
                    _cDistributore = New ANADIS0F(cod)
                End If

                BGruppoMat.Text = bm.Text
                BGruppoMat.Tag = cod
                BGruppoMat.Refresh()


        End Select
    End Sub

End Class
