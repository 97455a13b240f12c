Imports OpenQA.Selenium
Imports Xunit

' The card as Page_Load fills it from the patient's records.
<Collection("Site")>
Public Class PreFillTests
    Private ReadOnly site As TestSite

    Public Sub New(ByVal site As TestSite)
        Me.site = site
    End Sub

    ''' <summary>
    ''' ResultDate is set relative to NOW, so daysAgo decides which row comes first in the page's
    ''' latest-first ordering.
    ''' </summary>
    Private Shared Sub AddLabResult(ByVal ptNo As String, ByVal code As String, ByVal resultA As String, ByVal resultB As String, ByVal daysAgo As Integer)
        TestSite.Sql("INSERT INTO LabResult (PtNo, PDCODE, ResultA, ResultB, ResultDate) VALUES (@p0, @p1, @p2, @p3, NOW() - INTERVAL @p4 DAY)",
                     ptNo, code, resultA, resultB, daysAgo)
    End Sub

    <Fact>
    Public Sub VisitFillsTheHiddenFields()
        Dim patient = TestSite.AddPatient(30)
        site.Open(patient)

        ' The visit number goes into hdnVscSlno, R1 and B1 come from AddPatient's InPatient row,
        ' and D1 comes from the DoCode in Open's query string.
        Assert.Equal(patient.IpNo, site.Value("hdnVscSlno"))
        Assert.Equal("R1", site.Value("hdnRmCode"))
        Assert.Equal("B1", site.Value("hdnBdCode"))
        Assert.Equal("D1", site.Value("hdnDoCode"))
        Assert.Equal(patient.PtNo, site.Value("hdnPtNo"))
    End Sub

    ''' <summary>
    ''' Each entry pairs a label div id and a hidden field id with the test code that
    ''' SetSettings(True) assigns to that card.
    ''' </summary>
    Private Shared ReadOnly LabCards As (Label As String, Hidden As String, Code As String)() = {
        ("DivArterialpH", "hdnArterialpH", "PH"), ("DivSerumSodium", "hdnSerumSodium", "NA"),
        ("DivSerumPotassium", "hdnSerumPotassium", "K"), ("DivHaematocrit", "hdnHaematocrit", "HCT"),
        ("DivSerumCreatinineWith", "hdnSerumCreatinineWith", "CRW"),
        ("DivSerumCreatinineWithout", "hdnSerumCreatinineWithOut", "CRWO"), ("DivWBC", "hdnWBC", "WBC")}

    <Fact>
    Public Sub SettingsNameTheLabCards()
        ' With the settings row present, each label reads "<code> test" and each hidden field
        ' holds the code.
        TestSite.SetSettings(True)
        site.Open(TestSite.AddPatient(30))

        For Each card In LabCards
            Assert.Equal(card.Code & " test", site.Driver.FindElement(By.Id(card.Label)).Text)
            Assert.Equal(card.Code, site.Value(card.Hidden))
        Next
    End Sub

    <Fact>
    Public Sub LabCardsKeepTheirLabelsWithoutSettings()
        ' Without the settings row, the labels keep the page's own text and the hidden fields stay
        ' empty.
        TestSite.SetSettings(False)
        site.Open(TestSite.AddPatient(30))

        Assert.Equal("Arterial pH", site.Driver.FindElement(By.Id("DivArterialpH")).Text)
        Assert.Equal("Serum Sodium[mmol/L]", site.Driver.FindElement(By.Id("DivSerumSodium")).Text)
        Assert.Equal("", site.Value("hdnSerumSodium"))
    End Sub

    <Fact>
    Public Sub LatestLabResultsFillTheLabCards()
        TestSite.SetSettings(True)
        Dim patient = TestSite.AddPatient(30)
        ' Today's 170 outranks the 140 from two days earlier, so sodium lands in 160-179.
        AddLabResult(patient.PtNo, "NA", "170", Nothing, 0)
        AddLabResult(patient.PtNo, "NA", "140", Nothing, 2)
        ' Potassium has only ResultB (6.2), yet it still fills 6-6.9.
        AddLabResult(patient.PtNo, "K", Nothing, "6.2", 0)
        ' A WBC of 12 falls in 3-14.9.
        AddLabResult(patient.PtNo, "WBC", "12", Nothing, 0)
        site.Open(patient)

        Assert.Equal("160-179", site.Chosen("selSerumSodium"))
        Assert.Equal("6-6.9", site.Chosen("selSerumPotassium"))
        Assert.Equal("3-14.9", site.Chosen("selWBC"))
        ' There is no PH result, so the card stays on "-select-".
        Assert.Equal("-select-", site.Chosen("selArterialpH"))
    End Sub

    <Fact>
    Public Sub AgeFillsTheAgeCard()
        ' An age of 67 falls in the 65-75 band, and no settings row is needed for it.
        site.Open(TestSite.AddPatient(67))

        Assert.Equal("65-75", site.Chosen("selAge"))
    End Sub

    <Fact>
    Public Sub LatestVitalsFillTheVitalCards()
        Dim patient = TestSite.AddPatient(30)
        ' Today's readings outrank yesterday's: 35 gives 34-35.9, a rate of 45 gives 40-54, and 8
        ' breaths give 6-9.
        TestSite.AddVitals(patient.IpNo, 35D, 45, 8, 0)
        TestSite.AddVitals(patient.IpNo, 37D, 80, 16, 1)
        site.Open(patient)

        Assert.Equal("34-35.9", site.Chosen("selTempRectal"))
        Assert.Equal("40-54", site.Chosen("selHeartRate"))
        Assert.Equal("6-9", site.Chosen("selRespiratoryRate"))
    End Sub

    <Fact>
    Public Sub SavedScoreWinsOverRecords()
        TestSite.SetSettings(True)
        Dim patient = TestSite.AddPatient(30)
        TestSite.AddVitals(patient.IpNo, 37D, 80, 16, 0)
        AddLabResult(patient.PtNo, "NA", "140", Nothing, 0)
        ' The saved options beat today's records, so sodium shows "<=110" rather than 140's band.
        ' HeartRate is absent from the saved row.
        TestSite.Sql("INSERT INTO PatientApacheScore (PtNo, Temprature, Mean, SerumSodium, Age, ChronicOrgan, ApacheScore, DeathRate) " &
                     "VALUES (@p0, '>=41', '50-69', '<=110', '>=75', 'and elective postoperative', 18, 29.8)", patient.PtNo)
        ' The key is captured so the page can be checked to carry it for a later update.
        Dim apaKey = TestSite.Sql("SELECT MAX(ApaKey) FROM PatientApacheScore WHERE PtNo = @p0", patient.PtNo)
        site.Open(patient)

        Assert.Equal(">=41", site.Chosen("selTempRectal"))
        Assert.Equal("50-69", site.Chosen("selMAP"))
        Assert.Equal("<=110", site.Chosen("selSerumSodium"))
        Assert.Equal(">=75", site.Chosen("selAge"))
        Assert.Equal("and elective postoperative", site.Chosen("selChronicOrganInsufficiency"))
        ' The saved row has no heart rate, so the card still comes from the vitals: 80 falls in
        ' 70-109.
        Assert.Equal("70-109", site.Chosen("selHeartRate"))
        Assert.Equal("18", site.Value("txtTotalApacheScore"))
        Assert.Equal("29.8", site.Value("txtPredictedDeathPercent"))
        Assert.Equal(apaKey.ToString(), site.Value("hdnApaKey"))
    End Sub

    ' A value on each side of a band edge, where the code decides it.
    <Theory>
    <InlineData("tempertre", "38.4", "selTempRectal", "36-38.4")>
    <InlineData("tempertre", "38.5", "selTempRectal", "38.5-38.9")>
    <InlineData("tempertre", "40.9", "selTempRectal", "39-40.9")>
    <InlineData("tempertre", "41", "selTempRectal", ">=41")>
    <InlineData("NA", "110", "selSerumSodium", "<=110")>
    <InlineData("NA", "111", "selSerumSodium", "111-119")>
    <InlineData("CRWO", "53", "selSerumCreatinineWOARF", "<0.6.....54")>
    <InlineData("CRWO", "54", "selSerumCreatinineWOARF", "0.6-1.4.....54-129")>
    <InlineData("PH", "7.14", "selArterialpH", "<7.15")>
    <InlineData("PH", "7.15", "selArterialpH", "7.15-7.24")>
    Public Sub ValueOnEachSideOfABandEdge(ByVal source As String, ByVal value As String, ByVal selectId As String, ByVal expected As String)
        ' The settings row is needed so that each lab card has a code for the row to match.
        TestSite.SetSettings(True)
        Dim patient = TestSite.AddPatient(30)
        If source = "tempertre" Then
            ' The invariant culture keeps "38.4" from being read with a comma as the decimal
            ' separator.
            TestSite.AddVitals(patient.IpNo, Decimal.Parse(value, Globalization.CultureInfo.InvariantCulture), 80, 16, 0)
        Else
            AddLabResult(patient.PtNo, source, value, Nothing, 0)
        End If
        site.Open(patient)

        ' For example, 38.4 stays in 36-38.4 and 38.5 moves up to 38.5-38.9. A creatinine of 53 is
        ' below the band that starts at 54.
        Assert.Equal(expected, site.Chosen(selectId))
    End Sub
End Class
