' Builds an HTML mail from the form's fields around a prefilled body, sends it through the typed
' SMTP server, and shows success or the exception text.
Imports System.Net.Mail

Partial Public Class frmMail

  Public Sub New(ByVal msg As String)
    MyBase.New()

    'This call is required by the Win Form Designer.
    InitializeComponent()

    Me.textMsg.Text = msg
  End Sub

  Private Sub butnSendMail_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butnSendMail.Click
    ' Disabling blocks a duplicate send on a second click; the outer Finally re-enables it
    ' whatever happens.
    Me.butnSendMail.Enabled = False
    Me.lblStatus.Text = ""
    Try
      'SMTP Send
      Dim objMessage As MailMessage = Nothing
      Try

        objMessage = New MailMessage
        With objMessage
          .From = New MailAddress(Me.textFrom.Text.Trim)
          .To.Add(Me.textTo.Text.Trim)
          .Subject = Me.textSubject.Text.Trim
          .Priority = MailPriority.Normal
          ' The body goes out as HTML, so plain-text line breaks are lost unless the text holds
          ' markup.
          .IsBodyHtml = True
          .Body = Me.textMsg.Text
        End With
        Using objSmtp As New SmtpClient(Me.textSMTPServer.Text.Trim)
          objSmtp.Send(objMessage)
        End Using
        objMessage.Dispose()
        Me.lblStatus.Text = "Message envoyé"

      Catch eX As Exception
        ' Covers failures after creation, such as a malformed address or SMTP error.
        If objMessage IsNot Nothing Then objMessage.Dispose()
        Me.lblStatus.Text = "EXCEPTION " & eX.Message
      End Try
    Finally
      Me.butnSendMail.Enabled = True
    End Try
  End Sub

End Class
