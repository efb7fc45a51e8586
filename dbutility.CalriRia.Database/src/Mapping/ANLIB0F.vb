' ANLIB0F holds one row of the ANLIB0F table as public fields and hands each database operation to
' dbutility.CalriRia.Database.Query.ANLIB0F, creating a fresh instance of that query class inside
' every method that touches the database. Two constructors load a row, one by ISBN and one by
' CDPAR, and copy the first returned row into the fields column by column. When the lookup yields
' nothing, the fields keep their defaults. GetSchema builds an empty DataTable whose columns
' mirror the fields. The other functions pass filters, records or keys straight to the query class
' and return its result, with error text coming back through a ByRef string.
Namespace Mapping
Public Class ANLIB0F
	''' <summary>
	''' Defaults are -1 for numbers, empty for strings, False for flags and Nothing for dates; a
	''' Date set to Nothing holds DateTime.MinValue rather than a null.
	''' </summary>
	Public UTENTE As String = ""
	Public ANN As String = ""
	Public CDPAR As Int32 = -1
	Public CODAGG As Int32 = -1
	Public AUTORE As String = ""
	Public TITOLO As String = ""
	Public VOLUME As String = ""
	Public CODMAT As Int32 = -1
	Public CODED As Int32 = -1
	Public CODLIB As String = ""
	Public CODDIS As String = ""
	Public CODBAR As String = ""
	Public CODISBN As String = ""
	Public CODROM As String = ""
	Public PREZZO As Double = -1
	Public EURO As Double = -1
	Public DATA As Date
	Public VARIATO As String = ""
	Public CONTROLLO As String = ""
	Public TIPSCU As String = ""
	Public TIPSCU1 As String = ""
	Public TIPSCU2 As String = ""
	Public TIPSCU3 As String = ""
	Public CL1 As Boolean = False
	Public CL2 As Boolean = False
	Public CL3 As Boolean = False
	Public CL4 As Boolean = False
	Public CL5 As Boolean = False
	Public PAGINE As Int32 = -1
	Public PAGINE1 As Int32 = -1
	Public NOVITA As String = ""
	Public SCONTO As Double = -1
	Public TIPLIB As String = ""
	Public ALIVA As String = ""
	Public ESAURITO As String = ""
	Public ADOZ As Int32 = -1
	Public DATPRE As Date
	Public SCORTA As Int32 = -1
	Public RIORDI As Int32 = -1
	Public UBICAZ As String = ""
	Public ESPORT As Boolean = False
  Public Sub New()
    MyBase.New()
    ' Reassigns the same values the field initializers already set, so an instance from New()
    ' holds exactly the defaults listed above.
    UTENTE = ""
    ANN = ""
    CDPAR = -1
    CODAGG = -1
    AUTORE = ""
    TITOLO = ""
    VOLUME = ""
    CODMAT = -1
    CODED = -1
    CODLIB = ""
    CODDIS = ""
    CODBAR = ""
    CODISBN = ""
    CODROM = ""
    PREZZO = -1
    EURO = -1
    DATA = Nothing
    VARIATO = ""
    CONTROLLO = ""
    TIPSCU = ""
    TIPSCU1 = ""
    TIPSCU2 = ""
    TIPSCU3 = ""
    CL1 = False
    CL2 = False
    CL3 = False
    CL4 = False
    CL5 = False
    PAGINE = -1
    PAGINE1 = -1
    NOVITA = ""
    SCONTO = -1
    TIPLIB = ""
    ALIVA = ""
    ESAURITO = ""
    ADOZ = -1
    DATPRE = Nothing
    SCORTA = -1
    RIORDI = -1
    UBICAZ = ""
    ESPORT = False
  End Sub
  ''' <summary>
  ''' Sets only CODISBN and then passes the object itself to GetRecord as the filter, with False in
  ''' the position that GetRecord_AsDataTable fills from IFlagLike; the error text returned in str
  ''' is discarded.
  ''' </summary>
  Public Sub New(ByVal iISBN As String)
    MyBase.New()
    Dim str As String = ""
    Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
    CODISBN = iISBN
    Dim dt As DataTable = db.GetRecord(Me, str, False)
    ' CODISBN was assigned before the query, so an ISBN that matches nothing still leaves CODISBN
    ' equal to iISBN while every other field keeps its default, for example CDPAR stays -1.
    If dt Is Nothing Then Exit Sub
    ' Only the first row is read, so if several rows match the ISBN the rest are ignored.
    If dt.Rows.Count > 0 Then
			' DBNull.ToString yields an empty string, so null text columns arrive as empty; a
			' column missing from the returned table raises out of the constructor here.
			UTENTE = dt.Rows(0).Item("UTENTE").ToString
			ANN = dt.Rows(0).Item("ANN").ToString
			' A null CDPAR keeps its -1 default; a non-numeric CDPAR raises an exception out of
			' the constructor.
			If Not IsDBNull(dt.Rows(0).Item("CDPAR")) Then CDPAR = CType(dt.Rows(0).Item("CDPAR").ToString, Int32)
			' The Object-to-Int32 assignment is late-bound; a DBNull or non-numeric value raises,
			' the empty Catch swallows it, and CODAGG keeps -1.
			Try
				CODAGG = dt.Rows(0).Item("CODAGG")
			Catch ex As Exception
			End Try
			AUTORE = dt.Rows(0).Item("AUTORE").ToString
			TITOLO = dt.Rows(0).Item("TITOLO").ToString
			VOLUME = dt.Rows(0).Item("VOLUME").ToString
			Try
				CODMAT = dt.Rows(0).Item("CODMAT")
			Catch ex As Exception
			End Try
			Try
				CODED = dt.Rows(0).Item("CODED")
			Catch ex As Exception
			End Try
			CODLIB = dt.Rows(0).Item("CODLIB").ToString
			CODDIS = dt.Rows(0).Item("CODDIS").ToString
			CODBAR = dt.Rows(0).Item("CODBAR").ToString
			' CODISBN comes from the argument, not from the row's CODISBN column.
			CODISBN = iISBN
			CODROM = dt.Rows(0).Item("CODROM").ToString
			' On a failed read PREZZO is set to 0, unlike the code fields above, which keep -1; a
			' null price therefore reads as 0 and not as unset.
			Try
				PREZZO = dt.Rows(0).Item("PREZZO")
			Catch ex As Exception
            PREZZO = 0
			End Try
			Try
				EURO = dt.Rows(0).Item("EURO")
			Catch ex As Exception
            EURO = 0
			End Try
			Try
				' A null or unconvertible DATA resets to Nothing, which for a Date is
				' DateTime.MinValue.
				DATA = dt.Rows(0).Item("DATA")
			Catch ex As Exception
            DATA = Nothing
			End Try
			VARIATO = dt.Rows(0).Item("VARIATO").ToString
			CONTROLLO = dt.Rows(0).Item("CONTROLLO").ToString
			TIPSCU = dt.Rows(0).Item("TIPSCU").ToString
			TIPSCU1 = dt.Rows(0).Item("TIPSCU1").ToString
			TIPSCU2 = dt.Rows(0).Item("TIPSCU2").ToString
			TIPSCU3 = dt.Rows(0).Item("TIPSCU3").ToString
			' Each CL flag stays False when its column is null or not convertible to Boolean.
			Try
				CL1 = dt.Rows(0).Item("CL1")
			Catch ex As Exception
			End Try
			Try
				CL2 = dt.Rows(0).Item("CL2")
			Catch ex As Exception
			End Try
			Try
				CL3 = dt.Rows(0).Item("CL3")
			Catch ex As Exception
			End Try
			Try
				CL4 = dt.Rows(0).Item("CL4")
			Catch ex As Exception
			End Try
			Try
				CL5 = dt.Rows(0).Item("CL5")
			Catch ex As Exception
			End Try
			Try
				PAGINE = dt.Rows(0).Item("PAGINE")
			Catch ex As Exception
            PAGINE = 0
			End Try
			Try
				PAGINE1 = dt.Rows(0).Item("PAGINE1")
			Catch ex As Exception
            PAGINE1 = 0
			End Try
			NOVITA = dt.Rows(0).Item("NOVITA").ToString
			Try
				SCONTO = dt.Rows(0).Item("SCONTO")
			Catch ex As Exception
            SCONTO = 0
			End Try
			TIPLIB = dt.Rows(0).Item("TIPLIB").ToString
			ALIVA = dt.Rows(0).Item("ALIVA").ToString
			ESAURITO = dt.Rows(0).Item("ESAURITO").ToString
			Try
				ADOZ = dt.Rows(0).Item("ADOZ")
			Catch ex As Exception
            ADOZ = 0
			End Try
			Try
				DATPRE = dt.Rows(0).Item("DATPRE")
			Catch ex As Exception
            DATPRE = Nothing
			End Try
			Try
				SCORTA = dt.Rows(0).Item("SCORTA")
			Catch ex As Exception
            SCORTA = 0
			End Try
			Try
				RIORDI = dt.Rows(0).Item("RIORDI")
			Catch ex As Exception
            RIORDI = 0
			End Try
			UBICAZ = dt.Rows(0).Item("UBICAZ").ToString
			' ESPORT becomes True only when the column compares equal to 1. This read has no Try,
			' so a conversion failure leaves the constructor as an exception.
			ESPORT = IIf(dt.Rows(0).Item("ESPORT") = 1, True, False)
    End If
  End Sub
  ''' <summary>
  ''' Loads by CDPAR through the Int32 overload of GetRecord; str receives error text that is then
  ''' dropped, and a null or empty result leaves the defaults.
  ''' </summary>
  Public Sub New(ByVal iCDPAR As Int32)
    MyBase.New()
    Dim str As String = ""
    Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
    Dim dt As DataTable = db.GetRecord(iCDPAR, str)
    If dt Is Nothing Then Exit Sub
    If dt.Rows.Count > 0 Then
			UTENTE = dt.Rows(0).Item("UTENTE").ToString
			ANN = dt.Rows(0).Item("ANN").ToString
			' CDPAR is taken from the argument, while in this constructor CODISBN comes from the
			' row.
			CDPAR = iCDPAR
			Try
				CODAGG = dt.Rows(0).Item("CODAGG")
			Catch ex As Exception
			End Try
			AUTORE = dt.Rows(0).Item("AUTORE").ToString
			TITOLO = dt.Rows(0).Item("TITOLO").ToString
			VOLUME = dt.Rows(0).Item("VOLUME").ToString
			Try
				CODMAT = dt.Rows(0).Item("CODMAT")
			Catch ex As Exception
			End Try
			Try
				CODED = dt.Rows(0).Item("CODED")
			Catch ex As Exception
			End Try
			CODLIB = dt.Rows(0).Item("CODLIB").ToString
			CODDIS = dt.Rows(0).Item("CODDIS").ToString
			CODBAR = dt.Rows(0).Item("CODBAR").ToString
			' Unlike the ISBN constructor, CODISBN is read from the row here, so DBNull becomes an
			' empty string.
			CODISBN = dt.Rows(0).Item("CODISBN").ToString
			CODROM = dt.Rows(0).Item("CODROM").ToString
			Try
				PREZZO = dt.Rows(0).Item("PREZZO")
			Catch ex As Exception
            PREZZO = 0
			End Try
			Try
				EURO = dt.Rows(0).Item("EURO")
			Catch ex As Exception
            EURO = 0
			End Try
			Try
				DATA = dt.Rows(0).Item("DATA")
			Catch ex As Exception
            DATA = Nothing
			End Try
			VARIATO = dt.Rows(0).Item("VARIATO").ToString
			CONTROLLO = dt.Rows(0).Item("CONTROLLO").ToString
			TIPSCU = dt.Rows(0).Item("TIPSCU").ToString
			TIPSCU1 = dt.Rows(0).Item("TIPSCU1").ToString
			TIPSCU2 = dt.Rows(0).Item("TIPSCU2").ToString
			TIPSCU3 = dt.Rows(0).Item("TIPSCU3").ToString
			Try
				CL1 = dt.Rows(0).Item("CL1")
			Catch ex As Exception
			End Try
			Try
				CL2 = dt.Rows(0).Item("CL2")
			Catch ex As Exception
			End Try
			Try
				CL3 = dt.Rows(0).Item("CL3")
			Catch ex As Exception
			End Try
			Try
				CL4 = dt.Rows(0).Item("CL4")
			Catch ex As Exception
			End Try
			Try
				CL5 = dt.Rows(0).Item("CL5")
			Catch ex As Exception
			End Try
			Try
				PAGINE = dt.Rows(0).Item("PAGINE")
			Catch ex As Exception
            PAGINE = 0
			End Try
			Try
				PAGINE1 = dt.Rows(0).Item("PAGINE1")
			Catch ex As Exception
            PAGINE1 = 0
			End Try
			NOVITA = dt.Rows(0).Item("NOVITA").ToString
			Try
				SCONTO = dt.Rows(0).Item("SCONTO")
			Catch ex As Exception
            SCONTO = 0
			End Try
			TIPLIB = dt.Rows(0).Item("TIPLIB").ToString
			ALIVA = dt.Rows(0).Item("ALIVA").ToString
			ESAURITO = dt.Rows(0).Item("ESAURITO").ToString
			Try
				ADOZ = dt.Rows(0).Item("ADOZ")
			Catch ex As Exception
            ADOZ = 0
			End Try
			Try
				DATPRE = dt.Rows(0).Item("DATPRE")
			Catch ex As Exception
            DATPRE = Nothing
			End Try
			Try
				SCORTA = dt.Rows(0).Item("SCORTA")
			Catch ex As Exception
            SCORTA = 0
			End Try
			Try
				RIORDI = dt.Rows(0).Item("RIORDI")
			Catch ex As Exception
            RIORDI = 0
			End Try
			UBICAZ = dt.Rows(0).Item("UBICAZ").ToString
			ESPORT = IIf(dt.Rows(0).Item("ESPORT") = 1, True, False)
    End If
  End Sub

	''' <summary>
	''' Returns True and leaves Err untouched on success; on failure it stores the exception message
	''' in Err and returns False. Because dtSchema is ByRef, the caller's reference is replaced by
	''' the new table.
	''' </summary>
	Public Function GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
		Dim riuscito As Boolean = True
		Try
			dtSchema = New DataTable("ANLIB0F")
			' The first two column names differ from the field names only in case;
			' DataColumnCollection lookups ignore case when a single column matches, so
			' Item("UTENTE") still resolves.
			dtSchema.Columns.Add("Utente", Type.GetType("System.String"))
			dtSchema.Columns.Add("Ann", Type.GetType("System.String"))
			dtSchema.Columns.Add("CDPAR", Type.GetType("System.Int32"))
			dtSchema.Columns.Add("CODAGG", Type.GetType("System.Int32"))
			dtSchema.Columns.Add("AUTORE", Type.GetType("System.String"))
			dtSchema.Columns.Add("TITOLO", Type.GetType("System.String"))
			dtSchema.Columns.Add("VOLUME", Type.GetType("System.String"))
			dtSchema.Columns.Add("CODMAT", Type.GetType("System.Int32"))
			dtSchema.Columns.Add("CODED", Type.GetType("System.Int32"))
			dtSchema.Columns.Add("CODLIB", Type.GetType("System.String"))
			dtSchema.Columns.Add("CODDIS", Type.GetType("System.String"))
			dtSchema.Columns.Add("CODBAR", Type.GetType("System.String"))
			dtSchema.Columns.Add("CODISBN", Type.GetType("System.String"))
			dtSchema.Columns.Add("CODROM", Type.GetType("System.String"))
			dtSchema.Columns.Add("PREZZO", Type.GetType("System.Double"))
			dtSchema.Columns.Add("EURO", Type.GetType("System.Double"))
			dtSchema.Columns.Add("DATA", Type.GetType("System.DateTime"))
			dtSchema.Columns.Add("VARIATO", Type.GetType("System.String"))
			dtSchema.Columns.Add("CONTROLLO", Type.GetType("System.String"))
			dtSchema.Columns.Add("TIPSCU", Type.GetType("System.String"))
			dtSchema.Columns.Add("TIPSCU1", Type.GetType("System.String"))
			dtSchema.Columns.Add("TIPSCU2", Type.GetType("System.String"))
			dtSchema.Columns.Add("TIPSCU3", Type.GetType("System.String"))
			dtSchema.Columns.Add("CL1", Type.GetType("System.Boolean"))
			dtSchema.Columns.Add("CL2", Type.GetType("System.Boolean"))
			dtSchema.Columns.Add("CL3", Type.GetType("System.Boolean"))
			dtSchema.Columns.Add("CL4", Type.GetType("System.Boolean"))
			dtSchema.Columns.Add("CL5", Type.GetType("System.Boolean"))
			dtSchema.Columns.Add("PAGINE", Type.GetType("System.Int32"))
			dtSchema.Columns.Add("PAGINE1", Type.GetType("System.Int32"))
			dtSchema.Columns.Add("NOVITA", Type.GetType("System.String"))
			dtSchema.Columns.Add("SCONTO", Type.GetType("System.Double"))
			dtSchema.Columns.Add("TIPLIB", Type.GetType("System.String"))
			dtSchema.Columns.Add("ALIVA", Type.GetType("System.String"))
			dtSchema.Columns.Add("ESAURITO", Type.GetType("System.String"))
			dtSchema.Columns.Add("ADOZ", Type.GetType("System.Int32"))
			dtSchema.Columns.Add("DATPRE", Type.GetType("System.DateTime"))
			dtSchema.Columns.Add("SCORTA", Type.GetType("System.Int32"))
			dtSchema.Columns.Add("RIORDI", Type.GetType("System.Int32"))
			dtSchema.Columns.Add("UBICAZ", Type.GetType("System.String"))
			' There are 41 columns, one per public field and in the same order, with the same .NET
			' types as the fields.
			dtSchema.Columns.Add("ESPORT", Type.GetType("System.Boolean"))
		Catch ex As Exception
			Err = ex.Message
			riuscito = False
		End Try
		GetSchema = riuscito
	End Function
	''' <summary>
	''' Uses iFilter rather than Me, so any instance can run the search. The result is whatever the
	''' query class returns, which may be Nothing; the ISBN constructor guards against that case.
	''' </summary>
	Public Function GetRecord_AsDataTable(ByVal iFilter As ANLIB0F,
	 ByRef Err As String,
	 ByVal IFlagLike As Boolean) As DataTable
		Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
		Dim dt As DataTable = db.GetRecord(iFilter, Err, IFlagLike)
		GetRecord_AsDataTable = dt
	End Function

	''' <summary>
	''' Returns the query class's count directly; error text, if any, arrives in Err.
	''' </summary>
	Public Function Get_count_CDPAR_NULL(ByRef Err As String,
	 ByVal IFlagLike As Boolean) As Integer
		Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
		Get_count_CDPAR_NULL = db.GetCOUNT_CDPAR_NULL(Err, IFlagLike)
	End Function

	''' <summary>
	''' Same pattern as the null count, delegating to GetCOUNT_CDPAR_DOPPIONI.
	''' </summary>
	Public Function Get_count_CDPAR_DOPPIONI(ByRef Err As String,
   ByVal IFlagLike As Boolean) As Integer
		Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
		Get_count_CDPAR_DOPPIONI = db.GetCOUNT_CDPAR_DOPPIONI(Err, IFlagLike)
	End Function

	''' <summary>
	''' Takes no filter; the selection of rows is decided entirely by GetRecord_CDPAR_NULL.
	''' </summary>
	Public Function GetRecord_CDPAR_NULL_AsDataTable(
		ByRef Err As String,
		ByVal IFlagLike As Boolean) As DataTable
		Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
		Dim dt As DataTable = db.GetRecord_CDPAR_NULL(Err, IFlagLike)
		GetRecord_CDPAR_NULL_AsDataTable = dt
	End Function
	''' <summary>
	''' Same call shape as GetRecord_AsDataTable but routed to GetRecordJoinRicerca.
	''' </summary>
	Public Function GetRecordJoinRicerca_AsDataTable(ByVal iFilter As ANLIB0F,
	 ByRef Err As String,
	 ByVal IFlagLike As Boolean) As DataTable
		Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
		Dim dt As DataTable = db.GetRecordJoinRicerca(iFilter, Err, IFlagLike)
		GetRecordJoinRicerca_AsDataTable = dt
	End Function
	''' <summary>
	''' The query class's return value is converted with CInt, so the caller always receives an
	''' Integer.
	''' </summary>
	Public Function _Inserisci(ByVal iRecord As ANLIB0F,
	  ByRef Err As String) As Integer
		Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
		_Inserisci = CInt(db.Inserisci(iRecord, Err))
	End Function

	''' <summary>
	''' dt is passed ByRef and forwarded as is, so any reassignment made by InsertMassivo reaches
	''' the caller's variable.
	''' </summary>
	Public Function _InsertMassivo(ByRef dt As DataTable,
																 ByRef Err As String) As Boolean
		Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
		_InsertMassivo = (db.InsertMassivo(dt, Err))
	End Function
	''' <summary>
	''' Writes iRecord and not Me; the receiving instance serves only as an entry point.
	''' </summary>
	Public Function _Modifica(ByVal iRecord As ANLIB0F,
	  ByRef Err As String) As Integer
		Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
		_Modifica = CInt(db.Modifica(iRecord, Err))
	End Function
	''' <summary>
	''' Forwards the ISBN and new CDPAR unchanged; this wrapper does no validation.
	''' </summary>
	Public Function _updateCDPAR(ByVal iISBN As String,
															 ByVal iCDPAR As Integer,
	  ByRef Err As String) As Integer
		Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
		_updateCDPAR = CInt(db.updateCDPAR(iISBN, iCDPAR, Err))
	End Function
	''' <summary>
	''' Takes no key or value; which rows change and how is decided entirely by
	''' updateCDPAR_WithRank.
	''' </summary>
	Public Function _UpdateCDParWithRank(ByRef err As String) As Integer
		Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
		_UpdateCDParWithRank = CInt(db.updateCDPAR_WithRank(err))
	End Function
	''' <summary>
	''' The price travels as a String and is not parsed here, so its format is whatever updatePrezzo
	''' accepts.
	''' </summary>
	Public Function _updatePrezzo(ByVal iISBN As String,
															 ByVal iPrezzo As String,
	  ByRef Err As String) As Integer
		Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
		_updatePrezzo = CInt(db.updatePrezzo(iISBN, iPrezzo, Err))
	End Function
	''' <summary>
	''' Takes only the error string; the rows affected are chosen entirely inside
	''' CancellaTuttiNonPersonali.
	''' </summary>
	Public Function _CancellaTuttiNonPersonali(ByRef Err As String) As Integer
		Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
		_CancellaTuttiNonPersonali = CInt(db.CancellaTuttiNonPersonali(Err))
	End Function
	Public Function _CancellaTutti_ISBN_Doppioni(ByRef Err As String) As Integer
		Dim db As New dbutility.CalriRia.Database.Query.ANLIB0F
		' Unlike the other update and delete wrappers, there is no CInt here; the result is
		' converted implicitly on assignment to the Integer return value.
		_CancellaTutti_ISBN_Doppioni = db.CancellaISBN_Doppioni(Err)
	End Function

End Class
End Namespace
