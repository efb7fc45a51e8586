Imports System.IO
Imports Calriria
Imports dbutility.CalriRia.Database

''' <summary>
''' The program's start: the splash through AvviaCaricamento to MDIMain as the demo, and the
''' registration card that stores the company data and the working comuni.
''' </summary>
<Collection("SqlServer")>
Public Class StartTests
    Inherits DbTestBase

    Private ReadOnly _cartella As String = Path.Combine(Path.GetTempPath(), "bookrev-start-" & Guid.NewGuid().ToString("N"))
    ' The settings files and folders PreparaAvvio moves, put back after the start for the other tests.
    Private ReadOnly _percorsi As String() = {ModuleFile.VarSettingsPathFile, ModuleFile.VarSettingsPathFileVer, ModuleFile.VarSettingsPathFileInfoApplicazione,
                                              PublicDir.PathApplicazione, PublicDir.PathFileTemp, PublicDir.PathVarReport}

    Public Sub New(server As SqlServerFixture)
        MyBase.New(server)
    End Sub

    ''' <summary>Settings files and program folder of a start against the stand-in.</summary>
    Private Sub PreparaAvvio()
        Directory.CreateDirectory(Path.Combine(_cartella, "Img", "Title"))
        Dim radice = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(radice, "Calriria.slnx"))
            radice = Path.GetDirectoryName(radice.TrimEnd(Path.DirectorySeparatorChar))
        End While
        For Each png In {"ok.png", "Alarm.png"}
            File.Copy(Path.Combine(radice, "Calriria", "src", "Img", "Title", png), Path.Combine(_cartella, "Img", "Title", png))
        Next
        ModuleFile.VarSettingsPathFile = Path.Combine(_cartella, "config_aut.Xml")
        ModuleFile.VarSettingsPathFileVer = Path.Combine(_cartella, "ver.xml")
        ModuleFile.VarSettingsPathFileInfoApplicazione = Path.Combine(_cartella, "InfoApplicazione.xml")
        File.WriteAllText(ModuleFile.VarSettingsPathFile, "<Settaggi><ConnessioneSql><SqlServer>Data Source=127.0.0.1\SQL2005," & Server.Port &
                          ";Initial Catalog=DbBookRev;User ID=@u;Password=@p</SqlServer></ConnessioneSql><Explorer><Path>Export</Path></Explorer></Settaggi>")
        File.WriteAllText(ModuleFile.VarSettingsPathFileVer, "<Versioni><Versione><Ver>1.0.0.0</Ver></Versione></Versioni>")
        PublicDir.PathApplicazione = _cartella & Path.DirectorySeparatorChar
        PublicDir.PathFileTemp = Path.Combine(_cartella, "tmpProj") & Path.DirectorySeparatorChar
        PublicDir.PathVarReport = Path.Combine(_cartella, "Report") & Path.DirectorySeparatorChar
    End Sub

    <Fact>
    Public Sub Avvio_DallaSplashAMDIMainComeDemo()
        PreparaAvvio()
        Dim splash As New FrmSplashvb()
        Dim mdi As Form = Nothing
        Dim schedaAperta As Boolean
        ' The unregistered install is offered the purchase (NO goes on as the demo), then the registration card opens.
        Pilota.Esegui(Sub()
                          splash.Show()
                          Dim fine = Now.AddSeconds(90)
                          While Now < fine
                              Application.DoEvents()
                              mdi = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = "MDIMain" AndAlso f.Visible)
                              If mdi IsNot Nothing AndAlso Etichetta(mdi, "TDataBase").Length > 1 Then Exit While
                              Threading.Thread.Sleep(50)
                          End While
                      End Sub, Clicca("NO"),
                      Function(f, p)
                          schedaAperta = f.Name = "FrmSchedaRegistrazione"
                          Return schedaAperta AndAlso Clicca("Esci")(f, p)
                      End Function)
        Try
            Assert.True(schedaAperta)
            Assert.NotNull(mdi)
            Assert.False(splash.Visible)
            Assert.True(InfoAzienda.FlagVersioneDemo)
            Assert.Equal("@DbBookRev", Etichetta(mdi, "TDataBase"))
            Assert.Equal("@127.0.0.1", Etichetta(mdi, "TServer"))
            Assert.Equal("Utente Collegato: Amministratore", Etichetta(mdi, "ToolUtente"))
            Assert.Equal(Now.Year & "/" & (Now.Year + 1), Etichetta(mdi, "T_Anno"))
        Finally
            ' The purchase offer's balloon (MDIMain owns it) would stay open, its close timer running, after the test.
            If mdi IsNot Nothing Then Array.ForEach(mdi.OwnedForms, Sub(f) f.Dispose()) : mdi.Dispose()
            splash.Dispose()
            Directory.Delete(_cartella, True)
            ModuleFile.VarSettingsPathFile = _percorsi(0) : ModuleFile.VarSettingsPathFileVer = _percorsi(1) : ModuleFile.VarSettingsPathFileInfoApplicazione = _percorsi(2)
            PublicDir.PathApplicazione = _percorsi(3) : PublicDir.PathFileTemp = _percorsi(4) : PublicDir.PathVarReport = _percorsi(5)
        End Try
    End Sub

    <Fact>
    Public Sub SchedaRegistrazione_SalvaAziendaEComuniDiLavoroSenzaSbloccare()
        Dim err As String = ""
        PublicDataTable.pFiltriComuniLavoro = Nothing
        InfoAzienda._cAppConfig = New Mapping.APP_CONFIG(True, err)
        Utility.AutoCompletamento.TabellaComuni.Popola()

        Using f As New FrmSchedaRegistrazione()
            f.Show()
            Application.DoEvents()
            f.Controls("TxtRagSoc").Text = "Libreria Etruria"
            f.Controls("TxtComuneLavoro").Text = "Cortona"
            CType(f.Controls("CmdAggiungiComune"), Button).PerformClick()
            CType(f.Controls("CmdSalva"), Button).PerformClick()
        End Using

        Dim salvato As New Mapping.APP_CONFIG(True, err)
        ' The seed's -1 is put back for the other tests, which start as a new install.
        Esegui("UPDATE APP_CONFIG SET IdCliente = -1 WHERE id = 1")
        Assert.Equal("CORTONA", PublicDataTable.pFiltriComuniLavoro.Rows(0)("Comune").ToString.Trim)
        Assert.Equal("AR", PublicDataTable.pFiltriComuniLavoro.Rows(0)("Provincia").ToString.Trim)
        Assert.Equal("51017", InfoAzienda.IdComuniLavoro)
        Assert.Equal("Libreria Etruria", salvato.RagSoc)
        Assert.Equal("", salvato.CodiceSblocco)
        Assert.Equal("N", salvato.Key)
        ' A saved card counts as filled (IdCliente 0): the next start does not open it again.
        Assert.Equal(0, salvato.IdCliente)
    End Sub

    Private Shared Function Etichetta(mdi As Form, nome As String) As String
        Dim barra = CType(mdi.Controls.Find("StatusStrip", True)(0), StatusStrip)
        Return barra.Items(nome).Text
    End Function
End Class
