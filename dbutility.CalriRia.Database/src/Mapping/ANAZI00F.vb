' Holds one record as public fields and moves it between the program and the Query.ANAZI00F class.
' Fields start at sentinel values (-1 for numbers, "" for text, the default DateTime for dates).
' The Double constructor fills them from the first row the query returns. GetRecord_Aslist uses
' the same column-to-field copy to build one instance per row, so a column change must be made in
' both places. The remaining functions pass a record or filter straight to the query's read,
' insert, modify and delete calls and hand back its result and error text.
Imports System.Collections.Generic

Namespace Mapping
    ''' <summary>
    ''' Every member is a public field with no validation, so callers can set any combination; the
    ''' query class decides which fields are used as filters or values.
    ''' </summary>
    Public Class ANAZI00F
''' <summary>
''' Numeric fields start at -1, so a field still holding -1 after a load was never overwritten from
''' a row.
''' </summary>
public PLIBRO As Int32 = -1
public PPROF As Int32 = -1
public CODRED As Int32 = -1
public PEDIT As Int32 = -1
public PSCUO As Int32 = -1
public PADOZ As Int32 = -1
public PMAT As Int32 = -1
public PDIST As Int32 = -1
public PISTITU As Int32 = -1
public PSPEC As Int32 = -1
public PGRU As Int32 = -1
public PBUONI As Int32 = -1
public PCLIENTI As Int32 = -1
public PSCBUO As Int32 = -1
''' <summary>
''' PMOMA is a Double while its neighbours are Int32; its column is read with a Double conversion to
''' match.
''' </summary>
public PMOMA As Double = -1
public PMATINS As Int32 = -1
public PINC As Int32 = -1
public PMAGA As Int32 = -1
public SMaga As Int32 = -1
public PENTI As Int32 = -1
public PCLIPRE As Int32 = -1
public PPROPRE As Int32 = -1
''' <summary>
''' Int32 here, but the loading constructor takes NUM_DOC as a Double and passes it to the query
''' unchanged.
''' </summary>
Public NUM_DOC As Int32 = -1
Public ANNO As String = ""
Public UTENTE As String = ""
Public PATH As String = ""
Public PSWSCAR As String = ""
Public NDOCSCA As String = ""
Public NCOPIE As String = ""
Public QTAVEND As String = ""
Public CARRIC As String = ""
Public ADOPROV As String = ""
Public P As String = ""
Public CODCLI As String = ""
Public CITTADO As String = ""
Public GGORDINI As String = ""
Public DESORDINI As String = ""
Public CODCRED As Int32 = -1
Public PCOLLA As Int32 = -1
Public COMPILAT As String = ""
Public PRESTAMP As String = ""
Public PBOLL As Double = -1
Public PFTSOSP As Int32 = -1
Public STAMPARAGS As String = ""
Public COPIEFAT As Double = -1
''' <summary>
''' Filled from the column SPESEXFATT, with a second T, not from a column named like the field.
''' </summary>
Public SPESEXFAT As Double = -1
Public NCF As Double = -1
Public NCC As Double = -1
Public BOLSOS As Double = -1
Public FATT As Double = -1
Public A1 As String = ""
Public A2 As String = ""
Public PIVA As String = ""
Public ANN As String = ""
Public CODAZI As String = ""
Public RAGSOC As String = ""
Public SESSO As String = ""
Public NOME As String = ""
Public INDAN As String = ""
Public LOCAN As String = ""
Public CAPAN As Double = -1
Public PROAN As String = ""
Public INDFI As String = ""
Public LOCFI As String = ""
Public CAPFI As Double = -1
Public PROFI As String = ""
''' <summary>
''' Date fields have no initializer, so they start at DateTime.MinValue, which is also what Nothing
''' means for a DateTime.
''' </summary>
Public DATANAS As DateTime
Public LUOGONAS As String = ""
Public PROVNAS As String = ""
Public CODFIS As String = ""
Public PARTIVA As String = ""
Public NATGIU As String = ""
Public ATTIVESERC As String = ""
Public TIPCO As String = ""
Public CATAZI As String = ""
Public NPRMC As Double = -1
Public PAGLG As Double = -1
Public RIGALG As Double = -1
Public DATALG As DateTime
Public PROGLG As Double = -1
Public NMOV As Double = -1
Public NCODCLIFO As Double = -1
Public IE As String = ""
Public RAPCOGN As String = ""
Public RAPNOM As String = ""
Public RAPDATANAS As DateTime
Public RAPLUOGONA As String = ""
Public RAPCODFIS As String = ""
Public RAPINDAN As String = ""
Public RAPCAPAN As Double = -1
Public RAPLOCAN As String = ""
Public RAPPROVAN As String = ""
Public ANNOSCO As String = ""
Public ADOLET As String = ""
Public ADOSTA As String = ""
Public SEZ1 As Int32 = -1
Public SEZTOT As Int32 = -1
Public DESSAGGI As String = ""
Public INTERNET As String = ""
Public EMAIL As String = ""
Public IMPEXE As String = ""
Public IMPDAT As String = ""
Public EXPORDAT As String = ""
Public EXPORTXT As String = ""
Public Adegua As Int32 = -1
Public Adegua2008 As Int32 = -1
Public ProgOrdPBM As Int32 = -1

    ''' <summary>
    ''' The body runs after the field initializers and sets the same values again, so it is the
    ''' body's value that an instance ends up with if the two ever differ.
    ''' </summary>
    Public Sub New()

PLIBRO = -1
PPROF = -1
CODRED = -1
PEDIT = -1
PSCUO = -1
PADOZ = -1
PMAT = -1
PDIST = -1
PISTITU = -1
PSPEC = -1
PGRU = -1
PBUONI = -1
PCLIENTI = -1
PSCBUO = -1
PMOMA = -1
PMATINS = -1
PINC = -1
PMAGA = -1
SMaga = -1
PENTI = -1
PCLIPRE = -1
PPROPRE = -1
NUM_DOC = -1
ANNO = ""
UTENTE = ""
PATH = ""
PSWSCAR = ""
NDOCSCA = ""
NCOPIE = ""
QTAVEND = ""
CARRIC = ""
ADOPROV = ""
P = ""
CODCLI = ""
CITTADO = ""
GGORDINI = ""
DESORDINI = ""
CODCRED = -1
PCOLLA = -1
COMPILAT = ""
PRESTAMP = ""
PBOLL = -1
PFTSOSP = -1
STAMPARAGS = ""
COPIEFAT = -1
SPESEXFAT = -1
NCF = -1
NCC = -1
BOLSOS = -1
FATT = -1
A1 = ""
A2 = ""
PIVA = ""
ANN = ""
CODAZI = ""
RAGSOC = ""
SESSO = ""
NOME = ""
INDAN = ""
LOCAN = ""
CAPAN = -1
PROAN = ""
INDFI = ""
LOCFI = ""
CAPFI = -1
PROFI = ""
' Assigning Nothing to a DateTime stores its default value, DateTime.MinValue, not a null.
DATANAS = Nothing
LUOGONAS = ""
PROVNAS = ""
CODFIS = ""
PARTIVA = ""
NATGIU = ""
ATTIVESERC = ""
TIPCO = ""
CATAZI = ""
NPRMC = -1
PAGLG = -1
RIGALG = -1
DATALG = Nothing
PROGLG = -1
NMOV = -1
NCODCLIFO = -1
IE = ""
RAPCOGN = ""
RAPNOM = ""
RAPDATANAS = Nothing
RAPLUOGONA = ""
RAPCODFIS = ""
RAPINDAN = ""
RAPCAPAN = -1
RAPLOCAN = ""
RAPPROVAN = ""
ANNOSCO = ""
ADOLET = ""
ADOSTA = ""
SEZ1 = -1
SEZTOT = -1
DESSAGGI = ""
INTERNET = ""
EMAIL = ""
IMPEXE = ""
IMPDAT = ""
EXPORDAT = ""
EXPORTXT = ""
Adegua = -1
Adegua2008 = -1
ProgOrdPBM = -1

    End Sub

    ''' <summary>
    ''' The parameter has the same name as the field NUM_DOC, so inside this constructor the bare
    ''' name means the parameter and the field needs Me.
    ''' </summary>
    Public Sub New(NUM_DOC As Double)

        Dim strErr As String = ""
        Dim qAddetto As Query.ANAZI00F = New Query.ANAZI00F
        ' strErr is read afterwards for any error text this call leaves in it.
        Dim dt As DataTable = qAddetto.GetRecord(NUM_DOC, strErr)
        ' Error text in strErr is raised as an exception. When the query gives Nothing or no rows
        ' without error text, the fields keep their initializer values. A miss therefore shows as
        ' NUM_DOC still being -1.
        If Not String.IsNullOrEmpty(strErr) Then Throw New InvalidOperationException(strErr)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub

' Only row 0 is copied; any further rows are ignored. A DBNull in any column makes its conversion
' throw InvalidCastException, which aborts the constructor. If an integer field's column holds a
' fractional number, the Int32 conversion rounds to even: 2.5 becomes 2 and 3.5 becomes 4.
PLIBRO = CType(dt.Rows(0)("PLIBRO"), Int32)
PPROF = CType(dt.Rows(0)("PPROF"), Int32)
CODRED = CType(dt.Rows(0)("CODRED"), Int32)
PEDIT = CType(dt.Rows(0)("PEDIT"), Int32)
PSCUO = CType(dt.Rows(0)("PSCUO"), Int32)
PADOZ = CType(dt.Rows(0)("PADOZ"), Int32)
PMAT = CType(dt.Rows(0)("PMAT"), Int32)
PDIST = CType(dt.Rows(0)("PDIST"), Int32)
PISTITU = CType(dt.Rows(0)("PISTITU"), Int32)
PSPEC = CType(dt.Rows(0)("PSPEC"), Int32)
PGRU = CType(dt.Rows(0)("PGRU"), Int32)
PBUONI = CType(dt.Rows(0)("PBUONI"), Int32)
PCLIENTI = CType(dt.Rows(0)("PCLIENTI"), Int32)
PSCBUO = CType(dt.Rows(0)("PSCBUO"), Int32)
PMOMA = CType(dt.Rows(0)("PMOMA"), Double)
PMATINS = CType(dt.Rows(0)("PMATINS"), Int32)
PINC = CType(dt.Rows(0)("PINC"), Int32)
PMAGA = CType(dt.Rows(0)("PMAGA"), Int32)
SMaga = CType(dt.Rows(0)("SMaga"), Int32)
PENTI = CType(dt.Rows(0)("PENTI"), Int32)
PCLIPRE = CType(dt.Rows(0)("PCLIPRE"), Int32)
PPROPRE = CType(dt.Rows(0)("PPROPRE"), Int32)
' Me is required here; without it the assignment would target the Double parameter and the field
' would stay -1.
Me.NUM_DOC = CType(dt.Rows(0)("NUM_DOC"), Int32)
ANNO = CType(dt.Rows(0)("ANNO"), String)
UTENTE = CType(dt.Rows(0)("UTENTE"), String)
PATH = CType(dt.Rows(0)("PATH"), String)
PSWSCAR = CType(dt.Rows(0)("PSWSCAR"), String)
NDOCSCA = CType(dt.Rows(0)("NDOCSCA"), String)
NCOPIE = CType(dt.Rows(0)("NCOPIE"), String)
QTAVEND = CType(dt.Rows(0)("QTAVEND"), String)
CARRIC = CType(dt.Rows(0)("CARRIC"), String)
ADOPROV = CType(dt.Rows(0)("ADOPROV"), String)
P = CType(dt.Rows(0)("P"), String)
CODCLI = CType(dt.Rows(0)("CODCLI"), String)
CITTADO = CType(dt.Rows(0)("CITTADO"), String)
GGORDINI = CType(dt.Rows(0)("GGORDINI"), String)
DESORDINI = CType(dt.Rows(0)("DESORDINI"), String)
CODCRED = CType(dt.Rows(0)("CODCRED"), Int32)
PCOLLA = CType(dt.Rows(0)("PCOLLA"), Int32)
COMPILAT = CType(dt.Rows(0)("COMPILAT"), String)
PRESTAMP = CType(dt.Rows(0)("PRESTAMP"), String)
PBOLL = CType(dt.Rows(0)("PBOLL"), Double)
PFTSOSP = CType(dt.Rows(0)("PFTSOSP"), Int32)
STAMPARAGS = CType(dt.Rows(0)("STAMPARAGS"), String)
COPIEFAT = CType(dt.Rows(0)("COPIEFAT"), Double)
' Column name SPESEXFATT maps to field SPESEXFAT.
SPESEXFAT = CType(dt.Rows(0)("SPESEXFATT"), Double)
NCF = CType(dt.Rows(0)("NCF"), Double)
NCC = CType(dt.Rows(0)("NCC"), Double)
BOLSOS = CType(dt.Rows(0)("BOLSOS"), Double)
FATT = CType(dt.Rows(0)("FATT"), Double)
A1 = CType(dt.Rows(0)("A1"), String)
A2 = CType(dt.Rows(0)("A2"), String)
PIVA = CType(dt.Rows(0)("PIVA"), String)
ANN = CType(dt.Rows(0)("ANN"), String)
CODAZI = CType(dt.Rows(0)("CODAZI"), String)
RAGSOC = CType(dt.Rows(0)("RAGSOC"), String)
SESSO = CType(dt.Rows(0)("SESSO"), String)
NOME = CType(dt.Rows(0)("NOME"), String)
INDAN = CType(dt.Rows(0)("INDAN"), String)
LOCAN = CType(dt.Rows(0)("LOCAN"), String)
CAPAN = CType(dt.Rows(0)("CAPAN"), Double)
PROAN = CType(dt.Rows(0)("PROAN"), String)
INDFI = CType(dt.Rows(0)("INDFI"), String)
LOCFI = CType(dt.Rows(0)("LOCFI"), String)
CAPFI = CType(dt.Rows(0)("CAPFI"), Double)
PROFI = CType(dt.Rows(0)("PROFI"), String)
' The three DateTime columns are converted directly as well, so a null date in the row fails the
' whole load rather than leaving MinValue.
DATANAS = CType(dt.Rows(0)("DATANAS"), DateTime)
LUOGONAS = CType(dt.Rows(0)("LUOGONAS"), String)
PROVNAS = CType(dt.Rows(0)("PROVNAS"), String)
CODFIS = CType(dt.Rows(0)("CODFIS"), String)
PARTIVA = CType(dt.Rows(0)("PARTIVA"), String)
NATGIU = CType(dt.Rows(0)("NATGIU"), String)
ATTIVESERC = CType(dt.Rows(0)("ATTIVESERC"), String)
TIPCO = CType(dt.Rows(0)("TIPCO"), String)
CATAZI = CType(dt.Rows(0)("CATAZI"), String)
NPRMC = CType(dt.Rows(0)("NPRMC"), Double)
PAGLG = CType(dt.Rows(0)("PAGLG"), Double)
RIGALG = CType(dt.Rows(0)("RIGALG"), Double)
DATALG = CType(dt.Rows(0)("DATALG"), DateTime)
PROGLG = CType(dt.Rows(0)("PROGLG"), Double)
NMOV = CType(dt.Rows(0)("NMOV"), Double)
NCODCLIFO = CType(dt.Rows(0)("NCODCLIFO"), Double)
IE = CType(dt.Rows(0)("IE"), String)
RAPCOGN = CType(dt.Rows(0)("RAPCOGN"), String)
RAPNOM = CType(dt.Rows(0)("RAPNOM"), String)
RAPDATANAS = CType(dt.Rows(0)("RAPDATANAS"), DateTime)
RAPLUOGONA = CType(dt.Rows(0)("RAPLUOGONA"), String)
RAPCODFIS = CType(dt.Rows(0)("RAPCODFIS"), String)
RAPINDAN = CType(dt.Rows(0)("RAPINDAN"), String)
RAPCAPAN = CType(dt.Rows(0)("RAPCAPAN"), Double)
RAPLOCAN = CType(dt.Rows(0)("RAPLOCAN"), String)
RAPPROVAN = CType(dt.Rows(0)("RAPPROVAN"), String)
ANNOSCO = CType(dt.Rows(0)("ANNOSCO"), String)
ADOLET = CType(dt.Rows(0)("ADOLET"), String)
ADOSTA = CType(dt.Rows(0)("ADOSTA"), String)
SEZ1 = CType(dt.Rows(0)("SEZ1"), Int32)
SEZTOT = CType(dt.Rows(0)("SEZTOT"), Int32)
DESSAGGI = CType(dt.Rows(0)("DESSAGGI"), String)
INTERNET = CType(dt.Rows(0)("INTERNET"), String)
EMAIL = CType(dt.Rows(0)("EMAIL"), String)
IMPEXE = CType(dt.Rows(0)("IMPEXE"), String)
IMPDAT = CType(dt.Rows(0)("IMPDAT"), String)
EXPORDAT = CType(dt.Rows(0)("EXPORDAT"), String)
EXPORTXT = CType(dt.Rows(0)("EXPORTXT"), String)
Adegua = CType(dt.Rows(0)("Adegua"), Int32)
Adegua2008 = CType(dt.Rows(0)("Adegua2008"), Int32)
ProgOrdPBM = CType(dt.Rows(0)("ProgOrdPBM"), Int32)

    End Sub

    ''' <summary>
    ''' Ignores Me and passes iFilter to the query. Whatever the query returns, including Nothing,
    ''' comes back unchanged, and Err carries its error text without being raised.
    ''' </summary>
    Public Shadows Function GetRecord_AsDataTable(iFilter As ANAZI00F, ByRef Err As String) As DataTable

        Dim q As New dbutility.CalriRia.Database.Query.ANAZI00F()
        GetRecord_AsDataTable = q.GetRecord(iFilter, Err)

    End Function

    ''' <summary>
    ''' Unlike the loading constructor, error text in Err is not thrown here, so callers must check
    ''' Err themselves. A missing table or zero rows both give an empty list, never Nothing.
    ''' </summary>
    Public Shadows Function GetRecord_Aslist(iFilter As ANAZI00F, ByRef Err As String) As List(Of ANAZI00F)

        Dim fieldsList As New List(Of ANAZI00F)
        Dim qAddetto As New dbutility.CalriRia.Database.Query.ANAZI00F()
        Dim dt As DataTable = qAddetto.GetRecord(iFilter, Err)
        ' Returning the empty list here means Nothing and no rows look the same to the caller;
        ' only Err tells a failed query apart.
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return fieldsList

        ' dr is typed Object because DataRowCollection enumerates as Object, so dr("…") is
        ' resolved by late binding at run time.
        For Each dr In dt.Rows

            ' Each row gets a fresh instance, so no value carries over between rows; every field
            ' below is then overwritten from the row.
            Dim rec As New ANAZI00F

' Same column list and conversions as the loading constructor, with the same DBNull and rounding
' behaviour per field.
rec.PLIBRO = CType(dr("PLIBRO"), Int32)
rec.PPROF = CType(dr("PPROF"), Int32)
rec.CODRED = CType(dr("CODRED"), Int32)
rec.PEDIT = CType(dr("PEDIT"), Int32)
rec.PSCUO = CType(dr("PSCUO"), Int32)
rec.PADOZ = CType(dr("PADOZ"), Int32)
rec.PMAT = CType(dr("PMAT"), Int32)
rec.PDIST = CType(dr("PDIST"), Int32)
rec.PISTITU = CType(dr("PISTITU"), Int32)
rec.PSPEC = CType(dr("PSPEC"), Int32)
rec.PGRU = CType(dr("PGRU"), Int32)
rec.PBUONI = CType(dr("PBUONI"), Int32)
rec.PCLIENTI = CType(dr("PCLIENTI"), Int32)
rec.PSCBUO = CType(dr("PSCBUO"), Int32)
rec.PMOMA = CType(dr("PMOMA"), Double)
rec.PMATINS = CType(dr("PMATINS"), Int32)
rec.PINC = CType(dr("PINC"), Int32)
rec.PMAGA = CType(dr("PMAGA"), Int32)
rec.SMaga = CType(dr("SMaga"), Int32)
rec.PENTI = CType(dr("PENTI"), Int32)
rec.PCLIPRE = CType(dr("PCLIPRE"), Int32)
rec.PPROPRE = CType(dr("PPROPRE"), Int32)
rec.NUM_DOC = CType(dr("NUM_DOC"), Int32)
rec.ANNO = CType(dr("ANNO"), String)
rec.UTENTE = CType(dr("UTENTE"), String)
rec.PATH = CType(dr("PATH"), String)
rec.PSWSCAR = CType(dr("PSWSCAR"), String)
rec.NDOCSCA = CType(dr("NDOCSCA"), String)
rec.NCOPIE = CType(dr("NCOPIE"), String)
rec.QTAVEND = CType(dr("QTAVEND"), String)
rec.CARRIC = CType(dr("CARRIC"), String)
rec.ADOPROV = CType(dr("ADOPROV"), String)
rec.P = CType(dr("P"), String)
rec.CODCLI = CType(dr("CODCLI"), String)
rec.CITTADO = CType(dr("CITTADO"), String)
rec.GGORDINI = CType(dr("GGORDINI"), String)
rec.DESORDINI = CType(dr("DESORDINI"), String)
rec.CODCRED = CType(dr("CODCRED"), Int32)
rec.PCOLLA = CType(dr("PCOLLA"), Int32)
rec.COMPILAT = CType(dr("COMPILAT"), String)
rec.PRESTAMP = CType(dr("PRESTAMP"), String)
rec.PBOLL = CType(dr("PBOLL"), Double)
rec.PFTSOSP = CType(dr("PFTSOSP"), Int32)
rec.STAMPARAGS = CType(dr("STAMPARAGS"), String)
rec.COPIEFAT = CType(dr("COPIEFAT"), Double)
' Reads SPESEXFATT, matching the constructor's column name for this field.
rec.SPESEXFAT = CType(dr("SPESEXFATT"), Double)
rec.NCF = CType(dr("NCF"), Double)
rec.NCC = CType(dr("NCC"), Double)
rec.BOLSOS = CType(dr("BOLSOS"), Double)
rec.FATT = CType(dr("FATT"), Double)
rec.A1 = CType(dr("A1"), String)
rec.A2 = CType(dr("A2"), String)
rec.PIVA = CType(dr("PIVA"), String)
rec.ANN = CType(dr("ANN"), String)
rec.CODAZI = CType(dr("CODAZI"), String)
rec.RAGSOC = CType(dr("RAGSOC"), String)
rec.SESSO = CType(dr("SESSO"), String)
rec.NOME = CType(dr("NOME"), String)
rec.INDAN = CType(dr("INDAN"), String)
rec.LOCAN = CType(dr("LOCAN"), String)
rec.CAPAN = CType(dr("CAPAN"), Double)
rec.PROAN = CType(dr("PROAN"), String)
rec.INDFI = CType(dr("INDFI"), String)
rec.LOCFI = CType(dr("LOCFI"), String)
rec.CAPFI = CType(dr("CAPFI"), Double)
rec.PROFI = CType(dr("PROFI"), String)
' A DBNull date in any row throws here and the whole call fails, losing the rows already
' converted.
rec.DATANAS = CType(dr("DATANAS"), DateTime)
rec.LUOGONAS = CType(dr("LUOGONAS"), String)
rec.PROVNAS = CType(dr("PROVNAS"), String)
rec.CODFIS = CType(dr("CODFIS"), String)
rec.PARTIVA = CType(dr("PARTIVA"), String)
rec.NATGIU = CType(dr("NATGIU"), String)
rec.ATTIVESERC = CType(dr("ATTIVESERC"), String)
rec.TIPCO = CType(dr("TIPCO"), String)
rec.CATAZI = CType(dr("CATAZI"), String)
rec.NPRMC = CType(dr("NPRMC"), Double)
rec.PAGLG = CType(dr("PAGLG"), Double)
rec.RIGALG = CType(dr("RIGALG"), Double)
rec.DATALG = CType(dr("DATALG"), DateTime)
rec.PROGLG = CType(dr("PROGLG"), Double)
rec.NMOV = CType(dr("NMOV"), Double)
rec.NCODCLIFO = CType(dr("NCODCLIFO"), Double)
rec.IE = CType(dr("IE"), String)
rec.RAPCOGN = CType(dr("RAPCOGN"), String)
rec.RAPNOM = CType(dr("RAPNOM"), String)
rec.RAPDATANAS = CType(dr("RAPDATANAS"), DateTime)
rec.RAPLUOGONA = CType(dr("RAPLUOGONA"), String)
rec.RAPCODFIS = CType(dr("RAPCODFIS"), String)
rec.RAPINDAN = CType(dr("RAPINDAN"), String)
rec.RAPCAPAN = CType(dr("RAPCAPAN"), Double)
rec.RAPLOCAN = CType(dr("RAPLOCAN"), String)
rec.RAPPROVAN = CType(dr("RAPPROVAN"), String)
rec.ANNOSCO = CType(dr("ANNOSCO"), String)
rec.ADOLET = CType(dr("ADOLET"), String)
rec.ADOSTA = CType(dr("ADOSTA"), String)
rec.SEZ1 = CType(dr("SEZ1"), Int32)
rec.SEZTOT = CType(dr("SEZTOT"), Int32)
rec.DESSAGGI = CType(dr("DESSAGGI"), String)
rec.INTERNET = CType(dr("INTERNET"), String)
rec.EMAIL = CType(dr("EMAIL"), String)
rec.IMPEXE = CType(dr("IMPEXE"), String)
rec.IMPDAT = CType(dr("IMPDAT"), String)
rec.EXPORDAT = CType(dr("EXPORDAT"), String)
rec.EXPORTXT = CType(dr("EXPORTXT"), String)
rec.Adegua = CType(dr("Adegua"), Int32)
rec.Adegua2008 = CType(dr("Adegua2008"), Int32)
rec.ProgOrdPBM = CType(dr("ProgOrdPBM"), Int32)

            ' Rows are added in the order the DataTable returns them; no sorting or de-duplication
            ' happens here.
            fieldsList.Add(rec)

        Next

        ' Reached only when every row converted, so the list always has one entry per row of the
        ' table.
        Return fieldsList

    End Function

    ''' <summary>
    ''' Works only on iRecord; the calling instance's own fields are not read, so saving an instance
    ''' means passing it as the argument. CInt converts the query's result, and a value outside the
    ''' Int32 range would throw OverflowException.
    ''' </summary>
    Public Function _Inserisci(iRecord As ANAZI00F, ByRef Err As String) As Integer

        Dim q As dbutility.CalriRia.Database.Query.ANAZI00F = New dbutility.CalriRia.Database.Query.ANAZI00F()
        Return CInt(q.Inserisci(iRecord, Err))

    End Function

    ''' <summary>
    ''' Like _Inserisci, only iRecord is sent to the query, and Err receives any error text without
    ''' being raised.
    ''' </summary>
    Public Shadows Function _Modifica(iRecord As ANAZI00F, ByRef Err As String) As Integer

        Dim q As dbutility.CalriRia.Database.Query.ANAZI00F = New dbutility.CalriRia.Database.Query.ANAZI00F()
        Return CInt(q.Modifica(iRecord, Err))

    End Function

    ''' <summary>
    ''' bDeleteAll is passed through untouched, so what it changes about which rows match iFilter is
    ''' decided entirely by the query's Cancella. The result is converted with CInt like the insert
    ''' and modify calls.
    ''' </summary>
    Public Shadows Function _Cancella(iFilter As ANAZI00F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Integer

        Dim q As dbutility.CalriRia.Database.Query.ANAZI00F = New dbutility.CalriRia.Database.Query.ANAZI00F()
        Return CInt(q.Cancella(iFilter, bDeleteAll, Err))

    End Function

    End Class
End Namespace
