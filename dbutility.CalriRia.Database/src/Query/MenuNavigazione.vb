Imports System.Data.SqlClient
Imports dbutility.CalriRia.Database.Query

Namespace Query
''' <summary>
''' Connection checks built on the shared PublicVariabili.Connessione.VarConnectionString. The first
''' call made while that setting is blank stores its argument there, and every later call tests the
''' stored value and ignores its argument.
''' </summary>
Public Class Connessione

    Public Shared Function Test(ByVal StringaDiConnessione As String, ByRef Err As String) As Boolean
        ' Example: a stored value of "   " trims to length 0, so the argument is stored. A
        ' non-blank stored value is kept even when the argument differs from it.
        If PublicVariabili.Connessione.VarConnectionString.Trim.Length = 0 Then
            PublicVariabili.Connessione.VarConnectionString = StringaDiConnessione
        End If
        Dim connessione As String = PublicVariabili.Connessione.VarConnectionString
        Dim cn As New SqlConnection
        cn.ConnectionString = connessione
        Try
            If cn.State <> ConnectionState.Open Then
                cn.Open()
                cn.Close()
                Return True
            Else
                cn.Close()
                Return True
            End If
        Catch ex As Exception
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            Err = ex.ToString
            Return False
        End Try
    End Function
    ''' <summary>
    ''' On success this returns the stored connection string. On failure it returns the exception
    ''' text and also writes it to Err, so Err is assigned only when the test fails.
    ''' </summary>
    Public Shared Function TestStr(ByVal StringaDiConnessione As String, ByVal ival As Boolean, ByRef Err As String) As String
        If PublicVariabili.Connessione.VarConnectionString.Trim.Length = 0 Then
            PublicVariabili.Connessione.VarConnectionString = StringaDiConnessione
        End If
        Dim connessione As String = PublicVariabili.Connessione.VarConnectionString
        Dim cn As New SqlConnection
        cn.ConnectionString = connessione
        Try
            If cn.State <> ConnectionState.Open Then
                cn.Open()
                cn.Close()
                Return PublicVariabili.Connessione.VarConnectionString
            Else
                cn.Close()
                Return PublicVariabili.Connessione.VarConnectionString
            End If
        Catch ex As Exception
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            Err = ex.ToString
            Return Err
        End Try
    End Function

End Class
''' <summary>
''' Runs non-query SQL through a connection built from the shared connection string, which must
''' already be set, for example by Connessione.Test.
''' </summary>
Public Class EseguiComando
    Private _Script As String
    ''' <summary>
    ''' If the connection cannot be opened, this returns False with a fixed warning prepended to
    ''' whatever Errore already held. Errors raised while running the script reach the outer Catch,
    ''' which replaces Errore with the exception text.
    ''' </summary>
    Public Function EseguiScript(ByVal IScript As String, ByRef Errore As String) As Boolean
        Try
            Dim connessione As String = PublicVariabili.Connessione.VarConnectionString
            Dim cn As New SqlConnection
            cn.ConnectionString = connessione
            Try
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
            Catch ex As Exception
                Errore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare " & vbCrLf & Errore
                Return (False)
            End Try
            Dim dbCommand As SqlCommand = cn.CreateCommand
            dbCommand.CommandText = IScript
            dbCommand.Connection = cn

            ' The Finally closes the connection even when ExecuteNonQuery throws; the exception
            ' then still reaches the outer Catch.
            Try
                dbCommand.ExecuteNonQuery()
            Finally
                If cn.State <> ConnectionState.Closed Then
                    cn.Close()
                End If
            End Try
            Return (True)
        Catch ex As Exception
            Errore = ex.ToString
            Return (False)
        End Try

    End Function
    Public Function EseguiScriptMaster(ByVal IScript As String, ByRef Errore As String) As Boolean
        Try
            Dim connessione As String = PublicVariabili.Connessione.VarConnectionString
            Dim cn As New SqlConnection
            ' Replace is case-sensitive and changes every occurrence, so the script runs against
            ' master. If the name is absent, the string stays unchanged and the script runs
            ' against the configured database.
            cn.ConnectionString = connessione.Replace("DbBookRev", "master")
            Try
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
            Catch ex As Exception
                Errore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare " & vbCrLf & Errore
                Return (False)
            End Try
            Dim dbCommand As SqlCommand = cn.CreateCommand
            dbCommand.CommandText = IScript
            dbCommand.Connection = cn

            dbCommand.ExecuteNonQuery()

            If cn.State <> ConnectionState.Closed Then
                cn.Close()
            End If
            Return (True)
        Catch ex As Exception
            Errore = ex.ToString
            Return (False)
        End Try

    End Function
End Class
''' <summary>
''' Runs a query on the shared connection string and returns the rows as a DataTable named
''' "Generic".
''' </summary>
Class Dbbind

    Public Shared Function Popola(ByVal _query As String, ByRef Err As String) As DataTable
        Dim connessione As String = PublicVariabili.Connessione.VarConnectionString
        Dim cn As New SqlConnection
        cn.ConnectionString = connessione
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
        Catch ex As Exception
            ' Here Err receives only the fixed message, without keeping its earlier text as the
            ' EseguiComando methods do.
            Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
        End Try
        Try
            Dim dbCommand As SqlCommand
            dbCommand = cn.CreateCommand()
            Dim sqlAdapter As SqlDataAdapter
            sqlAdapter = New SqlDataAdapter(_query, cn)
            Dim sqlBuilder As SqlCommandBuilder
            sqlBuilder = New SqlCommandBuilder(sqlAdapter)

            Dim dset As DataTable
            dset = New DataTable("Generic")
            dset.AcceptChanges()
            ' Fill leaves an already-open connection open, so the explicit Close that follows
            ' releases it.
            sqlAdapter.Fill(dset)
            cn.Close()
            Return dset
        Catch ex As Exception
            If cn.State <> ConnectionState.Closed Then
                cn.Close()
            End If
            Err = ex.ToString
            Return Nothing
        End Try
    End Function

End Class
End Namespace
