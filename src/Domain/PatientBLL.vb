Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>Patients, as registered by another part of the hospital's system.</summary>
    Public Class PatientBLL
        ''' <summary>The patient's PTC_PTNAME, PTC_SEX (F or M) and PTN_YEARAGE: one row, or none.</summary>
        Public Function GetPatientById(ByVal ptNo As String, ByVal ParamArray notUsed() As String) As DataTable
            Return Store.Table("SELECT PTC_PTNO, PTC_PTNAME, PTC_SEX, PTN_YEARAGE FROM PATIENT WHERE PTC_PTNO = @ptNo", "@ptNo", ptNo)
        End Function
    End Class
End Namespace
