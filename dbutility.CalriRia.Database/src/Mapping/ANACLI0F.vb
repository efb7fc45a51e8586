' Holds one row of the ANACLI0F table as public fields, one per column, and wraps the query class
' dbutility.CalriRia.Database.Query.ANACLI0F for reads and writes. The keyed constructor and
' GetRecord_Aslist both fill instances from a DataTable returned by that query class. The other
' methods create a fresh query object per call and pass their arguments straight through.
' GetSchema lists the same columns in the same order and with the same types as the fields, so the
' field list, the schema and both row readers must change together when a column is added. No
' state is shared between calls beyond the fields of the instance itself.
Namespace Mapping
Public Class ANACLI0F
        ''' <summary>
        ''' The -1 initializer remains only when the keyed constructor finds no row, because the
        ''' parameterless constructor overwrites it with 0. A blank object therefore has CODCLI = 0,
        ''' while a failed lookup has CODCLI = -1.
        ''' </summary>
        Public CODCLI As Integer = -1
        Public CODENT As Integer = 0
        Public NOME As String = ""
        Public TEL As String = ""
        Public TEL2 As String = ""
        Public Fax As String = ""
        Public INDI As String = ""
        Public COMUNE As String = ""
        Public PRO As String = ""
        Public CAP As String = ""
        Public CODFIS As String = ""
        Public PIVA As String = ""
        Public SCONTO As Double = 0
        Public TIPOPAG As String = ""
        Public TIPOCLI As String = ""
        Public NOTE As String = ""
        Public TIPO As String = ""
        Public SPESEFATT As Double = 0
        Public SPESERESO As Double = 0
        Public INTERNET As String = ""
        Public EMAIL As String = ""
        Public Sconto1 As Double = 0
        Public Sconto2 As Double = 0
        Public Sconto3 As Double = 0
        Public EIMPANT1 As Double = 0
        Public EIMPANT2 As Double = 0
        Public EIMPANT3 As Double = 0
        ''' <summary>
        ''' DateTime is a value type, so these fields start at its default value rather than null,
        ''' and assigning Nothing later gives that same default.
        ''' </summary>
        Public DATANT1 As DateTime
        Public DATANT2 As DateTime
        Public DATANT3 As DateTime
        Public Caparra As Double = 0
        Public RicevutoCedola1 As Boolean = False
        Public RicevutoCedola2 As Boolean = False
        Public CopertinaLibri As Boolean = False
''' <summary>
''' Resets every field to an empty value, repeating the initializers except for CODCLI, which
''' becomes 0 instead of -1. GetRecord_Aslist relies on these values for any numeric, date or
''' Boolean column that is DBNull.
''' </summary>
Sub New()
            CODCLI = 0
            CODENT = 0
            NOME = ""
            TEL = ""
            TEL2 = ""
            Fax = ""
            INDI = ""
            COMUNE = ""
            PRO = ""
            CAP = ""
            CODFIS = ""
            PIVA = ""
            SCONTO  = 0
            TIPOPAG = ""
            TIPOCLI = ""
            NOTE = ""
            TIPO = ""
            SPESEFATT  = 0
            SPESERESO  = 0
            INTERNET = ""
            EMAIL = ""
            Sconto1 = 0
            Sconto2 = 0
            Sconto3 = 0
            EIMPANT1  = 0
            EIMPANT2  = 0
            EIMPANT3  = 0
            DATANT1 = Nothing
            DATANT2 = Nothing
            DATANT3 = Nothing
            Caparra = 0
            RicevutoCedola1 = False
            RicevutoCedola2 = False
            CopertinaLibri = False
