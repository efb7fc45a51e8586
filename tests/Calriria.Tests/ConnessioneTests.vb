Imports dbutility.CalriRia.Database.Query

Public Class ConnessioneTests
    <Fact>
    Public Sub Test_SenzaServer_RestituisceFalseConErrore()
        Dim err As String = ""
        ' Port 9 on loopback with a 2-second timeout makes the connection fail quickly. Test must
        ' return False and put the reason in err.
        Assert.False(Connessione.Test("Data Source=127.0.0.1,9;Initial Catalog=DbBookRev;User Id=sa;Password=x;Connect Timeout=2;", err))
        Assert.NotEqual("", err)
    End Sub
End Class
