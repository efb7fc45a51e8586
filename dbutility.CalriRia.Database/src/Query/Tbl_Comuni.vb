' Looks up rows of the Tbl_Comuni table by code, by id, by city-name prefix or by a mix of
' filters. Each method builds a SQL string, passes it with the caller's Err string to
' Dbbind.Popola, and returns the resulting DataTable. If an exception reaches a method while
' fetching, it returns Nothing instead of rethrowing. The code stored by the constructors is read
' by the GetRecordBYCod overload that takes only Err; the other lookups take their values as
' arguments. Text values go inside single-quoted SQL literals, with any quote inside them doubled.
#Region " Imports "

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports dbutility.CalriRia.Database.Mapping

#End Region
Namespace Query
 Public Class Tbl_Comuni

#Region " Properties "

   Private _id As Int32
   Private _Codice As String
#End Region

#Region " Costructors "

   ''' <summary>
   ''' The constructors use -1 and an empty string as the defaults for whichever of id and code they
   ''' are not given.
   ''' </summary>
   Public Sub New()
      Me._id = -1
      Me._Codice = ""
   End Sub

   Public Sub New(ByVal iiD As Int32)
      Me._id = iiD
      Me._Codice = ""
   End Sub

   Public Sub New(ByVal iCodice As String)
      Me._id = -1
      Me._Codice = iCodice
   End Sub

   Public Sub New(ByVal iiD As Int32, ByVal iCodice As String)
      Me._id = iiD
      Me._Codice = iCodice
   End Sub

   Public Function GetRecordBYCod(ByRef Err As String) As DataTable

      ' A code that is empty or only spaces returns Nothing, and no query is run.
      If _Codice.Trim.Length = 0 Then
         Return Nothing
      End If

      ' Doubling quotes keeps the value inside the literal, so a code of A'B is sent as 'A''B'.
      Dim sSQLStr As String = "Select Id,cod,Prov,Citta,cap,Regione,Prefisso " & _
                             " From Tbl_Comuni " & _
                             " Where cod='" & _Codice.Replace("'", "''") & "'"

      Try
         Return Dbbind.Popola(sSQLStr, Err)
      Catch ex As Exception
         Return Nothing
      End Try
   End Function

   ''' <summary>
   ''' The number is placed inside quotes, so 42 compares cod with the text '42'.
   ''' </summary>
   Public Function GetRecordBYCod(ByVal Codice As Integer, ByRef Err As String) As DataTable

      Dim sSQLStr As String = "Select Id,cod,Prov,Citta,cap,Regione,Prefisso " & _
                             " From Tbl_Comuni " & _
                             " Where cod='" & Codice & "'"

      Try
         Return Dbbind.Popola(sSQLStr, Err)
      Catch ex As Exception
         Return Nothing
      End Try
   End Function

   Public Function GetRecordBYId(ByVal Iid As Integer, ByRef Err As String) As DataTable

      ' The id is compared without quotes, as a number.
      Dim sSQLStr As String = "Select Id,cod,Prov,Citta,cap,Regione,Prefisso " & _
                             " From Tbl_Comuni " & _
                             " Where Id=" & Iid


      Try
         Return Dbbind.Popola(sSQLStr, Err)
      Catch ex As Exception
         Return Nothing
      End Try

   End Function

   Public Function GetRecordBYCitta(ByVal Icitta As String, ByRef Err As String) As DataTable

      ' The input is trimmed and uppercased, and % is added, so "  mil" becomes like 'MIL%'. This
      ' matches every city whose trimmed, uppercased name starts with MIL.
      Dim sSQLStr As String = "Select Id,cod,Prov,Citta,cap,Regione,Prefisso " & _
                             " From Tbl_Comuni " & _
                             " Where Upper(Ltrim(Rtrim(Citta))) like '" & Icitta.Trim.ToUpper.Replace("'", "''") & "%'"

      Try
         Return Dbbind.Popola(sSQLStr, Err)
      Catch ex As Exception
         Return Nothing
      End Try

   End Function

   Public Function GetRecordBYFiltri(ByVal iComuni As Mapping.TBL_COMUNI, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable

      ' This query returns Citta before Prov, the reverse of the other lookups. The always-true
      ' id=id lets each filter below be added as " And ...".
      Dim sSQLStr As String = "Select Id,cod,Citta,Prov,cap,Regione,Prefisso " & _
                             " From Tbl_Comuni " & _
                             " Where id=id"

      ' Each filter is added only when its value is not blank. For example, Cod "", Citta "mil",
      ' cap "" and IFlagLike True add only the Citta LIKE 'MIL%' condition. With all three blank,
      ' every row is returned.
      sSQLStr &= IIf(iComuni.Cod.Trim.Length > 0, " And Ltrim(Rtrim(Cod))='" & iComuni.Cod.Replace("'", "''") & "'", "")
      ' IFlagLike chooses between a prefix match with LIKE and an exact match on the trimmed,
      ' uppercased city name.
      sSQLStr &= IIf(iComuni.Citta.Trim.Length > 0, _
        IIf(IFlagLike, " And Upper(Ltrim(Rtrim(Citta))) like '" & iComuni.Citta.Trim.ToUpper.Replace("'", "''") & "%'", _
            " And Upper(Ltrim(Rtrim(Citta))) = '" & iComuni.Citta.Trim.ToUpper.Replace("'", "''") & "'"), "")
      sSQLStr &= IIf(iComuni.cap.Trim.Length > 0, " And Ltrim(Rtrim(Cap))='" & iComuni.cap.Replace("'", "''") & "'", "")

      Try
         Return Dbbind.Popola(sSQLStr, Err)
      Catch ex As Exception
         Return Nothing
      End Try

   End Function

#End Region


End Class
End Namespace
