Partial Public Class frmLic
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbKey As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbPostes As System.Windows.Forms.TextBox
    Friend WithEvents tbCaisses As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbLic As System.Windows.Forms.TextBox
    Friend WithEvents lblLic As System.Windows.Forms.Label
    Friend WithEvents btGen As System.Windows.Forms.Button
    Friend WithEvents btExit As System.Windows.Forms.Button
    Friend WithEvents btSend As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPR As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLic))
        Me.tbKey = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbPostes = New System.Windows.Forms.TextBox
        Me.tbCaisses = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbLic = New System.Windows.Forms.TextBox
        Me.lblLic = New System.Windows.Forms.Label
        Me.btGen = New System.Windows.Forms.Button
        Me.btExit = New System.Windows.Forms.Button
        Me.btSend = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkPR = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbKey
        '
        Me.tbKey.Location = New System.Drawing.Point(92, 28)
        Me.tbKey.Name = "tbKey"
        Me.tbKey.Size = New System.Drawing.Size(276, 20)
        Me.tbKey.TabIndex = 1
        Me.tbKey.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Clé &machine:"
        '
        'tbPostes
        '
        Me.tbPostes.Location = New System.Drawing.Point(92, 60)
        Me.tbPostes.Name = "tbPostes"
        Me.tbPostes.TabIndex = 3
        Me.tbPostes.Text = ""
        '
        'tbCaisses
        '
        Me.tbCaisses.Location = New System.Drawing.Point(284, 60)
        Me.tbCaisses.Name = "tbCaisses"
        Me.tbCaisses.Size = New System.Drawing.Size(84, 20)
        Me.tbCaisses.TabIndex = 5
        Me.tbCaisses.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Postes &Detail:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(204, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Postes &Caisse:"
        '
        'tbLic
        '
        Me.tbLic.Location = New System.Drawing.Point(92, 16)
        Me.tbLic.Name = "tbLic"
        Me.tbLic.Size = New System.Drawing.Size(276, 20)
        Me.tbLic.TabIndex = 1
        Me.tbLic.Text = ""
        '
        'lblLic
        '
        Me.lblLic.Location = New System.Drawing.Point(12, 20)
        Me.lblLic.Name = "lblLic"
        Me.lblLic.Size = New System.Drawing.Size(60, 16)
        Me.lblLic.TabIndex = 0
        Me.lblLic.Text = "&Licence:"
        '
        'btGen
        '
        Me.btGen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btGen.Location = New System.Drawing.Point(160, 160)
        Me.btGen.Name = "btGen"
        Me.btGen.TabIndex = 1
        Me.btGen.Text = "&Générer"
        '
        'btExit
        '
        Me.btExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btExit.Location = New System.Drawing.Point(308, 284)
        Me.btExit.Name = "btExit"
        Me.btExit.TabIndex = 3
        Me.btExit.Text = "Quitter"
        '
        'btSend
        '
        Me.btSend.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btSend.Location = New System.Drawing.Point(151, 44)
        Me.btSend.Name = "btSend"
        Me.btSend.TabIndex = 2
        Me.btSend.Text = "Envoyer"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkPR)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.tbKey)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.tbCaisses)
        Me.GroupBox1.Controls.Add(Me.tbPostes)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 136)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Informations utilisateur"
        '
        'chkPR
        '
        Me.chkPR.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPR.Location = New System.Drawing.Point(12, 96)
        Me.chkPR.Name = "chkPR"
        Me.chkPR.Size = New System.Drawing.Size(156, 16)
        Me.chkPR.TabIndex = 6
        Me.chkPR.Text = "Gestion des prix de revente"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tbLic)
        Me.GroupBox2.Controls.Add(Me.btSend)
        Me.GroupBox2.Controls.Add(Me.lblLic)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 196)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(376, 76)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Licence"
        '
        'frmLic
        '
        Me.AcceptButton = Me.btGen
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btExit
        Me.ClientSize = New System.Drawing.Size(390, 312)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btExit)
        Me.Controls.Add(Me.btGen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmLic"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Création de licence"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
