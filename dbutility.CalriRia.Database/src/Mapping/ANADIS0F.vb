' Maps one record of the ANADIS0F table onto an object with public fields and passes every
' database operation to dbutility.CalriRia.Database.Query.ANADIS0F, creating a new query object on
' each call. The constructor that takes a code loads a single record and copies its columns into
' the fields. Some of those conversions are wrapped in Try blocks and others are left to throw.
' The filtered reads and the writes pass an instance of this same class to the query layer.
' GetSchema builds an empty typed DataTable with one column per field, and the write methods turn
' the query layer's Boolean result into an Integer.
Namespace Mapping
    Public Class ANADIS0F

        Public UTENTE As String = ""
        Public ANN As String = ""
        Public CODICE As Integer = 0
        Public CODAGG As Integer = 0
        Public DESCRI As String = ""
        Public INDI As String = ""
        Public CAP As String = ""
        Public COMUNE As String = ""
        Public PRO As String = ""
        Public TEL As String = ""
        Public TEL2 As String = ""
        Public FAX As String = ""
        Public EMAIL As String = ""
        Public FLAG_DG As String = ""
        Public ADOZ As Integer = 0
        ''' <summary>
        ''' There is no initializer here, so DATA starts as Date's default value, the same value
        ''' that Nothing assigns in both constructors.
        ''' </summary>
        Public DATA As Date
        Public FLAGSTA As String = ""
        Public GGAPER1 As Boolean = False
        Public GGAPER2 As Boolean = False
        Public GGAPER3 As Boolean = False
        Public GGAPER4 As Boolean = False
        Public GGAPER5 As Boolean = False
        Public GGAPER6 As Boolean = False
        Public GGAPER7 As Boolean = False
        Public MATTINADAL As String = ""
        Public MATTINAAL As String = ""
        Public POMERIGGIODAL As String = ""
        Public POMERIGGIOAL As String = ""
        Public INTERNET As String = ""
        Public MEMO As String = ""
        Public DISPRO As String = ""
        Public CodCli As String = ""
        ''' <summary>
        ''' The parameterless constructor overwrites this with 0. The code-taking constructor ends
        ''' with -1 when the record is not found or when its CdPar value cannot be converted.
        ''' </summary>
        Public CdPar As Integer = -1

        ''' <summary>
        ''' The field initializers have already run, so these assignments change only CdPar, from -1
        ''' to 0. A new instance built this way therefore differs from a failed lookup in CdPar.
        ''' </summary>
        Public Sub New()
            UTENTE = ""
            ANN = ""
            CODICE = 0
            CODAGG = 0
            DESCRI = ""
            INDI = ""
            CAP = ""
            COMUNE = ""
            PRO = ""
            TEL = ""
            TEL2 = ""
            FAX = ""
            EMAIL = ""
            FLAG_DG = ""
            ADOZ = 0
            DATA = Nothing
            FLAGSTA = ""
            GGAPER1 = False
            GGAPER2 = False
            GGAPER3 = False
            GGAPER4 = False
            GGAPER5 = False
            GGAPER6 = False
            GGAPER7 = False
            MATTINADAL = ""
            MATTINAAL = ""
            POMERIGGIODAL = ""
            POMERIGGIOAL = ""
            INTERNET = ""
            MEMO = ""
            DISPRO = ""
            CodCli = ""
            CdPar = 0
        End Sub

        ''' <summary>
        ''' Loads one record by code. If GetRecord returns Nothing or an empty table, the
        ''' constructor returns with every field at its default, including CODICE 0 rather than the
        ''' requested code and CdPar -1.
        ''' </summary>
        Public Sub New(ByVal iCODICE As Double)
            UTENTE = ""
            ANN = ""
            CODICE = 0
            CODAGG = 0
            DESCRI = ""
            INDI = ""
            CAP = ""
            COMUNE = ""
            PRO = ""
            TEL = ""
            TEL2 = ""
            FAX = ""
            EMAIL = ""
            FLAG_DG = ""
            ADOZ = 0
            FLAGSTA = ""
            GGAPER1 = False
            GGAPER2 = False
            GGAPER3 = False
            GGAPER4 = False
            GGAPER5 = False
            GGAPER6 = False
            GGAPER7 = False
            MATTINADAL = ""
            MATTINAAL = ""
            POMERIGGIODAL = ""
            POMERIGGIOAL = ""
            INTERNET = ""
            MEMO = ""
            DISPRO = ""
            CodCli = ""
            CdPar = -1
            ' Err is local and is never read again, so a failed query looks the same to the caller
            ' as a missing record.
            Dim Err As String = ""
            Dim db As New dbutility.CalriRia.Database.Query.ANADIS0F()
            Dim iTable As Data.DataTable = db.GetRecord(iCODICE, Err)
            If iTable Is Nothing OrElse iTable.Rows.Count = 0 Then
                Exit Sub
            End If

            ' Only the first row is read, and any further rows are ignored. ToString turns a
            ' DBNull column into an empty string, so these reads do not throw on null.
            UTENTE = iTable.Rows(0)("UTENTE").ToString()
            ANN = iTable.Rows(0)("ANN").ToString()
            ' CODICE is taken from the argument rather than from the row, and CInt rounds halves
            ' to the even integer: 7.5 becomes 8 and 6.5 becomes 6.
            CODICE = CInt(iCODICE)
            Try
                ' A null or non-numeric CODAGG makes CInt throw, and the handler stores 0 instead.
                CODAGG = CInt(iTable.Rows(0)("CODAGG"))
            Catch ex As Exception
                CODAGG = 0
            End Try

            ' CStr throws on DBNull, unlike the ToString reads around it, so a null DESCRI ends
            ' the constructor with an exception.
            DESCRI = CStr(iTable.Rows(0)("DESCRI"))
            INDI = iTable.Rows(0)("INDI").ToString()
            CAP = iTable.Rows(0)("CAP").ToString()
            COMUNE = iTable.Rows(0)("COMUNE").ToString()
            PRO = iTable.Rows(0)("PRO").ToString()
            TEL = iTable.Rows(0)("TEL").ToString()
            TEL2 = iTable.Rows(0)("TEL2").ToString()
            FAX = iTable.Rows(0)("FAX").ToString()
            EMAIL = iTable.Rows(0)("EMAIL").ToString()
            FLAG_DG = iTable.Rows(0)("FLAG_DG").ToString()
            ' ADOZ has no fallback. A null there throws out of the constructor, leaving a partly
            ' filled object unreachable.
            ADOZ = CInt(iTable.Rows(0)("ADOZ"))

            Try
                ' CDate throws on DBNull or on text that is not a date, and the handler puts
                ' Date's default value back.
                DATA = CDate(iTable.Rows(0)("DATA"))
            Catch ex As Exception
                DATA = Nothing
            End Try


            FLAGSTA = iTable.Rows(0)("FLAGSTA").ToString()
            Try
                ' A null opening-day flag leaves it and the ones after it False.
                GGAPER1 = CBool(iTable.Rows(0)("GGAPER1"))
                GGAPER2 = CBool(iTable.Rows(0)("GGAPER2"))
                GGAPER3 = CBool(iTable.Rows(0)("GGAPER3"))
                GGAPER4 = CBool(iTable.Rows(0)("GGAPER4"))
                GGAPER5 = CBool(iTable.Rows(0)("GGAPER5"))
                GGAPER6 = CBool(iTable.Rows(0)("GGAPER6"))
                GGAPER7 = CBool(iTable.Rows(0)("GGAPER7"))
            Catch ex As Exception
            End Try
            MATTINADAL = iTable.Rows(0)("MATTINADAL").ToString()
            MATTINAAL = iTable.Rows(0)("MATTINAAL").ToString()
            POMERIGGIODAL = iTable.Rows(0)("POMERIGGIODAL").ToString()
            POMERIGGIOAL = iTable.Rows(0)("POMERIGGIOAL").ToString()
            INTERNET = iTable.Rows(0)("INTERNET").ToString()
            MEMO = iTable.Rows(0)("MEMO").ToString()
            DISPRO = iTable.Rows(0)("DISPRO").ToString()
            CodCli = iTable.Rows(0)("CodCli").ToString()
            Try
                ' The empty handler leaves CdPar at the -1 set above when the column is null or
                ' not numeric.
                CdPar = CInt(iTable.Rows(0)("CdPar"))
            Catch ex As Exception
            End Try
        End Sub


        ''' <summary>
        ''' Always replaces the table the caller passed, even when one was supplied. Err is written
        ''' only on failure, so on success it keeps whatever text it held before. The table is named
        ''' ANACLI0F, FLAGSTA is the last column, and CdPar is typed Double here while the field is
        ''' Integer.
        ''' </summary>
        Public Function GetSchema(ByRef dtSchema As Data.DataTable, ByRef Err As String) As Boolean
            Dim OK As Boolean = True
            Try
                dtSchema = New Data.DataTable("ANACLI0F")

                dtSchema.Columns.Add("UTENTE", Type.GetType("System.String"))
                dtSchema.Columns.Add("ANN", Type.GetType("System.String"))
                dtSchema.Columns.Add("CODICE", Type.GetType("System.Int32"))
                dtSchema.Columns.Add("CODAGG", Type.GetType("System.Int32"))
                dtSchema.Columns.Add("DESCRI", Type.GetType("System.String"))
                dtSchema.Columns.Add("INDI", Type.GetType("System.String"))
                dtSchema.Columns.Add("CAP", Type.GetType("System.String"))
                dtSchema.Columns.Add("COMUNE", Type.GetType("System.String"))
                dtSchema.Columns.Add("PRO", Type.GetType("System.String"))
                dtSchema.Columns.Add("TEL", Type.GetType("System.String"))
                dtSchema.Columns.Add("TEL2", Type.GetType("System.String"))
                dtSchema.Columns.Add("FAX", Type.GetType("System.String"))
                dtSchema.Columns.Add("EMAIL", Type.GetType("System.String"))
                dtSchema.Columns.Add("FLAG_DG", Type.GetType("System.String"))
                dtSchema.Columns.Add("ADOZ", Type.GetType("System.Int32"))
                dtSchema.Columns.Add("DATA", Type.GetType("System.DateTime"))
                dtSchema.Columns.Add("GGAPER1", Type.GetType("System.Boolean"))
                dtSchema.Columns.Add("GGAPER2", Type.GetType("System.Boolean"))
                dtSchema.Columns.Add("GGAPER3", Type.GetType("System.Boolean"))
                dtSchema.Columns.Add("GGAPER4", Type.GetType("System.Boolean"))
                dtSchema.Columns.Add("GGAPER5", Type.GetType("System.Boolean"))
                dtSchema.Columns.Add("GGAPER6", Type.GetType("System.Boolean"))
                dtSchema.Columns.Add("GGAPER7", Type.GetType("System.Boolean"))
                dtSchema.Columns.Add("MATTINADAL", Type.GetType("System.String"))
                dtSchema.Columns.Add("MATTINAAL", Type.GetType("System.String"))
                dtSchema.Columns.Add("POMERIGGIODAL", Type.GetType("System.String"))
                dtSchema.Columns.Add("POMERIGGIOAL", Type.GetType("System.String"))
                dtSchema.Columns.Add("INTERNET", Type.GetType("System.String"))
                dtSchema.Columns.Add("MEMO", Type.GetType("System.String"))
                dtSchema.Columns.Add("DISPRO", Type.GetType("System.String"))
                dtSchema.Columns.Add("CodCli", Type.GetType("System.String"))
                dtSchema.Columns.Add("CdPar", Type.GetType("System.Double"))
                dtSchema.Columns.Add("FLAGSTA", Type.GetType("System.String"))
            Catch ex As Exception
                Err = ex.Message
                OK = False
            End Try
            Return OK
        End Function

        ''' <summary>
        ''' Passes the filter object and the like flag to the query layer unchanged and returns its
        ''' table as is, which may be Nothing.
        ''' </summary>
        Public Function GetRecordElenco_AsDataTable(ByVal iFilter As ANADIS0F, ByRef Err As String, ByVal IflagLike As Boolean) As Data.DataTable
            Dim db As New dbutility.CalriRia.Database.Query.ANADIS0F()
            Return db.GetRecordElenco(iFilter, Err, IflagLike)
        End Function

        ''' <summary>
        ''' Filter-based lookup. It is the same query that GetRecord_Aslist converts into objects.
        ''' </summary>
        Public Function GetRecord_AsDataTable(ByVal iFilter As ANADIS0F, ByRef Err As String, ByVal IflagLike As Boolean) As Data.DataTable
            Dim db As New dbutility.CalriRia.Database.Query.ANADIS0F()
            Return db.GetRecord(iFilter, Err, IflagLike)
        End Function

        ''' <summary>
        ''' Code-based lookup. It is the same call the code-taking constructor makes.
        ''' </summary>
        Public Function GetRecord_AsDataTable(ByVal iCodice As Double, ByRef Err As String) As Data.DataTable
            Dim db As New dbutility.CalriRia.Database.Query.ANADIS0F()
            Return db.GetRecord(iCodice, Err)
        End Function

        Public Function GetRecordConAdozione_AsDataTable(ByVal iFilter As ANADIS0F, ByRef Err As String, ByVal iFlagLike As Boolean) As Data.DataTable
            Dim db As New dbutility.CalriRia.Database.Query.ANADIS0F()
            Return db.GetRecordConAdozione(iFilter, Err, iFlagLike)
        End Function
        Public Function GetRecord_Aslist(ByVal iFilter As ANADIS0F, ByRef Err As String, ByVal IflagLike As Boolean) As List(Of ANADIS0F)
            Dim Lista As New List(Of ANADIS0F)
            Dim db As New dbutility.CalriRia.Database.Query.ANADIS0F()
            ' Runs the same filtered query as GetRecord_AsDataTable. A Nothing or empty result
            ' gives an empty list, never Nothing.
            Dim iTable As Data.DataTable = db.GetRecord(iFilter, Err, IflagLike)
            If iTable Is Nothing OrElse iTable.Rows.Count = 0 Then
                Return Lista
            End If
            ' The rows are read late-bound through Object, and each assignment relies on implicit
            ' conversion. A DBNull in any column therefore throws InvalidCastException out of the
            ' method, and the rows collected so far are lost.
            For Each oRow As Object In iTable.Rows
                ' Each row gets its own instance from the parameterless constructor, and every
                ' field is then overwritten from the row, including CdPar, which would otherwise
                ' be 0.
                Dim row As New ANADIS0F()
                row.UTENTE = oRow("UTENTE")
                row.ANN = oRow("ANN")
                row.CODICE = oRow("CODICE")
                row.CODAGG = oRow("CODAGG")
                row.DESCRI = oRow("DESCRI")
                row.INDI = oRow("INDI")
                row.CAP = oRow("CAP")
                row.COMUNE = oRow("COMUNE")
                row.PRO = oRow("PRO")
                row.TEL = oRow("TEL")
                row.TEL2 = oRow("TEL2")
                row.FAX = oRow("FAX")
                row.EMAIL = oRow("EMAIL")
                row.FLAG_DG = oRow("FLAG_DG")
                row.ADOZ = oRow("ADOZ")
                row.DATA = oRow("DATA")
                row.FLAGSTA = oRow("FLAGSTA")
                row.GGAPER1 = oRow("GGAPER1")
                row.GGAPER2 = oRow("GGAPER2")
                row.GGAPER3 = oRow("GGAPER3")
                row.GGAPER4 = oRow("GGAPER4")
                row.GGAPER5 = oRow("GGAPER5")
                row.GGAPER6 = oRow("GGAPER6")
                row.GGAPER7 = oRow("GGAPER7")
                row.MATTINADAL = oRow("MATTINADAL")
                row.MATTINAAL = oRow("MATTINAAL")
                row.POMERIGGIODAL = oRow("POMERIGGIODAL")
                row.POMERIGGIOAL = oRow("POMERIGGIOAL")
                row.INTERNET = oRow("INTERNET")
                row.MEMO = oRow("MEMO")
                row.DISPRO = oRow("DISPRO")
                row.CodCli = oRow("CodCli")
                row.CdPar = oRow("CdPar")

                Lista.Add(row)
            Next
            Return Lista

        End Function

        ''' <summary>
        ''' Err is cleared before the call, so on success no text from an earlier call is returned.
        ''' The other write methods do not clear it first.
        ''' </summary>
        Public Function _InsertMassivo(ByRef DtANADIS0F As Data.DataTable, ByRef Err As String) As Boolean
            Dim db As New dbutility.CalriRia.Database.Query.ANADIS0F()
            Err = ""

            ' The table is passed by reference, so the query layer may replace or change the
            ' caller's DataTable.
            Return db.InsertMassivo(DtANADIS0F, Err)
        End Function

        Public Function _Inserisci(ByVal iRecord As ANADIS0F, ByRef Err As String) As Integer
            Dim db As New dbutility.CalriRia.Database.Query.ANADIS0F()
            Dim OK As Boolean = db.Inserisci(iRecord, Err)
            ' In VB, CInt(True) is -1 and CInt(False) is 0, so success returns -1, not 1.
            ' _Modifica, _Cancella and _Cancella_Arezzo use the same mapping.
            Return CInt(OK)
        End Function

        Public Function _Modifica(ByVal iRecord As ANADIS0F, ByRef Err As String) As Integer
            Dim db As New dbutility.CalriRia.Database.Query.ANADIS0F()
            Dim OK As Boolean = db.Modifica(iRecord, Err)
            Return CInt(OK)
        End Function

        ''' <summary>
        ''' iFilter and bDeleteAll are passed unchanged, and how they limit the delete is decided in
        ''' the query layer.
        ''' </summary>
        Public Function _Cancella(ByVal iFilter As ANADIS0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Integer
            Dim db As New dbutility.CalriRia.Database.Query.ANADIS0F()
            Dim OK As Boolean = db.Cancella(iFilter, bDeleteAll, Err)
            Return CInt(OK)
        End Function

        ''' <summary>
        ''' Takes no filter or record, only the error text, and relies entirely on the query layer's
        ''' Cancella_Arezzo.
        ''' </summary>
        Public Function _Cancella_Arezzo(ByRef Err As String) As Integer
            Dim db As New dbutility.CalriRia.Database.Query.ANADIS0F()
            Dim OK As Boolean = db.Cancella_Arezzo(Err)
            Return CInt(OK)
        End Function

    End Class
End Namespace
