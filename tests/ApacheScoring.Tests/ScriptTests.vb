Imports OpenQA.Selenium
Imports Xunit

' The page's script: total, predicted death %, Save through the UpdatePanel, Print.
<Collection("Site")>
Public Class ScriptTests
    Private ReadOnly site As TestSite

    Public Sub New(ByVal site As TestSite)
        Me.site = site
    End Sub

    ' Glasgow 3 (12) + MAP <=49 (4) + heart rate <=39 (4): 20, a predicted death of 35.5%.
    Private Sub ChooseTwenty()
        site.Choose("SelGlasgowComaScore", "3")
        site.Choose("selMAP", "<=49")
        site.Choose("selHeartRate", "<=39")
    End Sub

    Private Function Message() As String
        ' Save writes its result text into divMessage.
        Return site.Driver.FindElement(By.Id("divMessage")).Text
    End Function

    <Fact>
    Public Sub TotalSumsTheChosenOptions()
        Dim patient = TestSite.AddPatient(60)
        TestSite.AddVitals(patient.IpNo, 38.6D, 120, 20, 0)
        site.Open(patient)
        ' Pre-selected on load: 38.5-38.9 (1), 110-139 (2), 12-24 (0), age 55-64 (3).
        TestSite.WaitFor(Function() site.Value("txtTotalApacheScore") = "6", "the total of the pre-selected cards")

        ' A MAP of ">=160" adds 4, so 6 becomes 10.
        site.Choose("selMAP", ">=160")
        Assert.Equal("10", site.Value("txtTotalApacheScore"))
        ' Dropping the heart rate's 110-139 (2) takes 10 down to 8.
        site.Choose("selHeartRate", "-select-")
        Assert.Equal("8", site.Value("txtTotalApacheScore"))
    End Sub

    <Fact>
    Public Sub DeathPercentFollowsTheTotal()
        site.Open(TestSite.AddPatient(30))
        ChooseTwenty()

        ' The test polls because the script updates the percent after the choices change.
        TestSite.WaitFor(Function() site.Value("txtPredictedDeathPercent") = "35.5", "the predicted death %")
    End Sub

    <Fact>
    Public Sub SaveInsertsTheScore()
        Dim patient = TestSite.AddPatient(30)
        site.Open(patient)
        ' The "<=44" age option adds no points, so the total stays 20, but Age is saved as the
        ' text "<=44".
        site.Choose("selAge", "<=44")
        ChooseTwenty()
        TestSite.WaitFor(Function() site.Value("txtPredictedDeathPercent") = "35.5", "the predicted death %")
        site.Driver.FindElement(By.Id("btSave")).Click()

        TestSite.WaitFor(Function() Message() = "Data Saved", "Data Saved")
        ' The percent shown as 35.5 comes back from the table as 35.50.
        Assert.Equal("3|<=49|<=39|<=44|20|35.50", CStr(TestSite.Sql(
            "SELECT CONCAT_WS('|', Glasgow, Mean, HeartRate, Age, ApacheScore, DeathRate) FROM PatientApacheScore WHERE PtNo = @p0", patient.PtNo)))
        ' Reopening the page loads the inserted row.
        site.Open(patient)
        Assert.Equal("<=49", site.Chosen("selMAP"))
        Assert.Equal("20", site.Value("txtTotalApacheScore"))
        Assert.Equal("35.5", site.Value("txtPredictedDeathPercent"))
    End Sub

    <Fact>
    Public Sub SaveUpdatesASavedScore()
        Dim patient = TestSite.AddPatient(30)
        ' This row gives the page an ApaKey, so Save must update the row rather than add another.
        TestSite.Sql("INSERT INTO PatientApacheScore (PtNo, Mean, ApacheScore, DeathRate) VALUES (@p0, '>=160', 4, 5.1)", patient.PtNo)
        site.Open(patient)
        site.Choose("selMAP", "50-69")
        site.Driver.FindElement(By.Id("btSave")).Click()

        TestSite.WaitFor(Function() Message() = "Data Updated", "Data Updated")
        ' A count of 1 shows that no second row was added. The MAP of 50-69 scores 2, which
        ' becomes the new total.
        Assert.Equal("1|50-69|2", CStr(TestSite.Sql(
            "SELECT CONCAT_WS('|', COUNT(*), MAX(Mean), MAX(ApacheScore)) FROM PatientApacheScore WHERE PtNo = @p0", patient.PtNo)))
        ' The cards that the UpdatePanel brought back still add up.
        site.Choose("selHeartRate", ">=180")
        ' A heart rate of ">=180" adds 4 to the 2, giving 6.
        Assert.Equal("6", site.Value("txtTotalApacheScore"))
    End Sub

    <Fact>
    Public Sub SaveWithNothingChosenIsRefused()
        Dim patient = TestSite.AddPatient(30)
        site.Open(patient)
        ' No total, then a total of 0.
        For Each chooseAge In {False, True}
            ' The message is cleared so the second pass waits for a fresh error rather than the
            ' first one's text.
            CType(site.Driver, IJavaScriptExecutor).ExecuteScript("$('#divMessage').text('');")
            ' An age of "<=44" scores 0, so a total of 0 is refused just like no total.
            If chooseAge Then site.Choose("selAge", "<=44")
            site.Driver.FindElement(By.Id("btSave")).Click()
            TestSite.WaitFor(Function() Message() = "Error: Select any one of the options to save", "the error")
        Next
        ' COUNT comes back as a 64-bit integer, hence 0L.
        Assert.Equal(0L, TestSite.Sql("SELECT COUNT(*) FROM PatientApacheScore WHERE PtNo = @p0", patient.PtNo))
    End Sub

    <Fact>
    Public Sub PrintPrintsTheCardWithThePatientNumber()
        Dim patient = TestSite.AddPatient(30)
        site.Open(patient)
        ' Replacing window.print with a counter keeps the headless browser from opening a print
        ' dialog.
        CType(site.Driver, IJavaScriptExecutor).ExecuteScript("window.printed = 0; window.print = function () { window.printed++; };")
        site.Driver.FindElement(By.Id("btPrint")).Click()

        ' Exactly one call to print is expected.
        Assert.Equal(1L, CType(site.Driver, IJavaScriptExecutor).ExecuteScript("return window.printed;"))
        ' The printed summary must carry the patient number.
        Assert.Contains(patient.PtNo, site.Driver.FindElement(By.Id("SummaryDiv")).Text)
    End Sub
End Class
