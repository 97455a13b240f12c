Namespace Cylaza.Mediware.CAS.Domain
    ' One APACHE II score of a patient: the keys of the visit and the text of each chosen option.
    Public Class ApacheIIDto
        ''' <summary>
        ''' This is the key of the saved row and is used only in the update's WHERE. Each property
        ''' name is also a SQL parameter name, so renaming one, even a misspelled one such as
        ''' Temprature, breaks the binding.
        ''' </summary>
        Public Property ApaKey As String
        ''' <summary>
        ''' The insert writes it, but the update never does.
        ''' </summary>
        Public Property PtNo As String
        Public Property VscSlno As String
        Public Property DoCode As String
        Public Property RmSlno As String
        Public Property BdCode As String
        Public Property MultiHospitalCode As String
        ''' <summary>
        ''' Each score field holds the chosen option's text, such as "&gt;=41", rather than its
        ''' points.
        ''' </summary>
        Public Property Temprature As String
        Public Property Mean As String
        Public Property HeartRate As String
        Public Property RespitoryRate As String
        Public Property Fio2 As String
        Public Property Fio2PaO2 As String
        Public Property Abgs As String
        Public Property ArtrtialPh As String
        Public Property SerumSodium As String
        Public Property SerumPottasium As String
        Public Property Haematocrit As String
        Public Property SerumCreatWith As String
        Public Property SerumCreateWithout As String
        Public Property Wbc As String
        Public Property Glasgow As String
        Public Property Age As String
        Public Property ChronicOrgan As String
        ''' <summary>
        ''' The total and the percent travel as text too. A DeathRate of "35.5" reads back from the
        ''' table as 35.50.
        ''' </summary>
        Public Property ApacheScore As String
        Public Property DeathRate As String
    End Class
End Namespace
