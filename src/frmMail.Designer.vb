Partial Public Class frmMail
  Inherits System.Windows.Forms.Form

  Private components As System.ComponentModel.IContainer

  Friend WithEvents panel1 As System.Windows.Forms.Panel
  Friend WithEvents butnSendMail As System.Windows.Forms.Button
  Friend WithEvents textSMTPServer As System.Windows.Forms.TextBox
  Friend WithEvents textSubject As System.Windows.Forms.TextBox
  Friend WithEvents textTo As System.Windows.Forms.TextBox
  Friend WithEvents textFrom As System.Windows.Forms.TextBox
  Friend WithEvents label4 As System.Windows.Forms.Label
  Friend WithEvents label3 As System.Windows.Forms.Label
  Friend WithEvents label2 As System.Windows.Forms.Label
  Friend WithEvents label1 As System.Windows.Forms.Label
  Friend WithEvents lblStatus As System.Windows.Forms.Label
  Friend WithEvents textMsg As System.Windows.Forms.TextBox

  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

    If disposing Then
      If (Not components Is Nothing) Then
        components.Dispose()
      End If
    End If

    MyBase.Dispose(disposing)

  End Sub

  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    panel1 = New System.Windows.Forms.Panel
    butnSendMail = New System.Windows.Forms.Button
    textSMTPServer = New System.Windows.Forms.TextBox
    textSubject = New System.Windows.Forms.TextBox
    textTo = New System.Windows.Forms.TextBox
    textFrom = New System.Windows.Forms.TextBox
    label4 = New System.Windows.Forms.Label
    label3 = New System.Windows.Forms.Label
    label2 = New System.Windows.Forms.Label
    label1 = New System.Windows.Forms.Label
    lblStatus = New System.Windows.Forms.Label
    textMsg = New System.Windows.Forms.TextBox
    panel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'panel1
    '
    panel1.Controls.Add(butnSendMail)
    panel1.Controls.Add(textSMTPServer)
    panel1.Controls.Add(textSubject)
    panel1.Controls.Add(textTo)
    panel1.Controls.Add(textFrom)
    panel1.Controls.Add(label4)
    panel1.Controls.Add(label3)
    panel1.Controls.Add(label2)
    panel1.Controls.Add(label1)
    panel1.Dock = System.Windows.Forms.DockStyle.Top
    panel1.Location = New System.Drawing.Point(0, 0)
    panel1.Name = "panel1"
    panel1.Size = New System.Drawing.Size(416, 112)
    panel1.TabIndex = 3
    '
    'butnSendMail
    '
    butnSendMail.FlatStyle = System.Windows.Forms.FlatStyle.System
    butnSendMail.Location = New System.Drawing.Point(328, 8)
    butnSendMail.Name = "butnSendMail"
    butnSendMail.TabIndex = 8
    butnSendMail.Text = "Envoyer"
    '
    'textSMTPServer
    '
    textSMTPServer.Location = New System.Drawing.Point(104, 80)
    textSMTPServer.Name = "textSMTPServer"
    textSMTPServer.Size = New System.Drawing.Size(200, 20)
    textSMTPServer.TabIndex = 7
    textSMTPServer.Text = "smtp.ixtetro.example"
    '
    'textSubject
    '
    textSubject.Location = New System.Drawing.Point(104, 56)
    textSubject.Name = "textSubject"
    textSubject.Size = New System.Drawing.Size(200, 20)
    textSubject.TabIndex = 6
    textSubject.Text = "Licence Syvoza Detail"
    '
    'textTo
    '
    textTo.Location = New System.Drawing.Point(104, 32)
    textTo.Name = "textTo"
    textTo.Size = New System.Drawing.Size(200, 20)
    textTo.TabIndex = 5
    textTo.Text = ""
    '
    'textFrom
    '
    textFrom.Location = New System.Drawing.Point(104, 8)
    textFrom.Name = "textFrom"
    textFrom.Size = New System.Drawing.Size(200, 20)
    textFrom.TabIndex = 4
    textFrom.Text = "licence@ixtetro.example"
    '
    'label4
    '
    label4.Location = New System.Drawing.Point(16, 80)
    label4.Name = "label4"
    label4.Size = New System.Drawing.Size(88, 16)
    label4.TabIndex = 3
    label4.Text = "Serveur SMTP:"
    '
    'label3
    '
    label3.Location = New System.Drawing.Point(16, 56)
    label3.Name = "label3"
    label3.Size = New System.Drawing.Size(72, 16)
    label3.TabIndex = 2
    label3.Text = "Sujet:"
    '
    'label2
    '
    label2.Location = New System.Drawing.Point(16, 32)
    label2.Name = "label2"
    label2.Size = New System.Drawing.Size(72, 16)
    label2.TabIndex = 1
    label2.Text = "Vers:"
    '
    'label1
    '
    label1.Location = New System.Drawing.Point(16, 8)
    label1.Name = "label1"
    label1.Size = New System.Drawing.Size(72, 23)
    label1.TabIndex = 0
    label1.Text = "De:"
    '
    'lblStatus
    '
    lblStatus.BackColor = System.Drawing.Color.White
    lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
    lblStatus.Location = New System.Drawing.Point(0, 318)
    lblStatus.Name = "lblStatus"
    lblStatus.Size = New System.Drawing.Size(416, 72)
    lblStatus.TabIndex = 5
    '
    'textMsg
    '
    textMsg.Dock = System.Windows.Forms.DockStyle.Fill
    textMsg.Location = New System.Drawing.Point(0, 112)
    textMsg.Multiline = True
    textMsg.Name = "textMsg"
    textMsg.Size = New System.Drawing.Size(416, 206)
    textMsg.TabIndex = 6
    textMsg.Text = ""
    '
    'frmMail
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(416, 390)
    Me.Controls.Add(textMsg)
    Me.Controls.Add(lblStatus)
    Me.Controls.Add(panel1)
    Me.MinimizeBox = False
    Me.Name = "frmMail"
    Me.ShowInTaskbar = False
    Me.Text = "Envoi de licence"
    panel1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
