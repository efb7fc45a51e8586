''' <summary>
''' User control that edits the four opening hours of an ANADIS0F record: morning from/to and
''' afternoon from/to. popola copies the record's values into the four time fields, and GetValori
''' writes the fields back into the record. PulisciControlli and MettiInLettura pass one flag to all
''' four fields together. When its flag is true, MettiInLettura also sets the operation type to
''' "LETTURA".
''' </summary>
Public Class UcOrariApertura
    ''' <summary>
    ''' Starts empty and is changed only by the SetTipoOperazione setter or by MettiInLettura.
    ''' </summary>
    Private _TipoOperazione As String = ""


    Public Property SetTipoOperazione() As String
        Get
            Return _TipoOperazione
        End Get
        Set(ByVal strTipoOperazione As String)
            _TipoOperazione = strTipoOperazione
        End Set
    End Property

    Public Property SetTitoloUC() As String
        Get
            ' The title lives in GrBox's text, so reading it returns whatever the group box
            ' currently shows.
            Return GrBox.Text
        End Get
        Set(ByVal TitoloUC As String)
            GrBox.Text = TitoloUC
        End Set
    End Property


    ''' <summary>
    ''' The record is filled in place and the same instance is returned, so the caller's variable
    ''' already holds the four times.
    ''' </summary>
    Public Function GetValori(ByRef IAnagrafica As dbUtility.CalriRia.Database.Mapping.ANADIS0F) As dbUtility.CalriRia.Database.Mapping.ANADIS0F

        IAnagrafica.MATTINADAL = OrarioMattinaDA.Valore
        IAnagrafica.MATTINAAL = OrarioMattinaA.Valore
        IAnagrafica.POMERIGGIODAL = OrarioPomeriggioDa.Valore
        IAnagrafica.POMERIGGIOAL = OrarioPomeriggioA.Valore

        Return IAnagrafica

    End Function

    ''' <summary>
    ''' This is the reverse of GetValori: the record's fields are only read, and the record is
    ''' returned as received.
    ''' </summary>
    Public Function popola(ByVal IAnagrafica As dbUtility.CalriRia.Database.Mapping.ANADIS0F) As dbUtility.CalriRia.Database.Mapping.ANADIS0F

        OrarioMattinaDA.Valore = IAnagrafica.MATTINADAL
        OrarioMattinaA.Valore = IAnagrafica.MATTINAAL
        OrarioPomeriggioDa.Valore = IAnagrafica.POMERIGGIODAL
        OrarioPomeriggioA.Valore = IAnagrafica.POMERIGGIOAL

        Return IAnagrafica
    End Function

    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)
        OrarioMattinaDA.PulisciControllo = FlagLettura
        OrarioMattinaA.PulisciControllo = FlagLettura
        OrarioPomeriggioDa.PulisciControllo = FlagLettura
        OrarioPomeriggioA.PulisciControllo = FlagLettura
    End Sub

    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")
        OrarioMattinaDA.MettiInLettura = FlagLettura
        OrarioMattinaA.MettiInLettura = FlagLettura
        OrarioPomeriggioDa.MettiInLettura = FlagLettura
        OrarioPomeriggioA.MettiInLettura = FlagLettura


        Select Case StatoForm
            Case "INSERIMENTO"
            Case "LETTURA", "MODIFICA"

        End Select
        ' A false flag leaves _TipoOperazione unchanged, so a previous "LETTURA" stays.
        If FlagLettura = True Then
            _TipoOperazione = "LETTURA"

        End If
    End Sub

End Class
