Imports dbutility.CalriRia.Database

''' <summary>BACKUP DATABASE, RESTORE FILELISTONLY and RESTORE DATABASE … WITH MOVE as SqlBackup sends them, through the data layer's classes.</summary>
<Collection("SqlServer")>
Public Class DbBackupTests
    Inherits DbTestBase

    Public Sub New(server As SqlServerFixture)
        MyBase.New(server)
    End Sub

    ' Dbbind.Popola is a Friend class of the data layer; SqlBackup reads FILELISTONLY through its own SqlManage.
    Private Shared Function Popola(sql As String, ByRef err As String) As DataTable
        Dim t = GetType(Query.Connessione).Assembly.GetType("dbutility.CalriRia.Database.Query.Dbbind")
        Dim args As Object() = {sql, err}
        Dim dt = CType(t.GetMethod("Popola").Invoke(Nothing, args), DataTable)
        err = CStr(args(1))
        Return dt
    End Function

    <Fact>
    Public Sub Backup_PoiRestoreConMove_RestituisceIRighiScritti()
        Dim err As String = ""
        Dim g As New Mapping.ANGRU0F()
        g.COD = 77 : g.CODAGG = 0 : g.UTENTE = "admin" : g.DESCRI = "Storia" : g.DATA = New Date(2026, 12, 14)
        Assert.True(New Query.ANGRU0F().Inserisci(g, err), err)
        Assert.True(New Query.ANGRU0F().Modifica(g, err), err)
        Dim bak = "BCK_DbBookRev_14122026_120000.bak"
        Dim cmd As New Query.EseguiComando()
        Assert.True(cmd.EseguiScript("BACKUP DATABASE [DbBookRev] TO DISK = '" & bak & "' WITH NOFORMAT, NOINIT,  NAME = N'DbBookRev-Full Database Backup', SKIP, NOREWIND, NOUNLOAD,  STATS = 10, CHECKSUM", err), err)
        Dim files = Popola("RESTORE FILELISTONLY FROM DISK = '" & bak & "'", err)
        Assert.NotNull(files)
        Dim logDb = files.Rows(0)("LogicalName").ToString(), physDb = files.Rows(0)("PhysicalName").ToString()
        Dim logLog = files.Rows(1)("LogicalName").ToString(), physLog = files.Rows(1)("PhysicalName").ToString()
        Assert.Equal("DbBookRev", logDb)
        Assert.EndsWith("\DbBookRev.mdf", physDb)
        Assert.True(cmd.EseguiScriptMaster("RESTORE DATABASE [DbBookRev_2025] FROM DISK = '" & bak & "' WITH MOVE '" & logDb & "' TO '" & physDb.Substring(0, physDb.Length - 4) & "_2025.mdf', MOVE '" & logLog & "' TO '" & physLog.Substring(0, physLog.Length - 4) & "_2025.ldf'", err), err)
        Assert.True(cmd.EseguiScript("DELETE FROM ANGRU0F WHERE COD = 77", err), err)
        Assert.Equal("", New Mapping.ANGRU0F(77).DESCRI)
        UsaDatabase(Server.ConnectionString("DbBookRev_2025"))
        Assert.Equal("Storia", New Mapping.ANGRU0F(77).DESCRI)
    End Sub
End Class
