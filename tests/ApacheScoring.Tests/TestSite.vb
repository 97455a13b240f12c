Imports MySqlConnector
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports Xunit

' The started site (start.sh), its MariaDB database and one headless Chromium for all tests.
Public Class TestSite
    Implements IDisposable

    Public Shared ReadOnly BaseUrl As String = If(Environment.GetEnvironmentVariable("APACHE_URL"), "http://127.0.0.1:8080")
    Private Shared ReadOnly Db As String = If(Environment.GetEnvironmentVariable("APACHE_DB"), "Server=127.0.0.1;Database=emr;User ID=emr;Password=emr")

    Public ReadOnly Driver As IWebDriver

    Public Sub New()
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-background-networking",
                             "--disable-component-update", "--disable-sync", "--no-first-run")
        Driver = New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin"), options)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Driver.Quit()
    End Sub

    ' Runs sql with values as @p0, @p1, ...; returns the first column of the first row, if any.
    Public Shared Function Sql(ByVal text As String, ParamArray values() As Object) As Object
        Using cn As New MySqlConnection(Db), cmd As New MySqlCommand(text, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' A new patient of the given age with a visit (room R1, bed B1); returns the patient and visit numbers.
    Public Shared Function AddPatient(ByVal age As Integer) As (PtNo As String, IpNo As String)
        Dim id As String = Guid.NewGuid().ToString("N").Substring(0, 12)
        Sql("INSERT INTO Patient (PTN_NO, PTN_NAME, PTN_DAYAGE) VALUES (@p0, 'Test', @p1)", "P" & id, age)
        Sql("INSERT INTO InPatient (IpNo, PtNo, RMallSlno, BedCode) VALUES (@p0, @p1, 'R1', 'B1')", "V" & id, "P" & id)
        Return ("P" & id, "V" & id)
    End Function

    ' Vitals of the visit, taken daysAgo days ago.
    Public Shared Sub AddVitals(ByVal ipNo As String, ByVal temperature As Decimal, ByVal heartRate As Integer, ByVal respiratoryRate As Integer, ByVal daysAgo As Integer)
        Sql("INSERT INTO Vitals (IpNo, tempertre, HeartPulse, Respr, VitalDate) VALUES (@p0, @p1, @p2, @p3, NOW() - INTERVAL @p4 DAY)",
            ipNo, temperature, heartRate, respiratoryRate, daysAgo)
    End Sub

    ' The settings row naming each lab card "<code> test", or none.
    Public Shared Sub SetSettings(ByVal withRow As Boolean)
        Sql("DELETE FROM ApacheSettings")
        If withRow Then
            Sql("INSERT INTO ApacheSettings VALUES ('PH', 'PH test', 'NA', 'NA test', 'K', 'K test', 'CRW', 'CRW test', " &
                "'CRWO', 'CRWO test', 'HCT', 'HCT test', 'WBC', 'WBC test')")
        End If
    End Sub

    Public Sub Open(ByVal patient As (PtNo As String, IpNo As String))
        Driver.Navigate().GoToUrl($"{BaseUrl}/EMR/ApacheScoringSystem.aspx?Pt_No={patient.PtNo}&IpNo={patient.IpNo}&DoCode=D1")
    End Sub

    Public Function Chosen(ByVal selectId As String) As String
        Return Driver.FindElement(By.CssSelector($"#{selectId} option:checked")).Text
    End Function

    Public Sub Choose(ByVal selectId As String, ByVal optionText As String)
        Driver.FindElement(By.XPath($"//select[@id='{selectId}']/option[text()='{optionText}']")).Click()
    End Sub

    Public Function Value(ByVal id As String) As String
        Return Driver.FindElement(By.Id(id)).GetDomProperty("value")
    End Function

    ' Waits up to ten seconds for the condition; fails the test if it never holds.
    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean), ByVal what As String)
        Dim until As Date = Date.Now.AddSeconds(10)
        Do Until condition()
            If Date.Now > until Then Assert.Fail("Timed out waiting for " & what)
            Threading.Thread.Sleep(100)
        Loop
    End Sub
End Class

<CollectionDefinition("Site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of TestSite)
End Class
