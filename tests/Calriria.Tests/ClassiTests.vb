Imports System.IO

''' <summary>
''' The program's own classes that need no window: fiscal code, file utilities, FTP download.
''' </summary>
Public Class ClassiTests

    ' Worked by hand: BIANCHI -> BNC, GIOVANNA (consonants G V N N) -> GNN, 1975 -> 75, May -> E,
    ' day 12 + 40 for a woman -> 52, Milano -> F205; odd positions sum 74, even 47, 121 mod 26 = 17 -> R.
    <Fact>
    Public Sub CalcolaCF_DonnaMilano_DaIlCodiceCalcolatoAMano()
        ' CalcolaCF adds its error messages to this list instead of throwing.
        Dim errori As New System.Collections.ArrayList
        ' The birth date is passed as a short date string in the current culture. The last but one
        ' argument is empty, and the town's cadastral code is given directly.
        Dim cf = New Calriria.Utility.CodiceFiscale().CalcolaCF("Giovanna", "Bianchi", "F", New Date(1975, 5, 12).ToShortDateString, "MILANO", "", "F205", errori)
        Assert.Equal("BNCGNN75E52F205R", cf)
        Assert.Empty(errori)
    End Sub

    <Fact>
    Public Sub CalcolaCF_SenzaCodiceCatastale_RiportaErrore()
        Dim errori As New System.Collections.ArrayList
        ' With an empty cadastral code, no code can be built. The result is an empty string plus
        ' exactly one error.
        Dim cf = New Calriria.Utility.CodiceFiscale().CalcolaCF("Mario", "Rossi", "M", New Date(1980, 1, 1).ToShortDateString, "ROMA", "", "", errori)
        Assert.Equal("", cf)
        Assert.Single(errori)
    End Sub

    <Fact>
    Public Sub FileUtility_ElencaLeggeCancella()
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "SQL1.txt"), "UPDATE X SET A=1")
        File.WriteAllText(Path.Combine(dir, "altro.csv"), "")
        Dim u As New Calriria.FileUtility.Utility
        ' The pattern matches "SQL1.txt" but not "altro.csv", so one path comes back.
        Dim lista = u.getListaFile(dir, "SQL*.txt")
        Assert.Single(lista)
        Assert.Equal("UPDATE X SET A=1", u.LeggiFile(lista(0)))
        Dim err As String = ""
        ' DeleteFile reports through err instead of throwing. A successful delete leaves err
        ' empty.
        u.DeleteFile(lista(0), err)
        Assert.False(u.ControllaSeEsisteFile(lista(0)))
        Assert.Equal("", err)
        ' err still holds "" from the first delete, so a non-empty value can only come from this
        ' call with an empty path.
        u.DeleteFile("", err)
        Assert.NotEqual("", err)
        Directory.Delete(dir, True)
    End Sub

    ' Downloads from a pyftpdlib server started here on 127.0.0.1.
    <Fact>
    Public Sub FTPclient_Download_ScaricaENonSovrascriveSeNonPermesso()
        Dim root = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(root)
        File.WriteAllText(Path.Combine(root, "a.rpt"), "report")
        ' Port 0 lets the operating system pick a free port. The listener is stopped at once so
        ' the FTP server can bind that port.
        Dim l As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        l.Start() : Dim porta = CType(l.LocalEndpoint, System.Net.IPEndPoint).Port : l.Stop()
        Dim srv = System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & porta & " -d " & root) With {.UseShellExecute = False, .RedirectStandardError = True})
        Try
            ' A fixed wait for the Python server to start listening; nothing checks that it is
            ' ready.
            Threading.Thread.Sleep(1500)
            ' Host and port are passed without a scheme, with anonymous login.
            Dim ftp As New Calriria.Utility.FTP.FTPclient("127.0.0.1:" & porta, "anonymous", "x")
            Dim locale = Path.Combine(root, "locale.rpt")
            Assert.True(ftp.Download("/a.rpt", locale, True))
            Assert.Equal("report", File.ReadAllText(locale))
            ' The local file now exists and overwriting is not allowed, so Download returns False.
            Assert.False(ftp.Download("/a.rpt", locale, False))
            ' A missing remote file gives False rather than an exception.
            Assert.False(ftp.Download("/manca.rpt", Path.Combine(root, "manca.rpt"), True))
        Finally
            ' This runs even when an assertion fails, so the server process is killed and the
            ' folder deleted.
            srv.Kill()
            Directory.Delete(root, True)
        End Try
    End Sub

End Class
