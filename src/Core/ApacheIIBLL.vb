Imports Cylaza.Mediware.CAS.Domain

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Reads a patient's records and saved score, and writes score rows. Each call goes through
    ''' GetTable or Execute, which open a fresh connection per call and bind each property of the
    ''' passed object as the parameter of the same name.
    ''' </summary>
    Public Class ApacheIIBLL
        ''' <summary>
        ''' This is the SET list shared by the insert and the update. Every placeholder must match
        ''' an ApacheIIDto property name, because that name is the only source of its parameter.
        ''' </summary>
        Private Const ScoreColumns As String = "VscSlno = @VscSlno, DoCode = @DoCode, RmSlno = @RmSlno, BdCode = @BdCode, " &
            "MultiHospitalCode = @MultiHospitalCode, Temprature = @Temprature, Mean = @Mean, HeartRate = @HeartRate, " &
            "RespitoryRate = @RespitoryRate, Fio2 = @Fio2, Fio2PaO2 = @Fio2PaO2, Abgs = @Abgs, ArtrtialPh = @ArtrtialPh, " &
            "SerumSodium = @SerumSodium, SerumPottasium = @SerumPottasium, Haematocrit = @Haematocrit, " &
            "SerumCreatWith = @SerumCreatWith, SerumCreateWithout = @SerumCreateWithout, Wbc = @Wbc, Glasgow = @Glasgow, " &
            "Age = @Age, ChronicOrgan = @ChronicOrgan, ApacheScore = @ApacheScore, DeathRate = @DeathRate"

        ' The patient's saved score (the latest, if more than one).
        Public Function GetPatientApacheScore(ByVal dto As ApacheIIDto) As DataTable
            ' The anonymous member takes the name PtNo, so it binds @PtNo. The highest ApaKey
            ' wins, and the table is empty when nothing is saved.
            Return GetTable("SELECT * FROM PatientApacheScore WHERE PtNo = @PtNo ORDER BY ApaKey DESC LIMIT 1", New With {dto.PtNo})
        End Function

        ' The patient's lab results, latest first.
        Public Function GetDtTestResult(ByVal ptNo As String) As DataTable
            Return GetTable("SELECT PDCODE, ResultA, ResultB FROM LabResult WHERE PtNo = @PtNo ORDER BY ResultDate DESC, ResultSlno DESC", New With {.PtNo = ptNo})
        End Function

        ' The visit's vitals, latest first.
        Public Function GetDtVitals(ByVal ipNo As String) As DataTable
            Return GetTable("SELECT tempertre, HeartPulse, Respr FROM Vitals WHERE IpNo = @IpNo ORDER BY VitalDate DESC, VitalSlno DESC", New With {.IpNo = ipNo})
        End Function

        Public Function InsertPatientApacheScore(ByVal dto As ApacheIIDto) As Boolean
            ' Only the insert writes PtNo, and ApaKey is left to the database. The call reports
            ' success only when exactly one row is added.
            Return Execute("INSERT INTO PatientApacheScore SET PtNo = @PtNo, " & ScoreColumns, dto) = 1
        End Function

        Public Function UpdatePatientApacheScore(ByVal dto As ApacheIIDto) As Boolean
            ' PtNo stays as saved. An empty ApaKey binds as NULL, matches no row, and returns
            ' False.
            Return Execute("UPDATE PatientApacheScore SET " & ScoreColumns & " WHERE ApaKey = @ApaKey", dto) = 1
        End Function
    End Class
End Namespace
