Imports System.Data.SqlClient
Imports dbutility.PublicVariabili
Namespace Query
Public Class Appconfig
    Private _id As Integer
    Private _Login As String
    Private _Pwd As String

    ''' <summary>
    ''' Returns Dbbind.Popola's table with every column of app_Config. If that call throws, Nothing
    ''' is returned and Err is not set here.
    ''' </summary>
    Function GetRecord(ByRef Err As String) As DataTable
        Dim sSQL As String
        sSQL = "SELECT *  From app_Config"
        Try
            Return Dbbind.Popola(sSQL, Err)
        Catch ex As Exception

            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Stores the trimmed path in Path_Scansioni for every App_Config row, because the UPDATE has
    ''' no WHERE clause. A single quote is doubled, so C:\Scan'1 is sent as 'C:\Scan''1'.
    ''' IPathScansione must not be Nothing, since Trim runs before the Try.
    ''' </summary>
    Function ModificaPathScansioni(ByVal IPathScansione As String, ByRef Err As String) As Boolean
        Dim SSQL As String

        SSQL = "Update App_Config   SET " & _
              "Path_Scansioni ='" & IPathScansione.Trim.Replace("'", "''") & "'"
        Try
            Dim MyConnectionString As String = PublicVariabili.Connessione.VarConnectionString

            Dim Mycn As New SqlConnection
            Mycn.ConnectionString = MyConnectionString
            Try
                If Mycn.State = ConnectionState.Closed Then
                    Mycn.Open()
                End If
            Catch
                ' A failed Open returns False with this fixed message and skips the UPDATE; any
                ' other failure reports ex.Message instead.
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim cmd As SqlCommand = Mycn.CreateCommand
            cmd.CommandText = SSQL
            cmd.Connection = Mycn
            Try
                cmd.ExecuteNonQuery()
            Finally
                ' ConnectionState.Closed has the value 0, so this is the same check the other
                ' methods write by name.
                If Mycn.State <> 0 Then Mycn.Close()
            End Try

            Return True

        Catch ex As Exception
            Err = ex.Message
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Writes the trimmed value into PathEsportazioni, again for every App_Config row. Single
    ''' quotes are doubled as in ModificaPathScansioni.
    ''' </summary>
    Function ModificaPathBackup(ByVal IPathEsportazioni As String, ByRef Err As String) As Boolean
        Dim SSQL As String

        SSQL = "Update App_Config   SET " & _
              "PathEsportazioni ='" & IPathEsportazioni.Trim.Replace("'", "''") & "'"
        Try
            Dim MyConnectionString As String = PublicVariabili.Connessione.VarConnectionString

            Dim Mycn As New SqlConnection
            Mycn.ConnectionString = MyConnectionString
            Try
                If Mycn.State = ConnectionState.Closed Then
                    Mycn.Open()
                End If
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim cmd As SqlCommand = Mycn.CreateCommand
            cmd.CommandText = SSQL
            cmd.Connection = Mycn
            Try
                cmd.ExecuteNonQuery()
            Finally
                If Mycn.State <> 0 Then Mycn.Close()
            End Try

            Return True

        Catch ex As Exception
            Err = ex.Message
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Rewrites the registration, contact and SMTP fields of every App_Config row in one UPDATE.
    ''' IdCliente and PortSmtp are appended unquoted as numbers, and rete becomes 1 or 0. Every text
    ''' field has its single quotes doubled; most are trimmed, but Indirizzo, Cap, Provincia and Key
    ''' keep their surrounding spaces. Fields read with .Trim or .Replace must not be Nothing,
    ''' because the string is built outside the Try and the exception would go to the caller.
    ''' </summary>
    Function ModificaREgistazione(ByVal iApp As dbutility.CalriRia.Database.Mapping.APP_CONFIG, ByRef Err As String) As Boolean
        Dim SSQL As String

        ' [Key] is bracketed because KEY is a reserved word in T-SQL; without the brackets the
        ' statement would not parse.
        SSQL = "Update App_Config   SET " & _
              "RagSoc ='" & iApp.RagSoc.Trim.Replace("'", "''") & "'" & _
             "      ,IdCliente=" & iApp.IdCliente & _
             "      ,CodiceMacchina='" & iApp.CodiceMacchina.Trim.Replace("'", "''") & "'" & _
             "      ,CodiceSblocco='" & iApp.CodiceSblocco.Trim.Replace("'", "''") & "'" & _
             "      ,Indirizzo='" & iApp.Indirizzo.Replace("'", "''") & "'" & _
             "      ,Cap ='" & Replace(iApp.Cap, "'", "''") & "'" & _
             "      ,Provincia='" & Replace(iApp.Provincia, "'", "''") & "'" & _
            "      ,Citta='" & iApp.Citta.Trim.Replace("'", "''") & "'" & _
             "      ,Sito='" & iApp.Sito.Trim.Replace("'", "''") & "'" & _
              "      ,Email='" & iApp.Email.Trim.Replace("'", "''") & "'" & _
             "      ,TelUff1='" & iApp.TelUff1.Trim.Replace("'", "''") & "'" & _
             "      ,telFax='" & iApp.TelFax.Trim.Replace("'", "''") & "'" & _
             "      ,telUff2='" & iApp.TelUff2.Trim.Replace("'", "''") & "'" & _
             "      ,Part_Iva='" & iApp.Part_Iva.Trim.Replace("'", "''") & "'" & _
              "      ,NumFatt='" & iApp.NumFatt.Trim.Replace("'", "''") & "'" & _
             "      ,rete =" & IIf(iApp.rete, 1, 0) & _
             "      ,[Key] ='" & Replace(iApp.Key, "'", "''") & "'" & _
             "      ,UserSmtp='" & iApp.UserSmtp.Trim.Replace("'", "''") & "'" & _
             "      ,PwdSmtp='" & iApp.PwdSmtp.Trim.Replace("'", "''") & "'" & _
             "      ,ServerSmtp='" & iApp.ServerSmtp.Trim.Replace("'", "''") & "'" & _
             "      ,PortSmtp =" & iApp.PortSmtp

        ' DataFatt is written only when its year is after 2000, so an unset Date (year 1) leaves
        ' the stored value as it was. Otherwise it is sent as an eight-digit yyyyMMdd literal,
        ' which SQL Server reads the same way under any language setting.
        If iApp.DataFatt.Year > 2000 Then
            SSQL = SSQL & "      ,DataFatt='" & iApp.DataFatt.ToString("yyyyMMdd") & "'"
        End If
        Try
            Dim MyConnectionString As String = PublicVariabili.Connessione.VarConnectionString

            Dim Mycn As New SqlConnection
            Mycn.ConnectionString = MyConnectionString
            Try
                If Mycn.State = ConnectionState.Closed Then
                    Mycn.Open()
                End If
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim cmd As SqlCommand = Mycn.CreateCommand
            cmd.CommandText = SSQL
            cmd.Connection = Mycn
            Try
                cmd.ExecuteNonQuery()
            Finally
                If Mycn.State <> 0 Then Mycn.Close()
            End Try

            Return True

        Catch ex As Exception
            Err = ex.Message
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Sets AnnoScolastico and Key together in every App_Config row, doubling single quotes in
    ''' both. Unlike the other updates here, neither value is trimmed.
    ''' </summary>
    Function AggiornaAnnoScolastico(ByVal IannoScolastico As String, ByVal IKey As String, ByRef Err As String) As Boolean
        Dim SSQL As String

        SSQL = "Update App_Config   SET " & _
              "AnnoScolastico ='" & Replace(IannoScolastico, "'", "''") & "'" & _
              "     ,[Key] ='" & Replace(IKey, "'", "''") & "'"
        Try
            Dim MyConnectionString As String = PublicVariabili.Connessione.VarConnectionString

            Dim Mycn As New SqlConnection
            Mycn.ConnectionString = MyConnectionString
            Try
                If Mycn.State = ConnectionState.Closed Then
                    Mycn.Open()
                End If
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim cmd As SqlCommand = Mycn.CreateCommand
            cmd.CommandText = SSQL
            cmd.Connection = Mycn
            Try
                cmd.ExecuteNonQuery()
            Finally
                If Mycn.State <> 0 Then Mycn.Close()
            End Try

            Return True

        Catch ex As Exception
            Err = ex.Message
            Return False
        End Try

    End Function
End Class
End Namespace
