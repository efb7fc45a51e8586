' Represents one payment tied to a customer and a booking, either empty or loaded from storage by
' id. Its data methods each create a Query.Tbl_Incassi on the spot and forward to it, except the
' per-customer totals, which are read through Query.Tbl_Prenotazioni. Insertion first tries a form
' that includes a time part and falls back to one without it.
Imports dbutility.CalriRia.Database.Query


Namespace Mapping
Public Class TBL_INCASSI


    ''' <summary>
    ''' Every key starts at -1, and Incasso starts at 0.
    ''' </summary>
    Public id As Integer = -1
    Public FkCliente As Integer = -1
    Public FkPrenotazione As Integer = -1
    Public Incasso As Double = 0
    Public DataIncasso As Date = Nothing
    Public Note As String = ""


    Public Sub New()
        id = -1
        FkCliente = -1
        FkPrenotazione = -1
        Incasso = 0
        DataIncasso = Nothing
        Note = ""
    End Sub

    ''' <summary>
    ''' Sets id before the lookup because GetRecord receives this instance as its filter. When no
    ''' row comes back, the object keeps its defaults except id, which stays equal to IId. Only Note
    ''' is guarded: a database null in any other column makes the assignment throw out of the
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal IId As Integer)
        Dim ErrStr As String = ""
        Dim dt As DataTable

        id = IId

        Dim manager As New Query.Tbl_Incassi
        dt = manager.GetRecord(Me, ErrStr)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub
        id = dt.Rows(0).Item("id")
        FkCliente = dt.Rows(0).Item("FkCliente")
        FkPrenotazione = dt.Rows(0).Item("FkPrenotazione")
        Incasso = dt.Rows(0).Item("Incasso")
        DataIncasso = dt.Rows(0).Item("DataIncasso")
        ' Assigning DBNull to a String throws, so a null Note is caught and stored as "".
        Try
            Note = dt.Rows(0).Item("Note")
        Catch ex As Exception
            Note = ""
        End Try
    End Sub

#Region " CRUD "

    Public Function _GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
        Dim hfunzionalita As Boolean = True
        Try
            dtSchema = New DataTable("TBL_INCASSI")
            dtSchema.Columns.Add("ID", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("FkCliente", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("FkPrenotazione", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Incasso", Type.GetType("System.Double"))
            dtSchema.Columns.Add("DataIncasso", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("Note", Type.GetType("System.String"))

        Catch ex As Exception
            Err = ex.Message
            hfunzionalita = False
        End Try
        Return hfunzionalita
    End Function

    Public Function _GetRecord(ByVal iClasse As TBL_INCASSI, ByRef Err As String) As DataTable
        Dim manager As New Query.Tbl_Incassi
        Return manager.GetRecord(iClasse, Err)
    End Function

    ''' <summary>
    ''' Totals come from the bookings query with its second argument fixed to False. Any error text
    ''' comes back in Err.
    ''' </summary>
    Public Function _GetTotaliPerCliente_asDataTable(ByVal iCodCli As Integer, ByRef Err As String) As DataTable

        Dim manager As New Query.Tbl_Prenotazioni
        Return manager.GetTotaliCliente(iCodCli, False, Err)

    End Function

    Public Function _InserisciMassivo(ByVal iDtInsert As DataTable, ByRef Err As String) As Boolean
        Dim manager As New Query.Tbl_Incassi
        Return manager.InsertMassivo(iDtInsert, Err)

    End Function

    ''' <summary>
    ''' Calls Inserisci with the time separator. If it reports False, calls InserisciSenzaORA, and
    ''' that second result becomes the return value. Err can therefore hold text from either
    ''' attempt.
    ''' </summary>
    Public Function _insirisci(ByVal iIncassi As TBL_INCASSI, ByVal iCarattereOre As String, ByRef Err As String) As Boolean
        Dim manager As New Query.Tbl_Incassi

        _insirisci = manager.Inserisci(iIncassi, iCarattereOre, Err)
        If _insirisci = False Then
            _insirisci = manager.InserisciSenzaORA(iIncassi, Err)
            Exit Function
        End If
    End Function

    Public Function _Modifica(ByVal iIncasso As TBL_INCASSI, ByRef Err As String) As Boolean
        Dim manager As New Query.Tbl_Incassi
        Return manager.Modifica(iIncasso, Err)
    End Function

    Public Function _Cancellla(ByVal iincasso As TBL_INCASSI, ByRef Err As String) As Boolean
        Dim manager As New Query.Tbl_Incassi
        Return manager.CAncella(iincasso, Err)
    End Function

#End Region


End Class
End Namespace
