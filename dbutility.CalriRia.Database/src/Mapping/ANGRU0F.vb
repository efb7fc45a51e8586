' Holds one row of the ANGRU0F table and hands each database operation to
' dbutility.CalriRia.Database.Query.ANGRU0F. One row can be loaded by code through the code
' constructor, or many rows can be read as a DataTable or mapped into a list of new instances.
' Insert, update and delete forward a record or filter along with the ByRef Err text.
Namespace Mapping

    Public Class ANGRU0F
        Public UTENTE As String = ""
        Public DATA As Date
        Public COD As Integer = -1
        Public CODAGG As Integer = 0
        Public DESCRI As String = ""
        Public Sub New()
            UTENTE = ""
            COD = -1
            CODAGG = 0
            DATA = Nothing
            DESCRI = ""
        End Sub
        ''' <summary>
        ''' With no table or no row, the fields keep their defaults and COD stays -1.
        ''' </summary>
        Public Sub New(ByVal iCOD As Integer)
            '-----------------------------------------------------------------
            Dim Err As String = ""
            Dim Q As New dbutility.CalriRia.Database.Query.ANGRU0F
            Dim Dati As DataTable = Q.GetRecord(iCOD, Err)
            If Dati Is Nothing OrElse Dati.Rows.Count = 0 Then Exit Sub
            UTENTE = Dati.Rows(0).Item("UTENTE")
            COD = iCOD
            ' These columns are assigned with no blank check, so a null CODAGG or DATA throws out
            ' of the constructor.
            CODAGG = Dati.Rows(0).Item("CODAGG")
            DATA = Dati.Rows(0).Item("DATA")
            DESCRI = Dati.Rows(0).Item("DESCRI")
        End Sub
        Public Function GetRecord_AsDataTable(ByVal iFilter As ANGRU0F, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
            Dim Q As New dbutility.CalriRia.Database.Query.ANGRU0F
            Dim Dati As DataTable = Q.GetRecord(iFilter, Err, IFlagLike)
            GetRecord_AsDataTable = Dati
        End Function
        Public Function GetRecord_Aslist(ByVal iFilter As ANGRU0F, ByRef Err As String, ByVal IFlagLike As Boolean) As List(Of ANGRU0F)
            GetRecord_Aslist = New List(Of ANGRU0F)
            Dim Q As New dbutility.CalriRia.Database.Query.ANGRU0F
            Dim Dati As DataTable = Q.GetRecord(iFilter, Err, IFlagLike)
            ' Returns an empty list, not Nothing, when the query gives no table or no rows.
            If Dati Is Nothing OrElse Dati.Rows.Count = 0 Then Exit Function
            ' Rows are mapped in table order. Unlike the code constructor, COD is read from the
            ' row itself.
            For Each R In Dati.Rows
                Dim Item As New ANGRU0F
                Item.UTENTE = R("UTENTE")
                Item.COD = R("COD")
                Item.CODAGG = R("CODAGG")
                Item.DATA = R("DATA")
                Item.DESCRI = R("DESCRI")

                GetRecord_Aslist.Add(Item)
            Next
        End Function

        Public Function _Inserisci(ByVal iRecord As ANGRU0F, ByRef Err As String) As Integer
            Dim Q As New dbutility.CalriRia.Database.Query.ANGRU0F
            _Inserisci = CInt(Q.Inserisci(iRecord, Err))
        End Function
        Public Function _Modifica(ByVal iRecord As ANGRU0F, ByRef Err As String) As Integer
            Dim Q As New dbutility.CalriRia.Database.Query.ANGRU0F
            _Modifica = CInt(Q.Modifica(iRecord, Err))
        End Function
        ''' <summary>
        ''' Unlike ANEDI0F._Cancella, this delete also passes the like flag through.
        ''' </summary>
        Public Function _Cancella(ByVal iFilter As ANGRU0F, ByVal bDeleteAll As Boolean, ByRef Err As String, ByVal IflagLike As Boolean) As Integer
            Dim Q As New dbutility.CalriRia.Database.Query.ANGRU0F
            _Cancella = CInt(Q.Cancella(iFilter, bDeleteAll, Err, IflagLike))
        End Function
    End Class

End Namespace
