Public Class StartTests
    <Fact>
    Public Sub Start_ReadsSettingsOpensThePortAndSendsV()
        Using rig As New Rig
            rig.Settings(auto:=True)
            rig.Start(settle:=False)
            Assert.Contains("V", rig.Take())
            Assert.Equal("7", rig.Text("Lport"))
            Assert.Equal("19200", rig.Text("Lbaud"))
            Assert.Empty(rig.Prompts)
            Assert.Empty(rig.Messages)
        End Using
    End Sub

    <Theory>
    <InlineData(False, "C:\Zentrix\SCom.CSV Does Not Exist. Using Defaults.")>
    <InlineData(True, "C:\Zentrix\SCom.CSV Corrupted or wrong version. Using Defaults.")>
    Public Sub Start_WithoutGoodSettings_GivesANoticeUsesDefaultsAndAsksThePort(wrongRevision As Boolean, notice As String)
        Using rig As New Rig
            If wrongRevision Then rig.Settings(auto:=True, revision:=1)
            rig.Answers.Enqueue("7")
            rig.Start(settle:=False)
            Assert.Equal({notice}, rig.Messages)
            Assert.StartsWith("Auto Com Port Open is OFF.", rig.Prompts.Single())
            Assert.Contains("V", rig.Take())
            Assert.Equal("9600", rig.Text("Lbaud"))
        End Using
    End Sub

    <Fact>
    Public Sub Start_OnAPortThatDoesNotExist_AsksAgain()
        Using rig As New Rig
            rig.Settings(auto:=True, port:=8)
            rig.Answers.Enqueue("7")
            rig.Start(settle:=False)
            Assert.StartsWith("COM8 Does Not Exist.", rig.Prompts.Single())
            Assert.Contains("V", rig.Take())
            Assert.Equal("7", rig.Text("Lport"))
        End Using
    End Sub

    <Fact>
    Public Sub Start_WithASilentStrecher_GivesTheNoComunicationsNotice()
        Using rig As New Rig
            rig.Settings(auto:=True)
            rig.Silent = True
            rig.Start(settle:=False)
            Assert.StartsWith("No Comunications with Strecher at port:  7", rig.Messages.Single())
        End Using
    End Sub
End Class
