Imports System.Net
Imports System.Net.Mail

Module mdlEmail
    ''' <summary>
    ''' Working copies of the SMTP settings from mdlConnect, refreshed at the start of each send so
    ''' the latest values stored there are used.
    ''' </summary>
    Private strPortNo As String
    Private strEmailFrom As String
    Private strPass As String = ""
    Private strSMTPNm As String = ""

    ''' <summary>
    ''' Sends one HTML email with a single attached file. No return value is assigned, so it returns
    ''' Nothing. Every failure, whether a bad address, a missing file, an empty port or an SMTP
    ''' error, shows the exception text and then the dialog asking for SMTP settings.
    ''' </summary>
    Friend Function sendFile(ByVal strToEmail As String, ByVal strAltEmail As String, ByVal strCCEmail As String, ByVal strBCCEmail As String, ByVal strSubject As String, ByVal strBody As String, ByVal strFileName As String)
        strPortNo = strSMTPPortNo
        strEmailFrom = strSMTPEmail
        strPass = strSMTPPass
        strSMTPNm = strSMTP
        Try
            Dim mailAttachment As Attachment = Nothing
            Using message As New MailMessage
                message.IsBodyHtml = True
                message.From = New MailAddress(strEmailFrom)
                Dim strAllToEmail As String = strToEmail
                If strAltEmail <> "" Then
                    ' MailAddressCollection.Add accepts a comma-separated list, so the main and
                    ' alternate addresses become two separate To recipients; CC and BCC may
                    ' likewise hold comma-separated lists.
                    strAllToEmail = strAllToEmail + "," + strAltEmail
                End If
                message.To.Add(strAllToEmail)
                If strCCEmail <> "" Then
                    message.CC.Add(strCCEmail)
                End If
                If strBCCEmail <> "" Then
                    message.Bcc.Add(strBCCEmail)
                End If
                message.Subject = strSubject
                message.Body = strBody

                ' The attachment opens the file by path, so a missing file throws here and nothing
                ' is sent.
                mailAttachment = New Attachment(strFileName)
                message.Attachments.Add(mailAttachment)
                'send the message
                'smtp server name if GMail Then is: 
                'smtp.gmail.com
                Dim smtp As New SmtpClient(strSMTPNm)

                ' CInt throws on an empty or non-numeric port, and that failure also lands in the
                ' Catch.
                smtp.Port = CInt(strPortNo)
                smtp.EnableSsl = True
                smtp.Credentials = New System.Net.NetworkCredential(strEmailFrom, strPass)
                smtp.DeliveryMethod = SmtpDeliveryMethod.Network
                smtp.Send(message)
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = "Please Set SMTP Setting"
            frmMessgage.ShowDialog()
        End Try
    End Function

    ''' <summary>
    ''' Builds the message the same way as sendFile, but strFileName holds comma-separated paths,
    ''' and each one is attached in turn. Empty pieces are skipped, so "a.pdf,,b.pdf," attaches two
    ''' files. Returns "Done" on success or the exception message on failure, leaving the caller to
    ''' show it.
    ''' </summary>
    Friend Function sendFileMorethanAttach(ByVal strToEmail As String, ByVal strAltEmail As String, ByVal strCCEmail As String, ByVal strBCCEmail As String, ByVal strSubject As String, ByVal strBody As String, ByVal strFileName As String)
        strPortNo = strSMTPPortNo
        strEmailFrom = strSMTPEmail
        strPass = strSMTPPass
        strSMTPNm = strSMTP
        Try
            Dim mailAttachment As Attachment = Nothing
            Using message As New MailMessage
                message.IsBodyHtml = True
                message.From = New MailAddress(strEmailFrom)
                Dim strAllToEmail As String = strToEmail
                If strAltEmail <> "" Then
                    strAllToEmail = strAllToEmail + "," + strAltEmail
                End If
                message.To.Add(strAllToEmail)
                If strCCEmail <> "" Then
                    message.CC.Add(strCCEmail)
                End If
                If strBCCEmail <> "" Then
                    message.Bcc.Add(strBCCEmail)
                End If
                message.Subject = strSubject
                message.Body = strBody

                Dim strFileNameArr() As String = strFileName.Split(",")
                For i As Integer = 0 To strFileNameArr.Length - 1
                    If strFileNameArr(i) = "" Then
                        Continue For
                    End If
                    mailAttachment = New Attachment(strFileNameArr(i))
                    message.Attachments.Add(mailAttachment)
                Next
                'send the message
                'smtp server name if GMail Then is: 
                'smtp.gmail.com
                Dim smtp As New SmtpClient(strSMTPNm)

                smtp.Port = CInt(strPortNo)
                smtp.EnableSsl = True
                smtp.Credentials = New System.Net.NetworkCredential(strEmailFrom, strPass)
                smtp.Send(message)
                ' Returning inside Using still disposes the message, which also disposes its
                ' attachments and releases their file handles.
                Return "Done"
            End Using
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

End Module
