Imports System.Web.Services
Imports System.Web.Script.Services

Imports System.Data
Imports System.Data.SqlClient

Imports System.Linq
Imports System.Web
Imports System.Web.Security
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebControl
Imports System.Web.UI.HtmlControls

Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain

Partial Class EMR_ApacheScoringSystem
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Shared helper used by validation, save and update to push client-side ShowError calls into
    ''' the rendered page.
    ''' </summary>
    Dim _genFun As New GenFunction

#Region "Private Methods"
    Private Sub SetOtherDefaultData()

    End Sub
    ''' <summary>
    ''' Reads the first row of the Apache settings and, for each lab test that has a configured
    ''' code, sets its label text and copies the code into a hidden field. GetPatientApacheScore
    ''' later passes these hidden codes to GetResultForTest to find the patient's lab results. A
    ''' test whose code column is null keeps its markup label and an empty hidden code, so its
    ''' dropdown is never filled from labs.
    ''' </summary>
    Private Sub ChangeLabelFromSettingAndAddResultTableValue()
        Dim objSetting As New SettingsBLL()
        Dim dtSetting As New DataTable
        dtSetting = objSetting.GetApacheSettings("")

        ' With no settings row, every hidden test code stays empty and only the vitals and age
        ' dropdowns can be auto-filled.
        If dtSetting.Rows.Count > 0 Then
            If Not IsDBNull(dtSetting.Rows(0)("ArterialpHCode")) Then
                DivArterialpH.InnerHtml = dtSetting.Rows(0)("ArterialpHName")
                hdnArterialpH.Value = dtSetting.Rows(0)("ArterialpHCode")
            End If
            If Not IsDBNull(dtSetting.Rows(0)("SerumSodiumCode")) Then
                DivSerumSodium.InnerHtml = dtSetting.Rows(0)("SerumSodiumName")
                hdnSerumSodium.Value = dtSetting.Rows(0)("SerumSodiumCode")
            End If
            If Not IsDBNull(dtSetting.Rows(0)("SerumPotassiumCode")) Then
                DivSerumPotassium.InnerHtml = dtSetting.Rows(0)("SerumPotassiumName")
                hdnSerumPotassium.Value = dtSetting.Rows(0)("SerumPotassiumCode")
            End If

            ' Creatinine with and without acute renal failure have separate codes and labels, so
            ' each feeds its own dropdown.
            If Not IsDBNull(dtSetting.Rows(0)("SerumCreatinineWithCode")) Then
                DivSerumCreatinineWith.InnerHtml = dtSetting.Rows(0)("SerumCreatinineWithName")
                hdnSerumCreatinineWith.Value = dtSetting.Rows(0)("SerumCreatinineWithCode")
            End If

            If Not IsDBNull(dtSetting.Rows(0)("SerumCreatinineWithOutCode")) Then
                DivSerumCreatinineWithout.InnerHtml = dtSetting.Rows(0)("SerumCreatinineWithOutName")
                hdnSerumCreatinineWithOut.Value = dtSetting.Rows(0)("SerumCreatinineWithOutCode")
            End If
            If Not IsDBNull(dtSetting.Rows(0)("HaematocritCode")) Then
                DivHaematocrit.InnerHtml = dtSetting.Rows(0)("HaematocritName")
                hdnHaematocrit.Value = dtSetting.Rows(0)("HaematocritCode")
            End If
            If Not IsDBNull(dtSetting.Rows(0)("WBCCode")) Then
                DivWBC.InnerHtml = dtSetting.Rows(0)("WBCName")
                hdnWBC.Value = dtSetting.Rows(0)("WBCCode")
            End If

        End If
    End Sub
    ''' <summary>
    ''' Returns the first lab result row whose PDCODE equals the given code, taking ResultA when it
    ''' holds a value and falling back to ResultB. Single quotes are doubled so the code can sit
    ''' inside the DataTable.Select filter, e.g. A'B becomes PDCODE='A''B'. An empty code, no
    ''' matching row, or both results null all give an empty string, which callers read as "no lab
    ''' value to map".
    ''' </summary>
    Private Function GetResultForTest(ByVal _dt As DataTable, ByVal _pdCode As String) As String
        If String.IsNullOrEmpty(_pdCode) Then
            Return ""
        Else
            Dim dr As DataRow = _dt.Select("PDCODE='" + _pdCode.Replace("'", "''") + "'").FirstOrDefault()
            If (Not IsNothing(dr)) Then
                If (Not IsDBNull(dr("ResultA"))) Then
                    Return dr("ResultA").ToString()
                ElseIf (Not IsDBNull(dr("ResultB"))) Then
                    Return dr("ResultB").ToString()
                End If
            End If
            Return ""
        End If

    End Function
    ''' <summary>
    ''' Loads the patient's saved Apache record (keyed by Pt_No from the query string) into the
    ''' hidden keys and dropdowns. It then fills any dropdown still at index 0 from lab results,
    ''' patient age and vitals. Saved selections are applied first, so stored choices always win
    ''' over values derived from fresh readings. Each derived value is placed in a band by an
    ''' If/ElseIf chain, and the band's position becomes the dropdown index.
    ''' </summary>
    Private Sub GetPatientApacheScore()
        Dim age As Short
        Dim objApacheIIBLL As New ApacheIIBLL()
        Dim objApacheIIDto As New ApacheIIDto
        Dim dtPatApacheScoreInfo As DataTable
        Dim dtAge As DataTable
        Dim objPatientBLL As New PatientBLL
        dtAge = New DataTable

        Dim resultInNumber As Double

        Dim ageInString As String = ""
        objApacheIIDto.PtNo = Request.QueryString("Pt_No")

        dtPatApacheScoreInfo = New DataTable
        ' Lab results are fetched up front, whether or not a saved record exists, because the lab
        ' auto-fill below runs in both cases.
        dtPatApacheScoreInfo = objApacheIIBLL.GetPatientApacheScore(objApacheIIDto)
        Dim dtTestResult As New DataTable
        dtTestResult = objApacheIIBLL.GetDtTestResult(Request("Pt_No"))

        If dtPatApacheScoreInfo.Rows.Count > 0 Then
            ' These assignments run after Page_Load has filled the same hidden fields from the
            ' query string, so a saved record's VscSlno, DoCode, RmSlno and BdCode replace them. A
            ' non-empty ApaKey later makes the save button update rather than insert.
            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("ApaKey")) Then
                hdnApaKey.Value = dtPatApacheScoreInfo.Rows(0)("ApaKey")
            End If
            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("VscSlno")) Then
                hdnVscSlno.Value = dtPatApacheScoreInfo.Rows(0)("VscSlno")
            End If
            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("DoCode")) Then
                hdnDoCode.Value = dtPatApacheScoreInfo.Rows(0)("DoCode")
            End If
            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("RmSlno")) Then
                hdnRmCode.Value = dtPatApacheScoreInfo.Rows(0)("RmSlno")
            End If
            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("BdCode")) Then
                hdnBdCode.Value = dtPatApacheScoreInfo.Rows(0)("BdCode")
            End If

            ' Each stored value is the text of the option chosen at save time. FindByText needs an
            ' exact text match, so the stored text, with its spaces removed here, must equal an
            ' item's text. Temperature and chronic organ text are matched without removing spaces.
            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("Temprature")) Then
                selTempRectal.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("Temprature")).Selected = True
            End If
            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("Mean")) Then
                selMAP.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("Mean").ToString().Replace(" ", "")).Selected = True
            End If
            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("HeartRate")) Then
                selHeartRate.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("HeartRate").ToString().Replace(" ", "")).Selected = True
            End If
            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("RespitoryRate")) Then
                selRespiratoryRate.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("RespitoryRate").ToString().Replace(" ", "")).Selected = True
            End If
            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("Fio2")) Then
                SelFIO2Morethan05.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("Fio2").ToString().Replace(" ", "")).Selected = True
            End If
            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("Fio2PaO2")) Then
                SelFIO2Lessthan05.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("Fio2PaO2").ToString().Replace(" ", "")).Selected = True
            End If
            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("Abgs")) Then
                selSerumHCO3.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("Abgs").ToString().Replace(" ", "")).Selected = True
            End If
            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("ArtrtialPh")) Then
                selArterialpH.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("ArtrtialPh").ToString().Replace(" ", "")).Selected = True
            End If

            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("SerumSodium")) Then
                selSerumSodium.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("SerumSodium").ToString().Replace(" ", "")).Selected = True
            End If

            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("SerumPottasium")) Then
                selSerumPotassium.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("SerumPottasium").ToString().Replace(" ", "")).Selected = True
            End If

            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("Haematocrit")) Then
                selHaematocrit.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("Haematocrit").ToString().Replace(" ", "")).Selected = True
            End If

            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("SerumCreatWith")) Then
                selSerumCreatinineWIARF.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("SerumCreatWith").ToString().Replace(" ", "")).Selected = True
            End If

            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("SerumCreateWithout")) Then
                selSerumCreatinineWOARF.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("SerumCreateWithout").ToString().Replace(" ", "")).Selected = True
            End If

            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("Wbc")) Then
                selWBC.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("Wbc").ToString().Replace(" ", "")).Selected = True
            End If

            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("Glasgow")) Then
                SelGlasgowComaScore.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("Glasgow").ToString().Replace(" ", "")).Selected = True
            End If

            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("Age")) Then
                selAge.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("Age").ToString().Replace(" ", "")).Selected = True
            End If

            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("ChronicOrgan")) Then
                selChronicOrganInsufficiency.Items.FindByText(dtPatApacheScoreInfo.Rows(0)("ChronicOrgan")).Selected = True
            End If

            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("ApacheScore")) Then
                ' The total is shown rounded to a whole number, e.g. 17.6 shows as 18. The death
                ' rate below keeps two decimals, e.g. 35.4967 shows as 35.5.
                txtTotalApacheScore.Value = Math.Round(Convert.ToDouble(dtPatApacheScoreInfo.Rows(0)("ApacheScore")), 0)
            End If

            If Not IsDBNull(dtPatApacheScoreInfo.Rows(0)("DeathRate")) Then
                txtPredictedDeathPercent.Value = Math.Round(Convert.ToDouble(dtPatApacheScoreInfo.Rows(0)("DeathRate").ToString().Replace(" ", "")), 2)
            End If
        End If

        Dim result As String
        ' Index 0 is treated as "nothing chosen", so lab mapping only runs when no saved selection
        ' set the dropdown. Example: a pH result of 7.30 fails the 7.15 and 7.25 tests and meets
        ' >= 7.25 and < 7.33, so index 3 is selected.
        If selArterialpH.SelectedIndex = 0 Then
            result = GetResultForTest(dtTestResult, hdnArterialpH.Value)
            If (Not (String.IsNullOrEmpty(result))) Then
                resultInNumber = Convert.ToDouble(result)
                If resultInNumber < 7.15 Then
                    selArterialpH.SelectedIndex = 1
                ElseIf resultInNumber >= 7.15 And resultInNumber < 7.25 Then
                    selArterialpH.SelectedIndex = 2
                ElseIf resultInNumber >= 7.25 And resultInNumber < 7.33 Then
                    selArterialpH.SelectedIndex = 3
                ElseIf resultInNumber >= 7.33 And resultInNumber < 7.5 Then
                    selArterialpH.SelectedIndex = 4
                ElseIf resultInNumber >= 7.5 And resultInNumber < 7.6 Then
                    selArterialpH.SelectedIndex = 5
                ElseIf resultInNumber >= 7.6 And resultInNumber < 7.7 Then
                    selArterialpH.SelectedIndex = 6
                ElseIf resultInNumber >= 7.7 Then
                    selArterialpH.SelectedIndex = 7
                Else
                    selArterialpH.SelectedIndex = 0
                End If
            End If
        End If

        ' Sodium bands step through 111, 120, 130, 150, 155, 160 and 180. Example: 135 is >= 130
        ' and < 150, so index 4 is selected.
        If selSerumSodium.SelectedIndex = 0 Then
            result = GetResultForTest(dtTestResult, hdnSerumSodium.Value)
            If (Not (String.IsNullOrEmpty(result))) Then
                resultInNumber = Convert.ToDouble(result)
                If resultInNumber < 111 Then
                    selSerumSodium.SelectedIndex = 1
                ElseIf resultInNumber >= 111 And resultInNumber < 120 Then
                    selSerumSodium.SelectedIndex = 2
                ElseIf resultInNumber >= 120 And resultInNumber < 130 Then
                    selSerumSodium.SelectedIndex = 3
                ElseIf resultInNumber >= 130 And resultInNumber < 150 Then
                    selSerumSodium.SelectedIndex = 4
                ElseIf resultInNumber >= 150 And resultInNumber < 155 Then
                    selSerumSodium.SelectedIndex = 5
                ElseIf resultInNumber >= 155 And resultInNumber < 160 Then
                    selSerumSodium.SelectedIndex = 6
                ElseIf resultInNumber >= 160 And resultInNumber < 180 Then
                    selSerumSodium.SelectedIndex = 7
                ElseIf resultInNumber >= 180 Then
                    selSerumSodium.SelectedIndex = 8
                Else
                    selSerumSodium.SelectedIndex = 0
                End If
            End If
        End If
        ' Example: a potassium of 5.7 is >= 5.5 and < 6, which selects index 5. Every value falls
        ' in exactly one half-open band, so the result depends only on the number.
        If selSerumPotassium.SelectedIndex = 0 Then
            result = GetResultForTest(dtTestResult, hdnSerumPotassium.Value)
            If (Not (String.IsNullOrEmpty(result))) Then
                resultInNumber = Convert.ToDouble(result)
                If resultInNumber < 2.5 Then
                    selSerumPotassium.SelectedIndex = 1
                ElseIf resultInNumber >= 2.5 And resultInNumber < 3 Then
                    selSerumPotassium.SelectedIndex = 2
                ElseIf resultInNumber >= 3 And resultInNumber < 3.5 Then
                    selSerumPotassium.SelectedIndex = 3
                ElseIf resultInNumber >= 3.5 And resultInNumber < 5.5 Then
                    selSerumPotassium.SelectedIndex = 4
                ElseIf resultInNumber >= 5.5 And resultInNumber < 6 Then
                    selSerumPotassium.SelectedIndex = 5
                ElseIf resultInNumber >= 6 And resultInNumber < 7 Then
                    selSerumPotassium.SelectedIndex = 6
                ElseIf resultInNumber >= 7 Then
                    selSerumPotassium.SelectedIndex = 7
                Else
                    selSerumPotassium.SelectedIndex = 0
                End If
            End If
        End If

        ' Haematocrit uses six bands. Example: 45 is >= 30 and < 46, so index 3 is selected.
        If selHaematocrit.SelectedIndex = 0 Then
            result = GetResultForTest(dtTestResult, hdnHaematocrit.Value)
            If (Not (String.IsNullOrEmpty(result))) Then
                resultInNumber = Convert.ToDouble(result)
                If resultInNumber < 20 Then
                    selHaematocrit.SelectedIndex = 1
                ElseIf resultInNumber >= 20 And resultInNumber < 30 Then
                    selHaematocrit.SelectedIndex = 2
                ElseIf resultInNumber >= 30 And resultInNumber < 46 Then
                    selHaematocrit.SelectedIndex = 3
                ElseIf resultInNumber >= 46 And resultInNumber < 50 Then
                    selHaematocrit.SelectedIndex = 4
                ElseIf resultInNumber >= 50 And resultInNumber < 60 Then
                    selHaematocrit.SelectedIndex = 5
                ElseIf resultInNumber >= 60 Then
                    selHaematocrit.SelectedIndex = 6
                Else
                    selHaematocrit.SelectedIndex = 0
                End If
            End If
        End If


        ' Both creatinine dropdowns use the same thresholds (54, 130, 170, 305) but read different
        ' test codes. Example: 150 is >= 130 and < 170, so index 3 is selected.
        If selSerumCreatinineWIARF.SelectedIndex = 0 Then
            result = GetResultForTest(dtTestResult, hdnSerumCreatinineWith.Value)
            If (Not (String.IsNullOrEmpty(result))) Then
                resultInNumber = Convert.ToDouble(result)
                If resultInNumber < 54 Then
                    selSerumCreatinineWIARF.SelectedIndex = 1
                ElseIf resultInNumber >= 54 And resultInNumber < 130 Then
                    selSerumCreatinineWIARF.SelectedIndex = 2
                ElseIf resultInNumber >= 130 And resultInNumber < 170 Then
                    selSerumCreatinineWIARF.SelectedIndex = 3
                ElseIf resultInNumber >= 170 And resultInNumber < 305 Then
                    selSerumCreatinineWIARF.SelectedIndex = 4
                ElseIf resultInNumber >= 305 Then
                    selSerumCreatinineWIARF.SelectedIndex = 5
                Else
                    selSerumCreatinineWIARF.SelectedIndex = 0
                End If
            End If
        End If

        If selSerumCreatinineWOARF.SelectedIndex = 0 Then
            result = GetResultForTest(dtTestResult, hdnSerumCreatinineWithOut.Value)
            If (Not (String.IsNullOrEmpty(result))) Then
                resultInNumber = Convert.ToDouble(result)
                If resultInNumber < 54 Then
                    selSerumCreatinineWOARF.SelectedIndex = 1
                ElseIf resultInNumber >= 54 And resultInNumber < 130 Then
                    selSerumCreatinineWOARF.SelectedIndex = 2
                ElseIf resultInNumber >= 130 And resultInNumber < 170 Then
                    selSerumCreatinineWOARF.SelectedIndex = 3
                ElseIf resultInNumber >= 170 And resultInNumber < 305 Then
                    selSerumCreatinineWOARF.SelectedIndex = 4
                ElseIf resultInNumber >= 305 Then
                    selSerumCreatinineWOARF.SelectedIndex = 5
                Else
                    selSerumCreatinineWOARF.SelectedIndex = 0
                End If
            End If
        End If

        ' Example: a WBC of 12 is >= 3 and < 15, so index 3 is selected.
        If selWBC.SelectedIndex = 0 Then
            result = GetResultForTest(dtTestResult, hdnWBC.Value)
            If (Not (String.IsNullOrEmpty(result))) Then
                resultInNumber = Convert.ToDouble(result)
                If resultInNumber < 1 Then
                    selWBC.SelectedIndex = 1
                ElseIf resultInNumber >= 1 And resultInNumber < 3 Then
                    selWBC.SelectedIndex = 2
                ElseIf resultInNumber >= 3 And resultInNumber < 15 Then
                    selWBC.SelectedIndex = 3
                ElseIf resultInNumber >= 15 And resultInNumber < 20 Then
                    selWBC.SelectedIndex = 4
                ElseIf resultInNumber >= 20 And resultInNumber < 40 Then
                    selWBC.SelectedIndex = 5
                ElseIf resultInNumber >= 40 Then
                    selWBC.SelectedIndex = 6
                Else
                    selWBC.SelectedIndex = 0
                End If
            End If
        End If

        ' Age comes from the patient record rather than from lab results, and that record must
        ' have at least one row. A null PTN_DAYAGE leaves ageInString empty, so no band is chosen.
        ' The value is converted to a 16-bit integer, so it must be a whole number.
        If selAge.SelectedIndex = 0 Then
            dtAge = objPatientBLL.GetPatientById(Request("Pt_No"), "", "", "", "")
            If (Not IsDBNull(dtAge.Rows(0)("PTN_DAYAGE"))) Then


                ageInString = CType(dtAge.Rows(0)("PTN_DAYAGE"), String)


            End If
            If (Not (String.IsNullOrEmpty(ageInString))) Then
                age = Convert.ToInt16(ageInString)

                ' Example: age 60 fails <= 44 and 45 to 54, then meets 55 to 64, so index 3 is
                ' selected.
                If age <= 44 Then
                    selAge.SelectedIndex = 1
                ElseIf age >= 45 And age <= 54 Then
                    selAge.SelectedIndex = 2
                ElseIf age >= 55 And age <= 64 Then
                    selAge.SelectedIndex = 3
                ElseIf age >= 65 And age <= 74 Then
                    selAge.SelectedIndex = 4
                ElseIf age >= 75 Then
                    selAge.SelectedIndex = 5
                End If
            End If

        End If

        Dim dtVitals As New DataTable()
        ' Vitals are looked up by IpNo, not Pt_No, and only their first row is read. With no rows,
        ' temperature, heart rate and respiratory rate stay at index 0.
        dtVitals = objApacheIIBLL.GetDtVitals(Request("IpNo"))
        If selTempRectal.SelectedIndex = 0 Then
            If (dtVitals.Rows.Count > 0) Then
                If Not IsDBNull(dtVitals.Rows(0)("tempertre")) Then
                    result = CType(dtVitals.Rows(0)("tempertre"), String)
                    If (Not (String.IsNullOrEmpty(result))) Then
                        resultInNumber = Convert.ToDouble(result)
                        ' Temperature bands use inclusive one-decimal edges. Example: 37.0 falls
                        ' in 36 to 38.4, so index 5 is selected. A reading between two edges, such
                        ' as 29.95, matches no band and ends at index 0.
                        If resultInNumber <= 29.9 Then
                            selTempRectal.SelectedIndex = 1
                        ElseIf resultInNumber >= 30 And resultInNumber <= 31.9 Then
                            selTempRectal.SelectedIndex = 2
                        ElseIf resultInNumber >= 32 And resultInNumber <= 33.9 Then
                            selTempRectal.SelectedIndex = 3
                        ElseIf resultInNumber >= 34 And resultInNumber <= 35.9 Then
                            selTempRectal.SelectedIndex = 4
                        ElseIf resultInNumber >= 36 And resultInNumber <= 38.4 Then
                            selTempRectal.SelectedIndex = 5
                        ElseIf resultInNumber >= 38.5 And resultInNumber <= 38.9 Then
                            selTempRectal.SelectedIndex = 6
                        ElseIf resultInNumber >= 39 And resultInNumber <= 40.9 Then
                            selTempRectal.SelectedIndex = 7
                        ElseIf resultInNumber >= 41 Then
                            selTempRectal.SelectedIndex = 8
                        Else
                            selTempRectal.SelectedIndex = 0
                        End If
                    End If
                End If
            End If
        End If

        If selHeartRate.SelectedIndex = 0 Then
            If (dtVitals.Rows.Count > 0) Then
                If (Not IsDBNull(dtVitals.Rows(0)("HeartPulse"))) Then
                    result = CType(dtVitals.Rows(0)("HeartPulse"), String)
                    If (Not (String.IsNullOrEmpty(result))) Then
                        resultInNumber = Convert.ToDouble(result)
                        ' Example: a pulse of 115 falls in 110 to 139, so index 5 is selected. The
                        ' edges are whole numbers, so a fractional reading such as 39.5 matches no
                        ' band and stays at index 0.
                        If resultInNumber <= 39 Then
                            selHeartRate.SelectedIndex = 1
                        ElseIf resultInNumber >= 40 And resultInNumber <= 54 Then
                            selHeartRate.SelectedIndex = 2
                        ElseIf resultInNumber >= 55 And resultInNumber <= 69 Then
                            selHeartRate.SelectedIndex = 3
                        ElseIf resultInNumber >= 70 And resultInNumber <= 109 Then
                            selHeartRate.SelectedIndex = 4
                        ElseIf resultInNumber >= 110 And resultInNumber <= 139 Then
                            selHeartRate.SelectedIndex = 5
                        ElseIf resultInNumber >= 140 And resultInNumber <= 179 Then
                            selHeartRate.SelectedIndex = 6
                        ElseIf resultInNumber >= 180 Then
                            selHeartRate.SelectedIndex = 7
                        Else
                            selHeartRate.SelectedIndex = 0
                        End If
                    End If
                End If
            End If
        End If

        If selRespiratoryRate.SelectedIndex = 0 Then
            If (dtVitals.Rows.Count > 0) Then
                If (Not IsDBNull(dtVitals.Rows(0)("Respr"))) Then
                    result = CType(dtVitals.Rows(0)("Respr"), String)
                    If (Not (String.IsNullOrEmpty(result))) Then
                        resultInNumber = Convert.ToDouble(result)
                        ' Example: 20 breaths falls in 12 to 24, so index 4 is selected.
                        If resultInNumber <= 5 Then
                            selRespiratoryRate.SelectedIndex = 1
                        ElseIf resultInNumber >= 6 And resultInNumber <= 9 Then
                            selRespiratoryRate.SelectedIndex = 2
                        ElseIf resultInNumber >= 10 And resultInNumber <= 11 Then
                            selRespiratoryRate.SelectedIndex = 3
                        ElseIf resultInNumber >= 12 And resultInNumber <= 24 Then
                            selRespiratoryRate.SelectedIndex = 4
                        ElseIf resultInNumber >= 25 And resultInNumber <= 34 Then
                            selRespiratoryRate.SelectedIndex = 5
                        ElseIf resultInNumber >= 35 And resultInNumber <= 49 Then
                            selRespiratoryRate.SelectedIndex = 6
                        ElseIf resultInNumber >= 50 Then
                            selRespiratoryRate.SelectedIndex = 7
                        Else
                            selRespiratoryRate.SelectedIndex = 0
                        End If
                    End If
                End If
            End If
        End If
    End Sub

#End Region
#Region "Page Methods"
    ''' <summary>
    ''' Copies the hidden keys, the hospital code from session and the text of every dropdown into
    ''' the DTO. The option text "-select-" is stored as an empty string. Because the option text
    ''' itself is saved, GetPatientApacheScore can restore the choice later by matching the text.
    ''' Any exception makes the function return False, leaving the DTO partly filled.
    ''' </summary>
    Private Function FillPatientApacheScore(ByRef _ApacheDto As ApacheIIDto) As Boolean

        Try
            _ApacheDto.PtNo = hdnPtNo.Value
            _ApacheDto.VscSlno = hdnVscSlno.Value
            _ApacheDto.DoCode = hdnDoCode.Value
            _ApacheDto.ApaKey = hdnApaKey.Value
            _ApacheDto.RmSlno = hdnRmCode.Value
            _ApacheDto.BdCode = hdnBdCode.Value
            ' The hospital code comes from session state, not from the page, so it reflects the
            ' logged-in context at save time.
            _ApacheDto.MultiHospitalCode = Session("HoCode")
            _ApacheDto.Temprature = IIf(selTempRectal.Items(selTempRectal.SelectedIndex).Text = "-select-", "", selTempRectal.Items(selTempRectal.SelectedIndex).Text)
            _ApacheDto.Mean = IIf(selMAP.Items(selMAP.SelectedIndex).Text = "-select-", "", selMAP.Items(selMAP.SelectedIndex).Text)
            _ApacheDto.HeartRate = IIf(selHeartRate.Items(selHeartRate.SelectedIndex).Text = "-select-", "", selHeartRate.Items(selHeartRate.SelectedIndex).Text)
            _ApacheDto.RespitoryRate = IIf(selRespiratoryRate.Items(selRespiratoryRate.SelectedIndex).Text = "-select-", "", selRespiratoryRate.Items(selRespiratoryRate.SelectedIndex).Text)

            _ApacheDto.Fio2 = IIf(SelFIO2Morethan05.Items(SelFIO2Morethan05.SelectedIndex).Text = "-select-", "", SelFIO2Morethan05.Items(SelFIO2Morethan05.SelectedIndex).Text)
            _ApacheDto.Fio2PaO2 = IIf(SelFIO2Lessthan05.Items(SelFIO2Lessthan05.SelectedIndex).Text = "-select-", "", SelFIO2Lessthan05.Items(SelFIO2Lessthan05.SelectedIndex).Text)

            _ApacheDto.Abgs = IIf(selSerumHCO3.Items(selSerumHCO3.SelectedIndex).Text = "-select-", "", selSerumHCO3.Items(selSerumHCO3.SelectedIndex).Text)
            _ApacheDto.ArtrtialPh = IIf(selArterialpH.Items(selArterialpH.SelectedIndex).Text = "-select-", "", selArterialpH.Items(selArterialpH.SelectedIndex).Text)
            _ApacheDto.SerumSodium = IIf(selSerumSodium.Items(selSerumSodium.SelectedIndex).Text = "-select-", "", selSerumSodium.Items(selSerumSodium.SelectedIndex).Text)
            _ApacheDto.SerumPottasium = IIf(selSerumPotassium.Items(selSerumPotassium.SelectedIndex).Text = "-select-", "", selSerumPotassium.Items(selSerumPotassium.SelectedIndex).Text)
            _ApacheDto.Haematocrit = IIf(selHaematocrit.Items(selHaematocrit.SelectedIndex).Text = "-select-", "", selHaematocrit.Items(selHaematocrit.SelectedIndex).Text)
            _ApacheDto.SerumCreatWith = IIf(selSerumCreatinineWIARF.Items(selSerumCreatinineWIARF.SelectedIndex).Text = "-select-", "", selSerumCreatinineWIARF.Items(selSerumCreatinineWIARF.SelectedIndex).Text)
            _ApacheDto.SerumCreateWithout = IIf(selSerumCreatinineWOARF.Items(selSerumCreatinineWOARF.SelectedIndex).Text = "-select-", "", selSerumCreatinineWOARF.Items(selSerumCreatinineWOARF.SelectedIndex).Text)
            _ApacheDto.Wbc = IIf(selWBC.Items(selWBC.SelectedIndex).Text = "-select-", "", selWBC.Items(selWBC.SelectedIndex).Text)
            _ApacheDto.Glasgow = IIf(SelGlasgowComaScore.Items(SelGlasgowComaScore.SelectedIndex).Text = "-select-", "", SelGlasgowComaScore.Items(SelGlasgowComaScore.SelectedIndex).Text)
            _ApacheDto.Age = IIf(selAge.Items(selAge.SelectedIndex).Text = "-select-", "", selAge.Items(selAge.SelectedIndex).Text)
            _ApacheDto.ChronicOrgan = IIf(selChronicOrganInsufficiency.Items(selChronicOrganInsufficiency.SelectedIndex).Text = "-select-", "", selChronicOrganInsufficiency.Items(selChronicOrganInsufficiency.SelectedIndex).Text)
            ' The total score and death rate are taken from the page fields as they are. The
            ' server does not recompute them from the dropdowns.
            _ApacheDto.ApacheScore = txtTotalApacheScore.Value
            _ApacheDto.DeathRate = txtPredictedDeathPercent.Value

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Blocks saving when the total score is empty or not above zero, e.g. "0" or "-1". In either
    ''' case it queues a client ShowError and returns False. The value is trimmed before conversion,
    ''' so surrounding spaces are accepted.
    ''' </summary>
    Private Function ValidatePage() As Boolean
        If String.IsNullOrEmpty(txtTotalApacheScore.Value) Then
            Dim str As String
            str = "ShowError('Error','Select any one of the options to save')"
            _genFun.RunScript(Me, str, False)
            Return False
        Else
            If Convert.ToDouble(txtTotalApacheScore.Value.ToString().Trim()) <= 0 Then
                Dim str As String
                str = "ShowError('Error','Select any one of the options to save')"
                _genFun.RunScript(Me, str, False)
                Return False
            Else
                Return True
            End If

        End If

    End Function

    ''' <summary>
    ''' Builds the DTO from the page and inserts it as a new record. On success it shows a message
    ''' that fades out; on failure it queues a client error.
    ''' </summary>
    Private Function SavePage() As Boolean
        Dim objApacheIIDto As New ApacheIIDto
        Dim objApacheIIBLL As New ApacheIIBLL()
        FillPatientApacheScore(objApacheIIDto)
        If (objApacheIIBLL.InsertPatientApacheScore(objApacheIIDto)) Then
            ShowMessage("Data Saved")
            Return True
        Else
            Dim str As String
            str = "ShowError('Error','Error while save')"
            _genFun.RunScript(Me, str, False)
            Return False
        End If
    End Function

    ''' <summary>
    ''' Same flow as SavePage but calls the update routine, which relies on the DTO carrying the
    ''' ApaKey held in the hidden field.
    ''' </summary>
    Private Function UpdatePage() As Boolean
        Dim objApacheIIDto As New ApacheIIDto
        Dim objApacheIIBLL As New ApacheIIBLL()
        FillPatientApacheScore(objApacheIIDto)

        If (objApacheIIBLL.UpdatePatientApacheScore(objApacheIIDto)) Then
            ShowMessage("Data Updated")
            Return True
        Else
            Dim str As String
            str = "ShowError('Error','Error while Update')"
            _genFun.RunScript(Me, str, False)
            Return False
        End If
    End Function

    ''' <summary>
    ''' Builds a jQuery snippet for the divMessage element. An empty message clears and hides it.
    ''' Otherwise the text is inserted and shown, and by default it fades out after 6000 ms.
    ''' </summary>
    Private Sub ShowMessage(ByVal sMessage As String, Optional ByVal bAutoHide As Boolean = True)
        Dim sStartupScript As String = ""
        If sMessage = "" Then
            sStartupScript = "$('#divMessage').html('').hide();"
        Else
            sStartupScript = "$('#divMessage').html('" & sMessage & "');"
            sStartupScript = sStartupScript & "$('#divMessage').show();"
            If bAutoHide Then
                sStartupScript = sStartupScript & "$('#divMessage').delay(6000).fadeOut('slow');"
            End If
        End If
        ' The script key joins the current second with a random number so that two registrations
        ' in one request get different keys. ScriptManager keeps only one block per type and key.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(500), sStartupScript, True)
    End Sub

