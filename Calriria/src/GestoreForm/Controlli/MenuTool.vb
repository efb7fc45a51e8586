Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Imports System.Drawing


Namespace GestoreForm.Controlli
Public Class MenuTool

    ''' <summary>
    ''' DATO UN TOOLSTRIP Control
    ''' ABILITA/DISABILITA ELEMENTI CHE VANNO DA indiceFrom a indiceTo
    ''' </summary>
    ''' <param name="Ctl">Toolstrip Control</param>
    ''' <param name="indiceFrom">Indice Iniziale</param>
    ''' <param name="indiceTo">Indice Finale</param>
    ''' <param name="FlagAbilita"></param>
    ''' <remarks></remarks>
    Public Shared Sub PutItem_abilitaDisabilita(ByVal Ctl As ToolStrip, ByVal indiceFrom As Integer, ByVal indiceTo As Integer, ByVal FlagAbilita As Boolean)

        ' Qui viene disabilitato tutto il menu tasto destro
        Dim i As Integer
        ' Indices are inclusive and positional. indiceFrom greater than indiceTo does nothing, and
        ' an index past the end throws.
        For i = indiceFrom To indiceTo
            Ctl.Items(i).Enabled = FlagAbilita
        Next

    End Sub

    ''' <summary>
    ''' Search mode: only TREDO and TSEARCH stay enabled. Names are compared trimmed and
    ''' upper-cased.
    ''' </summary>
    Public Shared Sub PutItem_SerchMod(ByVal Ctl As ToolStrip)

        ' Only top-level items of the ToolStrip are visited; drop-down sub-items keep their state.
        Dim i As Integer
        ' Qui viene disabilitato tutto il menu tasto destro
        For i = 0 To Ctl.Items.Count - 1
            ' Se è l'opzione e nn sono certo disabilito
            If Ctl.Items(i).Name.ToString.Trim.ToUpper <> "TREDO" AndAlso Ctl.Items(i).Name.ToString.Trim.ToUpper <> "TSEARCH" Then
                Ctl.Items(i).Enabled = False
            Else
                ' L'ultimo che rimane il SAVE solo in modalità Insert (save elimina in modifica)
                ' Quindi nn è ancora il record valido
                Ctl.Items(i).Enabled = True
                If Ctl.Items(i).Name.ToString.Trim.ToUpper = "TSEARCH" Then
                    ' TSEARCH is relabelled Mostra in dark blue while searching. PutItem_redo sets
                    ' it back to Cerca in black, and no other method here does.
                    Ctl.Items(i).Text = "Mostra"
                    Ctl.Items(i).ForeColor = Color.DarkBlue
                    Ctl.Items(i).ToolTipText = "Cliccare per avviare la ricerca"
                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Insert mode: TREDO, TSAVE, TESCI, T_HELP and TVALIDA stay enabled, and everything else is
    ''' disabled.
    ''' </summary>
    Public Shared Sub PutItem_InsertMod(ByVal Ctl As ToolStrip)
        'N.B.
        ' Qui nn è chiaro perchè se siamo in Modalità INSERT 
        ' Abilitiamo cmq il SAVE.
        ' Questo avviene causa il Valida inserimento che non è altro
        ' che un ToolStripButton se attivato verifica la congruità dei dati inseriti
        ' e attiva il SAVE...nn possiamo dire in modalità Insert se sta per fare il SAVE o no
        ' perchè magari ha riempito tutti i campi della maschera e non so quindi che è ok ne i dati siano corretti 
        ' quindi lo abilito e poi in PostDatasource lo riabilito o no in base alla validità del record....
        Dim i As Integer
        ' Qui viene disabilitato tutto il menu tasto destro
        For i = 0 To Ctl.Items.Count - 1
            ' Se è l'opzione e nn sono certo disabilito
            If Ctl.Items(i).Name.ToString.Trim.ToUpper <> "TREDO" _
            AndAlso Ctl.Items(i).Name.ToString.Trim.ToUpper <> "TSAVE" _
            AndAlso Ctl.Items(i).Name.ToString.Trim.ToUpper <> "TESCI" _
          AndAlso Ctl.Items(i).Name.ToString.Trim.ToUpper <> "T_HELP" _
        AndAlso Ctl.Items(i).Name.ToString.Trim.ToUpper <> "TVALIDA" Then
                Ctl.Items(i).Enabled = False
            Else
                ' L'ultimo che rimane il SAVE solo in modalità Insert (save elimina in modifica)
                ' Quindi nn è ancora il record valido
                Ctl.Items(i).Enabled = True
            End If
        Next

    End Sub

    ''' <summary>
    ''' Enables every item except TREDO and TSAVE, which it disables.
    ''' </summary>
    Public Shared Sub PutItem_redo(ByVal Ctl As ToolStrip)

        Dim i As Integer
        ' Qui viene disabilitato tutto il menu tasto destro
        For i = 0 To Ctl.Items.Count - 1
            ' Se è l'opzione e nn sono certo disabilito
            If Ctl.Items(i).Name.ToString.Trim.ToUpper <> "TREDO" _
            AndAlso Ctl.Items(i).Name.ToString.Trim.ToUpper <> "TSAVE" Then
                Ctl.Items(i).Enabled = True
                ' Restores the search button text, colour and tooltip changed by PutItem_SerchMod.
                If Ctl.Items(i).Name.ToString.Trim.ToUpper = "TSEARCH" Then
                    Ctl.Items(i).Text = "Cerca"
                    Ctl.Items(i).ForeColor = Color.Black
                    Ctl.Items(i).ToolTipText = "Cerca"
                End If

            Else
                Ctl.Items(i).Enabled = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' Only TADD, TCHIUDI and TESCI stay enabled. Every other item, TSAVE included, is disabled.
    ''' </summary>
    Public Shared Sub PutItem_InRecordZero(ByVal Ctl As ToolStrip)
        Dim i As Integer
        ' Qui viene disabilitato tutto il menu tasto destro
        For i = 0 To Ctl.Items.Count - 1
            ' Se è l'opzione e nn sono certo disabilito
            Select Case Ctl.Items(i).Name.ToString.Trim.ToUpper
                Case "TADD", "TCHIUDI", "TESCI"
                    Ctl.Items(i).Enabled = True
                Case Else
                    Ctl.Items(i).Enabled = False
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Same enabling as PutItem_redo, but the search button keeps whatever text PutItem_SerchMod
    ''' gave it.
    ''' </summary>
    Public Shared Sub PutItem_InRecordNONZero(ByVal Ctl As ToolStrip)

        Dim i As Integer
        ' Qui viene disabilitato tutto il menu tasto destro
        For i = 0 To Ctl.Items.Count - 1
            ' Se è l'opzione e nn sono certo disabilito
            If Ctl.Items(i).Name.ToString.Trim.ToUpper = "TREDO" OrElse Ctl.Items(i).Name.ToString.Trim.ToUpper = "TSAVE" Then
                Ctl.Items(i).Enabled = False
            Else
                Ctl.Items(i).Enabled = True
            End If
        Next

    End Sub

End Class
End Namespace
