Imports DevComponents.DotNetBar

Namespace GestoreForm.Controlli
Public Class DEVMenuTool

    Public Shared Sub PutItem_abilitaDisabilita(ByVal Ctl As RibbonBar, ByVal indiceFrom As Integer, ByVal indiceTo As Integer, ByVal FlagAbilita As Boolean)

        ' Qui viene disabilitato tutto il menu tasto destro
        Dim i As Integer
        ' Inclusive positional range over the RibbonBar items; an index past the end throws.
        For i = indiceFrom To indiceTo
            Ctl.Items(i).Enabled = FlagAbilita
        Next
 
    End Sub

    ''' <summary>
    ''' Search mode: only RREDO and RSEARCH stay enabled. Unlike MenuTool, only the text changes,
    ''' not the colour or tooltip.
    ''' </summary>
    Public Shared Sub PutItem_SerchMod(ByVal Ctl As RibbonBar)

        ' Names are compared trimmed and upper-case. Only top-level items of the RibbonBar are
        ' visited.
        Dim i As Integer
        ' Qui viene disabilitato tutto il menu tasto destro
        For i = 0 To Ctl.Items.Count - 1
            ' Se è l'opzione e nn sono certo disabilito
            If Ctl.Items(i).Name.ToString.Trim.ToUpper <> "RREDO" AndAlso Ctl.Items(i).Name.ToString.Trim.ToUpper <> "RSEARCH" Then
                Ctl.Items(i).Enabled = False
            Else
                ' L'ultimo che rimane il SAVE solo in modalità Insert (save elimina in modifica)
                ' Quindi nn è ancora il record valido
                Ctl.Items(i).Enabled = True
                If Ctl.Items(i).Name.ToString.Trim.ToUpper = "RSEARCH" Then
                    Ctl.Items(i).Text = "Mostra"
                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Insert mode: RREDO, RSAVE, RESCI, R_HELP and RVALIDA stay enabled, and everything else is
    ''' disabled.
    ''' </summary>
    Public Shared Sub PutItem_InsertMod(ByVal Ctl As RibbonBar)
        'N.B.
        ' Qui nn è chiaro perchè se siamo in Modalità INSERT 
        ' Abilitiamo cmq il SAVE.
        ' Questo avviene causa il Valida inserimento che non è altro
        ' che un RibbiPanel se attivato verifica la congruità dei dati inseriti
        ' e attiva il SAVE...nn possiamo dire in modalità Insert se sta per fare il SAVE o no
        ' perchè magari ha riempito tutti i campi della maschera e non so quindi che è ok ne i dati siano corretti 
        ' quindi lo abilito e poi in PostDatasource lo riabilito o no in base alla validità del record....
        Dim i As Integer
        ' Qui viene disabilitato tutto il menu tasto destro
        For i = 0 To Ctl.Items.Count - 1
            ' Se è l'opzione e nn sono certo disabilito
            If Ctl.Items(i).Name.ToString.Trim.ToUpper <> "RREDO" _
            AndAlso Ctl.Items(i).Name.ToString.Trim.ToUpper <> "RSAVE" _
            AndAlso Ctl.Items(i).Name.ToString.Trim.ToUpper <> "RESCI" _
          AndAlso Ctl.Items(i).Name.ToString.Trim.ToUpper <> "R_HELP" _
        AndAlso Ctl.Items(i).Name.ToString.Trim.ToUpper <> "RVALIDA" Then
                Ctl.Items(i).Enabled = False
            Else
                ' L'ultimo che rimane il SAVE solo in modalità Insert (save elimina in modifica)
                ' Quindi nn è ancora il record valido
                Ctl.Items(i).Enabled = True
            End If
        Next

    End Sub

    ''' <summary>
    ''' Enables every item except RREDO and RSAVE. RSEARCH is relabelled Cerca, undoing
    ''' PutItem_SerchMod.
    ''' </summary>
    Public Shared Sub PutItem_redo(ByVal Ctl As RibbonBar)

        Dim i As Integer
        ' Qui viene disabilitato tutto il menu tasto destro
        For i = 0 To Ctl.Items.Count - 1
            ' Se è l'opzione e nn sono certo disabilito
            If Ctl.Items(i).Name.ToString.Trim.ToUpper <> "RREDO" _
            AndAlso Ctl.Items(i).Name.ToString.Trim.ToUpper <> "RSAVE" Then
                Ctl.Items(i).Enabled = True
                If Ctl.Items(i).Name.ToString.Trim.ToUpper = "RSEARCH" Then
                    Ctl.Items(i).Text = "Cerca"
                    
                End If

            Else

                Ctl.Items(i).Enabled = False

            End If
        Next

    End Sub

    ''' <summary>
    ''' Unlike the MenuTool version, only RADD and RSAVE stay enabled here.
    ''' </summary>
    Public Shared Sub PutItem_InRecordZero(ByVal Ctl As RibbonBar)
        Dim i As Integer
        ' Qui viene disabilitato tutto il menu tasto destro
        For i = 0 To Ctl.Items.Count - 1
            ' Se è l'opzione e nn sono certo disabilito
            If Ctl.Items(i).Name.ToString.Trim.ToUpper <> "RADD" _
            AndAlso Ctl.Items(i).Name.ToString.Trim.ToUpper <> "RSAVE" Then
                Ctl.Items(i).Enabled = False
            Else
                Ctl.Items(i).Enabled = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only disables RREDO and RSAVE. Unlike MenuTool, the other items keep their current state and
    ''' are not re-enabled.
    ''' </summary>
    Public Shared Sub PutItem_InRecordNONZero(ByVal Ctl As RibbonBar)

        Dim i As Integer
        ' Qui viene disabilitato tutto il menu tasto destro
        For i = 0 To Ctl.Items.Count - 1
            ' Se è l'opzione e nn sono certo disabilito
            If Ctl.Items(i).Name.ToString.Trim.ToUpper = "RREDO" OrElse Ctl.Items(i).Name.ToString.Trim.ToUpper = "RSAVE" Then
                Ctl.Items(i).Enabled = False
            End If
        Next

    End Sub


End Class
End Namespace
