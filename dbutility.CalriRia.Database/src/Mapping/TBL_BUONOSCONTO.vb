' Holds the fields of one TBL_BUONOSCONTO record and builds an empty DataTable whose columns match
' them, which a caller can fill and pass to _InserisciMassivo. The code lookup and bulk insert go
' to the Tbl_BuonoSconto query class, while the remaining methods take TBL_PRENOTAZIONI arguments
' or plain values and forward them to the Tbl_Prenotazioni query class. Each method creates a
' fresh query object and returns its result unchanged.
Imports dbutility.CalriRia.Database.Query

Namespace Mapping
Public Class TBL_BUONOSCONTO
	Public CodiceSconto As String = ""
	''' <summary>
	''' DataIns and DataStampa default to the moment the instance is created, while DataUtilizzato =
	''' Nothing gives DateTime.MinValue.
	''' </summary>
	Public DataIns As DateTime = Now
	Public CodCli As Integer = -1
	Public ValoreSconto As Double = 0
	Public Stampato As Boolean = False
	Public DataStampa As DateTime = Now
	Public Utilizzato As Boolean = False
	Public DataUtilizzato As DateTime = Nothing


	Public Sub New()
		CodiceSconto = ""
		DataIns = Now
		CodCli = -1
		ValoreSconto = 0
		Stampato = False
		DataStampa = Now
		Utilizzato = False
		DataUtilizzato = Nothing
	End Sub

	''' <summary>
	''' The ByRef table is replaced by a new, row-less one, discarding whatever the caller passed
	''' in. If building it fails, the method returns False with the exception message in Err.
	''' </summary>
	Public Function _GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
		Dim isOk As Boolean = True

		Try
			dtSchema = New DataTable("TBL_BUONOSCONTO")
			dtSchema.Columns.Add("CodiceSconto", Type.GetType("System.String"))
			dtSchema.Columns.Add("DataIns", Type.GetType("System.DateTime"))
			' The column is spelled CODCLI while the field is CodCli; DataTable column lookup
			' falls back to a case-insensitive match, so either spelling finds it.
			dtSchema.Columns.Add("CODCLI", Type.GetType("System.Int32"))
			dtSchema.Columns.Add("ValoreSconto", Type.GetType("System.Double"))
			dtSchema.Columns.Add("Stampato", Type.GetType("System.Boolean"))
			dtSchema.Columns.Add("DataStampa", Type.GetType("System.DateTime"))
			dtSchema.Columns.Add("Utilizzato", Type.GetType("System.Boolean"))
			dtSchema.Columns.Add("DataUtilizzato", Type.GetType("System.DateTime"))

		Catch ex As Exception
			Err = ex.Message
			isOk = False
		End Try
		Return isOk

	End Function

	Public Function _GetRecordBycodice(ByVal ICodiceSconto As String, ByRef Err As String) As DataTable
		Dim m_BuonoSconto As New dbutility.CalriRia.Database.Query.Tbl_BuonoSconto
		' The string code is converted with CInt before the lookup, e.g. "0042" is looked up as
		' 42, and a non-numeric code throws here instead of returning a table.
		Return m_BuonoSconto.GetRecordBycodice(CInt(ICodiceSconto), Err)
	End Function

	Public Function _InserisciMassivo(iDtInsert As DataTable, ByRef Err As String) As Boolean
		Dim m_BuonoSconto As New dbutility.CalriRia.Database.Query.Tbl_BuonoSconto
		Return m_BuonoSconto.InsertMassivo(iDtInsert, Err)
	End Function

	Public Function _Cancella(ByVal iPrenotazione As TBL_PRENOTAZIONI, ByRef Err As String) As Boolean
		Dim m_prenotazione As New dbutility.CalriRia.Database.Query.Tbl_Prenotazioni
		Return m_prenotazione.CancellaById(iPrenotazione, Err)
	End Function

	Public Function _ModificaStato(ByVal idPrenotazione As Integer, iFkstato As Integer, iStato As String, iDataOrdine As Date, ByRef Err As String) As Boolean
		Dim m_prenotazione As New dbutility.CalriRia.Database.Query.Tbl_Prenotazioni
		Return m_prenotazione.ModificaStati(idPrenotazione, iFkstato, iStato, iDataOrdine, Err)
	End Function

	''' <summary>
	''' The three arrays and the WHERE text are passed unchanged; no check of the array lengths
	''' happens here.
	''' </summary>
	Public Function _ModificaParametrico(iArrayCampi As String(), iArrayValori As String(), iArrayTipi As String(), iCondizioneWhere As String, ByRef Err As String) As Boolean
		Dim m_prenotazione As New dbutility.CalriRia.Database.Query.Tbl_Prenotazioni
		Return m_prenotazione.ModificaParametrico(iArrayCampi, iArrayValori, iArrayTipi, iCondizioneWhere, Err)
	End Function

	Public Function _ModificaParametricoLibero(iQuery As String, ByRef Err As String) As Boolean
		Dim m_prenotazione As New dbutility.CalriRia.Database.Query.Tbl_Prenotazioni
		Return m_prenotazione.ModificaParametricoLibero(iQuery, Err)
	End Function

	Public Function _Modifica(ByVal iPrenotazione As TBL_PRENOTAZIONI, ByRef Err As String) As Boolean
		Dim m_prenotazione As New dbutility.CalriRia.Database.Query.Tbl_Prenotazioni
		Return m_prenotazione.Modifica(iPrenotazione, Err)
	End Function

	Public Function _AllineaPrezziConLibri(ByRef Err As String) As Boolean
		Dim m_prenotazione As New dbutility.CalriRia.Database.Query.Tbl_Prenotazioni
		Return m_prenotazione.AllineaPrezzoConLibri(Err)
	End Function

End Class
End Namespace
