Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>The infertility history of a consultation and its obstetric rows.</summary>
    Public Class InfertilityBLL
        ''' <summary>
        ''' Column names of INFERTILITY, each also an InfertilityDto property and, with @ in front,
        ''' a parameter name. Create and Update build their SQL from this list, and AddValues reads
        ''' the properties by it. A name added here therefore needs a column and a property of the
        ''' same name; otherwise CallByName throws and Save returns False.
        ''' </summary>
        Private Shared ReadOnly Fields() As String = {"INFERTILITY", "IN_HUSNAME", "IN_HUSOCC", "IN_HUSEDU", "IN_HUSAGE", "IN_WIFENAME", "IN_WIFEOCC", "IN_WIFEEDU", "IN_WIFEAGE",
            "IN_MYEAR", "IN_MMONTH", "IN_TYEAR", "IN_TMONTH", "IN_LMPDATE", "IN_PAIN", "IN_CLOT", "IN_PRESS", "IN_PRESSDATA", "IN_DM", "IN_DMDATA", "IN_DB", "IN_DBDATA",
            "IN_THYROID", "IN_THYROIDDATA", "IN_ILLNESS", "IN_ILLNESSDATA"}
        ''' <summary>
        ''' The same list for INFERTILITY_OBST and InfertilityObstDto. OPN_KEY is left out because
        ''' Save binds it from the consultation.
        ''' </summary>
        Private Shared ReadOnly ObstFields() As String = {"OBST_SLNO", "OBST_SPONTANIOUS", "OBST_TREATED", "OBST_UPT", "OBST_SCAN", "OBST_DC", "OBST_LBIRTH", "OBST_SEX", "OBST_AGE"}

        ''' <summary>
        ''' Reads the record stored under the consultation key opnKey, which is bound as a
        ''' parameter. An empty table means the consultation has no record yet.
        ''' </summary>
        Public Function GetInfertilityData(ByVal ptNo As String, ByVal visitNo As String, ByVal opnKey As String, ByVal doCode As String) As DataTable
            Return Store.Table("SELECT * FROM INFERTILITY WHERE OPN_KEY = @opnKey", "@opnKey", opnKey)
        End Function

        ''' <summary>
        ''' The obstetric rows stored under that consultation key, ordered by OBST_SLNO.
        ''' </summary>
        Public Function GetObst_Data(ByVal ptNo As String, ByVal visitNo As String, ByVal opnKey As String, ByVal doCode As String) As DataTable
            Return Store.Table("SELECT * FROM INFERTILITY_OBST WHERE OPN_KEY = @opnKey ORDER BY OBST_SLNO", "@opnKey", opnKey)
        End Function

        ''' <summary>
        ''' Stores a new record, in the visit's consultation, or in one made from opConsult where it
        ''' has none yet (OpnKey 0), with its obstetric rows. False where the store refuses.
        ''' </summary>
        Public Function Create(ByVal dto As Core.InfertilityDto, ByVal opConsult As Core.OpConsultDto, ByVal obstRows As List(Of Core.InfertilityObstDto),
                               ByVal semenRows As List(Of Core.InfertilitySemenDto), ByVal from As String) As Boolean
            ' Builds INSERT INTO INFERTILITY (OPN_KEY, IN_FROM, INFERTILITY, IN_HUSNAME, …) VALUES
            ' (@OPN_KEY, @IN_FROM, @INFERTILITY, @IN_HUSNAME, …), with columns and parameters in
            ' the same order.
            Return Save("INSERT INTO INFERTILITY (OPN_KEY, IN_FROM, " & String.Join(", ", Fields) & ") VALUES (@OPN_KEY, @IN_FROM, @" & String.Join(", @", Fields) & ")",
                        dto, opConsult, obstRows, from)
        End Function

        ''' <summary>Rewrites the record of that consultation and replaces its obstetric rows by those given.</summary>
        Public Function Update(ByVal dto As Core.InfertilityDto, ByVal opConsult As Core.OpConsultDto, ByVal obstRows As List(Of Core.InfertilityObstDto),
                               ByVal semenRows As List(Of Core.InfertilitySemenDto), ByVal from As String) As Boolean
            ' Builds SET IN_FROM = @IN_FROM, INFERTILITY = @INFERTILITY, … WHERE OPN_KEY =
            ' @OPN_KEY, so Save binds the same parameters as for the INSERT.
            Return Save("UPDATE INFERTILITY SET IN_FROM = @IN_FROM, " & String.Join(", ", Fields.Select(Function(field) field & " = @" & field)) & " WHERE OPN_KEY = @OPN_KEY",
                        dto, opConsult, obstRows, from)
        End Function

        ''' <summary>
        ''' Runs as one transaction on one connection: it makes the consultation if needed, runs
        ''' sql, then replaces the obstetric rows. An exception at any step rolls back the steps
        ''' before it, a new OP_CONSULT row included.
        ''' </summary>
        Private Function Save(ByVal sql As String, ByVal dto As Core.InfertilityDto, ByVal opConsult As Core.OpConsultDto, ByVal obstRows As List(Of Core.InfertilityObstDto), ByVal from As String) As Boolean
            Using connection As Mono.Data.Sqlite.SqliteConnection = Store.Open(), transaction As Mono.Data.Sqlite.SqliteTransaction = connection.BeginTransaction()
                Try
                    Dim opnKey As Long = opConsult.OpnKey
                    If opnKey = 0 Then
                        Store.Command(connection, "INSERT INTO OP_CONSULT (OPN_PTNO, OPN_VISITSLNO, OPN_DOCODE, OPN_VISITDATE, OPN_USERCODE) VALUES (@ptNo, @visitNo, @doCode, @visitDate, @userCode)",
                                      "@ptNo", opConsult.PatientNo, "@visitNo", opConsult.VisitSlNo, "@doCode", opConsult.DoctorCode, "@visitDate", opConsult.VisitDate, "@userCode", opConsult.UserCode).ExecuteNonQuery()
                        ' last_insert_rowid answers per connection, so it must run on this
                        ' connection right after the OP_CONSULT insert to give that row's key.
                        opnKey = Store.Command(connection, "SELECT last_insert_rowid()").ExecuteScalar()
                    End If
                    Dim command As Mono.Data.Sqlite.SqliteCommand = Store.Command(connection, sql, "@OPN_KEY", opnKey, "@IN_FROM", from)
                    ' AddValues must run before the line below, which overwrites the
                    ' @IN_ILLNESSDATA it adds. For example, Mother''s asthma, ''''wheeze''''
                    ' arrives and Mother's asthma, ''wheeze'' is stored. A Nothing text makes
                    ' Replace throw, which ends in False.
                    AddValues(command, Fields, dto)
                    ' The page doubles each single quote of this text, as for a quoted SQL literal; the
                    ' value is a parameter here, so it is stored as typed.
                    command.Parameters("@IN_ILLNESSDATA").Value = dto.IN_ILLNESSDATA.Replace("''", "'")
                    ' When the store refuses this statement, as the tests show for a second record
                    ' of one consultation, the rows below are never deleted and the rollback keeps
                    ' the old ones.
                    command.ExecuteNonQuery()
                    ' The old rows go before the new ones are inserted, so rows left out of
                    ' obstRows disappear, and an empty list leaves none.
                    Store.Command(connection, "DELETE FROM INFERTILITY_OBST WHERE OPN_KEY = @opnKey", "@opnKey", opnKey).ExecuteNonQuery()
                    Dim obstSql As String = "INSERT INTO INFERTILITY_OBST (OPN_KEY, " & String.Join(", ", ObstFields) & ") VALUES (@OPN_KEY, @" & String.Join(", @", ObstFields) & ")"
                    For Each row As Core.InfertilityObstDto In obstRows
                        command = Store.Command(connection, obstSql, "@OPN_KEY", opnKey)
                        AddValues(command, ObstFields, row)
                        command.ExecuteNonQuery()
                    Next
                    transaction.Commit()
                    Return True
                Catch ex As Exception
                    ' Every failure ends here without being logged or rethrown; the caller sees
                    ' only False.
                    transaction.Rollback()
                    Return False
                End Try
            End Using
        End Function

        ''' <summary>Adds a parameter @FIELD for each field, from the property of that name; Nothing is stored as NULL.</summary>
        Private Shared Sub AddValues(ByVal command As Mono.Data.Sqlite.SqliteCommand, ByVal fields() As String, ByVal source As Object)
            ' Reads each property by name at run time. A property that is Nothing, or a DateTime?
            ' with no value (which boxes to Nothing), is bound as DBNull.
            For Each field As String In fields
                command.Parameters.AddWithValue("@" & field, If(CallByName(source, field, CallType.Get), DBNull.Value))
            Next
        End Sub
    End Class
End Namespace