#End Region

#Region "Page Events"

    ''' <summary>
    ''' Runs only on the first request. It sets the hidden keys from the query string and then loads
    ''' the saved score. Lab labels and codes are set up only when IpNo is present. Without IpNo the
    ''' hidden test codes stay empty, so no dropdown is filled from labs.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then

            ' Request("IpNo") searches all request collections, but the value is read from the
            ' query string. The in-patient lookup must return at least one row for the room and
            ' bed codes.
            If Not IsNothing(Request("IpNo")) Then
                hdnVscSlno.Value = Request.QueryString("IpNo")
                Dim dtIpInfo As DataTable
                Dim objInPatientBLL As New InPatientBLL
                dtIpInfo = New DataTable
                dtIpInfo = objInPatientBLL.GetInPatientInfo(Request.QueryString("IpNo").ToString)
                hdnRmCode.Value = dtIpInfo.Rows(0)("RMallSlno")
                hdnBdCode.Value = dtIpInfo.Rows(0)("BedCode")
                ChangeLabelFromSettingAndAddResultTableValue()

                SetOtherDefaultData()

            End If
            If Not IsNothing(Request("DoCode")) Then

                hdnDoCode.Value = Request.QueryString("DoCode")
            End If
            hdnPtNo.Value = Request.QueryString("Pt_No")


            ' Called last so that the saved record's keys override the query-string values set
            ' above, and so that lab lookups can use the hidden codes already filled.
            GetPatientApacheScore()

        End If
    End Sub

    ''' <summary>
    ''' After validation, an empty ApaKey means no record was loaded, so the score is inserted;
    ''' otherwise it is updated. A successful write reloads the page data from storage. That reload
    ''' refreshes the keys, so once the stored row carries an ApaKey, later clicks take the update
    ''' path.
    ''' </summary>
    Protected Sub btSave_ServerClick(sender As Object, e As System.EventArgs) Handles btSave.ServerClick
        If ValidatePage() Then
            If String.IsNullOrEmpty(hdnApaKey.Value) Then
                If (SavePage()) Then
                    GetPatientApacheScore()
                End If
            Else
                If (UpdatePage()) Then
                    GetPatientApacheScore()
                End If
            End If
        End If

    End Sub


#End Region

    ''' <summary>
    ''' Page method that client script can call to turn a total score into a predicted death
    ''' percentage. It applies the logistic function to the linear term -3.517 + 0.146 * score.
    ''' Example: score 20 gives logit -0.597, then 0.5505 / 1.5505, which is about 35.5%. Val reads
    ''' only a leading number, so an empty or non-numeric score counts as 0, giving about 2.9%.
    ''' </summary>
    <WebMethod()>
    Public Shared Function CalcPersentage(ByVal txtScore As String) As String
        Dim euler, logit, deathRate As Double
        logit = -3.517 + Val(txtScore) * 0.146
        euler = 2.718
        deathRate = Math.Pow(euler, logit) / (1 + Math.Pow(euler, logit)) * 100
        ' Format rounds to one decimal as text, and assigning that text back to a Double drops a
        ' trailing zero. For example 20.04 becomes "20%", not "20.0%".
        deathRate = Format(deathRate, "0.0")
        Return deathRate & "%"

    End Function

End Class
