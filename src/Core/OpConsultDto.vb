Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>An out-patient consultation: one visit of a patient with a doctor. OpnKey is 0 until it is stored.</summary>
    Public Class OpConsultDto
        Public Property OpnKey As Long
        Public Property DoctorCode As String
        Public Property PatientNo As String
        Public Property UserCode As String
        Public Property VisitSlNo As String
        Public Property VisitDate As DateTime
    End Class
End Namespace
