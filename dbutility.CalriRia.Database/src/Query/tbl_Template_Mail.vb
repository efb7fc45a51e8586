Imports System.Data.SqlClient
Imports dbutility.CalriRia.Database.Mapping
Imports dbutility.PublicVariabili

Namespace Query
''' <summary>
''' Each public method builds its SQL as text and runs it against TBL_TEMPLATE_MAIL. The write
''' methods open their own connection from VarConnectionString and close it before they return. They
''' report failure through the ByRef error string and a False result.
''' </summary>
Public Class tbl_Template_Mail

  ''' <summary>
  ''' Only the non-empty fields of iFilter add a condition: an ID of 0 or less and a blank AZIONE or
  ''' Oggetto add nothing. A filter with all fields empty returns every row, ordered by id and then
  ''' Azione.
  ''' </summary>
  Public Function GetRecord(ByVal iFilter As Mapping.TBL_TEMPLATE_MAIL, ByRef Err As String) As DataTable
    Dim Sql As String = "SELECT Id,AZIONE,Oggetto, MailContent,MailSendTO, MailSentCC " &
                         " FROM  TBL_TEMPLATE_MAIL " &
                         " WHERE 1=1"
    ' WHERE 1=1 lets each added condition start with And, whether or not another condition came
    ' before it.
    Sql += IIf(iFilter.ID > 0, " And Id=" & iFilter.ID, "")
    ' AZIONE and Oggetto must not be Nothing: Trim runs here, before the Try, so the exception
    ' reaches the caller. Single quotes are doubled, so L'invio is sent as 'L''invio'.
    Sql += IIf(iFilter.AZIONE.Trim.Length > 0, " And AZIONE='" & iFilter.AZIONE.Trim.Replace("'", "''") & "'", "")
    Sql += IIf(iFilter.Oggetto.Trim.Length > 0, " And Oggetto='" & iFilter.Oggetto.Trim.Replace("'", "''") & "'", "")
    Sql += " ORDER BY id,Azione "
    ' An exception from Popola gives Nothing, and this method itself writes nothing to Err.
    Try
      Return (Dbbind.Popola(Sql, Err))
    Catch Ex As Exception
      Return Nothing
    End Try

  End Function

  ''' <summary>
  ''' CampiSelect and CampiWhere go into the statement unchanged, so each must be a ready SQL
  ''' fragment, for example Id, Oggetto and AZIONE='INVIO'. An empty CampiWhere leaves a bare Where,
  ''' and that statement cannot run.
  ''' </summary>
  Public Function GetParametrico(CampiSelect As String, ByVal CampiWhere As String, ByRef Err As String) As DataTable
    Dim Sql As String = " Select  " & CampiSelect & "  From   TBL_TEMPLATE_MAIL " &
                         " Where   " & CampiWhere

    Try
      Return (Dbbind.Popola(Sql, Err))
    Catch Ex As Exception
      Return Nothing
    End Try

  End Function
  ''' <summary>
  ''' Copies every row of iDtOrdini into the table with SqlBulkCopy. No column mappings are set, so
  ''' columns are matched by position, and the DataTable's columns must follow the table's column
  ''' order.
  ''' </summary>
  Public Function InsertMassivo(iDtOrdini As DataTable, ByRef Err As String) As Boolean
    Dim Cnet As New SqlConnection
    Try
      Dim TmpStr As String = VarConnectionString
      Cnet.ConnectionString = TmpStr
      Try
        ' A failed open returns False with a fixed message instead of the exception text; every
        ' write method below repeats this pattern.
        If Cnet.State = ConnectionState.Closed Then Cnet.Open()
      Catch
        Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
        Return False
      End Try
      Dim dbc As New SqlClient.SqlBulkCopy(Cnet)
      dbc.DestinationTableName = "TBL_TEMPLATE_MAIL"
      Try
        dbc.WriteToServer(iDtOrdini)
      Catch ex As Exception : Err = ex.Message
        ' A failed write reports only ex.Message, while the outer Catch reports ex.ToString, which
        ' includes the stack trace.
        dbc.Close()
        If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
        Return False
      End Try
      If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
      Return True
    Catch ex As Exception
      If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
      Err = ex.ToString
      Return False
    End Try
  End Function
  ''' <summary>
  ''' AZIONE is stored upper-cased, and every field is trimmed after its quotes are doubled. Id is
  ''' not in the column list, so the table supplies its value. The text is built before the Try, so
  ''' a field left Nothing throws to the caller instead of returning False.
  ''' </summary>
  Public Function Inserisci(iRecord As Mapping.TBL_TEMPLATE_MAIL, ByRef Err As String) As Boolean
    Dim Sql As String = "INSERT INTO TBL_TEMPLATE_MAIL " &
                           "(  AZIONE " &
                            " , Oggetto " &
                            " , MailContent" &
                            " , MailSendTO" &
                            " , MailSentCC " &
                            " )VALUES ('" & iRecord.AZIONE.Replace("'", "''").ToUpper.Trim & "'," &
                                       "'" & iRecord.Oggetto.Replace("'", "''").Trim & "'," &
                                       "'" & iRecord.MailContent.Replace("'", "''").Trim & "'," &
                                       "'" & iRecord.MailSendTO.Replace("'", "''").Trim & "'," &
                                       "'" & iRecord.MailSentCC.Replace("'", "''").Trim & "')"
    Dim Cnet As New SqlClient.SqlConnection
    Try
      Dim TmpStr As String = VarConnectionString
      Cnet.ConnectionString = TmpStr
      Try
        If Cnet.State = ConnectionState.Closed Then Cnet.Open()
      Catch
        Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
        Return False
      End Try

      Dim Cms As SqlClient.SqlCommand = Cnet.CreateCommand
      Cms.CommandText = Sql
      Cms.Connection = Cnet
      ' The affected row count is ignored, so True means the statement ran, not that a row was
      ' written.
      Cms.ExecuteNonQuery()
      If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
      Return True
    Catch ex As Exception
      Err = ex.ToString
      If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
      Return False
    End Try
  End Function
  ''' <summary>
  ''' Rewrites Oggetto and the three mail fields of the row whose id is iRecord.ID. AZIONE is not in
  ''' the SET list, so it keeps the value given at insert.
  ''' </summary>
  Public Function ModificaById(iRecord As Mapping.TBL_TEMPLATE_MAIL, ByRef Err As String) As Boolean
    Dim Sql As String = "UPDATE TBL_TEMPLATE_MAIL " &
                        " SET oggetto='" & iRecord.Oggetto.Trim.Replace("'", "''") & "'" &
                           "     ,MailContent='" & iRecord.MailContent.Trim.Replace("'", "''") & "'" &
                           "     ,MailSendTO='" & iRecord.MailSendTO.Trim.Replace("'", "''") & "'" &
                           "     ,MailSentCC='" & iRecord.MailSentCC.Trim.Replace("'", "''") & "'" &
                            " WHERE id = " & iRecord.ID
    Dim Cnet As New SqlClient.SqlConnection
    Try
      Dim TmpStr As String = VarConnectionString
      Cnet.ConnectionString = TmpStr
      Try
        If Cnet.State = ConnectionState.Closed Then Cnet.Open()
      Catch
        Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
        Return False
      End Try

      Dim Cms As SqlClient.SqlCommand = Cnet.CreateCommand
      Cms.CommandText = Sql
      Cms.Connection = Cnet
      Cms.ExecuteNonQuery()
      If Cnet.State = ConnectionState.Open Then Cnet.Close()
      Return True
    Catch ex As Exception
      Err = ex.ToString
      If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
      Return False
    End Try
  End Function
  Public Function CancellaById(ByVal iid As Integer, ByRef Err As String) As Boolean
    Dim Sql As String = "Delete FROM TBL_TEMPLATE_MAIL " &
                        " WHERE id = " & iid
    Dim Cnet As New SqlClient.SqlConnection
    Try
      Dim TmpStr As String = VarConnectionString
      Cnet.ConnectionString = TmpStr
      Try
        If Cnet.State = ConnectionState.Closed Then Cnet.Open()
      Catch
        Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
        Return False
      End Try

      Dim Cms As SqlClient.SqlCommand = Cnet.CreateCommand
      Cms.CommandText = Sql
      Cms.Connection = Cnet
      ' The row count is ignored here too: an id that matches no row still returns True.
      Cms.ExecuteNonQuery()
      If Cnet.State = ConnectionState.Open Then Cnet.Close()
      Return True
    Catch ex As Exception
      Err = ex.ToString
      If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
      Return False
    End Try
  End Function
  ''' <summary>
  ''' The three arrays run in parallel: entry i of each gives a column, its value, and the .NET type
  ''' name that chooses the quoting. They are read before the Try, so an array shorter than
  ''' iArrayCampi throws to the caller.
  ''' </summary>
  Public Function ModificaParametrico(ByVal iArrayCampi() As String,
                                    ByVal iArrayValori() As String,
                                    ByVal iArrayTipi() As String,
                                    ByVal iCondizioneWhere As String,
                                   ByRef iErrore As String) As Boolean
    Dim Sql As String = "UPDATE TBL_TEMPLATE_MAIL   " _
                      & " SET "
    For i As Integer = 0 To iArrayCampi.Length - 1
      Sql = Sql & iArrayCampi(i)
      ' Only System.String (quoted, with quotes doubled) and System.Int32 (inserted as written)
      ' are handled.
      Select Case iArrayTipi(i).ToString
        Case "System.String"
          Sql = Sql & " = '" & iArrayValori(i).ToString.Replace("'", "''") & "',"
        Case "System.Int32"
          Sql = Sql & " = " & iArrayValori(i) & ","
      End Select
    Next

    ' Removes the comma after the last assignment. For example, Oggetto as System.String with A'B
    ' and Id as System.Int32 with 5 give SET Oggetto = 'A''B',Id = 5 before the WHERE.
    If Sql.Last = "," Then Sql = Sql.Substring(0, Sql.Trim.Length - 1)
    ' iCondizioneWhere is appended unchanged, so it must be a complete condition such as id = 3.
    Sql = Sql & " WHERE " & iCondizioneWhere
    Dim Cnet As New SqlClient.SqlConnection
    Try
      Dim TmpStr As String = dbutility.PublicVariabili.VarConnectionString
      Cnet.ConnectionString = TmpStr
      Try
        If Cnet.State = ConnectionState.Closed Then Cnet.Open()
      Catch
        iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
        Return False
      End Try

      Dim Cms As SqlClient.SqlCommand = Cnet.CreateCommand
      Cms.CommandText = Sql
      Cms.Connection = Cnet
      Cms.ExecuteNonQuery()
      If Cnet.State = ConnectionState.Open Then Cnet.Close()
      Return True

    Catch ex As Exception
      iErrore = ex.ToString
      If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
      Return False

    End Try
  End Function
  ''' <summary>
  ''' Query runs exactly as given, on a new connection; nothing ties it to TBL_TEMPLATE_MAIL.
  ''' </summary>
  Public Function ModificaParametricoLibero(ByVal Query As String, ByRef iErrore As String) As Boolean
    Dim Cnet As New SqlClient.SqlConnection
    Try
      Dim TmpStr As String = VarConnectionString
      Cnet.ConnectionString = TmpStr
      Try
        If Cnet.State = ConnectionState.Closed Then Cnet.Open()
      Catch
        iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
        Return False
      End Try

      Dim Cms As SqlClient.SqlCommand = Cnet.CreateCommand
      Cms.CommandText = Query
      Cms.Connection = Cnet
      Cms.ExecuteNonQuery()
      If Cnet.State = ConnectionState.Open Then Cnet.Close()
      Return True

    Catch ex As Exception
      iErrore = ex.ToString
      If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
      Return False

    End Try
  End Function

End Class
End Namespace
