Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain

''' <summary>The page's classes on a throwaway database (App.config names it beside the tests).</summary>
Public Class DomainTests
    ''' <summary>
    ''' Runs once, before the class's first test. Deleting the file makes Store.Open meet an empty
    ''' database and apply the schema; File.Delete does not fail when the file is absent.
    ''' </summary>
    Shared Sub New()
        IO.File.Delete(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "emr-test.db"))
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own visit number and
    ''' consultation in the shared database.
    ''' </summary>
    Private ReadOnly infertility As New InfertilityBLL
    Private ReadOnly visitNo As String = Guid.NewGuid().ToString("N")

    ''' <summary>The consultation as the page's Save hands it on: looked up, then given the visit's details.</summary>
    Private Function Consultation() As OpConsultDto
        ' Looked up again on every call, so OpnKey is 0 before the first save and the stored key
        ' after it. The setters below fill what an empty lookup leaves blank.
        Dim dto As OpConsultDto = New OpConsultBLL().GetOpConsultation(visitNo, "P0001", "D01", "N")
        dto.PatientNo = "P0001"
        dto.VisitSlNo = visitNo
        dto.DoctorCode = "D01"
        dto.UserCode = "U1"
        dto.VisitDate = New DateTime(2026, 12, 1)
        Return dto
    End Function

    Private Shared Function NewRecord(ByVal husband As String) As InfertilityDto
        ' The illness text arrives doubled as the page hands it on: Mother's asthma, ''wheeze''
        ' becomes Mother''s asthma, ''''wheeze''''.
        Return New InfertilityDto With {.INFERTILITY = "S", .IN_HUSNAME = husband, .IN_WIFENAME = "Anita Menon", .IN_WIFEAGE = "31",
            .IN_LMPDATE = New DateTime(2026, 11, 20), .IN_PAIN = "C", .IN_CLOT = "H", .IN_ILLNESS = "Y",
            .IN_ILLNESSDATA = "Mother's asthma, ''wheeze''".Replace("'", "''")}
    End Function

    Private Shared Function NewRow(ByVal slNo As String, ByVal spontaneous As String) As InfertilityObstDto
        Return New InfertilityObstDto With {.OBST_SLNO = slNo, .OBST_SPONTANIOUS = spontaneous, .OBST_UPT = "+", .OBST_SCAN = "FH", .OBST_SEX = "F", .OBST_AGE = "4"}
    End Function

    Private Function Rows() As DataTable
        ' The key is passed as text, as GetObst_Data takes it.
        Return infertility.GetObst_Data("P0001", visitNo, CStr(Consultation().OpnKey), "D01")
    End Function

    Private Function CreateWithTwoRows() As Boolean
        Return infertility.Create(NewRecord("Rajesh Menon"), Consultation(), New List(Of InfertilityObstDto) From {NewRow("1", "Yes"), NewRow("2", "No")}, New List(Of InfertilitySemenDto), "MED")
    End Function

    <Fact>
    Public Sub CreateMakesTheVisitsConsultationAndStoresTheRecordWithItsRows()
        ' No consultation exists yet for this visit, so Create must make one.
        Assert.Equal(0L, Consultation().OpnKey)

        Assert.True(CreateWithTwoRows())

        Dim opnKey As Long = Consultation().OpnKey
        Assert.NotEqual(0L, opnKey)
        Dim record As DataRow = infertility.GetInfertilityData("P0001", visitNo, CStr(opnKey), "D01").Rows(0)
        Assert.Equal(opnKey, CLng(record("OPN_KEY")))
        Assert.Equal("Rajesh Menon", record("IN_HUSNAME"))
        Assert.Equal("S", record("INFERTILITY"))
        Assert.Equal(New DateTime(2026, 11, 20), CDate(record("IN_LMPDATE")))
        ' Save halves each pair of quotes once, which gives back the text as first written, the
        ' quote pairs around wheeze included.
        Assert.Equal("Mother's asthma, ''wheeze''", record("IN_ILLNESSDATA"))
        ' A property left as Nothing is stored as NULL.
        Assert.True(IsDBNull(record("IN_DMDATA")))
        Dim obst As DataTable = Rows()
        Assert.Equal(2, obst.Rows.Count)
        ' OBST_SLNO is compared through ToString, so the check holds whatever type the column
        ' hands back.
        Assert.Equal({"1", "Yes", "FH", "4"}, {obst.Rows(0)("OBST_SLNO").ToString(), obst.Rows(0)("OBST_SPONTANIOUS"), obst.Rows(0)("OBST_SCAN"), obst.Rows(0)("OBST_AGE")})
        Assert.Equal("No", obst.Rows(1)("OBST_SPONTANIOUS"))
    End Sub

    <Fact>
    Public Sub UpdateRewritesTheRecordAndReplacesItsRows()
        CreateWithTwoRows()
        Dim changed As InfertilityDto = NewRecord("Rajesh K Menon")
        ' A date of Nothing must clear the stored date on update.
        changed.IN_LMPDATE = Nothing

        Assert.True(infertility.Update(changed, Consultation(), New List(Of InfertilityObstDto) From {NewRow("3", "No")}, New List(Of InfertilitySemenDto), "MED"))

        Dim record As DataRow = infertility.GetInfertilityData("P0001", visitNo, CStr(Consultation().OpnKey), "D01").Rows(0)
        Assert.Equal("Rajesh K Menon", record("IN_HUSNAME"))
        Assert.True(IsDBNull(record("IN_LMPDATE")))
        Dim obst As DataTable = Rows()
        ' The two rows from Create are gone; only the row given to Update remains.
        Assert.Equal(1, obst.Rows.Count)
        Assert.Equal("3", obst.Rows(0)("OBST_SLNO").ToString())
    End Sub

    <Fact>
    Public Sub CreateOfASecondRecordInOneConsultationIsRefusedAndChangesNothing()
        CreateWithTwoRows()

        ' The second INSERT for the same consultation is refused. The rollback keeps the first
        ' record and its two rows, and row 5 is never added.
        Assert.False(infertility.Create(NewRecord("Someone Else"), Consultation(), New List(Of InfertilityObstDto) From {NewRow("5", "No")}, New List(Of InfertilitySemenDto), "MED"))

        Assert.Equal("Rajesh Menon", infertility.GetInfertilityData("P0001", visitNo, CStr(Consultation().OpnKey), "D01").Rows(0)("IN_HUSNAME"))
        Assert.Equal(2, Rows().Rows.Count)
    End Sub

    <Fact>
    Public Sub PatientLookupGivesNameSexAndAgeOrNoRow()
        Dim patients As New PatientBLL
        ' Relies on P0002 being registered with these details; the age is compared through
        ' ToString.
        Dim man As DataRow = patients.GetPatientById("P0002", "", "", "", "").Rows(0)
        Assert.Equal({"Rajesh Menon", "M", "36"}, {man("PTC_PTNAME"), man("PTC_SEX"), man("PTN_YEARAGE").ToString()})
        ' An unknown number gives an empty table, not an error.
        Assert.Equal(0, patients.GetPatientById("NOBODY", "", "", "", "").Rows.Count)
    End Sub
End Class
