Imports System.Net.Mail

Public Class SendMail
    Private m_sKey As String = ""
    Private m_Action As System.Action = Nothing


    Public Event ActionFinished(ByVal sKey As String, ByVal Status As Boolean)

    Private _Mailto As String
    Private _Oggetto As String
    Private _MailBody As String
    Private _priority As System.Net.Mail.MailPriority

    ''' <summary>
    ''' Salvataggio parametri Mail
    ''' </summary>
    ''' <param name="iMailTo">Destinatario Email</param>
    ''' <param name="iOggetto">Oggetto Email</param>
    ''' <param name="iMailBody">Corpo Email</param>
    ''' <param name="iPriority">Priorittà Mail</param>
    ''' <remarks></remarks>
    Sub New(ByVal iMailTo As String, ByVal iOggetto As String, ByVal iMailBody As String, ByVal iPriority As System.Net.Mail.MailPriority)
        _Mailto = iMailTo
        _Oggetto = iOggetto
        _priority = iPriority
        _MailBody = iMailBody
    End Sub

    ''' <summary>
    ''' Invio della Mail
    ''' </summary>
    ''' <param name="FlagSendToCalriria">true/false</param>
    ''' <param name="iServerSmtp">Server SMTP</param>
    ''' <param name="iUserSmtp">Server User</param>
    ''' <param name="iPwdSmtp">Password</param>
    ''' <param name="iPortSmtp">Porta SMTP</param>
    ''' <param name="iNomeMittente">Nome Mittenti Mail</param>
    ''' <param name="iErrore">Tornato String di errore da visualizzare appena failed</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Function Invia(ByVal FlagSendToCalriria As Boolean, ByVal iServerSmtp As String, ByVal iUserSmtp As String, ByVal iPwdSmtp As String, ByVal iPortSmtp As Integer, ByVal iNomeMittente As String, ByRef iErrore As String) As Boolean

        Dim Msg As New System.Net.Mail.MailMessage()
        ' From is set only when server, user and password are all given. The user name doubles as
        ' the sender address.
        If String.IsNullOrEmpty(iServerSmtp) = False AndAlso String.IsNullOrEmpty(iUserSmtp) = False AndAlso String.IsNullOrEmpty(iPwdSmtp) = False Then
            Msg.From = New System.Net.Mail.MailAddress(iUserSmtp, iNomeMittente)
        End If
        Try
            ' An invalid recipient is dropped silently. Send then fails with no recipients, and
            ' the error text is returned.
            Msg.[To].Add(New MailAddress(_Mailto))
        Catch ex As Exception
            ' Nn faccio nulla qualora la mail nn è valida
        End Try
        If FlagSendToCalriria Then
            Try
            Catch ex As Exception
                'Nn facciamo nulla qualora la mail nn risulti valida

            End Try
        End If
        Msg.Subject = _Oggetto
        Dim bdy As String = _MailBody
        ' An empty body returns False before any server contact, leaving iErrore untouched.
        If String.IsNullOrEmpty(bdy) Then
            Return False
        End If
        Msg.Body = bdy
        Msg.IsBodyHtml = True
        Msg.Priority = _priority
        Dim Smtp As New SmtpClient()

        Smtp.Credentials = New System.Net.NetworkCredential(iUserSmtp, iPwdSmtp, "")
        ' The Host and Port setters reject an empty host and a non-positive port. They run outside
        ' the Try, so these errors reach the caller as exceptions.
        Smtp.Host = iServerSmtp
        Smtp.Port = iPortSmtp
        ' SSL is switched on only when the host name contains the lowercase text smtps; the check
        ' is case-sensitive.
        If iServerSmtp.Contains("smtps") Then
            Smtp.EnableSsl = True
        End If
        Try
            Smtp.Send(Msg)
        Catch ex As Exception
            ' iErrore gets the full exception text, stack trace included.
            iErrore = ex.ToString
            Return False
        End Try

        Return True
    End Function

  
    Private Sub ConvertiOggetto()

    End Sub
End Class