End Sub
''' <summary>
''' Loads the record whose key is iCODCLI by asking the query class for it and copying columns from
''' the first returned row only. Field initializers run before this body, but the parameterless
''' constructor is not called. When the query returns Nothing or zero rows, the object keeps CODCLI
''' = -1 and the other initializer values, and any error text the query writes to wErr stays local.
''' </summary>
Sub New (iCODCLI as Integer)
    DIM wTable As DataTable
    Dim wErr As String = ""
    Dim wQuery As New dbutility.CalriRia.Database.Query.ANACLI0F 
        wTable = wQuery.GetRecord (iCODCLI , wErr )
        
    If Not IsNothing(wTable) Then
        If wTable.Rows.Count > 0 Then
            ' CODCLI comes from the argument, not from the row. The CODENT, NOME and TEL reads sit
            ' outside any Try, so a missing column, or a CODENT value that cannot convert to
            ' Integer such as DBNull, raises out of the constructor.
            Me.CODCLI = iCODCLI 
            Me.CODENT = wTable.Rows(0)("CODENT") 
            Me.NOME = wTable.Rows(0)("NOME").ToString()
            Me.TEL = wTable.Rows(0)("TEL").ToString()
            ' From here on, each column has its own Try, so one missing or unconvertible column
            ' does not stop the rest. Columns read with ToString already turn DBNull into an empty
            ' string, so their Catch only handles a column absent from the table.
            Try
            Me.TEL2 = wTable.Rows(0)("TEL2").ToString()
            Catch ex As Exception
                Me.TEL2 = ""
            End Try
            Try
            Me.Fax = wTable.Rows(0)("Fax").ToString()
            Catch ex As Exception
                Me.Fax = ""
            End Try
            Try
            Me.INDI = wTable.Rows(0)("INDI").ToString()
            Catch ex As Exception
                Me.INDI = ""
            End Try
            Try
            Me.COMUNE = wTable.Rows(0)("COMUNE").ToString()
            Catch ex As Exception
                Me.COMUNE = ""
            End Try
            Try
            Me.PRO = wTable.Rows(0)("PRO").ToString()
            Catch ex As Exception
                Me.PRO = ""
            End Try
            Try
            Me.CAP = wTable.Rows(0)("CAP").ToString()
            Catch ex As Exception
                Me.CAP = ""
            End Try
            Try
            Me.CODFIS = wTable.Rows(0)("CODFIS").ToString()
            Catch ex As Exception
                Me.CODFIS = ""
            End Try
            Try
            Me.PIVA = wTable.Rows(0)("PIVA").ToString()
            Catch ex As Exception
                Me.PIVA = ""
            End Try
            ' Numeric and Boolean columns have empty Catch blocks, so a DBNull or missing value
            ' leaves the field at the 0 or False from its initializer. For example, a row whose
            ' SCONTO is null yields SCONTO = 0.
            Try
            Me.SCONTO  = wTable.Rows(0)("SCONTO")
            Catch ex As Exception
            End Try
            Try
            ' TIPOPAG, TIPOCLI, INTERNET and EMAIL are assigned without ToString, so a DBNull
            ' value fails the String conversion and the Catch sets an empty string instead. The
            ' end result matches the columns read with ToString.
            Me.TIPOPAG = wTable.Rows(0)("TIPOPAG")
            Catch ex As Exception
                Me.TIPOPAG = ""
            End Try
            Try
            Me.TIPOCLI = wTable.Rows(0)("TIPOCLI")
            Catch ex As Exception
                Me.TIPOCLI = ""
            End Try
            Try
            Me.NOTE = wTable.Rows(0)("NOTE").ToString()
            Catch ex As Exception
                Me.NOTE = ""
            End Try
            Try
            Me.TIPO = wTable.Rows(0)("TIPO").ToString()
            Catch ex As Exception
                Me.TIPO = ""
            End Try
            Try
            Me.SPESEFATT  = wTable.Rows(0)("SPESEFATT")
            Catch ex As Exception
            End Try
            Try
            Me.SPESERESO  = wTable.Rows(0)("SPESERESO")
            Catch ex As Exception
            End Try
            Try
            Me.INTERNET = wTable.Rows(0)("INTERNET")
            Catch ex As Exception
                Me.INTERNET = ""
            End Try
            Try
            Me.EMAIL = wTable.Rows(0)("EMAIL")
            Catch ex As Exception
                Me.EMAIL = ""
            End Try
            Try
            Me.Sconto1 = wTable.Rows(0)("Sconto1")
            Catch ex As Exception
            End Try
            Try
            Me.Sconto2 = wTable.Rows(0)("Sconto2")
            Catch ex As Exception
            End Try
            Try
            Me.Sconto3 = wTable.Rows(0)("Sconto3")
            Catch ex As Exception
            End Try
            Try
            Me.EIMPANT1  = wTable.Rows(0)("EIMPANT1")
            Catch ex As Exception
            End Try
            Try
            Me.EIMPANT2  = wTable.Rows(0)("EIMPANT2")
            Catch ex As Exception
            End Try
            Try
            Me.EIMPANT3  = wTable.Rows(0)("EIMPANT3")
            Catch ex As Exception
            End Try
            ' A DBNull date cannot convert to DateTime, so the Catch assigns Nothing, which for
            ' DateTime is its default value.
            Try
            Me.DATANT1 = wTable.Rows(0)("DATANT1")
            Catch ex As Exception
                Me.DATANT1 = Nothing
            End Try
            Try
            Me.DATANT2 = wTable.Rows(0)("DATANT2")
            Catch ex As Exception
                Me.DATANT2 = Nothing
            End Try
            Try
            Me.DATANT3 = wTable.Rows(0)("DATANT3")
            Catch ex As Exception
                Me.DATANT3 = Nothing
            End Try
            Try
            Me.Caparra = wTable.Rows(0)("Caparra")
            Catch ex As Exception
            End Try
            Try
            Me.RicevutoCedola1 = wTable.Rows(0)("RicevutoCedola1")
            Catch ex As Exception
            End Try
            Try
            Me.RicevutoCedola2 = wTable.Rows(0)("RicevutoCedola2")
            Catch ex As Exception
            End Try
            Try
            Me.CopertinaLibri = wTable.Rows(0)("CopertinaLibri")
            Catch ex As Exception
            End Try
        End If
    End If
