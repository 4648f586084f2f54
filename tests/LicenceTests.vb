Public Class LicenceTests

    ' Clicks a button the way its Click handlers receive it; PerformClick does nothing on a form
    ' that isn't shown.
    Private Shared Sub Click(ByVal button As Button)
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(button, New Object() {EventArgs.Empty})
    End Sub

    ' Runs work on a thread of its own and fails when it has not ended in 30 s (a message box
    ' raised there waits for a click that never comes).
    Private Shared Sub RunOnThread(ByVal work As Threading.ThreadStart)
        Dim thread As New Threading.Thread(work) With {.IsBackground = True}
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        Assert.True(thread.Join(30000), "Blocked")
    End Sub

    ' Runs frmLic.Main as the program starts, answering frmEnterStr with its OK or its Annuler
    ' button, and gives back frmLic as it was once shown (Nothing if it never was).
    Private Shared Function RunMain(ByVal ok As Boolean) As frmLic
        Dim shown As frmLic = Nothing
        RunOnThread(
            Sub()
                Dim answer As New Timer With {.Interval = 200}
                AddHandler answer.Tick,
                    Sub()
                        Dim dialog As frmEnterStr = Application.OpenForms.OfType(Of frmEnterStr)().FirstOrDefault()
                        Dim form As frmLic = Application.OpenForms.OfType(Of frmLic)().FirstOrDefault()
                        If dialog IsNot Nothing Then
                            CType(If(ok, dialog.AcceptButton, dialog.CancelButton), Button).PerformClick()
                        ElseIf form IsNot Nothing AndAlso form.Visible Then
                            shown = form
                            answer.Stop()
                            form.Close()
                        End If
                    End Sub
                answer.Start()
                frmLic.Main()
                answer.Dispose()
            End Sub)
        Return shown
    End Function

    <Fact>
    Public Sub StartOpensFormOnlyAfterOK()
        Dim shown As frmLic = RunMain(True)
        Assert.NotNull(shown)
        Assert.Equal("Création de licence", shown.Text)

        Assert.Null(RunMain(False))
    End Sub

    Private Shared Function Generate(ByVal key As String, ByVal postes As String, ByVal caisses As String) As String
        Dim licence As String = Nothing
        RunOnThread(
            Sub()
                Using form As New frmLic()
                    form.tbKey.Text = key
                    form.tbPostes.Text = postes
                    form.tbCaisses.Text = caisses
                    form.chkPR.Checked = True
                    Click(form.btGen)
                    licence = form.tbLic.Text
                End Using
            End Sub)
        Return licence
    End Function

    <Fact>
    Public Sub GenerateMakesHexLicenceThatDecodesToKey()
        Dim licence As String = Generate("ABC-123", "3", "2")
        Assert.Matches("^[0-9A-F]+$", licence)
        Assert.DoesNotContain("ABC-123", licence)
        Assert.Equal("ABC-123", New cLicMgrTest().DecodeLicence(licence))

        Dim other As String = Generate("XYZ-98765", "5", "1")
        Assert.NotEqual(licence, other)
        Assert.Equal("XYZ-98765", New cLicMgrTest().DecodeLicence(other))
    End Sub

    <Fact>
    Public Sub KeyHoldingSeparatorDoesNotComeBack()
        Dim myCrypte As New RC4
        Dim key As String = "¤12"
        Dim licence As String = myCrypte.Clarify(myCrypte.Crypt(myCrypte.Scramble(key, 3) & "¤3¤1¤True"))

        Assert.NotEqual(key, New cLicMgrTest().DecodeLicence(licence))
    End Sub

    Private Shared Function Send(ByVal recipient As String) As String
        Using mail As New frmMail("Licence: 00")
            mail.textTo.Text = recipient
            mail.textSMTPServer.Text = "localhost"
            Click(mail.butnSendMail)
            Return mail.lblStatus.Text
        End Using
    End Function

    <Fact>
    Public Sub SendReportsDeliveryOrError()
        Assert.Equal("Message envoyé", Send("client@example.com"))
        Assert.StartsWith("EXCEPTION", Send(""))
    End Sub

End Class
