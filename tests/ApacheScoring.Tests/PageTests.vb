Imports OpenQA.Selenium
Imports Xunit

''' <summary>
''' Every class in the "Site" collection shares one TestSite browser and runs one at a time, so
''' database rows such as the settings row carry over between tests.
''' </summary>
<Collection("Site")>
Public Class PageTests
    Private ReadOnly site As TestSite

    Public Sub New(ByVal site As TestSite)
        Me.site = site
    End Sub

    ''' <summary>
    ''' These are the 17 select ids. The case of "Sel" versus "sel" must match the page, because id
    ''' lookup is case-sensitive.
    ''' </summary>
    Public Shared ReadOnly ScoreCards As String() = {"selTempRectal", "selMAP", "selHeartRate", "selRespiratoryRate",
        "SelFIO2Morethan05", "SelFIO2Lessthan05", "selSerumHCO3", "selArterialpH", "selSerumSodium", "selSerumPotassium",
        "selHaematocrit", "selSerumCreatinineWIARF", "selSerumCreatinineWOARF", "selWBC", "SelGlasgowComaScore", "selAge",
        "selChronicOrganInsufficiency"}

    <Fact>
    Public Sub PageOpensWithEveryScoreCardAndButton()
        ' Clearing the settings row makes the test independent of whatever row a previous test
        ' left.
        TestSite.SetSettings(False)
        site.Open(TestSite.AddPatient(30))

        Assert.Equal("APACHE II Scoring", site.Driver.Title)
        For Each id In ScoreCards
            ' The select is found by id, and then the XPath climbs to the card div around it.
            Dim card As IWebElement = site.Driver.FindElement(By.Id(id)).FindElement(By.XPath("ancestor::div[contains(@class,'divScoreCard')]"))
            Assert.True(card.Displayed, id)
            Assert.NotEmpty(card.FindElement(By.ClassName("divScoreCardLabel")).Text)
        Next
        Assert.True(site.Driver.FindElement(By.Id("btSave")).Displayed)
        Assert.True(site.Driver.FindElement(By.Id("btPrint")).Displayed)
    End Sub
End Class
