' Maps a single application-configuration row onto public fields of various types, plus three
' update calls. The parameterless constructor sets fixed defaults. The (FlagDaDb, Err) constructor
' can instead fill the fields from the first row that Query.Appconfig.GetRecord returns. The
' update functions each create a fresh Appconfig query object and return its Boolean result, with
' error text passed back through the ByRef Err. No state is shared between calls. Each Appconfig
' is built and dropped inside one method.
Imports dbutility.CalriRia.Database.Query

Namespace Mapping
    Public Class APP_CONFIG
        Public id As Integer = 0
        Public RagSoc As String = ""
        Public RagSoc1 As String = ""
        Public Indirizzo As String = ""
        Public Cap As String = ""
        Public Citta As String = ""
        Public Provincia As String = ""
        Public Part_Iva As String = ""
        Public TelUff1 As String = ""
        Public TelUff2 As String = ""
        Public TelFax As String = ""
        Public Email As String = ""
        Public Sito As String = ""
        Public Seriale As String = ""
        Public Fornitore As String = ""
        Public NumFatt As String = ""
        ''' <summary>
        ''' Nothing assigned to a Date gives its default value (midnight, 1 January of year 1), not
        ''' a null, so callers can only test it with "= Nothing".
        ''' </summary>
        Public DataFatt As Date = Nothing
        Public Key As String = ""
        Public Pacchetto As String = ""
        Public TipoLicenza As Integer = 0
        Public AnnoScolastico As String = ""
        Public FlagVisualizzaAllarmi As Boolean = True
        Public PathEsportazioni As String = ""
        ''' <summary>
        ''' -999 is both the initial value and the fallback restored when the IdCliente column
        ''' cannot be converted, so it marks "not read".
        ''' </summary>
        Public IdCliente As Integer = -999
        Public CodiceMacchina As String = "@@@"
        Public CodiceSblocco As String = ""
        ''' <summary>
        ''' Now.Year is evaluated when the instance is created, so it holds the current year only
        ''' for objects that are not loaded from the database.
        ''' </summary>
        Public Anno As Integer = Now.Year
        Public rete As Boolean = False
        Public UserSmtp As String = ""
        Public PwdSmtp As String = ""
        Public PortSmtp As Integer = 25
        Public ServerSmtp As String = ""
        ''' <summary>
        ''' Field initializers run before this body, so these assignments set the same values a
        ''' second time; keep both lists in step if a default changes.
        ''' </summary>
        Public Sub New()
            id = 0
            RagSoc = ""
            RagSoc1 = ""
            Indirizzo = ""
            Cap = ""
            Citta = ""
            Provincia = ""
            Part_Iva = ""
            TelUff1 = ""
            TelUff2 = ""
            TelFax = ""
            Email = ""
            Sito = ""
            Seriale = ""
            Fornitore = ""
            NumFatt = ""
            DataFatt = Nothing
            Key = ""
            Pacchetto = ""
            TipoLicenza = 0
            AnnoScolastico = ""
            FlagVisualizzaAllarmi = True
            PathEsportazioni = ""
            IdCliente = -999
            CodiceMacchina = "@@@"
            CodiceSblocco = ""
            Anno = Now.Year
            rete = False
            UserSmtp = ""
            PwdSmtp = ""
            PortSmtp = 25
            ServerSmtp = ""
        End Sub
        ''' <summary>
        ''' With FlagDaDb False, or when GetRecord gives Nothing or zero rows, every field keeps its
        ''' initializer default and Err holds whatever GetRecord wrote. Only row 0 is read, even if
        ''' more rows come back.
        ''' </summary>
        Public Sub New(FlagDaDb As Boolean, ByRef Err As String)
            If FlagDaDb Then
                Dim objDb As New Appconfig
                Dim dt As DataTable = objDb.GetRecord(Err)
                If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                    ' The assignments from here through NumFatt have no Try. A missing column or a
                    ' DBNull id throws out of the constructor. DBNull.ToString gives an empty
                    ' string, so null text columns become "".
                    id = CInt(dt.Rows(0).Item("id"))
                    RagSoc = dt.Rows(0).Item("RagSoc").ToString.Trim
                    RagSoc1 = dt.Rows(0).Item("RagSoc1").ToString.Trim
                    Indirizzo = dt.Rows(0).Item("Indirizzo").ToString.Trim
                    Cap = dt.Rows(0).Item("Cap").ToString.Trim
                    Citta = dt.Rows(0).Item("Citta").ToString.Trim
                    Provincia = dt.Rows(0).Item("Provincia").ToString.Trim
                    Part_Iva = dt.Rows(0).Item("Part_Iva").ToString.Trim
                    TelUff1 = dt.Rows(0).Item("TelUff1").ToString.Trim
                    TelUff2 = dt.Rows(0).Item("TelUff2").ToString.Trim
                    TelFax = dt.Rows(0).Item("TelFax").ToString.Trim
                    Email = dt.Rows(0).Item("Email").ToString.Trim
                    Sito = dt.Rows(0).Item("Sito").ToString.Trim
                    Seriale = dt.Rows(0).Item("Seriale").ToString.Trim
                    Fornitore = dt.Rows(0).Item("Fornitore").ToString.Trim
                    NumFatt = dt.Rows(0).Item("NumFatt").ToString.Trim
                    ' CDate on the trimmed text fails for an empty or unparsable value, and the
                    ' catch then leaves the Date default, the same value as an unset invoice date.
                    Try
                        DataFatt = CDate(dt.Rows(0).Item("DataFatt").ToString.Trim)
                    Catch ex As Exception
                        DataFatt = Nothing
                    End Try
                    Key = dt.Rows(0).Item("Key").ToString.Trim
                    Pacchetto = dt.Rows(0).Item("Pacchetto").ToString.Trim
                    ' From here each column has its own Try, so one bad or missing column does not
                    ' stop the rest loading. CStr and CInt throw on DBNull, so null columns also
                    ' take the fallback. The fallbacks match the initializers except
                    ' FlagVisualizzaAllarmi (False here, True by default) and Anno (-1 here,
                    ' current year by default).
                    Try
                        Me.TipoLicenza = CInt(dt.Rows(0).Item("TipoLicenza"))
                    Catch ex As Exception
                        Me.TipoLicenza = 0
                    End Try
                    Try
                        AnnoScolastico = CStr(dt.Rows(0).Item("AnnoScolastico"))
                    Catch ex As Exception
                        AnnoScolastico = ""
                    End Try
                    Try
                        FlagVisualizzaAllarmi = CBool(dt.Rows(0).Item("FlagVisualizzaAllarmi"))
                    Catch ex As Exception
                        FlagVisualizzaAllarmi = False
                    End Try
                    Try
                        PathEsportazioni = CStr(dt.Rows(0).Item("PathEsportazioni"))
                    Catch ex As Exception
                        PathEsportazioni = ""
                    End Try
                    Try
                        IdCliente = CInt(dt.Rows(0).Item("IdCliente"))
                    Catch ex As Exception
                        IdCliente = -999
                    End Try
                    Try
                        CodiceMacchina = CStr(dt.Rows(0).Item("CodiceMacchina"))
                    Catch ex As Exception
                        CodiceMacchina = "@@@"
                    End Try
                    Try
                        CodiceSblocco = CStr(dt.Rows(0).Item("CodiceSblocco"))
                    Catch ex As Exception
                        CodiceSblocco = ""
                    End Try
                    Try
                        ' The column is looked up as "anno". DataRow lookup by name ignores case
                        ' when only one column matches, so this reaches the same column a
                        ' differently cased name would.
                        Anno = CInt(dt.Rows(0).Item("anno"))
                    Catch ex As Exception
                        Anno = -1
                    End Try
                    Try
                        rete = CBool(dt.Rows(0).Item("rete"))
                    Catch ex As Exception
                        rete = False
                    End Try
                    Try
                        UserSmtp = CStr(dt.Rows(0).Item("userSmtp"))
                    Catch ex As Exception
                        UserSmtp = ""
                    End Try
                    Try
                        PwdSmtp = CStr(dt.Rows(0).Item("PwdSmtp"))
                    Catch ex As Exception
                        PwdSmtp = ""
                    End Try
                    Try
                        PortSmtp = CInt(dt.Rows(0).Item("PortSmtp"))
                    Catch ex As Exception
                        PortSmtp = 25
                    End Try
                    Try
                        ServerSmtp = CStr(dt.Rows(0).Item("ServerSmtp"))
                    Catch ex As Exception
                        ServerSmtp = ""
                    End Try
                End If
            End If
        End Sub

        ''' <summary>
        ''' The argument goes straight to ModificaPathBackup. This instance's PathEsportazioni field
        ''' is not read or updated, so reload the object to see the new value.
        ''' </summary>
        Public Function _AggiornaPathEsportazioni(ByVal IPathEsportazioni As String, ByRef Err As String) As Boolean
            Dim objDb As New Appconfig
            Return objDb.ModificaPathBackup(IPathEsportazioni, Err)
        End Function
        ''' <summary>
        ''' The instance's own fields are ignored. Only the passed iApp is sent to
        ''' ModificaREgistazione, so it can be called on any instance.
        ''' </summary>
        Public Function _AggiornaRegistrazione(ByVal iApp As APP_CONFIG, ByRef Err As String) As Boolean
            Dim objDb As New Appconfig
            If iApp.DataFatt = Nothing Then iApp.DataFatt = Nothing
            Return objDb.ModificaREgistazione(iApp, Err)
        End Function
        ''' <summary>
        ''' iAnno and Ikey are passed unchanged to AggiornaAnnoScolastico. The AnnoScolastico field
        ''' of this object is left as it was.
        ''' </summary>
        Public Function _AggiornaAnnoScolastico(ByVal iAnno As String, ByVal Ikey As String, ByRef Err As String) As Boolean
            Dim objDb As New Appconfig
            Return objDb.AggiornaAnnoScolastico(iAnno, Ikey, Err)
        End Function
    End Class
End Namespace
