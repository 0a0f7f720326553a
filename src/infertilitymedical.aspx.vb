Partial Class EMR_InfertilityMedical
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Runs on every request. The first GET checks the session, fills the names and ages from the
    ''' patient record, then overlays any saved infertility and obstetric data. A postback only
    ''' marks the form as changed. Both paths end by queuing the client-side disablecontrols() call.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The setup runs only on the first request. On a postback, the control values posted back
        ' from the browser must not be replaced by database values before btSave_Click reads them.
        If (Not IsPostBack) Then
            Dim objGenFunction As GenFunction = New GenFunction
            ' The session check runs only on the initial load. Postbacks reach btSave_Click
            ' without repeating it here.
            objGenFunction.CheckSession()
            btnPrint.Visible = False

            ' FillNameage must run before LoadData. Names and ages from the patient master act
            ' only as defaults, and a saved infertility record then overwrites them with its own
            ' values.
            FillNameage()


            LoadData()
            ' Marks the freshly loaded form as unchanged. The postback branch below sets a
            ' different value, so the page can tell whether it has been posted since it was first
            ' rendered.
            hdnchanged.Value = "N"
            ' Registered here and again after the If block. RunScript gives each registration its
            ' own generated key, so both blocks normally reach the page and disablecontrols() runs
            ' twice on the first load.
            RunScript("disablecontrols();")

        Else
            ' Any postback, including the one raised by the save button, flags the form as
            ' changed.
            hdnchanged.Value = "1"
        End If

        ' Queued on every request, first load and postback alike, so the client script always runs
        ' after the page renders.
        RunScript("disablecontrols();")
    End Sub

    ''' <summary>
    ''' Prefills one spouse's name and age from the patient master record for the patient in the
    ''' PT_NO query value. Which spouse is filled depends on the recorded sex. Returns True on
    ''' success, including when no patient row is found. Returns False after logging if anything
    ''' throws.
    ''' </summary>
    Public Function FillNameage() As Boolean
        Dim dtpatients As New DataTable
        Dim objPat As Cylaza.Mediware.CAS.Domain.PatientBLL = New Cylaza.Mediware.CAS.Domain.PatientBLL
        Try
            ' ASP.NET looks up request parameters without regard to case. So PT_NO here reads the
            ' same value that LoadData and Save read as pt_no. The four empty strings are passed
            ' unchanged to the patient lookup.
            dtpatients = objPat.GetPatientById(Request("PT_NO"), "", "", "", "")
            ' With no matching patient, no field is touched and the method still returns True.
            If dtpatients.Rows.Count > 0 Then
                ' Only the exact code "F" fills the wife's fields. Any other sex value, such as
                ' "M", fills the husband's fields instead, so exactly one pair of name and age
                ' boxes is prefilled.
                If (dtpatients.Rows(0)("PTC_SEX") = "F") Then
                    ' Database nulls become empty strings, so the HTML input never receives a
                    ' DBNull value. The same IIf(IsDBNull(...)) pattern is used for every column
                    ' read in this class.
                    txtwifename.Value = IIf(IsDBNull(dtpatients.Rows(0)("PTC_PTNAME")), "", dtpatients.Rows(0)("PTC_PTNAME"))
                    txtwifeage.Value = IIf(IsDBNull(dtpatients.Rows(0)("PTN_YEARAGE")), "", dtpatients.Rows(0)("PTN_YEARAGE"))
                Else
                    txthusname.Value = IIf(IsDBNull(dtpatients.Rows(0)("PTC_PTNAME")), "", dtpatients.Rows(0)("PTC_PTNAME"))
                    txthusage.Value = IIf(IsDBNull(dtpatients.Rows(0)("PTN_YEARAGE")), "", dtpatients.Rows(0)("PTN_YEARAGE"))
                End If
            End If

            ' Reached only when the lookup and the assignments did not throw.
            Return True
        Catch ex As Exception
            ' The log message combines the method name, the exception message and the raw request
            ' URL, and the exception object is passed along as well. The caller gets False, but no
            ' message is shown to the user from this method.
            Dim objGenFunction As GenFunction = New GenFunction
            objGenFunction.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl,
                                        ex, "", "")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Rebuilds the form from the database in two steps. The outpatient consultation for the visit,
    ''' patient and doctor in the query string supplies an OpnKey. That key then selects one
    ''' infertility header row and up to six obstetric history rows, which are copied into the
    ''' visible controls and their hidden mirrors. It is called on the first load and again after
    ''' every save.
    ''' </summary>
    Public Function LoadData() As Boolean
        Dim objgen As GenFunction = New GenFunction

        Dim objDTO As Cylaza.Mediware.CAS.Core.OpConsultDto = New Cylaza.Mediware.CAS.Core.OpConsultDto()
        Dim objBll As Cylaza.Mediware.CAS.Domain.InfertilityBLL
        Dim ObjOpcbll As Cylaza.Mediware.CAS.Domain.OpConsultBLL


        objBll = New Cylaza.Mediware.CAS.Domain.InfertilityBLL()
        ObjOpcbll = New Cylaza.Mediware.CAS.Domain.OpConsultBLL()

        Dim dtinfertility As New DataTable
        Dim dtobst As New DataTable
        Try
            ' Looks up the consultation for this visit, patient and doctor, passing the fixed flag
            ' "N". The returned key ties the infertility data to that consultation.
            objDTO = ObjOpcbll.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
            ' A zero OpnKey means no consultation exists yet. Nothing is loaded, and the form
            ' keeps the defaults from FillNameage and the markup.
            If (objDTO.OpnKey <> 0) Then
                ' The numeric key is passed as a string together with the same patient, visit and
                ' doctor parameters. Both datasets are fetched before either is applied.
                dtinfertility = objBll.GetInfertilityData(Request("pt_no"), Request("VisitNo"), CStr(objDTO.OpnKey), Request("DoCode"))
                dtobst = objBll.GetObst_Data(Request("pt_no"), Request("VisitNo"), CStr(objDTO.OpnKey), Request("DoCode"))

                ' Only the first header row is used. Any extra rows returned are ignored.
                If (dtinfertility.Rows.Count > 0) Then
                    btnPrint.Visible = False
                    ' Keeps the consultation key from the header row in a hidden field, so the
                    ' page carries it across postbacks.
                    hdnopnkey.Value = IIf(IsDBNull(dtinfertility.Rows(0)("OPN_KEY")), "", dtinfertility.Rows(0)("OPN_KEY"))
                    txthusname.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_HUSNAME")), "", dtinfertility.Rows(0)("IN_HUSNAME"))
                    txthusoccupation.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_HUSOCC")), "", dtinfertility.Rows(0)("IN_HUSOCC"))
                    txthusqalification.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_HUSEDU")), "", dtinfertility.Rows(0)("IN_HUSEDU"))
                    txthusage.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_HUSAGE")), "", dtinfertility.Rows(0)("IN_HUSAGE"))
                    txtwifename.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_WIFENAME")), "", dtinfertility.Rows(0)("IN_WIFENAME"))
                    txtwifeoccupation.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_WIFEOCC")), "", dtinfertility.Rows(0)("IN_WIFEOCC"))
                    txtwifequalification.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_WIFEEDU")), "", dtinfertility.Rows(0)("IN_WIFEEDU"))
                    txtwifeage.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_WIFEAGE")), "", dtinfertility.Rows(0)("IN_WIFEAGE"))
                    ' Primary and secondary are set from the same value. "P" checks only primary
                    ' and "S" only secondary. Any other non-null code unchecks both, while a null
                    ' leaves the markup defaults in place.
                    If (Not IsDBNull(dtinfertility.Rows(0)("INFERTILITY"))) Then
                        rbprimary.Checked = IIf(dtinfertility.Rows(0)("INFERTILITY").ToString() = "P", True, False)
                        rbsecondary.Checked = IIf(dtinfertility.Rows(0)("INFERTILITY").ToString() = "S", True, False)
                    End If
                    ' Pain is stored as one letter per radio button: L, N, H, S and C map to
                    ' rbpain1 through rbpain5. An unknown code leaves all five buttons as
                    ' rendered, and GetPain reverses this mapping when saving.
                    If (Not IsDBNull(dtinfertility.Rows(0)("IN_PAIN"))) Then
                        If (dtinfertility.Rows(0)("IN_PAIN").ToString() = "L") Then
                            rbpain1.Checked = True
                        ElseIf (dtinfertility.Rows(0)("IN_PAIN").ToString() = "N") Then
                            rbpain2.Checked = True
                        ElseIf (dtinfertility.Rows(0)("IN_PAIN").ToString() = "H") Then
                            rbpain3.Checked = True
                        ElseIf (dtinfertility.Rows(0)("IN_PAIN").ToString() = "S") Then
                            rbpain4.Checked = True
                        ElseIf (dtinfertility.Rows(0)("IN_PAIN").ToString() = "C") Then
                            rbpain5.Checked = True
                        End If
                    End If
                    ' Clot uses the same letters as pain but only four of them: L, N, H and S map
                    ' to rbclot1 through rbclot4. It has no C option, and GetClot reverses the
                    ' mapping.
                    If (Not IsDBNull(dtinfertility.Rows(0)("IN_CLOT"))) Then
                        If (dtinfertility.Rows(0)("IN_CLOT").ToString() = "L") Then
                            rbclot1.Checked = True
                        ElseIf (dtinfertility.Rows(0)("IN_CLOT").ToString() = "N") Then
                            rbclot2.Checked = True
                        ElseIf (dtinfertility.Rows(0)("IN_CLOT").ToString() = "H") Then
                            rbclot3.Checked = True
                        ElseIf (dtinfertility.Rows(0)("IN_CLOT").ToString() = "S") Then
                            rbclot4.Checked = True

                        End If
                    End If
                    ' Year and month counts are copied as text. They are not parsed or
                    ' range-checked here.
                    txtmforyear.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_MYEAR")), "", dtinfertility.Rows(0)("IN_MYEAR"))
                    txtmformonth.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_MMONTH")), "", dtinfertility.Rows(0)("IN_MMONTH"))
                    txttforyear.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_TYEAR")), "", dtinfertility.Rows(0)("IN_TYEAR"))
                    txttformonth.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_TMONTH")), "", dtinfertility.Rows(0)("IN_TMONTH"))
                    ' Only "Y" checks the pressure radio. Any other non-null value unchecks it.
                    If (Not IsDBNull(dtinfertility.Rows(0)("IN_PRESS"))) Then
                        rbpressure.Checked = IIf(dtinfertility.Rows(0)("IN_PRESS").ToString() = "Y", True, False)
                    End If
                    txtpressure.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_PRESSDATA")), "", dtinfertility.Rows(0)("IN_PRESSDATA"))
                    ' The DM, DB, thyroid and illness checkboxes follow the same Y/N rule as
                    ' pressure. Each is paired with a free-text detail box that is filled whether
                    ' or not the box is checked.
                    If (Not IsDBNull(dtinfertility.Rows(0)("IN_DM"))) Then
                        chkdm.Checked = IIf(dtinfertility.Rows(0)("IN_DM").ToString() = "Y", True, False)
                    End If
                    txtdm.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_DMDATA")), "", dtinfertility.Rows(0)("IN_DMDATA"))
                    If (Not IsDBNull(dtinfertility.Rows(0)("IN_DB"))) Then
                        chktb.Checked = IIf(dtinfertility.Rows(0)("IN_DB").ToString() = "Y", True, False)
                    End If
                    txttb.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_DBDATA")), "", dtinfertility.Rows(0)("IN_DBDATA"))
                    If (Not IsDBNull(dtinfertility.Rows(0)("IN_THYROID"))) Then
                        chkthyroid.Checked = IIf(dtinfertility.Rows(0)("IN_THYROID").ToString() = "Y", True, False)
                    End If
                    txtthyroid.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_THYROIDDATA")), "", dtinfertility.Rows(0)("IN_THYROIDDATA"))
                    If (Not IsDBNull(dtinfertility.Rows(0)("IN_ILLNESS"))) Then
                        chkill.Checked = IIf(dtinfertility.Rows(0)("IN_ILLNESS").ToString() = "Y", True, False)
                    End If
                    txtotherillness.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_ILLNESSDATA")), "", dtinfertility.Rows(0)("IN_ILLNESSDATA"))
                    ' This outer null check is required. IIf evaluates both of its value arguments
                    ' before choosing one, so without it CDate would run on a DBNull and throw.
                    ' The inner IsDBNull test can therefore never be true.
                    If (Not IsDBNull(dtinfertility.Rows(0)("IN_LMPDATE"))) Then
                        ' Dates are written as day/month/year with the invariant culture. For
                        ' example, the 5th of March 2021 becomes "05/03/2021", the same format
                        ' Save parses back with ConvertToDate.
                        txtlmp.Value = IIf(IsDBNull(dtinfertility.Rows(0)("IN_LMPDATE")), "", CDate(dtinfertility.Rows(0)("IN_LMPDATE")).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture))

                    End If
                    ' Marks the record as existing, so the next save goes to Update instead of
                    ' Create.
                    hdnnew.Value = "N"
                End If
                ' Each obstetric row has a serial number from 1 to 6 that selects one fixed row of
                ' controls on the page. Rows with any other serial number are skipped.
                If (dtobst.Rows.Count > 0) Then
                    ' Rows are applied in table order. If two rows share a serial number, the
                    ' later one overwrites the earlier values.
                    For intCount As Integer = 0 To dtobst.Rows.Count - 1
                        ' The serial number is compared as trimmed text, so a numeric 1 or " 1"
                        ' both match. A null serial becomes an empty string and matches none of
                        ' the six slots.
                        If (dtobst.Rows(intCount)("OBST_SLNO").ToString().Trim() = "1") Then
                            ' Each value goes both to the visible control and to a hidden mirror
                            ' field. Save reads the hidden mirrors, so the two must agree when the
                            ' form is posted without edits.
                            p1spontconception.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SPONTANIOUS")), "", dtobst.Rows(intCount)("OBST_SPONTANIOUS"))
                            hdnp1spconception.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SPONTANIOUS")), "", dtobst.Rows(intCount)("OBST_SPONTANIOUS"))
                            p1treated.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_TREATED")), "", dtobst.Rows(intCount)("OBST_TREATED"))
                            hdnp1treated.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_TREATED")), "", dtobst.Rows(intCount)("OBST_TREATED"))
                            p1upt.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_UPT")), "", dtobst.Rows(intCount)("OBST_UPT"))
                            hdnp1upt.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_UPT")), "", dtobst.Rows(intCount)("OBST_UPT"))
                            p1selscan.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SCAN")), "", dtobst.Rows(intCount)("OBST_SCAN"))
                            hdnp1scan.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SCAN")), "", dtobst.Rows(intCount)("OBST_SCAN"))
                            p1dandc.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_DC")), "", dtobst.Rows(intCount)("OBST_DC"))
                            hdnp1dandc.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_DC")), "", dtobst.Rows(intCount)("OBST_DC"))
                            p1livebirth.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_LBIRTH")), "", dtobst.Rows(intCount)("OBST_LBIRTH"))
                            hdnp1birth.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_LBIRTH")), "", dtobst.Rows(intCount)("OBST_LBIRTH"))
                            p1sex.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SEX")), "", dtobst.Rows(intCount)("OBST_SEX"))
                            hdnp1sex.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SEX")), "", dtobst.Rows(intCount)("OBST_SEX"))
                            selp1age.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_AGE")), "", dtobst.Rows(intCount)("OBST_AGE"))
                            hdnp1age.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_AGE")), "", dtobst.Rows(intCount)("OBST_AGE"))

                        End If
                        ' Slot 2 repeats the slot 1 mapping with the p2 and hdnp2 controls.
                        If (dtobst.Rows(intCount)("OBST_SLNO").ToString().Trim() = "2") Then
                            p2spontconception.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SPONTANIOUS")), "", dtobst.Rows(intCount)("OBST_SPONTANIOUS"))
                            hdnp2spconception.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SPONTANIOUS")), "", dtobst.Rows(intCount)("OBST_SPONTANIOUS"))

                            p2treated.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_TREATED")), "", dtobst.Rows(intCount)("OBST_TREATED"))
                            hdnp2treated.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_TREATED")), "", dtobst.Rows(intCount)("OBST_TREATED"))
                            p2upt.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_UPT")), "", dtobst.Rows(intCount)("OBST_UPT"))
                            hdnp2upt.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_UPT")), "", dtobst.Rows(intCount)("OBST_UPT"))
                            p2selscan.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SCAN")), "", dtobst.Rows(intCount)("OBST_SCAN"))
                            hdnp2scan.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SCAN")), "", dtobst.Rows(intCount)("OBST_SCAN"))
                            p2dandc.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_DC")), "", dtobst.Rows(intCount)("OBST_DC"))
                            hdnp2dandc.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_DC")), "", dtobst.Rows(intCount)("OBST_DC"))
                            p2livebirth.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_LBIRTH")), "", dtobst.Rows(intCount)("OBST_LBIRTH"))
                            hdnp2birth.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_LBIRTH")), "", dtobst.Rows(intCount)("OBST_LBIRTH"))
                            p2sex.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SEX")), "", dtobst.Rows(intCount)("OBST_SEX"))
                            hdnp2sex.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SEX")), "", dtobst.Rows(intCount)("OBST_SEX"))
                            selp2age.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_AGE")), "", dtobst.Rows(intCount)("OBST_AGE"))
                            hdnp2age.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_AGE")), "", dtobst.Rows(intCount)("OBST_AGE"))

                        End If
                        ' Slot 3 repeats the same mapping with the p3 and hdnp3 controls.
                        If (dtobst.Rows(intCount)("OBST_SLNO").ToString().Trim() = "3") Then
                            p3spontconception.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SPONTANIOUS")), "", dtobst.Rows(intCount)("OBST_SPONTANIOUS"))
                            hdnp3spconception.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SPONTANIOUS")), "", dtobst.Rows(intCount)("OBST_SPONTANIOUS"))
                            p3treated.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_TREATED")), "", dtobst.Rows(intCount)("OBST_TREATED"))
                            hdnp3treated.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_TREATED")), "", dtobst.Rows(intCount)("OBST_TREATED"))
                            p3upt.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_UPT")), "", dtobst.Rows(intCount)("OBST_UPT"))
                            hdnp3upt.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_UPT")), "", dtobst.Rows(intCount)("OBST_UPT"))
                            p3selscan.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SCAN")), "", dtobst.Rows(intCount)("OBST_SCAN"))
                            hdnp3scan.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SCAN")), "", dtobst.Rows(intCount)("OBST_SCAN"))
                            p3dandc.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_DC")), "", dtobst.Rows(intCount)("OBST_DC"))
                            hdnp3dandc.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_DC")), "", dtobst.Rows(intCount)("OBST_DC"))
                            p3livebirth.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_LBIRTH")), "", dtobst.Rows(intCount)("OBST_LBIRTH"))
                            hdnp3birth.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_LBIRTH")), "", dtobst.Rows(intCount)("OBST_LBIRTH"))
                            p3sex.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SEX")), "", dtobst.Rows(intCount)("OBST_SEX"))
                            hdnp3sex.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SEX")), "", dtobst.Rows(intCount)("OBST_SEX"))
                            selp3age.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_AGE")), "", dtobst.Rows(intCount)("OBST_AGE"))
                            hdnp3age.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_AGE")), "", dtobst.Rows(intCount)("OBST_AGE"))

                        End If
                        ' Slot 4 repeats the same mapping with the p4 and hdnp4 controls.
                        If (dtobst.Rows(intCount)("OBST_SLNO").ToString().Trim() = "4") Then
                            p4spontconception.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SPONTANIOUS")), "", dtobst.Rows(intCount)("OBST_SPONTANIOUS"))
                            hdnp4spconception.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SPONTANIOUS")), "", dtobst.Rows(intCount)("OBST_SPONTANIOUS"))
                            p4treated.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_TREATED")), "", dtobst.Rows(intCount)("OBST_TREATED"))
                            hdnp4treated.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_TREATED")), "", dtobst.Rows(intCount)("OBST_TREATED"))
                            p4upt.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_UPT")), "", dtobst.Rows(intCount)("OBST_UPT"))
                            hdnp4upt.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_UPT")), "", dtobst.Rows(intCount)("OBST_UPT"))
                            p4selscan.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SCAN")), "", dtobst.Rows(intCount)("OBST_SCAN"))
                            hdnp4scan.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SCAN")), "", dtobst.Rows(intCount)("OBST_SCAN"))
                            p4dandc.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_DC")), "", dtobst.Rows(intCount)("OBST_DC"))
                            hdnp4dandc.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_DC")), "", dtobst.Rows(intCount)("OBST_DC"))
                            p4livebirth.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_LBIRTH")), "", dtobst.Rows(intCount)("OBST_LBIRTH"))
                            hdnp4birth.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_LBIRTH")), "", dtobst.Rows(intCount)("OBST_LBIRTH"))
                            p4sex.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SEX")), "", dtobst.Rows(intCount)("OBST_SEX"))
                            hdnp4sex.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SEX")), "", dtobst.Rows(intCount)("OBST_SEX"))
                            selp4age.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_AGE")), "", dtobst.Rows(intCount)("OBST_AGE"))
                            hdnp4age.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_AGE")), "", dtobst.Rows(intCount)("OBST_AGE"))

                        End If
                        ' Slot 5 repeats the same mapping with the p5 and hdnp5 controls.
                        If (dtobst.Rows(intCount)("OBST_SLNO").ToString().Trim() = "5") Then
                            p5spontconception.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SPONTANIOUS")), "", dtobst.Rows(intCount)("OBST_SPONTANIOUS"))
                            hdnp5spconception.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SPONTANIOUS")), "", dtobst.Rows(intCount)("OBST_SPONTANIOUS"))
                            p5treated.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_TREATED")), "", dtobst.Rows(intCount)("OBST_TREATED"))
                            hdnp5treated.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_TREATED")), "", dtobst.Rows(intCount)("OBST_TREATED"))
                            p5upt.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_UPT")), "", dtobst.Rows(intCount)("OBST_UPT"))
                            hdnp5upt.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_UPT")), "", dtobst.Rows(intCount)("OBST_UPT"))
                            p5selscan.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SCAN")), "", dtobst.Rows(intCount)("OBST_SCAN"))
                            hdnp5scan.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SCAN")), "", dtobst.Rows(intCount)("OBST_SCAN"))
                            p5dandc.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_DC")), "", dtobst.Rows(intCount)("OBST_DC"))
                            hdnp5dandc.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_DC")), "", dtobst.Rows(intCount)("OBST_DC"))
                            p5livebirth.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_LBIRTH")), "", dtobst.Rows(intCount)("OBST_LBIRTH"))
                            hdnp5birth.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_LBIRTH")), "", dtobst.Rows(intCount)("OBST_LBIRTH"))
                            p5sex.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SEX")), "", dtobst.Rows(intCount)("OBST_SEX"))
                            hdnp5sex.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SEX")), "", dtobst.Rows(intCount)("OBST_SEX"))
                            selp5age.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_AGE")), "", dtobst.Rows(intCount)("OBST_AGE"))
                            hdnp5age.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_AGE")), "", dtobst.Rows(intCount)("OBST_AGE"))

                        End If
                        ' Slot 6 is the last slot the page supports. Higher serial numbers have no
                        ' controls.
                        If (dtobst.Rows(intCount)("OBST_SLNO").ToString().Trim() = "6") Then
                            p6spontconception.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SPONTANIOUS")), "", dtobst.Rows(intCount)("OBST_SPONTANIOUS"))
                            hdnp6spconception.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SPONTANIOUS")), "", dtobst.Rows(intCount)("OBST_SPONTANIOUS"))
                            p6treated.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_TREATED")), "", dtobst.Rows(intCount)("OBST_TREATED"))
                            hdnp6treated.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_TREATED")), "", dtobst.Rows(intCount)("OBST_TREATED"))
                            p6upt.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_UPT")), "", dtobst.Rows(intCount)("OBST_UPT"))
                            hdnp6upt.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_UPT")), "", dtobst.Rows(intCount)("OBST_UPT"))
                            p6selscan.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SCAN")), "", dtobst.Rows(intCount)("OBST_SCAN"))
                            hdnp6scan.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SCAN")), "", dtobst.Rows(intCount)("OBST_SCAN"))
                            p6dandc.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_DC")), "", dtobst.Rows(intCount)("OBST_DC"))
                            hdnp6dandc.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_DC")), "", dtobst.Rows(intCount)("OBST_DC"))
                            p6livebirth.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_LBIRTH")), "", dtobst.Rows(intCount)("OBST_LBIRTH"))
                            hdnp6birth.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_LBIRTH")), "", dtobst.Rows(intCount)("OBST_LBIRTH"))
                            p6sex.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SEX")), "", dtobst.Rows(intCount)("OBST_SEX"))
                            hdnp6sex.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_SEX")), "", dtobst.Rows(intCount)("OBST_SEX"))
                            selp6age.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_AGE")), "", dtobst.Rows(intCount)("OBST_AGE"))
                            hdnp6age.Value = IIf(IsDBNull(dtobst.Rows(intCount)("OBST_AGE")), "", dtobst.Rows(intCount)("OBST_AGE"))

                        End If

                    Next
                    ' Obstetric rows alone are enough to mark the record as existing, even when no
                    ' header row came back.
                    hdnnew.Value = "N"
                End If
            End If


            ' Returns True when nothing threw, whether or not any data was found.
            Return True
        Catch ex As Exception
            ' Logs and returns False. The caller, such as Save, does not check this result.
            objgen.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl,
                                ex, "", "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The save button delegates everything to Save. Its Boolean result is not used here.
    ''' </summary>
    Protected Sub btSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSave.Click
        Save()
    End Sub
    ''' <summary>
    ''' Collects the form into an infertility DTO and a list of obstetric rows. It checks both
    ''' spouse names and the visit date, refreshes the consultation DTO, then calls Create or Update
    ''' depending on hdnnew. Afterwards it reloads the form from the database. Validation failures
    ''' return False with a client warning, and exceptions are logged and reported to the client as
    ''' a save error.
    ''' </summary>
    Public Function Save() As Boolean
        Dim objGen As GenFunction
        Dim objBll As Cylaza.Mediware.CAS.Domain.InfertilityBLL
        Dim objDto As Cylaza.Mediware.CAS.Core.InfertilityDto = New Cylaza.Mediware.CAS.Core.InfertilityDto()
        objBll = New Cylaza.Mediware.CAS.Domain.InfertilityBLL()
        objGen = New GenFunction
        Dim objCoreObstList As List(Of Cylaza.Mediware.CAS.Core.InfertilityObstDto) = New List(Of Cylaza.Mediware.CAS.Core.InfertilityObstDto)()
        Dim objcoreSemenlist As List(Of Cylaza.Mediware.CAS.Core.InfertilitySemenDto) = New List(Of Cylaza.Mediware.CAS.Core.InfertilitySemenDto)
        Dim ObjOpcbll As Cylaza.Mediware.CAS.Domain.OpConsultBLL
        Dim ObjOpcdto As Cylaza.Mediware.CAS.Core.OpConsultDto = New Cylaza.Mediware.CAS.Core.OpConsultDto()

        ObjOpcbll = New Cylaza.Mediware.CAS.Domain.OpConsultBLL()
        Dim dtVisit As DateTime
        Dim dtLmpDate As DateTime
        Try
            ' The visit, patient and doctor identifiers come from the query string, not from the
            ' form, so they cannot be changed by editing the page.
            objDto.VisitSlno = Request("VisitNo")
            objDto.PtNo = Request("Pt_No")
            objDto.DoCode = Request("DoCode")
            ' The husband name is required and is checked first. When it is empty, the method
            ' stops before the wife name is checked and focuses the husband name box after
            ' re-disabling the controls.
            If txthusname.Value <> "" Then
                objDto.IN_HUSNAME = txthusname.Value
            Else
                RunScript("ShowError('Warning','Husband Name Missing ');disablecontrols();$('#txthusname').focus();")
                Return False
            End If
            objDto.IN_HUSOCC = txthusoccupation.Value
            objDto.IN_HUSEDU = txthusqalification.Value
            objDto.IN_HUSAGE = txthusage.Value
            ' The wife name is the second required field. An empty value stops the save the same
            ' way, focusing the wife name box.
            If txtwifename.Value <> "" Then
                objDto.IN_WIFENAME = txtwifename.Value
            Else
                RunScript("ShowError('Warning','Wife Name Missing ');disablecontrols();$('#txtwifename').focus();")
                Return False
            End If
            objDto.IN_WIFEOCC = txtwifeoccupation.Value
            objDto.IN_WIFEEDU = txtwifequalification.Value
            objDto.IN_WIFEAGE = txtwifeage.Value
            ' This is a two-way choice. If primary is not checked, "S" is stored even when neither
            ' radio is checked.
            objDto.INFERTILITY = IIf(rbprimary.Checked, "P", "S")
            objDto.IN_MYEAR = txtmforyear.Value
            objDto.IN_MMONTH = txtmformonth.Value
            objDto.IN_TYEAR = txttforyear.Value
            objDto.IN_TMONTH = txttformonth.Value

            ' The LMP date must match dd/MM/yyyy exactly. For example, "05/03/2021" is the 5th of
            ' March. An empty or malformed entry does not block the save and stores Nothing.
            If (objGen.ConvertToDate(txtlmp.Value.Trim(), dtLmpDate, "dd/MM/yyyy")) Then
                objDto.IN_LMPDATE = dtLmpDate
            Else
                objDto.IN_LMPDATE = Nothing
            End If

            ' Pain and clot codes come from the radio-to-letter helpers below. Both fall back to
            ' "L" when nothing is checked.
            objDto.IN_PAIN = GetPain()
            objDto.IN_CLOT = GetClot()
            ' Each flag is saved as "Y" or "N", and its detail text is saved as typed. LoadData
            ' checks a box only for an exact "Y", so these values round-trip.
            objDto.IN_PRESS = IIf(rbpressure.Checked, "Y", "N")
            objDto.IN_PRESSDATA = txtpressure.Value
            objDto.IN_DM = IIf(chkdm.Checked, "Y", "N")
            objDto.IN_DMDATA = txtdm.Value
            objDto.IN_DB = IIf(chktb.Checked, "Y", "N")
            objDto.IN_DBDATA = txttb.Value
            objDto.IN_THYROID = IIf(chkthyroid.Checked, "Y", "N")
            objDto.IN_THYROIDDATA = txtthyroid.Value
            objDto.IN_ILLNESS = IIf(chkill.Checked, "Y", "N")
            ' Only the other-illness text has its single quotes doubled. For example, it's becomes
            ' it''s. The other free-text fields are passed unchanged.
            objDto.IN_ILLNESSDATA = txtotherillness.Value.Replace("'", "''")
            ' An obstetric row is sent only when the visible spontaneous-conception field for that
            ' slot is non-empty. Empty slots are simply left out of the list.
            If (p1spontconception.Value <> "") Then
                Dim objInfertilityobstdto = New Cylaza.Mediware.CAS.Core.InfertilityObstDto
                ' Every value in the row, including this one, is taken from the hidden mirror
                ' field, not the visible control. The visible field only decides whether the row
                ' is included.
                objInfertilityobstdto.OBST_SPONTANIOUS = hdnp1spconception.Value
                ' The serial number is fixed per slot from 1 to 6, matching the slot numbers
                ' LoadData uses to place rows.
                objInfertilityobstdto.OBST_SLNO = "1"
                objInfertilityobstdto.OBST_TREATED = hdnp1treated.Value
                objInfertilityobstdto.OBST_UPT = hdnp1upt.Value
                objInfertilityobstdto.OBST_SCAN = hdnp1scan.Value
                objInfertilityobstdto.OBST_DC = hdnp1dandc.Value
                objInfertilityobstdto.OBST_LBIRTH = hdnp1birth.Value
                objInfertilityobstdto.OBST_SEX = hdnp1sex.Value
                objInfertilityobstdto.OBST_AGE = hdnp1age.Value
                objCoreObstList.Add(objInfertilityobstdto)
            End If
            If (p2spontconception.Value <> "") Then
                Dim objInfertilityobstdto = New Cylaza.Mediware.CAS.Core.InfertilityObstDto
                objInfertilityobstdto.OBST_SPONTANIOUS = hdnp2spconception.Value
                objInfertilityobstdto.OBST_SLNO = "2"
                objInfertilityobstdto.OBST_TREATED = hdnp2treated.Value
                objInfertilityobstdto.OBST_UPT = hdnp2upt.Value
                objInfertilityobstdto.OBST_SCAN = hdnp2scan.Value
                objInfertilityobstdto.OBST_DC = hdnp2dandc.Value
                objInfertilityobstdto.OBST_LBIRTH = hdnp2birth.Value
                objInfertilityobstdto.OBST_SEX = hdnp2sex.Value
                objInfertilityobstdto.OBST_AGE = hdnp2age.Value
                objCoreObstList.Add(objInfertilityobstdto)
            End If
            If (p3spontconception.Value <> "") Then
                Dim objInfertilityobstdto = New Cylaza.Mediware.CAS.Core.InfertilityObstDto
                objInfertilityobstdto.OBST_SPONTANIOUS = hdnp3spconception.Value
                objInfertilityobstdto.OBST_SLNO = "3"
                objInfertilityobstdto.OBST_TREATED = hdnp3treated.Value
                objInfertilityobstdto.OBST_UPT = hdnp3upt.Value
                objInfertilityobstdto.OBST_SCAN = hdnp3scan.Value
                objInfertilityobstdto.OBST_DC = hdnp3dandc.Value
                objInfertilityobstdto.OBST_LBIRTH = hdnp3birth.Value
                objInfertilityobstdto.OBST_SEX = hdnp3sex.Value
                objInfertilityobstdto.OBST_AGE = hdnp3age.Value
                objCoreObstList.Add(objInfertilityobstdto)
            End If
            If (p4spontconception.Value <> "") Then
                Dim objInfertilityobstdto = New Cylaza.Mediware.CAS.Core.InfertilityObstDto
                objInfertilityobstdto.OBST_SPONTANIOUS = hdnp4spconception.Value
                objInfertilityobstdto.OBST_SLNO = "4"
                objInfertilityobstdto.OBST_TREATED = hdnp4treated.Value
                objInfertilityobstdto.OBST_UPT = hdnp4upt.Value
                objInfertilityobstdto.OBST_SCAN = hdnp4scan.Value
                objInfertilityobstdto.OBST_DC = hdnp4dandc.Value
                objInfertilityobstdto.OBST_LBIRTH = hdnp4birth.Value
                objInfertilityobstdto.OBST_SEX = hdnp4sex.Value
                objInfertilityobstdto.OBST_AGE = hdnp4age.Value
                objCoreObstList.Add(objInfertilityobstdto)
            End If
            If (p5spontconception.Value <> "") Then
                Dim objInfertilityobstdto = New Cylaza.Mediware.CAS.Core.InfertilityObstDto
                objInfertilityobstdto.OBST_SPONTANIOUS = hdnp5spconception.Value
                objInfertilityobstdto.OBST_SLNO = "5"
                objInfertilityobstdto.OBST_TREATED = hdnp5treated.Value
                objInfertilityobstdto.OBST_UPT = hdnp5upt.Value
                objInfertilityobstdto.OBST_SCAN = hdnp5scan.Value
                objInfertilityobstdto.OBST_DC = hdnp5dandc.Value
                objInfertilityobstdto.OBST_LBIRTH = hdnp5birth.Value
                objInfertilityobstdto.OBST_SEX = hdnp5sex.Value
                objInfertilityobstdto.OBST_AGE = hdnp5age.Value
                objCoreObstList.Add(objInfertilityobstdto)
            End If
            If (p6spontconception.Value <> "") Then
                Dim objInfertilityobstdto = New Cylaza.Mediware.CAS.Core.InfertilityObstDto
                objInfertilityobstdto.OBST_SPONTANIOUS = hdnp6spconception.Value
                objInfertilityobstdto.OBST_SLNO = "6"
                objInfertilityobstdto.OBST_TREATED = hdnp6treated.Value
                objInfertilityobstdto.OBST_UPT = hdnp6upt.Value
                objInfertilityobstdto.OBST_SCAN = hdnp6scan.Value
                objInfertilityobstdto.OBST_DC = hdnp6dandc.Value
                objInfertilityobstdto.OBST_LBIRTH = hdnp6birth.Value
                objInfertilityobstdto.OBST_SEX = hdnp6sex.Value
                objInfertilityobstdto.OBST_AGE = hdnp6age.Value
                objCoreObstList.Add(objInfertilityobstdto)
            End If
            ' The visit date in the query string must parse as dd/MM/yyyy. Otherwise the thrown
            ' exception reaches the catch block, which logs it and shows the generic save error.
            If Not objGen.ConvertToDate(Request("VisitDate"), dtVisit, "dd/MM/yyyy") Then
                Throw New Exception("Invalid Visit Date")
            End If

            ObjOpcdto.DoctorCode = Request("DoCode")
            ' Replaces the DTO built above with a fresh consultation lookup using the same
            ' parameters and flag as LoadData. The following lines then set the patient, user,
            ' visit, doctor and date on the fetched object.
            ObjOpcdto = ObjOpcbll.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
            ObjOpcdto.PatientNo = Request("pt_no")
            ' The saving user comes from the session, not from the request.
            ObjOpcdto.UserCode = Session("UserCode")
            ObjOpcdto.VisitSlNo = Request("VisitNo")
            ObjOpcdto.DoctorCode = Request("DoCode")
            ObjOpcdto.VisitDate = dtVisit
            ' hdnnew chooses the operation. Only "Y" creates a record, and any other value updates
            ' it. LoadData sets "N" whenever infertility or obstetric rows already exist.
            If (hdnnew.Value = "Y") Then
                ' The semen list is always passed empty from this page, and "MED" is passed as a
                ' fixed argument to the business layer. Success queues the success message and the
                ' move to the next page.
                If objBll.Create(objDto, ObjOpcdto, objCoreObstList, objcoreSemenlist, "MED") Then
                    RunScript("ShowSuccess();NextPage();")
                    btnPrint.Visible = False
                Else
                    RunScript("ShowError('Error','Failed to save data.');disablecontrols();")
                End If
            Else

                ' Update receives the same arguments as Create. It likewise reports only success
                ' or failure, which is turned into a client script.
                If objBll.Update(objDto, ObjOpcdto, objCoreObstList, objcoreSemenlist, "MED") Then
                    RunScript("ShowSuccess();NextPage();")
                    btnPrint.Visible = False
                Else
                    RunScript("ShowError('Error','Failed to save data.');disablecontrols();")
                End If
            End If
            ' Runs after both success and failure. The form always ends up showing what is now
            ' stored, not what was posted.
            LoadData()
            RunScript("disablecontrols();")
            ' Returns True whenever no exception occurred, even if Create or Update reported
            ' failure. Callers must not treat True as proof that the data was stored.
            Return True
        Catch ex As Exception
            ' Any exception, including an invalid visit date, is logged with the method name and
            ' URL, and the user sees the same generic error as a failed save.
            objGen.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl,
                                ex, "", "")
            RunScript("ShowError('Error','Failed to save data.');disablecontrols();")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Queues a script block to run in the browser. The key combines the current time, to the
    ''' second, with a random number so that several calls in one request normally get distinct
    ''' keys. A repeated key would cause later blocks to be dropped.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String)
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType, Date.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub
    ''' <summary>
    ''' Maps the five pain radio buttons back to the letters LoadData understands. The first checked
    ''' button in order 1 to 5 wins.
    ''' </summary>
    Public Function GetPain() As String
        ' Starts from "L", so a form with no pain option selected saves the same code as the first
        ' option.
        Dim strpain As String = "L"
        If (rbpain1.Checked) Then
            strpain = "L"
        ElseIf (rbpain2.Checked) Then
            strpain = "N"
        ElseIf (rbpain3.Checked) Then
            strpain = "H"
        ElseIf (rbpain4.Checked) Then
            strpain = "S"
        ElseIf (rbpain5.Checked) Then

            strpain = "C"
        End If

        Return strpain
    End Function
    ''' <summary>
    ''' Maps the four clot radio buttons back to their letters, checking in order 1 to 4. There is
    ''' no fifth option, unlike pain.
    ''' </summary>
    Public Function GetClot() As String
        ' Defaults to "L" when no clot option is checked, matching the rbclot1 code.
        Dim strClot As String = "L"
        If (rbclot1.Checked) Then
            strClot = "L"
        ElseIf (rbclot2.Checked) Then
            strClot = "N"
        ElseIf (rbclot3.Checked) Then
            strClot = "H"
        ElseIf (rbclot4.Checked) Then
            strClot = "S"

        End If

        Return strClot
    End Function
End Class
