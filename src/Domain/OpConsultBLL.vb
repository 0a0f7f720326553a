Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>Out-patient consultations: one a visit of a patient with a doctor.</summary>
    Public Class OpConsultBLL
        ''' <summary>
        ''' The consultation of that visit whose cancelled flag is as given ("N" for a standing one);
        ''' where there is none yet, an OpConsultDto with OpnKey 0.
        ''' </summary>
        Public Function GetOpConsultation(ByVal visitNo As String, ByVal ptNo As String, ByVal doCode As String, ByVal cancelled As String) As Core.OpConsultDto
            Dim dto As New Core.OpConsultDto
            Dim dt As DataTable = Store.Table("SELECT * FROM OP_CONSULT WHERE OPN_VISITSLNO = @visitNo AND OPN_PTNO = @ptNo AND OPN_DOCODE = @doCode AND OPN_CANCELLED = @cancelled",
                                              "@visitNo", visitNo, "@ptNo", ptNo, "@doCode", doCode, "@cancelled", cancelled)
            If dt.Rows.Count > 0 Then
                Dim row As DataRow = dt.Rows(0)
                dto.OpnKey = row("OPN_KEY")
                dto.PatientNo = row("OPN_PTNO")
                dto.VisitSlNo = row("OPN_VISITSLNO")
                dto.DoctorCode = row("OPN_DOCODE")
                dto.VisitDate = row("OPN_VISITDATE")
                dto.UserCode = If(IsDBNull(row("OPN_USERCODE")), Nothing, row("OPN_USERCODE"))
            End If
            Return dto
        End Function
    End Class
End Namespace
