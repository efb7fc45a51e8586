' Holds one row of the ANEDI0F table as public fields and hands each database operation to
' dbutility.CalriRia.Database.Query.ANEDI0F. The code constructor reads one row through that query
' class and converts each column, turning blank values into 0 or the Date default. Each instance
' method builds a fresh query object, passes its arguments on and returns the result. Reads,
' inserts and updates take another ANEDI0F as the filter or record, so the current instance's
' fields play no part. Failures come back as text in the ByRef Err argument, which only the code
' constructor turns into an exception.
Namespace Mapping

    Public Class ANEDI0F
        Public UTENTE As String = ""
        ''' <summary>
        ''' Starts at -1 and is replaced by the requested code only when the code constructor finds
        ''' a row, so an instance from the parameterless constructor also keeps -1.
        ''' </summary>
        Public CODED As Integer = -1
        Public CODAGG As Integer = 0
        Public CODEDV As Integer = 0
        ''' <summary>
        ''' Has no initializer, so it starts at the Date default (1 January of year 1), the same
        ''' value the loaders store for a blank or unreadable date.
        ''' </summary>
        Public DATA As Date
        Public SIGLA As String = ""
        Public EDITORE As String = ""
        Public GESTITO As Boolean = False
        Public DISTRIB As Double = 0
        Public AGENTE As Double = 0
        Public CODEDALT As Integer = 0
        Public RAGGEDI As Integer = 0

        Public CODCLI As String = ""

        Public INDI As String = ""
        Public COMUNE As String = ""
        Public CAP As String = ""
        Public PRO As String = ""

        Public TEL As String = ""
        Public TEL2 As String = ""
        Public FAX As String = ""
        Public INTERNET As String = ""
        Public EMAIL As String = ""
        Public MEMO As String = ""
        Public ADOZ As Integer = 0
        Public NUMLIB As Integer = 0
        Public TOTSCE As Integer = 0
        Public TOTADO As Integer = 0
        Public GRUPPO As String = ""
        Public CAT_ARR As Date
        Public CAT_FIN As Date
        Public LIS_ARR As Date
        Public LIS_FIN As Date
        Public NCAT_PRE As Integer = 0
        Public NCAT_ARR As Integer = 0
        Public SCONTO As Double = 0
        Public SCOFORN As Double = 0
        Public SCFR1 As Double = 0
        Public SCFR2 As Double = 0
        Public SCFR3 As Double = 0
        Public SCFR4 As Double = 0
        Public SCFR5 As Double = 0
        Public SCFR6 As Double = 0
        Public SCFR7 As Double = 0
        Public SCCL1 As Double = 0
        Public SCCL2 As Double = 0
        Public SCCL3 As Double = 0
        Public SCCL4 As Double = 0
        Public SCCL5 As Double = 0
        Public SCCL6 As Double = 0
        Public SCCL7 As Double = 0
        ''' <summary>
        ''' Neither constructor sets or reads this flag, so it stays False from its initializer
        ''' until a caller changes it.
        ''' </summary>
        Public FlagModificaManuale As Boolean = False


        ''' <summary>
        ''' Reassigns every field except FlagModificaManuale to its initializer value; DATA and the
        ''' CAT_ and LIS_ dates get the Date default through Nothing.
        ''' </summary>
        Public Sub New()
            UTENTE = ""
            CODED = -1
            CODAGG = 0
            CODEDV = 0
            DATA = Nothing
            SIGLA = ""
            EDITORE = ""
            GESTITO = False
            DISTRIB = 0
            AGENTE = 0
            CODEDALT = 0
            RAGGEDI = 0
            CODCLI = ""

            INDI = ""
            COMUNE = ""
            CAP = ""
            PRO = ""

            TEL = ""
            TEL2 = ""
            FAX = ""
            INTERNET = ""
            EMAIL = ""
            MEMO = ""
            ADOZ = 0
            NUMLIB = 0
            TOTSCE = 0
            TOTADO = 0
            GRUPPO = ""
            CAT_ARR = Nothing
            CAT_FIN = Nothing
            LIS_ARR = Nothing
            LIS_FIN = Nothing
            NCAT_PRE = 0
            NCAT_ARR = 0
            SCONTO = 0
            SCOFORN = 0
            SCFR1 = 0
            SCFR2 = 0
            SCFR3 = 0
            SCFR4 = 0
            SCFR5 = 0
            SCFR6 = 0
            SCFR7 = 0
            SCCL1 = 0
            SCCL2 = 0
            SCCL3 = 0
            SCCL4 = 0
            SCCL5 = 0
            SCCL6 = 0
            SCCL7 = 0
        End Sub

        ''' <summary>
        ''' Loads the record with code iCODED. Any error text from the query is raised as an
        ''' exception. With no row, all fields keep their defaults and CODED stays -1.
        ''' </summary>
        Public Sub New(ByVal iCODED As Integer)
            '-----------------------------------------------------------------
            Dim Err As String = ""
            Dim Q As New dbutility.CalriRia.Database.Query.ANEDI0F
            Dim Dati As DataTable = Q.GetRecord(iCODED, Err)
            If Not String.IsNullOrEmpty(Err) Then Throw New Exception(Err)
            If Dati Is Nothing OrElse Dati.Rows.Count = 0 Then Exit Sub

            ' Only the first row is read and any further rows are ignored. ToString turns a DBNull
            ' into an empty string, so the text columns cannot fail here.
            UTENTE = Dati.Rows(0).Item("UTENTE").ToString
            CODED = iCODED
            ' IIf is an ordinary function, so the column is read for both branches. The blank test
            ' picks 0 when the text is empty or only spaces: a DBNull gives "" and yields 0, while
            ' a stored 12 gives "12" and is converted to 12.
            CODAGG = IIf(Dati.Rows(0).Item("CODAGG").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("CODAGG"))
            CODEDV = IIf(Dati.Rows(0).Item("CODEDV").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("CODEDV"))
            Try
                ' Assigning a DBNull to a Date throws; the catch turns that, or a missing column,
                ' into the Date default.
                DATA = Dati.Rows(0).Item("DATA")
            Catch ex As Exception
                DATA = Nothing
            End Try

            SIGLA = Dati.Rows(0).Item("SIGLA").ToString
            EDITORE = Dati.Rows(0).Item("EDITORE").ToString
            ' GESTITO and DISTRIB have no blank test and no catch, so a null or unconvertible
            ' value in either column throws out of the constructor.
            GESTITO = Dati.Rows(0).Item("GESTITO")
            DISTRIB = Dati.Rows(0).Item("DISTRIB")
            Try
                ' The value goes through ToString and then to Double. A DBNull becomes "", whose
                ' conversion fails, and the catch sets 0; a stored number is converted back from
                ' its text.
                AGENTE = Dati.Rows(0).Item("AGENTE").ToString
            Catch ex As Exception
                AGENTE = 0
            End Try
            Try
                ' CODEDALT and RAGGEDI follow the same pattern: any value that cannot be converted
                ' ends up as 0 through the catch.
                CODEDALT = Dati.Rows(0).Item("CODEDALT")
            Catch ex As Exception
                CODEDALT = 0
            End Try
            Try
                RAGGEDI = Dati.Rows(0).Item("RAGGEDI")
            Catch ex As Exception
                RAGGEDI = 0
            End Try
            CODCLI = Dati.Rows(0).Item("CODCLI").ToString

            INDI = Dati.Rows(0).Item("INDI").ToString
            COMUNE = Dati.Rows(0).Item("COMUNE").ToString
            CAP = Dati.Rows(0).Item("CAP").ToString
            PRO = Dati.Rows(0).Item("PRO").ToString

            TEL = Dati.Rows(0).Item("TEL").ToString
            TEL2 = Dati.Rows(0).Item("TEL2").ToString
            FAX = Dati.Rows(0).Item("FAX").ToString
            INTERNET = Dati.Rows(0).Item("INTERNET").ToString
            EMAIL = Dati.Rows(0).Item("EMAIL").ToString
            MEMO = Dati.Rows(0).Item("MEMO").ToString
            ADOZ = IIf(Dati.Rows(0).Item("ADOZ").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("ADOZ"))
            NUMLIB = IIf(Dati.Rows(0).Item("NUMLIB").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("NUMLIB"))
            TOTSCE = IIf(Dati.Rows(0).Item("TOTSCE").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("TOTSCE"))
            TOTADO = IIf(Dati.Rows(0).Item("TOTADO").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("TOTADO"))
            GRUPPO = Dati.Rows(0).Item("GRUPPO").ToString
            ' A blank date column yields New Date, the same value the parameterless constructor
            ' stores. IIf returns Object, so a non-blank value is converted to Date on assignment.
            CAT_ARR = IIf(Dati.Rows(0).Item("CAT_ARR").ToString.Trim.Length = 0, New Date, Dati.Rows(0).Item("CAT_ARR"))
            CAT_FIN = IIf(Dati.Rows(0).Item("CAT_FIN").ToString.Trim.Length = 0, New Date, Dati.Rows(0).Item("CAT_FIN"))
            LIS_ARR = IIf(Dati.Rows(0).Item("LIS_ARR").ToString.Trim.Length = 0, New Date, Dati.Rows(0).Item("LIS_ARR"))
            LIS_FIN = IIf(Dati.Rows(0).Item("LIS_FIN").ToString.Trim.Length = 0, New Date, Dati.Rows(0).Item("LIS_FIN"))
            NCAT_PRE = IIf(Dati.Rows(0).Item("NCAT_PRE").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("NCAT_PRE"))
            NCAT_ARR = IIf(Dati.Rows(0).Item("NCAT_ARR").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("NCAT_ARR"))
            ' The numeric fields below keep the same blank-to-0 rule but convert to Double, so a
            ' fractional value such as 12.5 is kept.
            SCONTO = IIf(Dati.Rows(0).Item("SCONTO").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCONTO"))
            SCOFORN = IIf(Dati.Rows(0).Item("SCOFORN").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCOFORN"))
            SCFR1 = IIf(Dati.Rows(0).Item("SCFR1").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCFR1"))
            SCFR2 = IIf(Dati.Rows(0).Item("SCFR2").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCFR2"))
            SCFR3 = IIf(Dati.Rows(0).Item("SCFR3").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCFR3"))
            SCFR4 = IIf(Dati.Rows(0).Item("SCFR4").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCFR4"))
            SCFR5 = IIf(Dati.Rows(0).Item("SCFR5").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCFR5"))
            SCFR6 = IIf(Dati.Rows(0).Item("SCFR6").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCFR6"))
            SCFR7 = IIf(Dati.Rows(0).Item("SCFR7").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCFR7"))
            SCCL1 = IIf(Dati.Rows(0).Item("SCCL1").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCCL1"))
            SCCL2 = IIf(Dati.Rows(0).Item("SCCL2").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCCL2"))
            SCCL3 = IIf(Dati.Rows(0).Item("SCCL3").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCCL3"))
            SCCL4 = IIf(Dati.Rows(0).Item("SCCL4").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCCL4"))
            SCCL5 = IIf(Dati.Rows(0).Item("SCCL5").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCCL5"))
            SCCL6 = IIf(Dati.Rows(0).Item("SCCL6").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCCL6"))
            SCCL7 = IIf(Dati.Rows(0).Item("SCCL7").ToString.Trim.Length = 0, 0, Dati.Rows(0).Item("SCCL7"))

        End Sub

        ''' <summary>
        ''' The query's table is returned with no test, so callers must check Err before using it.
        ''' </summary>
        Public Function GetCodDuplicati(ByRef Err As String) As DataTable
            Dim Q As New dbutility.CalriRia.Database.Query.ANEDI0F
            Dim Dati As DataTable = Q.GetRecordCodEd_Duplicati(Err)
            GetCodDuplicati = Dati
        End Function
        ''' <summary>
        ''' The result starts at -1 and is passed to GetMaxCODICE with Err. It stays -1 unless that
        ''' call writes a value back through the argument.
        ''' </summary>
        Public Function GetNextCodEd(ByRef Err As String) As Integer
            GetNextCodEd = -1
            Dim Q As New dbutility.CalriRia.Database.Query.ANEDI0F
            Q.GetMaxCODICE(GetNextCodEd, Err)
        End Function
        ''' <summary>
        ''' iFilter supplies the values to match, and iFlagLike is passed straight through to the
        ''' query class.
        ''' </summary>
        Public Function GetRecord_AsDataTable(ByVal iFilter As ANEDI0F, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim Q As New dbutility.CalriRia.Database.Query.ANEDI0F
            Dim Dati As DataTable = Q.GetRecord(iFilter, Err, iFlagLike)
            GetRecord_AsDataTable = Dati
        End Function
        ''' <summary>
        ''' Works like GetRecord_AsDataTable but uses a different query method; the table comes back
        ''' unchanged.
        ''' </summary>
        Public Function GetRecord_JoinDistributore(ByVal iFilter As ANEDI0F, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim Q As New dbutility.CalriRia.Database.Query.ANEDI0F
            Dim Dati As DataTable = Q.GetRecordjoinDistributore(iFilter, Err, iFlagLike)
            GetRecord_JoinDistributore = Dati
        End Function

        Public Function GetRecordConAdozione_AsDataTable(ByVal iFilter As ANEDI0F, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim Q As New dbutility.CalriRia.Database.Query.ANEDI0F
            Dim Dati As DataTable = Q.GetRecordConAdozioni(iFilter, Err, iFlagLike)
            GetRecordConAdozione_AsDataTable = Dati
        End Function

        ''' <summary>
        ''' Unlike the other filtered reads, this one takes no like flag.
        ''' </summary>
        Public Function GetRecordEditoriAlternativi_AsDataTable(ByVal iFilter As ANEDI0F, ByRef Err As String) As DataTable
            Dim Q As New dbutility.CalriRia.Database.Query.ANEDI0F
            Dim Dati As DataTable = Q.GetRecordEditoriAlternativi(iFilter, Err)
            GetRecordEditoriAlternativi_AsDataTable = Dati
        End Function
        ''' <summary>
        ''' CInt converts the query's return value to Integer. A value that cannot be converted, or
        ''' lies outside the Integer range, throws instead of being reported in Err.
        ''' </summary>
        Public Function _Inserisci(ByVal iRecord As ANEDI0F, ByRef Err As String) As Integer
            Dim Q As New dbutility.CalriRia.Database.Query.ANEDI0F
            _Inserisci = CInt(Q.Inserisci(iRecord, Err))
        End Function

        ''' <summary>
        ''' The Boolean result is returned directly, with no CInt conversion.
        ''' </summary>
        Public Function _InsertMassivo(ByRef dt As DataTable, ByRef Err As String) As Boolean
            Dim Q As New dbutility.CalriRia.Database.Query.ANEDI0F
            Return Q.InsertMassivo(dt, Err)
        End Function

        Public Function _Modifica(ByVal iRecord As ANEDI0F, ByRef Err As String) As Integer
            Dim Q As New dbutility.CalriRia.Database.Query.ANEDI0F
            _Modifica = CInt(Q.Modifica(iRecord, Err))
        End Function

        ''' <summary>
        ''' Takes the code and the value as plain integers rather than an ANEDI0F record, and passes
        ''' them with iErr unchanged.
        ''' </summary>
        Public Function _ModificaDISTRIB(ByVal iCodiceEditore As Integer, ByVal iDistributtori As Integer, ByRef iErr As String) As Boolean
            Dim Q As New dbutility.CalriRia.Database.Query.ANEDI0F
            Return Q.ModificaDISTRIB(iCodiceEditore, iDistributtori, iErr)
        End Function

        ''' <summary>
        ''' iFilter and bDeleteAll go to the query class unchanged, and it decides how they limit
        ''' the delete.
        ''' </summary>
        Public Function _Cancella(ByVal iFilter As ANEDI0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Integer
            Dim Q As New dbutility.CalriRia.Database.Query.ANEDI0F
            _Cancella = CInt(Q.Cancella(iFilter, bDeleteAll, Err))
        End Function


        ''' <summary>
        ''' Takes no filter, so the rows affected are chosen entirely inside Cancella_RecordArezzo.
        ''' </summary>
        Public Function _Cancella_RercordArezzo(ByRef Err As String) As Integer
            Dim Q As New dbutility.CalriRia.Database.Query.ANEDI0F
            _Cancella_RercordArezzo = CInt(Q.Cancella_RecordArezzo(Err))
        End Function

        ''' <summary>
        ''' Passes a single code. The query class decides which rows count as not modified;
        ''' FlagModificaManuale on this instance is not consulted.
        ''' </summary>
        Public Function _Cancella_ByCodedNoModificato(ByVal iCoded As Integer, ByRef Err As String) As Integer
            Dim Q As New dbutility.CalriRia.Database.Query.ANEDI0F
            _Cancella_ByCodedNoModificato = CInt(Q.Cancella_ByCodedNoModificato(iCoded, Err))
        End Function

    End Class

End Namespace
