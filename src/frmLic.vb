' Builds a licence from a machine key, two counts and a checkbox flag, checks that it decodes back
' to the key, and can mail it. On load an entry dialog must return OK, or the application exits.
' btGen fills tbLic and btSend puts tbLic into the mail body, so a licence must be generated
' before sending.
Imports Syvoza.slC

Partial Public Class frmLic
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Delimits the four licence fields; a field containing this character would shift the fields
    ''' after it.
    ''' </summary>
    Dim separator As Char = "¤"

    <STAThread()> Public Shared Sub Main()
        Application.Run(My.Forms.frmLic)
    End Sub

    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmLic_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myFrm As New frmEnterStr()

        ' Any result other than OK, including closing the dialog, exits the application.
        If myFrm.ShowDialog <> Windows.Forms.DialogResult.OK Then
            Application.Exit()
        End If

    End Sub

    Private Sub btGen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGen.Click
        Dim clearLicence As String
        Dim scrambledKey As String
        Dim myCrypte As RC4
        Dim myMgr As cLicMgrTest

        Try
            myCrypte = New RC4

            ' The scramble value is the product of the counts, e.g. 3 postes and 2 caisses give 6;
            ' non-numeric text makes CInt throw.
            scrambledKey = myCrypte.Scramble(tbKey.Text, CInt(tbPostes.Text) * CInt(tbCaisses.Text))
            ' chkPR.Checked joins as the Boolean's text, "True" or "False".
            clearLicence = scrambledKey & separator & _
            tbPostes.Text & separator & _
            tbCaisses.Text & separator & _
            chkPR.Checked

            tbLic.Text = myCrypte.Clarify(myCrypte.Crypt(clearLicence))

            myCrypte = Nothing

            myMgr = New cLicMgrTest
            ' Decoding must return the original key; on a mismatch only a warning shows, and tbLic
            ' keeps the generated value.
            If myMgr.DecodeLicence(tbLic.Text) <> tbKey.Text Then
                MessageBox.Show("Un problème a été identifié, empéchant le décodage de la clé!")
            End If
        Catch ex As Exception
            ' Conversion errors and overflow of the product end up here.
            MessageBox.Show("Problème de génération. Vérifiez les valeurs entrées.")
        End Try

    End Sub

    Private Sub btExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExit.Click
        Me.Close()
    End Sub

    Private Sub btSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSend.Click
        Dim myMail As frmMail
        Dim strBody As String
        Dim strPR As String = String.Empty

        If chkPR.Checked Then
            strPR = "Votre licence permet la gestion des prix de revente." & vbCrLf & vbCrLf
        End If

        strBody = "Bonjour, " & vbCrLf & vbCrLf & _
                  "Voici la licence d'utilisation de Syvoza Détail:" & _
        vbCrLf & vbCrLf & tbLic.Text & vbCrLf & vbCrLf & _
        "Elle correspond à la clé de machine:" & _
        tbKey.Text & vbCrLf & _
        "Vous devez entrer cette information dans la boite de dialogue de configuration de l'application d'administration." & vbCrLf & _
        "Cette licence est valide pour: " & vbCrLf & _
        tbPostes.Text & " postes." & vbCrLf & tbCaisses.Text & " caisses." & vbCrLf & vbCrLf & _
        strPR & _
        "En vous remerciant pour votre achat." & vbCrLf & _
        "Syvoza Informatique."

        myMail = New frmMail(strBody)
        myMail.ShowDialog()
        ' ShowDialog does not dispose the form when it closes, so Dispose is called here.
        myMail.Dispose()
        myMail = Nothing
    End Sub

End Class
