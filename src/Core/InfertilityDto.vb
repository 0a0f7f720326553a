Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>The infertility history of a couple, recorded in a consultation.</summary>
    Public Class InfertilityDto
        Public Property VisitSlno As String
        Public Property PtNo As String
        Public Property DoCode As String
        ''' <summary>P for primary, S for secondary infertility.</summary>
        Public Property INFERTILITY As String
        Public Property IN_HUSNAME As String
        Public Property IN_HUSOCC As String
        Public Property IN_HUSEDU As String
        Public Property IN_HUSAGE As String
        Public Property IN_WIFENAME As String
        Public Property IN_WIFEOCC As String
        Public Property IN_WIFEEDU As String
        Public Property IN_WIFEAGE As String
        Public Property IN_MYEAR As String
        Public Property IN_MMONTH As String
        Public Property IN_TYEAR As String
        Public Property IN_TMONTH As String
        Public Property IN_LMPDATE As DateTime?
        Public Property IN_PAIN As String
        Public Property IN_CLOT As String
        Public Property IN_PRESS As String
        Public Property IN_PRESSDATA As String
        Public Property IN_DM As String
        Public Property IN_DMDATA As String
        Public Property IN_DB As String
        Public Property IN_DBDATA As String
        Public Property IN_THYROID As String
        Public Property IN_THYROIDDATA As String
        Public Property IN_ILLNESS As String
        ''' <summary>The other-illness text with each single quote doubled, as the page hands it on.</summary>
        Public Property IN_ILLNESSDATA As String
    End Class

    ''' <summary>One obstetric history row, P1 to P6 by OBST_SLNO.</summary>
    Public Class InfertilityObstDto
        Public Property OBST_SLNO As String
        Public Property OBST_SPONTANIOUS As String
        Public Property OBST_TREATED As String
        Public Property OBST_UPT As String
        Public Property OBST_SCAN As String
        Public Property OBST_DC As String
        Public Property OBST_LBIRTH As String
        Public Property OBST_SEX As String
        Public Property OBST_AGE As String
    End Class

    ''' <summary>A semen analysis row. This page hands on an empty list of them.</summary>
    Public Class InfertilitySemenDto
    End Class
End Namespace