End Sub
        ''' <summary>
        ''' Builds an empty DataTable named ANACLI0F with 34 columns whose names, order and .NET
        ''' types match the public fields. It returns True on success. If anything throws, Err
        ''' receives the exception message and the result is False, and dtSchema may hold only the
        ''' columns added before the failure. It reads no instance state, so any instance can call
        ''' it.
        ''' </summary>
        Public Function GetSchema(ByRef dtSchema As DataTable,ByRef Err As String) As Boolean
            Dim Ris As Boolean = True

            Try

                dtSchema = New DataTable("ANACLI0F")

            ' Type.GetType resolves each type from its full System name. A name it cannot resolve
            ' returns Nothing, Columns.Add then raises, and the Catch turns that into a False
            ' result.
            dtSchema.Columns.Add("CODCLI",Type.GetType("System.Int32"))
            dtSchema.Columns.Add("CODENT",Type.GetType("System.Int32"))
            dtSchema.Columns.Add("NOME",Type.GetType("System.String"))
            dtSchema.Columns.Add("TEL",Type.GetType("System.String"))
            dtSchema.Columns.Add("TEL2",Type.GetType("System.String"))
            dtSchema.Columns.Add("Fax",Type.GetType("System.String"))
            dtSchema.Columns.Add("INDI",Type.GetType("System.String"))
            dtSchema.Columns.Add("COMUNE",Type.GetType("System.String"))
            dtSchema.Columns.Add("PRO",Type.GetType("System.String"))
            dtSchema.Columns.Add("CAP",Type.GetType("System.String"))
            dtSchema.Columns.Add("CODFIS",Type.GetType("System.String"))
            dtSchema.Columns.Add("PIVA",Type.GetType("System.String"))
            dtSchema.Columns.Add("SCONTO",Type.GetType("System.Double"))
            dtSchema.Columns.Add("TIPOPAG",Type.GetType("System.String"))
            dtSchema.Columns.Add("TIPOCLI",Type.GetType("System.String"))
            dtSchema.Columns.Add("NOTE",Type.GetType("System.String"))
            dtSchema.Columns.Add("TIPO",Type.GetType("System.String"))
            dtSchema.Columns.Add("SPESEFATT",Type.GetType("System.Double"))
            dtSchema.Columns.Add("SPESERESO",Type.GetType("System.Double"))
            dtSchema.Columns.Add("INTERNET",Type.GetType("System.String"))
            dtSchema.Columns.Add("EMAIL",Type.GetType("System.String"))
            dtSchema.Columns.Add("Sconto1",Type.GetType("System.Double"))
            dtSchema.Columns.Add("Sconto2",Type.GetType("System.Double"))
            dtSchema.Columns.Add("Sconto3",Type.GetType("System.Double"))
            dtSchema.Columns.Add("EIMPANT1",Type.GetType("System.Double"))
            dtSchema.Columns.Add("EIMPANT2",Type.GetType("System.Double"))
            dtSchema.Columns.Add("EIMPANT3",Type.GetType("System.Double"))
            dtSchema.Columns.Add("DATANT1",Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("DATANT2",Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("DATANT3",Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("Caparra",Type.GetType("System.Double"))
            dtSchema.Columns.Add("RicevutoCedola1",Type.GetType("System.Boolean"))
            dtSchema.Columns.Add("RicevutoCedola2",Type.GetType("System.Boolean"))
            dtSchema.Columns.Add("CopertinaLibri",Type.GetType("System.Boolean"))

            Catch ex As Exception
                Err = ex.Message
                Ris = False
            End Try

            Return Ris
        End Function
        ''' <summary>
        ''' Passes the filter object, Err and the flag unchanged to the query class and returns its
        ''' table as is. The result may therefore be Nothing, and any error text comes only from the
        ''' query. The filter is itself an ANACLI0F instance, so its field values are what the query
        ''' layer receives.
        ''' </summary>
        Public Function GetRecord_AsDataTable(iFilter as ANACLI0F, ByRef Err as String, IFlagLike as Boolean) As DataTable
            Dim wQuery As New dbutility.CalriRia.Database.Query.ANACLI0F
            Dim Tabella As DataTable
            Tabella = wQuery.GetRecord (iFilter, Err, IFlagLike )

            GetRecord_AsDataTable = Tabella
        End Function
        ''' <summary>
        ''' Runs the same filtered query and converts every returned row into a new ANACLI0F. The
        ''' list is never Nothing, because a Nothing or empty table gives an empty list. Callers
        ''' therefore cannot tell from the list alone whether the query failed or matched nothing,
        ''' and Err carries whatever the query wrote.
        ''' </summary>
        Public Function GetRecord_Aslist(iFilter as ANACLI0F, ByRef Err as String, IflagLike as Boolean) As List(Of ANACLI0F)
            Dim wList As New List(of ANACLI0F)
            Dim wQuery As New dbutility.CalriRia.Database.Query.ANACLI0F
            Dim wTable As DataTable

            wTable = wQuery.GetRecord (iFilter, Err, IflagLike)
            If Not IsNothing(wTable) Then
                If wTable.Rows.Count > 0 Then
                    ' A DBNull string column gives "", and any other DBNull column keeps the
                    ' default set by the parameterless constructor.
                    For Each Rec As Object in wTable.Rows
                        ' Each row starts from the parameterless constructor, so a DBNull CODCLI
                        ' ends as 0, not -1. Rows are read through a late-bound Object, so a
                        ' column name absent from the table raises at run time and ends the whole
                        ' loop, unlike the per-column Try blocks of the keyed constructor.
                        Dim wCliente As New ANACLI0F
                        If Not IsDBNull(Rec("CODCLI")) Then wCliente.CODCLI = Rec("CODCLI")
                        If Not IsDBNull(Rec("CODENT")) Then wCliente.CODENT = Rec("CODENT")
                        wCliente.NOME = Rec("NOME").ToString()
                        wCliente.TEL = Rec("TEL").ToString()
                        wCliente.TEL2 = Rec("TEL2").ToString()
                        wCliente.Fax = Rec("Fax").ToString()
                        wCliente.INDI = Rec("INDI").ToString()
                        wCliente.COMUNE = Rec("COMUNE").ToString()
                        wCliente.PRO = Rec("PRO").ToString()
                        wCliente.CAP = Rec("CAP").ToString()
                        wCliente.CODFIS = Rec("CODFIS").ToString()
                        wCliente.PIVA = Rec("PIVA").ToString()
                        If Not IsDBNull(Rec("SCONTO")) Then wCliente.SCONTO  = Rec("SCONTO")
                        ' Unlike the keyed constructor, TIPOPAG, TIPOCLI, INTERNET and EMAIL use
                        ' ToString here, so DBNull becomes an empty string without an exception.
                        wCliente.TIPOPAG = Rec("TIPOPAG").ToString()
                        wCliente.TIPOCLI = Rec("TIPOCLI").ToString()
                        wCliente.NOTE = Rec("NOTE").ToString()
                        wCliente.TIPO = Rec("TIPO").ToString()
                        If Not IsDBNull(Rec("SPESEFATT")) Then wCliente.SPESEFATT  = Rec("SPESEFATT")
                        If Not IsDBNull(Rec("SPESERESO")) Then wCliente.SPESERESO  = Rec("SPESERESO")
                        wCliente.INTERNET = Rec("INTERNET").ToString()
                        wCliente.EMAIL = Rec("EMAIL").ToString()
                        If Not IsDBNull(Rec("Sconto1")) Then wCliente.Sconto1 = Rec("Sconto1")
                        If Not IsDBNull(Rec("Sconto2")) Then wCliente.Sconto2 = Rec("Sconto2")
                        If Not IsDBNull(Rec("Sconto3")) Then wCliente.Sconto3 = Rec("Sconto3")
                        If Not IsDBNull(Rec("EIMPANT1")) Then wCliente.EIMPANT1  = Rec("EIMPANT1")
                        If Not IsDBNull(Rec("EIMPANT2")) Then wCliente.EIMPANT2  = Rec("EIMPANT2")
                        If Not IsDBNull(Rec("EIMPANT3")) Then wCliente.EIMPANT3  = Rec("EIMPANT3")
                        If Not IsDBNull(Rec("DATANT1")) Then wCliente.DATANT1 = Rec("DATANT1")
                        If Not IsDBNull(Rec("DATANT2")) Then wCliente.DATANT2 = Rec("DATANT2")
                        If Not IsDBNull(Rec("DATANT3")) Then wCliente.DATANT3 = Rec("DATANT3")
                        If Not IsDBNull(Rec("Caparra")) Then wCliente.Caparra = Rec("Caparra")
                        If Not IsDBNull(Rec("RicevutoCedola1")) Then wCliente.RicevutoCedola1 = Rec("RicevutoCedola1")
                        If Not IsDBNull(Rec("RicevutoCedola2")) Then wCliente.RicevutoCedola2 = Rec("RicevutoCedola2")
                        If Not IsDBNull(Rec("CopertinaLibri")) Then wCliente.CopertinaLibri = Rec("CopertinaLibri")
                        wList.Add(wCliente)
                    Next
                End If
            End If
            GetRecord_Aslist = wList
        End Function
        ''' <summary>
        ''' Hands the whole table to the query's bulk insert and returns its Boolean result. The
        ''' table is passed ByRef, so the query layer may replace the caller's reference.
        ''' </summary>
        Public Function _InsertMassivo(ByRef DtANACLI0F As DataTable,ByRef Err As String) As Boolean
            Dim wQuery As New dbutility.CalriRia.Database.Query.ANACLI0F
            Return wQuery.InsertMassivo (DtANACLI0F,Err)
        End Function
        ''' <summary>
        ''' Each of these write wrappers creates a new query object and returns its Integer result
        ''' unchanged, and the query class decides what that number means. The instance they are
        ''' called on is not used, only the record or filter passed in.
        ''' </summary>
        Public Function _Inserisci(iRecord as ANACLI0F, ByRef Err as String) As Integer
            Dim wQuery As New dbutility.CalriRia.Database.Query.ANACLI0F
            Return wQuery.Inserisci(iRecord, Err)
        End Function
        Public Function _Modifica(iRecord as ANACLI0F, ByRef Err as String) As Integer
            Dim wQuery As New dbutility.CalriRia.Database.Query.ANACLI0F
            Return wQuery.Modifica (iRecord, Err)
        End Function
        ''' <summary>
        ''' bDeleteAll and IflagLike are forwarded without checks, so how rows are matched or
        ''' removed, including with an empty filter, depends entirely on the query class.
        ''' </summary>
        Public Function _Cancella(iFilter as ANACLI0F, bDeleteAll as Boolean, ByRef Err as String, IflagLike as Boolean) As Integer
            Dim wQuery As New dbutility.CalriRia.Database.Query.ANACLI0F
            Return wQuery.Cancella (iFilter, bDeleteAll, Err, IflagLike )
        End Function
End Class
End Namespace
