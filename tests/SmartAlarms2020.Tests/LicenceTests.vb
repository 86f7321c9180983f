
' The licence check against the bell service's stand-in (started by tests/run), the status
' the program gives a client record, the feedback mail and the grace counter kept in the registry.
Public Class LicenceTests

    ' frmMain's own status logic (chk_Status_By_Client_Details_Str) applied to a record. The main
    ' window is the default instance, as the controls that reach it through frmMain expect.
    Private Shared Function Status(record As String) As String
        Using f As frmMain = Smart_Alarms_2020.My.MyProject.Forms.frmMain
            Dim m As MethodInfo = GetType(frmMain).GetMethod("chk_Status_By_Client_Details_Str", BindingFlags.NonPublic Or BindingFlags.Instance)
            Return CStr(m.Invoke(f, New Object() {record, 0.0F}))
        End Using
    End Function

    ' A record of 32 tab-separated fields: [7] status, [9] client ID, [25] expiry yy-mm-dd, [31] True/False.
    Private Shared Function Record(clientStatus As String, expiry As Date, Optional registered As String = "True") As String
        Dim f(31) As String
        For i As Integer = 0 To 31 : f(i) = "" : Next
        f(7) = clientStatus
        f(9) = "1234"
        f(25) = expiry.ToString("yy-MM-dd", Globalization.CultureInfo.InvariantCulture)
        f(31) = registered
        Return String.Join(vbTab, f)
    End Function

    <Fact>
    Public Sub StandInHasNoRecordSoClientIsUnregistered()
        selWs = New SmartBellWs1.WSSoapClient
        ' Awaited on a pool thread, so that the windows of the status check stay on the test's thread.
        Dim details As String = Task.Run(Function() Get_Clients_Details_STR("001122334455", "Clients_" & Prog_Kind & ".txt", True)).Result
        Assert.Equal("", details)
        Assert.Equal("Status_Unregistered", Status(details))
    End Sub

    <Fact>
    Public Sub TimeLimitedRecordWarnsNearExpiryAndTurnsOffAfterIt()
        Assert.Equal("Status_Warning", Status(Record("Time_Limited", Today.AddDays(3))))
        Assert.Equal("Time_Limited", Status(Record("Time_Limited", Today.AddDays(10))))
        Assert.Equal("Status_Off", Status(Record("Time_Limited", Today.AddDays(-3))))
        ' Without True in field 31 no record counts.
        Assert.Equal("Status_Unregistered", Status(Record("Time_Limited", Today.AddDays(10), "False")))
    End Sub

    ' The files in the stand-in's outbox: tests/run starts it with the outbox tests/results/outbox,
    ' and this assembly runs from tests/SmartAlarms2020.Tests/bin/Debug/net48/.
    Private Shared Function OutboxFiles() As String()
        Dim outbox As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../results/outbox"))
        Return If(Directory.Exists(outbox), Directory.GetFiles(outbox, "*.txt"), New String() {})
    End Function

    <Fact>
    Public Sub FeedbackMailWritesOneOutboxFile()
        Dim before As String() = OutboxFiles()
        Dim feedback As String = "Bells are late " & Guid.NewGuid.ToString("N") & vbCrLf & "second line"
        selWs = New SmartBellWs1.WSSoapClient
        Assert.True(selWs.SendContactUsMail("teacher@school.example", "info@alarms-vendor.example", "Feedback", feedback))
        Dim added As String = Assert.Single(OutboxFiles().Except(before))
        ' Mono sends CRLF as LF.
        Assert.Contains("body: " & feedback.Replace(vbCrLf, vbLf), File.ReadAllText(added))
    End Sub

    <Fact>
    Public Sub WarningCounterSavedToRegistryReadsBack()
        Dim saved As Integer = Read_Warning_Counter()
        Try
            Save_Warning_Counter_On_Registry(saved + 10)
            Assert.Equal(saved + 10, Read_Warning_Counter())
        Finally
            Save_Warning_Counter_On_Registry(saved)
        End Try
    End Sub

    ' The offer form's own checks refuse a request with no phone number; the form stays
    ' open and nothing is sent or saved until a full request goes out.
    <Fact>
    Public Sub RefusedLicenceRequestKeepsTheFormOpenUntilAFullOneIsSent()
        MainPath = Path.Combine(Path.GetTempPath(), "offer_" & Guid.NewGuid.ToString("N")) & "/"
        Directory.CreateDirectory(MainPath)
        Dim before As Integer = OutboxFiles().Length
        selWs = New SmartBellWs1.WSSoapClient
        pSettings.Reset(Prog_Kind)
        pSettings.Request_Sended = False
        pSettings.ContactName = "Dana" : pSettings.MailAddress = "dana@school.org" : pSettings.PhoneNum = ""
        Dim afterRefusal As String = "not shown"
        Using f As frmMain = Smart_Alarms_2020.My.MyProject.Forms.frmMain
            f.prClientId = "001122334455"
            Answering(DialogResult.OK, Sub(w)
                                           Dim offer As frmOfferLicence = CType(w, frmOfferLicence)
                                           offer.btnLicenceRequest.PerformClick()
                                           afterRefusal = $"{offer.DialogResult} {pSettings.Request_Sended} {File.Exists(MainPath & "Setting.txt")} {OutboxFiles().Length - before}"
                                           offer.uc1.txtPhoneNum.Text = "050-1234567"
                                           offer.btnLicenceRequest.PerformClick()
                                       End Sub, Sub() f.conClientStatus = "Status_Unregistered")
            ' Hidden as the program's closing hides it; see MainWindowTests.Dispose.
            f.NotifyIconWarning.Visible = False
        End Using
        Assert.Equal("None False False 0", afterRefusal)
        Assert.True(pSettings.Request_Sended)
        Assert.Contains("Request_Sended~Boolean~True", File.ReadAllText(MainPath & "Setting.txt"))
        Assert.Equal(1, OutboxFiles().Length - before)
    End Sub
End Class
