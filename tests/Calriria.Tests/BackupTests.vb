Imports System.IO
Imports System.Net
Imports System.Data.SqlClient
Imports SqlBackup
Imports SqlBackup.Utilities.FTP

''' <summary>
''' SqlBackup against the SQL Server stand-in and the local FTP server of scripts/services.sh. Each test
''' works on a database of its own.
''' </summary>
<Collection("SqlServer")>
Public Class BackupTests
    Inherits DbTestBase

    ''' <summary>
    ''' SQL login shared by the helpers below and by every SqlBackup object the tests build. The
    ''' helpers also create databases through "master", so the account needs that right.
    ''' </summary>
    Private Const Utente As String = "sa"
    Private Const Password As String = "sa"
    ''' <summary>
    ''' Paths are appended straight after the trailing slash. ListaFtp adds a folder and "/" to this
    ''' value, and FormInviaDB, FormScaricaDB and FrmDownloadFileFTP are given it as it stands.
    ''' </summary>
    Private Const Ftp As String = "ftp://127.0.0.1:2121/"
    Private Const UtenteFtp As String = "bookrev"
    Private Const PasswordFtp As String = "bookrev"
    ''' <summary>
    ''' This is shared so that the shared helpers (Connessione, and through it Esegui and Conta) can
    ''' read it. Each constructor call, which xUnit makes once per test, rewrites it with the
    ''' fixture's port.
    ''' </summary>
    Private Shared m_sIstanza As String

    ' SqlBackup's settings (Friend modules, read from the program's App.config) are set through reflection:
    ' the FTP server of Backup Archivi and FrmInviaDB, and the stand-in's folder of the Windows paths.
    Public Sub New(server As SqlServerFixture)
        MyBase.New(server)
        m_sIstanza = "127.0.0.1," & server.Port
        ' These are process-wide shared fields, so every test instance sets them again before its
        ' test runs. The values depend only on the constants and the fixture.
        Imposta("PublicFtpServer", "ServerFtpEpp", Ftp)
        Imposta("PublicFtpServer", "UserFtp", UtenteFtp)
        Imposta("PublicFtpServer", "PwdFtp", PasswordFtp)
        Imposta("PublicFtpServer", "CartellaFtpBackup", "backup")
        Imposta("PublicFtpServer", "CodiceFiliale", "01")
        ' SqlBackup's disk folder is placed under the fixture's data folder, in a "disk"
        ' subfolder.
        Imposta("PublicDir", "CartellaDiscoSql", Path.Combine(server.DataDir, "disk"))
        Imposta("PublicVariabili", "VarPathScaricaDb", Path.Combine(Path.GetTempPath(), "BackupLANVEZA") & Path.DirectorySeparatorChar)
    End Sub

    ''' <summary>
    ''' Looks up the type "SqlBackup.&lt;sModulo&gt;" in the assembly that holds Backup and takes
    ''' its public field sCampo. It sets the field with Nothing as the target, which works only for
    ''' shared fields such as module members. A wrong module or field name makes GetType or GetField
    ''' return Nothing, and the chained call then throws, which fails the constructor.
    ''' </summary>
    Private Shared Sub Imposta(ByVal sModulo As String, ByVal sCampo As String, ByVal oValore As Object)
        GetType(Backup).Assembly.GetType("SqlBackup." & sModulo).GetField(sCampo).SetValue(Nothing, oValore)
    End Sub

    <Fact>
    Public Sub BackupArchivi_PubblicaIlBackupSulServerFtp()
        ' Each test makes its own database, so tests never see each other's rows.
        Dim sDb As String = NuovoDb()
        Dim oBackup As New Backup()
        Dim sErr As String = ""
        ' Connect reports failure through its Boolean result and fills sErr, which becomes the
        ' assertion message.
        Assert.True(oBackup.Connect(m_sIstanza, sDb, Utente, Password, sErr), sErr)
        Dim sMsg As String = ""
        Dim bEsito As Boolean = False
        ' The lambda assigns bEsito through the closure. The steps follow the wizard's pages in
        ' order: next page, start, one message, then close.
        Pilota.Esegui(Sub() bEsito = oBackup.EseguiBackup(sMsg, sErr), Clicca("Avanti >"), Clicca("Avvia"), Messaggio(1), Clicca("Chiudi"))
        Assert.True(bEsito, sMsg)
        ' Expected name: "BCK_", the database name, the branch code "01" set in the constructor,
        ' "_", then anything, ending in ".bak.zip". For database BkProva140307250 a matching name
        ' starts "BCK_BkProva140307250_01_". The "backup" folder is the CartellaFtpBackup value.
        Assert.Contains(ListaFtp("backup").ToList(), Function(n) n.StartsWith("BCK_" & sDb & "_01_") AndAlso n.EndsWith(".bak.zip"))
    End Sub

    <Fact>
    Public Sub ScaricaDB_RipristinaIlBackupDellaFilialeComeNuovoDatabase()
        Dim sDb As String = NuovoDb()
        ' The time of day down to milliseconds makes the code, so 14:03:07.250 gives "F140307250".
        ' Runs at different milliseconds get different branches.
        Dim sCodice As String = "F" & Date.Now.ToString("HHmmssfff")
        ' This row gives FormScaricaDB's branch list an entry carrying the code that ScegliFiliale
        ' looks for.
        Esegui(sDb, "INSERT INTO Tbl_DecodificaFiliali (CodiceFiliale, NomeFiliale) VALUES (@c, @n)", New SqlParameter("@c", sCodice), New SqlParameter("@n", "Filiale di prova"))
        Dim oSql As New SqlManage(m_sIstanza, sDb, Utente, Password)
        Dim oInvia As New FormInviaDB(oSql, "", sCodice, Ftp, "backup", UtenteFtp, PasswordFtp)
        Pilota.Esegui(Sub() oInvia.ShowDialog(), Clicca("Avanti >"), Clicca("Avvia"), Messaggio(1), Clicca("Chiudi"))
        Assert.True(oInvia.Esito, oInvia.Result)

        Dim oScarica As New FormScaricaDB(oSql, "", "", Ftp, "backup", UtenteFtp, PasswordFtp, "C:\SqlRestore\")
        ' The branch is picked between the two "Avanti >" clicks, on the page that shows the
        ' branch list.
        Pilota.Esegui(Sub() oScarica.ShowDialog(), Clicca("Avanti >"), ScegliFiliale(sCodice), Clicca("Avanti >"), Clicca("Avvia"), Messaggio(1), Clicca("Chiudi"))
        Assert.True(oScarica.Esito, oScarica.Result)
        ' The restored database is named after the upper-cased source name, "_" and the branch
        ' code, for example "BKPROVA140307250_F140307250". Its order count must equal the
        ' source's, and that count is the 2 rows NuovoDb inserts.
        Assert.Equal(Conta(sDb, "TBL_ORDINI"), Conta(sDb.ToUpper & "_" & sCodice, "TBL_ORDINI"))
        Assert.Equal(2, Conta(sDb.ToUpper & "_" & sCodice, "TBL_ORDINI"))
    End Sub

    <Fact>
    Public Sub NuovoAnno_TieneLaCopiaDellAnnoPassatoESvuotaLeTabelleScelte()
        Dim sDb As String = NuovoDb()
        ' The customers' counters are reset at the end, so the table must be there.
        Esegui(sDb, "CREATE TABLE ANACLI0F (CODCLI INT PRIMARY KEY, Caparra FLOAT, RicevutoCedola1 BIT, RicevutoCedola2 BIT, CopertinaLibri BIT)")
        Dim oBackup As New Backup()
        Dim sErr As String = ""
        Assert.True(oBackup.Connect(m_sIstanza, sDb, Utente, Password, sErr), sErr)
        Dim bEsito As Boolean = False
        ' No steps are handed to Pilota here. EseguiNuovoAnno gets only TBL_ORDINI as the table to
        ' empty.
        Pilota.Esegui(Sub() bEsito = oBackup.EseguiNuovoAnno(sErr, {"TBL_ORDINI"}))
        Assert.True(bEsito, sErr)
        ' The copy is named after the database plus "_" and last year; a run in 2026 reads
        ' "<db>_2025". It holds both orders, the previous year's and this year's.
        Assert.Equal(2, Conta(sDb & "_" & (Date.Now.Year - 1).ToString, "TBL_ORDINI"))
        ' Only the orders of the past year go; this year's stay.
        Assert.Equal(1, Conta(sDb, "TBL_ORDINI"))
    End Sub

    <Fact>
    Public Sub ScaricoFileCliente_ScaricaIFileDelFiltro()
        ' A folder name unique to this run, by time down to milliseconds. It serves both as the
        ' local temp folder and as the folder on the server.
        Dim sCartella As String = "clienti" & Date.Now.ToString("HHmmssfff")
        Dim sLocale As String = Path.Combine(Path.GetTempPath(), sCartella)
        ' "invio" holds the files written locally and then uploaded. "scaricati" is where the
        ' wizard must download them.
        Directory.CreateDirectory(Path.Combine(sLocale, "invio"))
        Dim sDest As String = Path.Combine(sLocale, "scaricati")
        Directory.CreateDirectory(sDest)
        ' The customer's folder is not on the server yet: the first run fails, and its finish button, now
        ' "Riprova", runs again once the files are there.
        Dim Riprova As Func(Of Form, Pilota, Boolean) =
            Function(f, p)
                ' While no enabled "Riprova" button is shown, the step returns False without
                ' touching the server. The files therefore appear only after the first run has
                ' failed.
                If Not Controlli(f).OfType(Of Button)().Any(Function(b) b.Text = "Riprova" AndAlso b.Enabled) Then Return False
                Dim oFtp As New FTPclient(Ftp, UtenteFtp, PasswordFtp)
                ' The server folder is created only at this point, which is what makes the first
                ' run fail.
                Assert.True(oFtp.FtpCreateDirectory(sCartella))
                ' Two ".txt" files and one ".dat" are uploaded. With the wizard's ".txt" filter,
                ' the ".dat" file must not be downloaded.
                For Each sNome As String In {"ordine1.txt", "ordine2.txt", "listino.dat"}
                    File.WriteAllText(Path.Combine(sLocale, "invio", sNome), sNome)
                    Assert.True(oFtp.Upload(New FileInfo(Path.Combine(sLocale, "invio", sNome)), sCartella & "/" & sNome, ""))
                Next
                ' The step's result is whatever the "Riprova" click step returns.
                Return Clicca("Riprova")(f, p)
            End Function

        Dim oForm As New FrmDownloadFileFTP("Rossi", Ftp, sCartella, UtenteFtp, PasswordFtp, ".txt", "")
        ' After the download the finish button, now "Chiudi", closes the wizard.
        Dim bChiuso As Boolean = False
        Pilota.Esegui(Sub() oForm.ShowDialog(), Clicca("Avanti >"), Scrivi("TextBoxXSource", sDest), Clicca("Avanti >"), Clicca("Avvia"), Riprova, Messaggio(1),
                      Function(f, p)
                          ' The click's outcome is kept so the assertion after the run can check
                          ' that the wizard really closed.
                          bChiuso = Clicca("Chiudi")(f, p)
                          Return bChiuso
                      End Function)
        Assert.True(bChiuso)
        Assert.True(oForm.Esito, oForm.Result)
        ' Names are sorted so the comparison does not depend on listing order. "listino.dat" is
        ' missing from the expected pair because of the filter.
        Assert.Equal({"ordine1.txt", "ordine2.txt"}, Directory.GetFiles(sDest).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
    End Sub

    <Fact>
    Public Sub InviaDB_InviaGliArchiviAlMaster()
        Dim sDb As String = NuovoDb()
        ' A master name unique to this run. It becomes a folder on the server that the listing
        ' below reads.
        Dim sMaster As String = "Centrale" & Date.Now.ToString("HHmmssfff")
        Dim oForm As New FrmInviaDB(New SqlManage(m_sIstanza, sDb, Utente, Password), sMaster, "01")
        ' No steps are given, so the form must finish without any click.
        Pilota.Esegui(Sub() oForm.ShowDialog())
        Assert.True(oForm.Esito, oForm.Result)
        ' The expected name starts as in the backup test, with the "01" code passed to FrmInviaDB.
        ' It only has to end in ".zip", not ".bak.zip".
        Assert.Contains(ListaFtp("backup.example/public/MASTER/" & sMaster).ToList(), Function(n) n.StartsWith("BCK_" & sDb & "_01_") AndAlso n.EndsWith(".zip"))
    End Sub

#Region " database and FTP of the tests "

    ' A database with orders of last year and of this year, and the branches table FormScaricaDB reads.
    Private Shared Function NuovoDb() As String
        ' The name comes from the time of day in milliseconds, for example "BkProva140307250". Two
        ' calls in the same millisecond would collide, and CREATE DATABASE would fail.
        Dim sDb As String = "BkProva" & Date.Now.ToString("HHmmssfff")
        ' This runs on "master" because the new database does not exist yet. The brackets quote
        ' the name.
        Esegui("master", "CREATE DATABASE [" & sDb & "]")
        Esegui(sDb, "CREATE TABLE TBL_ORDINI (id INT IDENTITY(1,1) PRIMARY KEY, DataIns DATETIME, Titolo NVARCHAR(50))")
        Esegui(sDb, "CREATE TABLE Tbl_DecodificaFiliali (id INT IDENTITY(1,1) PRIMARY KEY, CodiceFiliale NVARCHAR(20), NomeFiliale NVARCHAR(50))")
        ' One order from 5 November of last year and one from 2 January of this year. Every test
        ' therefore starts with 2 orders, exactly one per year, which the new-year test relies on.
        For Each dData As Date In {New Date(Date.Now.Year - 1, 11, 5), New Date(Date.Now.Year, 1, 2)}
            Esegui(sDb, "INSERT INTO TBL_ORDINI (DataIns, Titolo) VALUES (@d, @t)", New SqlParameter("@d", dData), New SqlParameter("@t", "Ordine del " & dData.ToShortDateString()))
        Next
        Return sDb
    End Function

    Private Shared Function Connessione(ByVal sDb As String) As SqlConnection
        ' Each call opens a new connection, which the caller must dispose. Esegui and Conta do so
        ' through Using.
        Dim oConn As New SqlConnection("Data Source=" & m_sIstanza & ";Initial Catalog=" & sDb & ";User ID=" & Utente & ";Password=" & Password)
        oConn.Open()
        Return oConn
    End Function

    Private Shared Sub Esegui(ByVal sDb As String, ByVal sSql As String, ByVal ParamArray aParametri As SqlParameter())
        Using oConn As SqlConnection = Connessione(sDb), oCmd As New SqlCommand(sSql, oConn)
            ' An empty ParamArray adds no parameters, so plain statements run unchanged.
            oCmd.Parameters.AddRange(aParametri)
            oCmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function Conta(ByVal sDb As String, ByVal sTabella As String) As Integer
        ' The table name is concatenated, not parameterised. COUNT(*) returns an Int32, which CInt
        ' takes as is.
        Using oConn As SqlConnection = Connessione(sDb), oCmd As New SqlCommand("SELECT COUNT(*) FROM " & sTabella, oConn)
            Return CInt(oCmd.ExecuteScalar())
        End Using
    End Function

    Private Shared Function ListaFtp(ByVal sCartella As String) As String()
        ' ListDirectory returns bare names, one per line. A missing folder makes GetResponse throw
        ' a WebException, which fails the test.
        Dim oRequest As FtpWebRequest = CType(WebRequest.Create(Ftp & sCartella & "/"), FtpWebRequest)
        oRequest.Method = WebRequestMethods.Ftp.ListDirectory
        oRequest.Credentials = New NetworkCredential(UtenteFtp, PasswordFtp)
        Using oResponse As WebResponse = oRequest.GetResponse(), oReader As New StreamReader(oResponse.GetResponseStream())
            ' Splitting on both CR and LF with RemoveEmptyEntries handles both CRLF and LF line
            ' ends. An empty folder gives an empty array.
            Return oReader.ReadToEnd().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

#End Region

#Region " the user at the forms "

    ' Picks the branch in the FormScaricaDB drop-down (a DotNetBar ButtonX whose items carry the code).
    Private Shared Function ScegliFiliale(ByVal sCodice As String) As Func(Of Form, Pilota, Boolean)
        Return Function(oForm, oPilota)
                   ' First throws if no control has that name. The rest is late-bound on Object,
                   ' so SubItems, Tag and PerformClick are resolved only at run time.
                   Dim oPulsante As Object = Controlli(oForm).First(Function(c) c.Name = "ButtonXFiliale")
                   For Each oVoce As Object In oPulsante.SubItems
                       ' String.Equals is True only when the Tag is a String equal to the code; a
                       ' Nothing Tag gives False. The step stops at the first match and returns
                       ' False when no item matches.
                       If sCodice.Equals(oVoce.Tag) Then oVoce.PerformClick() : Return True
                   Next
                   Return False
               End Function
    End Function

#End Region

End Class
