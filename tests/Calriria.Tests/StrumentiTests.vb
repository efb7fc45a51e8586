Imports System.IO
Imports Calriria

''' <summary>
''' Strumenti and the other small jobs: remote assistance, registration check, machine code,
''' the customers' Excel export, a print's report file fetched by FTP and the version check with its updater,
''' against the servers of scripts/services.sh (run folder $RUN_DIR, default run/ of the repository).
''' </summary>
<Collection("SqlServer")>
Public Class StrumentiTests
    Inherits DbTestBase

    Private Shared ReadOnly Radice As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    Private Shared ReadOnly CartellaRun As String = If(Environment.GetEnvironmentVariable("RUN_DIR"), Path.Combine(Radice, "run"))
    Private Shared ReadOnly Ftp As Type = GetType(FrmDownLoad).Assembly.GetType("Calriria.PublicFtpServer")
    Private ReadOnly _cartella As String = Path.Combine(Path.GetTempPath(), "bookrev-strumenti-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar

    Public Sub New(server As SqlServerFixture)
        MyBase.New(server)
    End Sub

    ''' <summary>Runs a handler as the user's click runs it, closing the message boxes it shows; returns their titles.</summary>
    Private Shared Function Titoli(azione As Action) As List(Of String)
        Dim aTitoli As New List(Of String)
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToArray()
                                       aTitoli.Add(f.Text)
                                       f.Close()
                                   Next
                               End Sub
            t.Start()
            azione()
        End Using
        Return aTitoli
    End Function

    ''' <summary>The processes started from the file (Mono runs a program as "mono-sgen file"), waiting up to 30 s for one.</summary>
    Private Shared Function Avviati(file As String) As Process()
        Dim fine = Now.AddSeconds(30)
        Do
            Dim aTrovati As New List(Of Process)
            For Each p In Process.GetProcesses()
                Try
                    If IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains(file) Then aTrovati.Add(p)
                Catch ex As IOException
                End Try
            Next
            If aTrovati.Count > 0 OrElse Now > fine Then Return aTrovati.ToArray()
            Threading.Thread.Sleep(200)
        Loop
    End Function

    <Fact>
    Public Sub LanciaAssistenza_AvviaIlProgrammaDiAssistenza()
        Dim predefinito = ModuleFile.FileDiAssistenza
        ModuleFile.FileDiAssistenza = Path.Combine(Radice, "bin", "BookRevolution", "Supremo.exe")
        Try
            Using mdi As New MDIMain()
                ' The click reads the name of every running process: some end meanwhile, as these do.
                For durata = 1 To 30
                    Process.Start("sleep", (durata / 100).ToString(Globalization.CultureInfo.InvariantCulture))
                Next
                Chiama(mdi, "BntAssistenza_Click", mdi, EventArgs.Empty)
            End Using
            Dim assistenza = Avviati(ModuleFile.FileDiAssistenza)
            Assert.NotEmpty(assistenza)
            Array.ForEach(assistenza, Sub(p) p.Kill())
        Finally
            ModuleFile.FileDiAssistenza = predefinito
        End Try
    End Sub

    <Fact>
    Public Sub CodiceMacchina_MostratoECopiato()
        Clipboard.SetText("nessun codice")
        Using mdi As New MDIMain()
            Assert.Equal({"Codice Macchina"}, Titoli(Sub() Chiama(mdi, "ButtonItem1_Click", mdi, EventArgs.Empty)))
        End Using
        Assert.Equal(Utility.Hardware.GetHddID(), Clipboard.GetText())
    End Sub

    ''' <summary>The registration card filled in and saved (Strumenti → Scheda Registrazione), the check reaches the licence
    ''' service stand-in, which finds no customer with the VAT number and refuses: the key stays empty, the program the demo.</summary>
    <Fact>
    Public Sub VerificaRegistrazione_RifiutataLaChiaveRestaVuota()
        Dim piva = "IT" & Guid.NewGuid().ToString("N").Substring(0, 11)
        Dim err As String = ""
        InfoAzienda._cAppConfig = New dbutility.CalriRia.Database.Mapping.APP_CONFIG(True, err)
        Dim aTitoli As List(Of String)
        Using mdi As New MDIMain()
            Pilota.Esegui(Sub() Chiama(mdi, "BI_SchedaRegistrazione_Click", mdi, EventArgs.Empty), Scrivi("TxtPartIva", piva),
                          Scrivi("TxtComuneLavoro", "Cortona"), Clicca("Aggiungi"), Clicca("Salva"))
            aTitoli = Titoli(Sub() Chiama(mdi, "BI_IntegraCat2011_Click", mdi, EventArgs.Empty))
        End Using
        ' The seed's -1 is put back for the other tests, which start as a new install.
        Esegui("UPDATE APP_CONFIG SET IdCliente = -1 WHERE id = 1")
        Assert.Equal({"ok"}, aTitoli)
        Dim cfg As New dbutility.CalriRia.Database.Mapping.APP_CONFIG(True, err)
        Assert.Equal("", cfg.CodiceSblocco)
        Assert.Equal("N", cfg.Key)
        Dim chiamate = File.ReadAllLines(Path.Combine(CartellaRun, "licence.log")).Where(Function(r) r.Contains(piva)).Select(Function(r) r.Split(" "c)(1))
        Assert.Equal({"BOOKREV_VerificaPartitaIVa", "BOOKREV_Inserisci_Anagrafica"}, chiamate)
    End Sub

    ''' <summary>Aggiorna Web against the licence service stand-in, which sends no archive: the refresh reports it and
    ''' the local archives stay as they were.</summary>
    <Fact>
    Public Sub AggiornaWeb_SenzaDatiDalServizioGliArchiviRestano()
        Dim err As String = ""
        Dim comuni = PublicDataTable.pFiltriComuniLavoro
        InfoAzienda._cAppConfig = New dbutility.CalriRia.Database.Mapping.APP_CONFIG(True, err)
        PublicDataTable.pFiltriComuniLavoro = New DataTable()
        PublicDataTable.pFiltriComuniLavoro.Columns.Add("IdProvincia")
        PublicDataTable.pFiltriComuniLavoro.Rows.Add(51)
        Dim archivi = Function() Conta("SELECT COUNT(*) FROM ANLIB0F") & "/" & Conta("SELECT COUNT(*) FROM ANASPE0F")
        Dim prima = archivi()
        Try
            Using frm As New FrmAggiornaWeb(False)
                Assert.Equal({"Errore"}, Titoli(Sub() Chiama(frm, "CmdArchivioLibri_Click", frm, EventArgs.Empty)))
            End Using
        Finally
            PublicDataTable.pFiltriComuniLavoro = comuni
        End Try
        Assert.Equal(prima, archivi())
    End Sub

    ''' <summary>Aggiorna anagrafiche clicked twice (Si to its question) with another window open: that window is closed as
    ''' the question says, and the second click brings the open refresh forward instead of opening another.</summary>
    <Fact>
    Public Sub AggiornaWeb_DueClic_UnaSolaFinestraELAltraChiusa()
        Dim comuni = PublicDataTable.pFiltriComuniLavoro
        PublicDataTable.pFiltriComuniLavoro = New DataTable()
        PublicDataTable.pFiltriComuniLavoro.Columns.Add("IdProvincia")
        PublicDataTable.pFiltriComuniLavoro.Rows.Add(51)
        InfoAzienda.FlaAbilitaScaricoArchivi = True
        Try
            Using mdi As New MDIMain()
                ' The main window shown without its start-up steps (login, licence, registration).
                GetType(Form).GetEvent("Shown").RemoveEventHandler(mdi, [Delegate].CreateDelegate(GetType(EventHandler), mdi, "MDIMain_Shown"))
                mdi.Show()
                Dim altra As New Form With {.MdiParent = mdi}
                altra.Show()
                Dim clic = Sub() Pilota.Esegui(Sub() Chiama(mdi, "BI_AggiornaWeb_Click", mdi, EventArgs.Empty), Clicca("SI"))
                clic()
                Dim aggiorna = mdi.MdiChildren.OfType(Of FrmAggiornaWeb)().Single()
                clic()
                Assert.True(altra.IsDisposed)
                Assert.Same(aggiorna, mdi.MdiChildren.OfType(Of FrmAggiornaWeb)().Single())
            End Using
        Finally
            InfoAzienda.FlaAbilitaScaricoArchivi = False
            PublicDataTable.pFiltriComuniLavoro = comuni
        End Try
    End Sub

    <Fact>
    Public Sub EsportaClientiInExcel_IntestazioniSonoLeDidascalie()
        Dim nome = "ABATE " & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        Esegui("DELETE FROM ANACLI0F WHERE CODCLI = 7301")
        Esegui("INSERT INTO ANACLI0F (CODCLI, CODENT, NOME, TEL, TEL2, Fax, EMAIL, TIPO, SCONTO) VALUES (7301, 0, @p0, '3330007301', '', '', '', '0', 0)", nome)
        Dim inizio = Now.AddSeconds(-1)
        Using f As New FrmAnagraficaCli2()
            f.Show()
            Application.DoEvents()
            Chiama(f, "TEsportaExcel_Click", f, EventArgs.Empty)
        End Using
        ' The export writes into the temp folder of the running program (the stand-in's folder when there is none).
        Dim cartella = Path.Combine(Path.GetTempPath(), If(Reflection.Assembly.GetEntryAssembly()?.GetName().Name, "SupportManage"))
        Dim zipFile = Reflection.Assembly.Load("System.IO.Compression.FileSystem, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089").GetType("System.IO.Compression.ZipFile")
        Dim stringhe = Directory.GetFiles(cartella, "*.xlsx").Where(Function(x) File.GetLastWriteTime(x) >= inizio).Select(
            Function(x)
                Using zip As IDisposable = CType(zipFile.GetMethod("OpenRead").Invoke(Nothing, {x}), IDisposable)
                    Return New StreamReader(CType(CObj(zip).GetEntry("xl/sharedStrings.xml").Open(), Stream)).ReadToEnd()
                End Using
            End Function).Single(Function(s) s.Contains(nome))
        For Each didascalia In {"Nominativo", "Telefono", "Indirizzo", "Tot. Prenotati"}
            Assert.Contains(">" & didascalia & "<", stringhe)
        Next
        Assert.DoesNotContain(">NOME<", stringhe)
    End Sub

    ''' <summary>A print whose report file is missing opens FrmDownLoad with the local file and its path below the reports.</summary>
    <Fact>
    Public Sub StampaSenzaReport_FileScaricatoDallFtp()
        Dim relativo = "Vendita/Rpt_Prova_" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".rpt"
        Dim remoto = Path.Combine(CartellaRun, "ftp", "calriria.net", "BOOKREV", relativo)
        Directory.CreateDirectory(Path.GetDirectoryName(remoto))
        File.WriteAllText(remoto, "report scaricato")
        File.WriteAllText(remoto.Replace(".rpt", ".vb"), "immagine scaricata")
        Ftp.GetField("ServerFtp").SetValue(Nothing, "127.0.0.1:" & If(Environment.GetEnvironmentVariable("FTP_PORT"), "2121"))
        Ftp.GetField("UserFtp").SetValue(Nothing, "bookrev")
        Ftp.GetField("PwdFtp").SetValue(Nothing, "bookrev")
        Ftp.GetField("ServerHttp").SetValue(Nothing, "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("HTTP_PORT"), "8180"))
        Dim predefinito = PublicDir.PathVarReport
        PublicDir.PathVarReport = _cartella
        Directory.CreateDirectory(_cartella)
        Try
            Using fd As New FrmDownLoad(PublicDir.PathVarReport & relativo, relativo)
                Assert.Equal({"Stampa"}, Titoli(Sub() fd.ShowDialog()))
                Assert.Equal("OK", fd._Stato)
            End Using
            Assert.Equal("report scaricato", File.ReadAllText(_cartella & relativo))
            Assert.Equal("immagine scaricata", File.ReadAllText(_cartella & relativo.Replace(".rpt", ".vb")))
        Finally
            PublicDir.PathVarReport = predefinito
            Directory.Delete(_cartella, True)
        End Try
    End Sub

    ''' <summary>A template (XTR) whose folder is missing below the reports, though the program's folder has one, is still written there.</summary>
    <Fact>
    Public Sub DownloadTemplate_CartellaCreataDoveSiScrive()
        Dim relativo = "XTR/Mod_Prova_" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".xtr"
        Dim remoto = Path.Combine(CartellaRun, "ftp", "calriria.net", "BOOKREV", relativo)
        Directory.CreateDirectory(Path.GetDirectoryName(remoto))
        File.WriteAllText(remoto, "template scaricato")
        Ftp.GetField("ServerFtp").SetValue(Nothing, "127.0.0.1:" & If(Environment.GetEnvironmentVariable("FTP_PORT"), "2121"))
        Ftp.GetField("UserFtp").SetValue(Nothing, "bookrev")
        Ftp.GetField("PwdFtp").SetValue(Nothing, "bookrev")
        Dim predefinito = PublicDir.PathVarReport
        Dim applicazione = PublicDir.PathApplicazione
        PublicDir.PathApplicazione = _cartella
        PublicDir.PathVarReport = _cartella & "Report" & Path.DirectorySeparatorChar
        Directory.CreateDirectory(_cartella & "XTR")
        Directory.CreateDirectory(PublicDir.PathVarReport)
        Try
            Using fd As New FrmDownLoad(PublicDir.PathVarReport & relativo, relativo)
                Titoli(Sub() fd.ShowDialog())
                Assert.Equal("OK", fd._Stato)
            End Using
            Assert.Equal("template scaricato", File.ReadAllText(PublicDir.PathVarReport & relativo))
        Finally
            PublicDir.PathVarReport = predefinito
            PublicDir.PathApplicazione = applicazione
            Directory.Delete(_cartella, True)
        End Try
    End Sub

    ''' <summary>
    ''' The splash's version check offers the version that the HTTP server publishes (Ver.xml, here newer than the
    ''' program's); answered Yes it starts the updater beside the program and ends, so the updater is started here as it
    ''' starts it, from a copy, and fetches the files that file.Dat lists.
    ''' </summary>
    <Fact>
    Public Sub ControlloVersione_OffreLAggiornamentoCheScaricaIFile()
        Dim versione = PublicVariabili.Versione
        Dim applicazione = PublicDir.PathApplicazione
        Dim temp = PublicDir.PathFileTemp
        Ftp.GetField("remoteUrlHttp").SetValue(Nothing, "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("HTTP_PORT"), "8180") & "/BookRev/Ver.xml")
        PublicDir.PathFileTemp = _cartella
        PublicDir.PathApplicazione = _cartella
        PublicVariabili.Versione = "0.0.0.0"
        Directory.CreateDirectory(_cartella)
        Try
            Using splash As New FrmSplashvb()
                Assert.StartsWith("Aggiornamento ", Titoli(Sub() Chiama(splash, "ConnettiFTP")).Single())
            End Using
            Dim bin = Path.Combine(Radice, "bin", "BookRevolution")
            For Each f In Directory.GetFiles(bin).Where(Function(n) n.EndsWith(".dll") OrElse n.Contains("Aggiornamento.exe"))
                File.Copy(f, _cartella & Path.GetFileName(f))
            Next
            Dim aggiornamento = PublicDir.PathApplicazione & "Aggiornamento.exe"
            Call New FileUtility.Generic().ApriFile(aggiornamento)
            Dim fine = Now.AddSeconds(30)
            While Not File.Exists(_cartella & "Novita.txt") AndAlso Now < fine
                Threading.Thread.Sleep(200)
            End While
            Array.ForEach(Avviati(aggiornamento), Sub(p) p.Kill())
            Assert.Equal(File.ReadAllText(Path.Combine(CartellaRun, "http", "BookRev", "Novita.txt")), File.ReadAllText(_cartella & "Novita.txt"))
        Finally
            PublicVariabili.Versione = versione
            PublicDir.PathApplicazione = applicazione
            PublicDir.PathFileTemp = temp
            Directory.Delete(_cartella, True)
        End Try
    End Sub

    ''' <summary>
    ''' File → Logout on the program's MDIMain (its default instance, the one the login shows) closes the open forms and
    ''' asks the login again; the seeded user admin/admin gets back in and is written as the last user.
    ''' </summary>
    <Fact>
    Public Sub Logout_ChiudeIFormEIlLoginRientra()
        Dim impostazioni = {ModuleFile.VarSettingsPathFile, ModuleFile.VarSettingsPathFileVer, ModuleFile.VarSettingsPathFileInfoApplicazione, PublicDir.PathApplicazione}
        Dim comuni = PublicDataTable.pFiltriComuniLavoro
        Directory.CreateDirectory(_cartella)
        ModuleFile.VarSettingsPathFile = _cartella & "config_aut.Xml"
        ModuleFile.VarSettingsPathFileVer = _cartella & "ver.xml"
        ModuleFile.VarSettingsPathFileInfoApplicazione = _cartella & "InfoApplicazione.xml"
        File.WriteAllText(ModuleFile.VarSettingsPathFile, "<Settaggi><ConnessioneSql><SqlServer>Data Source=127.0.0.1\SQL2005," & Server.Port &
                          ";Initial Catalog=DbBookRev;User ID=@u;Password=@p</SqlServer></ConnessioneSql><Explorer><Path>Export</Path></Explorer></Settaggi>")
        File.WriteAllText(ModuleFile.VarSettingsPathFileVer, "<Versioni><Versione><Ver>1.0.0.0</Ver></Versione></Versioni>")
        PublicDir.PathApplicazione = Path.Combine(Radice, "bin", "BookRevolution") & Path.DirectorySeparatorChar
        PublicDataTable.pFiltriComuniLavoro = New DataTable()
        For Each colonna In {"IdComune", "IdProvincia", "Comune", "Provincia", "Cap"}
            PublicDataTable.pFiltriComuniLavoro.Columns.Add(colonna)
        Next
        PublicDataTable.pFiltriComuniLavoro.Rows.Add(51017, 51, "CORTONA", "AR", "52044")
        If PublicDataTable.pLibri Is Nothing Then PublicDataTable.pLibri = New DataTable()
        Utente.Denominazione = ""
        Dim forms = GetType(MDIMain).Assembly.GetType("Calriria.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).GetValue(Nothing)
        Dim mdi = CType(forms.GetType().GetProperty("MDIMain").GetValue(forms), MDIMain)
        Try
            Dim figlio As New Form With {.MdiParent = mdi}
            figlio.Show()
            ' A wrong password first: the login refuses it and stays open for another try.
            Dim rifiutata = False
            Pilota.Esegui(Sub() Chiama(mdi, "CmdLogOut_Click", mdi, EventArgs.Empty), Scrivi("TxtLogin", "admin"), Scrivi("TxtPwd", "sbagliata"), Clicca("OK"),
                          Function(f, p)
                              rifiutata = f.Name = "FrmLogin" AndAlso Controlli(f).First(Function(c) c.Name = "lblstato").Text = "Credenziali introdotte non corrette"
                              Return True
                          End Function, Scrivi("TxtPwd", "admin"), Clicca("OK"),
                          Function(f, p) f.Name = "FrmSchedaRegistrazione" AndAlso Clicca("Esci")(f, p))
            Assert.True(rifiutata)
            Assert.True(figlio.IsDisposed)
            Assert.True(mdi.Visible)
            Assert.Contains("<Nome>Amministratore</Nome>", File.ReadAllText(ModuleFile.VarSettingsPathFileInfoApplicazione))
        Finally
            Array.ForEach(mdi.OwnedForms, Sub(f) f.Dispose())
            mdi.Dispose()
            ModuleFile.VarSettingsPathFile = impostazioni(0)
            ModuleFile.VarSettingsPathFileVer = impostazioni(1)
            ModuleFile.VarSettingsPathFileInfoApplicazione = impostazioni(2)
            PublicDir.PathApplicazione = impostazioni(3)
            PublicDataTable.pFiltriComuniLavoro = comuni
            Directory.Delete(_cartella, True)
        End Try
    End Sub

End Class
