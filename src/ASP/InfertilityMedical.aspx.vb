Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    ''' <summary>
    ''' Page class for ~/EMR/InfertilityMedical.aspx. The fields it assigns (txthusname,
    ''' UpdatePanel1, btSave and the rest) are not declared here; they come from
    ''' EMR_InfertilityMedical. This class builds one form holding the script manager, a progress
    ''' message, UpdatePanel1 with the whole record, and the Print and Save buttons. Its own render
    ''' method writes the head, the script and the body tags around that form.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class emr_infertilitymedical_aspx
        Inherits Global.EMR_InfertilityMedical
        Implements System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' Shared, so one flag serves every instance of this page class in the application domain.
        ''' It starts False and becomes True only at the end of the one-time block in New, after the
        ''' other two shared fields have been filled.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Holds what ReadStringResource returns. FrameworkInitialize passes it to
        ''' SetStringResourcePointer with offset 0, so every offset and length pair given to
        ''' CreateResourceBasedLiteralControl and WriteUTF8ResourceString is counted from the start
        ''' of this one resource.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Holds the wrapped form of the two paths built in New. FrameworkInitialize passes it to
        ''' AddWrappedFileDependencies on every request. The paths are wrapped once and reused, not
        ''' rebuilt per request.
        ''' </summary>
        Private Shared __fileDependencies As Object

        ''' <summary>
        ''' DebuggerNonUserCode lets a debugger step over this constructor and the builder methods
        ''' marked the same way when only user code is shown.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Sub New()
            ' The base page's constructor runs before anything below. It therefore runs before
            ' AppRelativeVirtualPath is set and, on the first construction, before the shared
            ' resource fields hold values.
            MyBase.New()
            ' Server-side app-relative paths and relative URLs on this page resolve against this
            ' path, in the EMR folder.
            Me.AppRelativeVirtualPath = "~/EMR/InfertilityMedical.aspx"
            ' The resource text and dependency list are shared by every instance. They are read on
            ' the first construction and reused by every later request.
            If Not __initialized Then
                ' The resource is read once per application domain. Every literal cut from it
                ' later, in the control tree and in the render method, refers back to this single
                ' string by offset and length.
                __stringResource = Me.ReadStringResource()
                ' A VB array declared with upper bound 1 has two elements, indexes 0 and 1, which
                ' matches the two paths assigned next. Adding a third dependency means raising the
                ' bound to 2.
                Dim dependencies(1) As String
                dependencies(0) = "~/EMR/InfertilityMedical.aspx"
                dependencies(1) = "~/EMR/InfertilityMedical.aspx.vb"
                ' The .aspx and its .vb file are registered as this page's file dependencies, so
                ' if the response is output-cached, a change to either file evicts it.
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' The flag is raised last. On a single thread, any later construction that finds
                ' it True also finds __stringResource and __fileDependencies already assigned.
                __initialized = True
            End If
            ' ScriptTimeout is in seconds: 30,000,000 s is about 347 days (30,000,000 / 86,400 ≈
            ' 347.2). It is set on every construction, outside the one-time block. ASP.NET ignores
            ' it while debug mode is on in the configuration.
            Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Because the override sits on the page class itself, it holds for every request to this
        ''' page, whatever value the base class would return.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                ' Returning False turns off automatic wiring of page events by method name. A
                ' Page_Load in the base class runs only if it is hooked up with Handles or
                ' AddHandler.
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Builds the page's ScriptManager, which __BuildControlformparticulatereporting adds to
        ''' the form. ASP.NET allows only one ScriptManager per page, so adding a second one
        ''' anywhere in this tree raises an error.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            ' EnablePartialRendering is left at its default of True, which is what lets
            ' UpdatePanel1 refresh through asynchronous post backs instead of full page loads.
            Dim ctrl As New ScriptManager()
            ' Each builder in this class follows the same pattern: create the control, store it in
            ' the field of the same name, set the ID and attributes, and return it so the caller
            ' adds it to its parent. Server code reaches the control only through that field.
            ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        ''' <summary>
        ''' Template build method for the progress message. UpdateProgress calls it through the
        ''' CompiledTemplateBuilder set in __BuildControldivLoadMessage, passing the container that
        ''' the template's content goes into.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal container As Control)
            ' The container is used through IParserAccessor, so the literal is added as a parsed
            ' child in the same way that markup children are.
            Dim parser As IParserAccessor = container
            ' The progress template is built by this method each time the UpdateProgress
            ' instantiates it.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"" style=""top:28px"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim ctrl As New UpdateProgress()
            ' UpdateProgress with no AssociatedUpdatePanelID shows its template during any
            ' asynchronous post back on the page, after its default delay of 500 ms.
            divLoadMessage = ctrl
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            ' UpdateProgress renders its template inside an element that carries the control's
            ' client ID. Client script or CSS that targets divLoadMessage therefore depends on
            ' this ID string.
            ctrl.ID = "divLoadMessage"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds btnload, a server-side HTML input button. __BuildControl__control3 places it
        ''' first inside UpdatePanel1, ahead of the three hidden fields.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnload() As HtmlInputButton
            Dim ctrl As New HtmlInputButton()
            btnload = ctrl
            ' TemplateControl ties the control to this page, which is what relative paths in its
            ' attributes resolve against.
            ctrl.TemplateControl = Me
            ' Setting type to button keeps the browser from submitting the form natively when this
            ' input is clicked.
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btnload"
            ' The inline display:none keeps the button out of view. It is still rendered into the
            ' page, so script can find it by ID and trigger it.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctrl
        End Function

        ''' <summary>
        ''' hdnchanged is given no initial value here, so on first render it carries an empty value
        ''' until script or server code sets one.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnchanged() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnchanged = ctrl
            ctrl.TemplateControl = Me
            ' Each hidden-field builder in this class sets the type attribute to hidden
            ' explicitly. That is the same type HtmlInputHidden renders anyway, so the attribute
            ' and the control type agree.
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnchanged"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds hdnnew. Like the other hidden fields, it sits inside UpdatePanel1, so an
        ''' asynchronous update re-renders it with the value the server holds at that point.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnnew() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnnew = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnnew"
            ' "Y" is only the first-render value. On a post back the value posted by the browser
            ' replaces it, because post data is loaded after the tree is built.
            ctrl.Value = "Y"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds hdnopnkey, the last of the four controls that open UpdatePanel1's content before
        ''' the summary table begins.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnopnkey() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnopnkey = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnopnkey"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the husband's name field. The four husband builders and the four wife builders do
        ''' not set TemplateControl, unlike most builders here. A control whose TemplateControl is
        ''' unset takes it from its parent, so inside divhus these fields still resolve against this
        ''' page.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxthusname() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txthusname = ctrl
            ctrl.ID = "txthusname"
            ' Mandatory is a CSS class only. This class does not check on the server that the name
            ' is filled in.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            ' Both names allow 40 characters, and occupation and qualification allow 25. These are
            ' browser maxlength attributes.
            ctrl.MaxLength = 40
            Return ctrl
        End Function

        ''' <summary>
        ''' Occupation has no keypress handler, unlike the age fields, so any character can be typed
        ''' up to the 25-character maxlength.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxthusoccupation() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txthusoccupation = ctrl
            ctrl.ID = "txthusoccupation"
            ctrl.MaxLength = 25
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the husband's qualification field under the ID txthusqalification. Server code
        ''' and script must use the ID exactly as written here.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxthusqalification() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txthusqalification = ctrl
            ctrl.ID = "txthusqalification"
            ctrl.MaxLength = 25
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the husband's age field. This is one of four inputs in this class whose keypress
        ''' runs isNumber with a trailing semicolon; the duration fields use the same call without
        ''' one.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxthusage() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txthusage = ctrl
            ctrl.ID = "txthusage"
            ' Two characters cap the age at 99. isNumber runs on each keypress, and its return
            ' value decides whether the key is accepted.
            ctrl.MaxLength = 2
            ' The "return" is what makes the filter work. An inline handler that returns false
            ' cancels the key, while dropping "return" lets every key through whatever isNumber
            ' gives back.
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return isNumber(event);")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the husband's block, a div holding a two-row table with name, occupation,
        ''' qualification and age. It is placed in the first cell of the summary table by
        ''' __BuildControl__control3.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControldivhus() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            divhus = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "divhus"
            ' Class names are split on any whitespace, so the double space does not change the
            ' list: both LGBorder and LGShadow apply. divwife uses the same two classes, and both
            ' blocks look the same.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder  LGShadow")
            ' The !important flags on padding-left and line-height make these inline values win
            ' over conflicting style sheet rules that target the div. divwife carries an identical
            ' style string, so a change here should be copied there to keep the two blocks
            ' matched.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:100%;color:Black;padding-left:0px !important;line-height:12px !important;box-sizing:border-box;background-color:rgb(240,240,240)")
            Dim parser As IParserAccessor = ctrl
            ' The husband's table opens with resource text, while the wife's block writes its
            ' opening as a literal. Both then lay out name, occupation, qualification and age in
            ' two rows.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 291, True))
            ' Each input is built and then added at once, right after the literal that opens its
            ' cell. The rendered order is therefore label text, input, closing cell tag.
            Dim nameCtrl As HtmlInputText = Me.__BuildControltxthusname()
            parser.AddParsedSubObject(nameCtrl)
            ' Closes the name cell and opens the Occupation cell in the same row; the label text
            ' and the input share one td.
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                    <td>Occupation" & vbCrLf & "                                    "))
            Dim occupationCtrl As HtmlInputText = Me.__BuildControltxthusoccupation()
            parser.AddParsedSubObject(occupationCtrl)
            ' Ends the first row and starts the second. Its first cell is fixed at 54% width, the
            ' same width the wife's table gives its qualification cell.
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                </tr>" & vbCrLf & "                                <tr>" & vbCrLf & "                                    <td style=""width:54%"">Educational Qualification" & vbCrLf & "                                    "))
            Dim qualificationCtrl As HtmlInputText = Me.__BuildControltxthusqalification()
            parser.AddParsedSubObject(qualificationCtrl)
            ' Closes the qualification cell and opens the Age cell, the last cell of the second
            ' row.
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                    <td>Age" & vbCrLf & "                                    "))
            Dim ageCtrl As HtmlInputText = Me.__BuildControltxthusage()
            parser.AddParsedSubObject(ageCtrl)
            ' Closes the last row and the table. No literal in this method opens that table, so
            ' its opening markup has to come from the resource chunk (0, 291) added first. An edit
            ' that changes the table there must be matched here.
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                </tr>" & vbCrLf & "                                </table>" & vbCrLf & vbCrLf & "                        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtwifename() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtwifename = ctrl
            ctrl.ID = "txtwifename"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            ctrl.MaxLength = 40
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtwifeoccupation() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtwifeoccupation = ctrl
            ctrl.ID = "txtwifeoccupation"
            ctrl.MaxLength = 25
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtwifequalification() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtwifequalification = ctrl
            ctrl.ID = "txtwifequalification"
            ctrl.MaxLength = 25
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtwifeage() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtwifeage = ctrl
            ctrl.ID = "txtwifeage"
            ctrl.MaxLength = 2
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return isNumber(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivwife() As HtmlGenericControl
            ' Builds the wife's block. Its structure matches divhus, but here every piece of table
            ' markup, including the opening table tag, is a literal, so the wife's block can be
            ' edited within this method alone.
            Dim ctrl As New HtmlGenericControl("div")
            divwife = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "divwife"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder  LGShadow")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:100%;color:Black;padding-left:0px !important;line-height:12px !important;box-sizing:border-box;background-color:rgb(240,240,240)")
            Dim parser As IParserAccessor = ctrl
            ' Opens the wife's table with class HundredPerW and 2-pixel cellpadding and
            ' cellspacing, then the first row and the "Wife's Name" label cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                             <table class=""HundredPerW"" cellpadding=""2"" cellspacing=""2"">" & vbCrLf & "                                 <tr>" & vbCrLf & "                                     <td>Wife's Name" & vbCrLf & "                                    "))
            Dim nameCtrl As HtmlInputText = Me.__BuildControltxtwifename()
            parser.AddParsedSubObject(nameCtrl)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                     <td>Occupation" & vbCrLf & "                                    "))
            Dim occupationCtrl As HtmlInputText = Me.__BuildControltxtwifeoccupation()
            parser.AddParsedSubObject(occupationCtrl)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                 </tr>" & vbCrLf & "                                 <tr>" & vbCrLf & "                                     <td style=""width:54%"">Educational Qualification" & vbCrLf & "                                    "))
            Dim qualificationCtrl As HtmlInputText = Me.__BuildControltxtwifequalification()
            parser.AddParsedSubObject(qualificationCtrl)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                     <td>Age" & vbCrLf & "                                     "))
            Dim ageCtrl As HtmlInputText = Me.__BuildControltxtwifeage()
            parser.AddParsedSubObject(ageCtrl)
            ' Closes the age cell, the second row and the table opened at the start of this
            ' method, so the block is balanced within itself.
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                 </tr>" & vbCrLf & "                                 </table>" & vbCrLf & vbCrLf & "                        "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the first of the two type radio buttons; __BuildControl__control3 places it right
        ''' after the resource chunk starting at 291.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlrbprimary() As HtmlInputRadioButton
            Dim ctrl As New HtmlInputRadioButton()
            rbprimary = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            ctrl.ID = "rbprimary"
            ' Both radio buttons share the group name ftype, so checking one unchecks the other.
            ' The value posted for the group is "11" or "12".
            ctrl.Name = "ftype"
            ctrl.Value = "11"
            ' Primary is checked on first render. On a post back the browser's choice replaces
            ' this default.
            ctrl.Checked = True
            Return ctrl
        End Function

        ''' <summary>
        ''' rbsecondary does not set Checked. With rbprimary checked and both in the same group,
        ''' exactly one of the two is checked on first render.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlrbsecondary() As HtmlInputRadioButton
            Dim ctrl As New HtmlInputRadioButton()
            rbsecondary = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            ctrl.ID = "rbsecondary"
            ' The group name must match rbprimary's "ftype" exactly. A different name would put
            ' this button in a group of its own, and both buttons could then be checked at once.
            ctrl.Name = "ftype"
            ctrl.Value = "12"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the years field of the first duration row. The "Years" and "Months" labels
        ''' between the four duration fields come from literals in __BuildControl__control3.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtmforyear() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtmforyear = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtmforyear"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
            ' Each duration field takes two digits, 0 to 99. Nothing here keeps the months fields
            ' at 11 or below.
            ctrl.MaxLength = 2
            ' This handler text has no trailing semicolon, unlike the age fields. The inline
            ' handler returns the same result either way.
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return isNumber(event)")
            Return ctrl
        End Function

        ''' <summary>
        ''' Example: typing 1 then 5 gives "15". A third key is refused by the 2-character
        ''' maxlength, and a letter is refused when isNumber returns false.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtmformonth() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtmformonth = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtmformonth"
            ctrl.MaxLength = 2
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return isNumber(event)")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the years field of the "Trying for" row. The limits are the same as for the first
        ''' duration row: two characters, numeric keys only.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxttforyear() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txttforyear = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txttforyear"
            ctrl.MaxLength = 2
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return isNumber(event)")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the months field of the "Trying for" row, the last of the four duration inputs
        ''' before the LMP field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxttformonth() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txttformonth = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txttformonth"
            ctrl.MaxLength = 2
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return isNumber(event)")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the LMP field, which __BuildControl__control3 places in a cell spanning three
        ''' columns.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtlmp() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtlmp = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtlmp"
            ' The LMP field is readonly, so it cannot be typed into, but it still posts its value.
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            ' No MaxLength or keypress filter is set. The user cannot type into the field, so its
            ' value changes only through script or server code setting Value.
            Return ctrl
        End Function

        ' Row P1

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp1spconception() As HtmlInputHidden
            ' Each pregnancy row repeats this set of builders with its own number in every ID. IDs
            ' must stay unique within the form, so a copied row that keeps an old ID fails with a
            ' duplicate-ID error.
            Dim ctrl As New HtmlInputHidden()
            ' The hidden field's ID uses "spconception" while its visible partner uses
            ' "spontconception". Code that pairs the two must use each ID as written. The same
            ' holds in rows P2 to P6.
            hdnp1spconception = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp1spconception"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the visible field of P1's first column. It sits in the same cell as
        ''' hdnp1spconception, directly after it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp1spontconception() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p1spontconception = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p1spontconception"
            ' "yesno" is shared with the treated and dandc fields. The second class, "spcon", is
            ' what marks this column apart from those two.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno spcon")
            ' readonly blocks typing, but unlike disabled, the browser still posts the field's
            ' value.
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the hidden field that shares the second cell of row P1 with p1treated.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp1treated() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp1treated = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp1treated"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P1's treated field. Like the other yes/no fields, it is readonly, and its value
        ''' reaches the server in the post.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp1treated() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p1treated = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p1treated"
            ' "trtd" is the second class that marks the treated column among the "yesno" fields.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno trtd")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the hidden field for P1's third column, placed just before p1upt in the same
        ''' cell.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp1upt() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp1upt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp1upt"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P1's upt field. It carries only the class plusminus and no yesno class, so script
        ''' that selects ".yesno" does not pick it up.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp1upt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p1upt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p1upt"
            ' "plusminus" is the only class on the upt fields, so it alone marks that column.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "plusminus")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the hidden field that shares the scan cell with p1selscan.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp1scan() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp1scan = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp1scan"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the blank first option of P1's scan list. With no Text set, the item's text falls
        ''' back to its empty Value, so the option shows as empty.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As ListItem
            Dim item As New ListItem()
            item.Value = ""
            ' The blank item has no text and an empty value, so leaving the scan unset posts an
            ' empty string.
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            Return item
        End Function

        ''' <summary>
        ''' Each scan option carries the class scan as an attribute on the item; the select itself
        ''' carries the class selection.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As ListItem
            Dim item As New ListItem()
            item.Value = "Empty Sac"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            ' Value and Text are the same string here, so the posted value is the label the user
            ' saw.
            item.Text = "Empty Sac"
            Return item
        End Function

        ''' <summary>
        ''' The short labels FP and FH are stored exactly as shown, and the posted value matches the
        ''' displayed text character for character.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As ListItem
            Dim item As New ListItem()
            item.Value = "FP"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "FP"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As ListItem
            Dim item As New ListItem()
            item.Value = "FH"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "FH"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As ListItem
            Dim item As New ListItem()
            item.Value = "Molar"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Molar"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As ListItem
            Dim item As New ListItem()
            item.Value = "Right Ectopic"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Right Ectopic"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As ListItem
            Dim item As New ListItem()
            item.Value = "Left Ectopic"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Left Ectopic"
            Return item
        End Function

        ''' <summary>
        ''' Builds P1's scan list with seven options, in this order: blank, Empty Sac, FP, FH,
        ''' Molar, Right Ectopic, Left Ectopic. Rows P2 to P6 build the same list from their own
        ''' item builders.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp1selscan() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            p1selscan = ctrl
            ctrl.TemplateControl = Me
            ' On a post back, HtmlSelect marks selected the item whose Value equals the posted
            ' value. Renaming an item's Value here changes what saved data can match.
            ctrl.ID = "p1selscan"
            ' Option order follows these calls. The blank item is added first, so a new record
            ' shows an empty scan choice.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "selection")
            ' The list takes 80% of its cell's width; the hidden field beside it takes no space.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:80%")
            Dim blankItem As ListItem = Me.__BuildControl__control4()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(blankItem)
            Dim emptySacItem As ListItem = Me.__BuildControl__control5()
            parser.AddParsedSubObject(emptySacItem)
            Dim fpItem As ListItem = Me.__BuildControl__control6()
            parser.AddParsedSubObject(fpItem)
            Dim fhItem As ListItem = Me.__BuildControl__control7()
            parser.AddParsedSubObject(fhItem)
            Dim molarItem As ListItem = Me.__BuildControl__control8()
            parser.AddParsedSubObject(molarItem)
            Dim rightEctopicItem As ListItem = Me.__BuildControl__control9()
            parser.AddParsedSubObject(rightEctopicItem)
            Dim leftEctopicItem As ListItem = Me.__BuildControl__control10()
            parser.AddParsedSubObject(leftEctopicItem)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the hidden field for P1's dandc column.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp1dandc() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp1dandc = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp1dandc"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P1's dandc field, the third readonly yes/no field in the row after
        ''' spontconception and treated.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp1dandc() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p1dandc = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p1dandc"
            ' "dc" marks the dandc column among the "yesno" fields.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno dc")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        ''' <summary>
        ''' The hidden ID uses "birth" while the visible field uses "livebirth". Pair them by the
        ''' IDs exactly as written, in every row.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp1birth() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp1birth = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp1birth"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P1's live birth field, readonly and classed birth. It sits in the sixth data
        ''' cell, after the dandc cell.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp1livebirth() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p1livebirth = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p1livebirth"
            ' "birth" is the only class on the livebirth fields.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "birth")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the hidden field for P1's sex column.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp1sex() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp1sex = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp1sex"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P1's sex field; the class sex is its only class, so it is not caught by selectors
        ''' for yesno or birth.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp1sex() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p1sex = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p1sex"
            ' "sex" is the only class on the sex fields.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "sex")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the hidden field for P1's age column, the last cell of the row.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp1age() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp1age = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp1age"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P1's age list. The only name pattern the age columns share across rows is
        ''' selpNage for the list and hdnpNage for the hidden field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlselp1age() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            selp1age = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "selp1age"
            ' The age selects share the class "age". This builder adds no options to selp1age,
            ' unlike the scan selects, which get their items when built.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "age")
            Return ctrl
        End Function

        ' Row P2

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp2spconception() As HtmlInputHidden
            ' Row P2 repeats P1's builders with 2 in every ID. Each row's fields are distinct
            ' objects stored in distinct fields, so server code reading p2treated never sees row
            ' P1's value.
            Dim ctrl As New HtmlInputHidden()
            hdnp2spconception = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp2spconception"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P2's spontconception field with the same classes, yesno and spcon, as P1's, so a
        ''' class selector for the column matches all six rows at once.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp2spontconception() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p2spontconception = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p2spontconception"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno spcon")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp2treated() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp2treated = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp2treated"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P2's treated field; the class pair yesno trtd is repeated exactly in each row.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp2treated() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p2treated = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p2treated"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno trtd")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp2upt() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp2upt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp2upt"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P2's upt field, readonly with class plusminus, as in every row.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp2upt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p2upt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p2upt"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "plusminus")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp2scan() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp2scan = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp2scan"
            Return ctrl
        End Function

        ''' <summary>
        ''' Each row builds its own ListItem objects through separate methods. Selection is stored
        ''' on the item, so sharing items between rows would let a choice in one row's list mark the
        ''' same item selected in another.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As ListItem
            Dim item As New ListItem()
            item.Value = ""
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As ListItem
            Dim item As New ListItem()
            item.Value = "Empty Sac"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Empty Sac"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As ListItem
            Dim item As New ListItem()
            item.Value = "FP"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "FP"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As ListItem
            Dim item As New ListItem()
            item.Value = "FH"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "FH"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As ListItem
            Dim item As New ListItem()
            item.Value = "Molar"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Molar"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As ListItem
            Dim item As New ListItem()
            item.Value = "Right Ectopic"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Right Ectopic"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As ListItem
            Dim item As New ListItem()
            item.Value = "Left Ectopic"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Left Ectopic"
            Return item
        End Function

        ''' <summary>
        ''' Builds P2's scan list. The option values must stay identical across all six rows,
        ''' because each row's list matches posted values only against its own items.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp2selscan() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            p2selscan = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "p2selscan"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "selection")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:80%")
            Dim blankItem As ListItem = Me.__BuildControl__control11()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(blankItem)
            Dim emptySacItem As ListItem = Me.__BuildControl__control12()
            parser.AddParsedSubObject(emptySacItem)
            Dim fpItem As ListItem = Me.__BuildControl__control13()
            parser.AddParsedSubObject(fpItem)
            Dim fhItem As ListItem = Me.__BuildControl__control14()
            parser.AddParsedSubObject(fhItem)
            Dim molarItem As ListItem = Me.__BuildControl__control15()
            parser.AddParsedSubObject(molarItem)
            Dim rightEctopicItem As ListItem = Me.__BuildControl__control16()
            parser.AddParsedSubObject(rightEctopicItem)
            Dim leftEctopicItem As ListItem = Me.__BuildControl__control17()
            parser.AddParsedSubObject(leftEctopicItem)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp2dandc() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp2dandc = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp2dandc"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P2's dandc field with class pair yesno dc.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp2dandc() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p2dandc = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p2dandc"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno dc")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp2birth() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp2birth = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp2birth"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P2's live birth field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp2livebirth() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p2livebirth = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p2livebirth"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "birth")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp2sex() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp2sex = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp2sex"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P2's sex field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp2sex() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p2sex = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p2sex"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "sex")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp2age() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp2age = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp2age"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P2's age list, which gets no options in this builder.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlselp2age() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            selp2age = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "selp2age"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "age")
            Return ctrl
        End Function

        ' Row P3

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp3spconception() As HtmlInputHidden
            ' Row P3 repeats the same set of builders with 3 in every ID; the hidden field pairs
            ' with p3spontconception in the row's first data cell.
            Dim ctrl As New HtmlInputHidden()
            hdnp3spconception = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp3spconception"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp3spontconception() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p3spontconception = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p3spontconception"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno spcon")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp3treated() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp3treated = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp3treated"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P3's treated field, readonly with classes yesno trtd.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp3treated() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p3treated = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p3treated"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno trtd")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp3upt() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp3upt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp3upt"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp3upt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p3upt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p3upt"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "plusminus")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp3scan() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp3scan = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp3scan"
            Return ctrl
        End Function

        ''' <summary>
        ''' Blank first option of P3's scan list; its empty Value is what a row left unset posts.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As ListItem
            Dim item As New ListItem()
            item.Value = ""
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As ListItem
            Dim item As New ListItem()
            item.Value = "Empty Sac"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Empty Sac"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As ListItem
            Dim item As New ListItem()
            item.Value = "FP"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "FP"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As ListItem
            Dim item As New ListItem()
            item.Value = "FH"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "FH"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As ListItem
            Dim item As New ListItem()
            item.Value = "Molar"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Molar"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As ListItem
            Dim item As New ListItem()
            item.Value = "Right Ectopic"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Right Ectopic"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As ListItem
            Dim item As New ListItem()
            item.Value = "Left Ectopic"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Left Ectopic"
            Return item
        End Function

        ''' <summary>
        ''' Builds P3's scan list from items __control18 to __control24, in the same order as row
        ''' P1's list.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp3selscan() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            p3selscan = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "p3selscan"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "selection")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:80%")
            Dim blankItem As ListItem = Me.__BuildControl__control18()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(blankItem)
            Dim emptySacItem As ListItem = Me.__BuildControl__control19()
            parser.AddParsedSubObject(emptySacItem)
            Dim fpItem As ListItem = Me.__BuildControl__control20()
            parser.AddParsedSubObject(fpItem)
            Dim fhItem As ListItem = Me.__BuildControl__control21()
            parser.AddParsedSubObject(fhItem)
            Dim molarItem As ListItem = Me.__BuildControl__control22()
            parser.AddParsedSubObject(molarItem)
            Dim rightEctopicItem As ListItem = Me.__BuildControl__control23()
            parser.AddParsedSubObject(rightEctopicItem)
            Dim leftEctopicItem As ListItem = Me.__BuildControl__control24()
            parser.AddParsedSubObject(leftEctopicItem)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp3dandc() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp3dandc = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp3dandc"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P3's dandc field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp3dandc() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p3dandc = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p3dandc"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno dc")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp3birth() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp3birth = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp3birth"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp3livebirth() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p3livebirth = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p3livebirth"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "birth")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp3sex() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp3sex = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp3sex"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp3sex() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p3sex = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p3sex"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "sex")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp3age() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp3age = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp3age"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P3's age list.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlselp3age() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            selp3age = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "selp3age"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "age")
            Return ctrl
        End Function

        ' Row P4

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp4spconception() As HtmlInputHidden
            ' Row P4 repeats the row builders with 4 in every ID, paired in the same
            ' hidden-then-visible order.
            Dim ctrl As New HtmlInputHidden()
            hdnp4spconception = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp4spconception"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp4spontconception() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p4spontconception = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p4spontconception"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno spcon")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp4treated() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp4treated = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp4treated"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp4treated() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p4treated = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p4treated"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno trtd")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp4upt() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp4upt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp4upt"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P4's upt field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp4upt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p4upt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p4upt"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "plusminus")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp4scan() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp4scan = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp4scan"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As ListItem
            Dim item As New ListItem()
            item.Value = ""
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As ListItem
            Dim item As New ListItem()
            item.Value = "Empty Sac"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Empty Sac"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As ListItem
            Dim item As New ListItem()
            item.Value = "FP"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "FP"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As ListItem
            Dim item As New ListItem()
            item.Value = "FH"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "FH"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As ListItem
            Dim item As New ListItem()
            item.Value = "Molar"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Molar"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As ListItem
            Dim item As New ListItem()
            item.Value = "Right Ectopic"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Right Ectopic"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As ListItem
            Dim item As New ListItem()
            item.Value = "Left Ectopic"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Left Ectopic"
            Return item
        End Function

        ''' <summary>
        ''' Builds P4's scan list from items __control25 to __control31.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp4selscan() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            p4selscan = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "p4selscan"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "selection")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:80%")
            Dim blankItem As ListItem = Me.__BuildControl__control25()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(blankItem)
            Dim emptySacItem As ListItem = Me.__BuildControl__control26()
            parser.AddParsedSubObject(emptySacItem)
            Dim fpItem As ListItem = Me.__BuildControl__control27()
            parser.AddParsedSubObject(fpItem)
            Dim fhItem As ListItem = Me.__BuildControl__control28()
            parser.AddParsedSubObject(fhItem)
            Dim molarItem As ListItem = Me.__BuildControl__control29()
            parser.AddParsedSubObject(molarItem)
            Dim rightEctopicItem As ListItem = Me.__BuildControl__control30()
            parser.AddParsedSubObject(rightEctopicItem)
            Dim leftEctopicItem As ListItem = Me.__BuildControl__control31()
            parser.AddParsedSubObject(leftEctopicItem)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp4dandc() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp4dandc = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp4dandc"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp4dandc() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p4dandc = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p4dandc"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno dc")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp4birth() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp4birth = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp4birth"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P4's live birth field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp4livebirth() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p4livebirth = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p4livebirth"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "birth")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp4sex() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp4sex = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp4sex"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp4sex() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p4sex = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p4sex"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "sex")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp4age() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp4age = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp4age"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P4's age list.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlselp4age() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            selp4age = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "selp4age"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "age")
            Return ctrl
        End Function

        ' Row P5

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp5spconception() As HtmlInputHidden
            ' Row P5 repeats the row builders with 5 in every ID.
            Dim ctrl As New HtmlInputHidden()
            hdnp5spconception = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp5spconception"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp5spontconception() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p5spontconception = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p5spontconception"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno spcon")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp5treated() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp5treated = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp5treated"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P5's treated field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp5treated() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p5treated = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p5treated"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno trtd")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp5upt() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp5upt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp5upt"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp5upt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p5upt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p5upt"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "plusminus")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp5scan() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp5scan = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp5scan"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As ListItem
            Dim item As New ListItem()
            item.Value = ""
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As ListItem
            Dim item As New ListItem()
            item.Value = "Empty Sac"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Empty Sac"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As ListItem
            Dim item As New ListItem()
            item.Value = "FP"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "FP"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As ListItem
            Dim item As New ListItem()
            item.Value = "FH"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "FH"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As ListItem
            Dim item As New ListItem()
            item.Value = "Molar"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Molar"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As ListItem
            Dim item As New ListItem()
            item.Value = "Right Ectopic"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Right Ectopic"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As ListItem
            Dim item As New ListItem()
            item.Value = "Left Ectopic"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Left Ectopic"
            Return item
        End Function

        ''' <summary>
        ''' Builds P5's scan list from items __control32 to __control38.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp5selscan() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            p5selscan = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "p5selscan"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "selection")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:80%")
            Dim blankItem As ListItem = Me.__BuildControl__control32()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(blankItem)
            Dim emptySacItem As ListItem = Me.__BuildControl__control33()
            parser.AddParsedSubObject(emptySacItem)
            Dim fpItem As ListItem = Me.__BuildControl__control34()
            parser.AddParsedSubObject(fpItem)
            Dim fhItem As ListItem = Me.__BuildControl__control35()
            parser.AddParsedSubObject(fhItem)
            Dim molarItem As ListItem = Me.__BuildControl__control36()
            parser.AddParsedSubObject(molarItem)
            Dim rightEctopicItem As ListItem = Me.__BuildControl__control37()
            parser.AddParsedSubObject(rightEctopicItem)
            Dim leftEctopicItem As ListItem = Me.__BuildControl__control38()
            parser.AddParsedSubObject(leftEctopicItem)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp5dandc() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp5dandc = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp5dandc"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp5dandc() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p5dandc = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p5dandc"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno dc")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp5birth() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp5birth = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp5birth"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp5livebirth() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p5livebirth = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p5livebirth"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "birth")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp5sex() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp5sex = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp5sex"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P5's sex field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp5sex() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p5sex = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p5sex"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "sex")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp5age() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp5age = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp5age"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P5's age list.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlselp5age() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            selp5age = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "selp5age"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "age")
            Return ctrl
        End Function

        ' Row P6

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp6spconception() As HtmlInputHidden
            ' Row P6 is the last pregnancy row; it repeats the row builders with 6 in every ID.
            Dim ctrl As New HtmlInputHidden()
            hdnp6spconception = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp6spconception"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp6spontconception() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p6spontconception = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p6spontconception"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno spcon")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp6treated() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp6treated = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp6treated"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp6treated() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p6treated = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p6treated"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno trtd")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp6upt() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp6upt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp6upt"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp6upt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p6upt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p6upt"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "plusminus")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp6scan() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp6scan = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp6scan"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As ListItem
            Dim item As New ListItem()
            item.Value = ""
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As ListItem
            Dim item As New ListItem()
            item.Value = "Empty Sac"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Empty Sac"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As ListItem
            Dim item As New ListItem()
            item.Value = "FP"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "FP"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As ListItem
            Dim item As New ListItem()
            item.Value = "FH"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "FH"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As ListItem
            Dim item As New ListItem()
            item.Value = "Molar"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Molar"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As ListItem
            Dim item As New ListItem()
            item.Value = "Right Ectopic"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Right Ectopic"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As ListItem
            Dim item As New ListItem()
            item.Value = "Left Ectopic"
            CType(item, IAttributeAccessor).SetAttribute("class", "scan")
            item.Text = "Left Ectopic"
            Return item
        End Function

        ''' <summary>
        ''' Builds P6's scan list from items __control39 to __control45, the last list items built
        ''' in this class.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp6selscan() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            p6selscan = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "p6selscan"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "selection")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:80%")
            Dim blankItem As ListItem = Me.__BuildControl__control39()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(blankItem)
            Dim emptySacItem As ListItem = Me.__BuildControl__control40()
            parser.AddParsedSubObject(emptySacItem)
            Dim fpItem As ListItem = Me.__BuildControl__control41()
            parser.AddParsedSubObject(fpItem)
            Dim fhItem As ListItem = Me.__BuildControl__control42()
            parser.AddParsedSubObject(fhItem)
            Dim molarItem As ListItem = Me.__BuildControl__control43()
            parser.AddParsedSubObject(molarItem)
            Dim rightEctopicItem As ListItem = Me.__BuildControl__control44()
            parser.AddParsedSubObject(rightEctopicItem)
            Dim leftEctopicItem As ListItem = Me.__BuildControl__control45()
            parser.AddParsedSubObject(leftEctopicItem)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp6dandc() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp6dandc = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp6dandc"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P6's dandc field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlp6dandc() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p6dandc = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p6dandc"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "yesno dc")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp6birth() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp6birth = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp6birth"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp6livebirth() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p6livebirth = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p6livebirth"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "birth")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp6sex() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp6sex = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp6sex"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlp6sex() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            p6sex = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "p6sex"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "sex")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnp6age() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnp6age = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnp6age"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds P6's age list, the last control of the pregnancy table; the resource chunk
        ''' starting at 2739 follows it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlselp6age() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            selp6age = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "selp6age"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "age")
            Return ctrl
        End Function

        ' Medical history

        <DebuggerNonUserCode()>
        Private Function __BuildControllblpressure() As HtmlGenericControl
            ' Builds the Pressure label as a server-side label element, so server code can change
            ' its text or visibility through lblpressure.
            Dim ctrl As New HtmlGenericControl("label")
            lblpressure = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "lblpressure"
            Dim parser As IParserAccessor = ctrl
            ' The label text is followed by non-breaking spaces so the gap before the next cell
            ' does not collapse; a plain space would be folded by the browser.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Pressure&nbsp;&nbsp; &nbsp;&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlrbpressure() As HtmlInputCheckBox
            ' An unchecked checkbox posts nothing at all, so on a post back the server reads
            ' Checked as False whenever the box was left clear.
            Dim ctrl As New HtmlInputCheckBox()
            ' rbpressure is an HtmlInputCheckBox, so it toggles on its own rather than joining a
            ' radio group.
            rbpressure = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "rbpressure"
            ' All five illness checkboxes carry the class "chk". The four that sit beside a text
            ' field pair with a "medhistory" input of up to 50 characters.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "chk")
            ctrl.Name = "chkpressure"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtpressure() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtpressure = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtpressure"
            ' The medhistory class is shared by the four illness text fields, so one class
            ' selector reaches pressure, DM, TB and thyroid together.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "medhistory")
            ' The 50-character limit is the browser's maxlength only; nothing here checks it on
            ' the server.
            ctrl.MaxLength = 50
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblDM() As HtmlGenericControl
            ' Builds the DM label, a server label like lblpressure, with the same padding of
            ' non-breaking spaces.
            Dim ctrl As New HtmlGenericControl("label")
            lblDM = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "lblDM"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    D M&nbsp;&nbsp; &nbsp;&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkdm() As HtmlInputCheckBox
            ' Builds the DM checkbox; it shares the chk class with the other illness checkboxes
            ' and pairs with txtdm in the same row.
            Dim ctrl As New HtmlInputCheckBox()
            chkdm = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "chkdm"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "chk")
            ctrl.Name = "chkdm"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtdm() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtdm = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtdm"
            ' Builds the DM text field with the same class and 50-character limit as txtpressure.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "medhistory")
            ctrl.MaxLength = 50
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllbltb() As HtmlGenericControl
            ' Builds the TB label.
            Dim ctrl As New HtmlGenericControl("label")
            lbltb = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "lbltb"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    T B&nbsp;&nbsp; &nbsp;&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchktb() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ' Builds the TB checkbox, paired with txttb in the same table row.
            chktb = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "chktb"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "chk")
            ctrl.Name = "chktb"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxttb() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txttb = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txttb"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "medhistory")
            ctrl.MaxLength = 50
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblthyroid() As HtmlGenericControl
            ' Builds the Thyroid label, the last of the four server-side illness labels.
            Dim ctrl As New HtmlGenericControl("label")
            lblthyroid = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "lblthyroid"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Thyroid&nbsp;&nbsp; &nbsp;&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkthyroid() As HtmlInputCheckBox
            ' Builds the Thyroid checkbox, paired with txtthyroid.
            Dim ctrl As New HtmlInputCheckBox()
            chkthyroid = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "chkthyroid"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "chk")
            ctrl.Name = "chkthyroid"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtthyroid() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtthyroid = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtthyroid"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "medhistory")
            ctrl.MaxLength = 50
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkill() As HtmlInputCheckBox
            ' Builds the fifth checkbox, for other illness; unlike the other four, it is placed
            ' through a resource chunk and a literal rather than a pair of literals.
            Dim ctrl As New HtmlInputCheckBox()
            chkill = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "chkill"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "chk")
            ctrl.Name = "chkill"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ' chkill is the checkbox paired with the other-illness text area rather than with a
            ' "medhistory" field.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align:top;margin-top:7px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtotherillness() As HtmlTextArea
            ' Builds the other-illness text area, which sits in the row after chkill.
            Dim ctrl As New HtmlTextArea()
            txtotherillness = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtotherillness"
            ' The 400-character cap is an HTML attribute the browser applies. Nothing in this
            ' class checks the length on the server.
            CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "400")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", " width:95%;height:50px;")
            ' Cols and Rows set the text area's size in characters, but the inline width and
            ' height in the style above take precedence, so the box renders at 95% width and 50
            ' pixels tall.
            ctrl.Cols = 20
            ctrl.Name = "S1"
            ctrl.Rows = 1
            ' Disabled renders the disabled attribute, and browsers leave disabled fields out of
            ' the form post. The illness text reaches the server only if the field is enabled in
            ' the browser before the post.
            ctrl.Disabled = True
            Return ctrl
        End Function

        ' Pain

        <DebuggerNonUserCode()>
        Private Function __BuildControlrbpain1() As HtmlInputRadioButton
            ' Builds the first pain button. The server marks a button checked on a post back when
            ' the posted group value equals its Value, so the five values must stay distinct
            ' within the group.
            Dim ctrl As New HtmlInputRadioButton()
            rbpain1 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            ' The five pain buttons share the group "pain" and post one of L, N, H, S or C, in
            ' rbpain1 to rbpain5 order.
            ctrl.Name = "pain"
            ctrl.ID = "rbpain1"
            ' rbpain1 is the default on first render; the posted choice replaces it on a post
            ' back.
            ctrl.Checked = True
            ctrl.Value = "L"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblpain1() As HtmlGenericControl
            ' Builds the label for the first pain choice; it is the only pain label with a server
            ' field.
            Dim ctrl As New HtmlGenericControl("label")
            lblpain1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "lblpain1"
            Dim parser As IParserAccessor = ctrl
            ' lblpain1 is a server-side label holding "+". The labels for the other pain buttons
            ' are plain literals.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    +" & vbCrLf & "                                    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlrbpain2() As HtmlInputRadioButton
            ' Builds the second pain button, which posts N.
            Dim ctrl As New HtmlInputRadioButton()
            rbpain2 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            ctrl.Name = "pain"
            ctrl.ID = "rbpain2"
            ctrl.Value = "N"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlrbpain3() As HtmlInputRadioButton
            ' Builds the third pain button, which posts H.
            Dim ctrl As New HtmlInputRadioButton()
            rbpain3 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            ctrl.Name = "pain"
            ctrl.ID = "rbpain3"
            ctrl.Value = "H"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlrbpain4() As HtmlInputRadioButton
            ' Builds the fourth pain button, which posts S and is labelled Spasmodic in the
            ' literal that follows it.
            Dim ctrl As New HtmlInputRadioButton()
            rbpain4 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            ctrl.Name = "pain"
            ctrl.ID = "rbpain4"
            ctrl.Value = "S"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlrbpain5() As HtmlInputRadioButton
            ' Builds the fifth pain button, which posts C. Its label comes from the resource chunk
            ' added after it.
            Dim ctrl As New HtmlInputRadioButton()
            rbpain5 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            ctrl.Name = "pain"
            ctrl.ID = "rbpain5"
            ctrl.Value = "C"
            Return ctrl
        End Function

        ' Clot

        <DebuggerNonUserCode()>
        Private Function __BuildControlrbclot1() As HtmlInputRadioButton
            ' Builds the first clot button. The clot group has four values, L, N, H and S, and no
            ' C.
            Dim ctrl As New HtmlInputRadioButton()
            rbclot1 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            ' The four clot buttons share the group "clot" and post one of L, N, H or S. The same
            ' letters carry different labels in the two groups: L is shown as "+" for pain and
            ' "--" for clot.
            ctrl.Name = "clot"
            ctrl.ID = "rbclot1"
            ' rbclot1 is the default on first render; the posted choice replaces it on a post
            ' back.
            ctrl.Checked = True
            ctrl.Value = "L"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblclot1() As HtmlGenericControl
            ' Builds the server label for the first clot choice, placed directly after rbclot1
            ' with no literal between them.
            Dim ctrl As New HtmlGenericControl("label")
            lblclot1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "lblclot1"
            Dim parser As IParserAccessor = ctrl
            ' lblclot1 is a server-side label holding " --". lblclot2 and lblclot3 are plain
            ' markup.
            parser.AddParsedSubObject(New LiteralControl(" --"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlrbclot2() As HtmlInputRadioButton
            ' Builds the second clot button, which posts N.
            Dim ctrl As New HtmlInputRadioButton()
            rbclot2 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            ctrl.Name = "clot"
            ctrl.ID = "rbclot2"
            ctrl.Value = "N"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlrbclot3() As HtmlInputRadioButton
            ' Builds the third clot button, which posts H.
            Dim ctrl As New HtmlInputRadioButton()
            rbclot3 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            ctrl.Name = "clot"
            ctrl.ID = "rbclot3"
            ctrl.Value = "H"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlrbclot4() As HtmlInputRadioButton
            ' Builds the last clot button, which posts S. Its label is in the resource chunk
            ' starting at 4761.
            Dim ctrl As New HtmlInputRadioButton()
            rbclot4 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            ctrl.Name = "clot"
            ctrl.ID = "rbclot4"
            ctrl.Value = "S"
            Return ctrl
        End Function

        ' Content of UpdatePanel1

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal container As Control)
            ' Builds the contents of UpdatePanel1 in document order. The order of the
            ' AddParsedSubObject calls is the order of the markup, and the literals between
            ' controls carry the table tags. A literal that opens a cell must be followed by the
            ' control that belongs in it and then by the literal that closes it.
            Dim parser As IParserAccessor = container
            ' Whitespace literal; the leading line break and indent only shape the rendered
            ' markup.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            ' btnload and the three hidden fields sit inside the panel, so a partial update
            ' re-renders them with whatever values the server holds at that point.
            Dim btnloadCtrl As HtmlInputButton = Me.__BuildControlbtnload()
            ' btnload is the first control in the panel, so it renders ahead of the hidden fields
            ' and the summary table.
            parser.AddParsedSubObject(btnloadCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim hdnchangedCtrl As HtmlInputHidden = Me.__BuildControlhdnchanged()
            parser.AddParsedSubObject(hdnchangedCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "              "))
            Dim hdnnewCtrl As HtmlInputHidden = Me.__BuildControlhdnnew()
            ' hdnnew renders "Y" on first load, or the posted value on a post back.
            parser.AddParsedSubObject(hdnnewCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            ' hdnopnkey starts empty; this class gives it no value.
            Dim hdnopnkeyCtrl As HtmlInputHidden = Me.__BuildControlhdnopnkey()
            parser.AddParsedSubObject(hdnopnkeyCtrl)
            ' Opens SummaryDiv, its outer table and the first cell. No literal in this method
            ' closes SummaryDiv, so any closing tag for it comes from the resource chunks added
            ' later.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "           <div id=""SummaryDiv"" style=""width: 100%; padding: 0px !important;box-sizing:border-box"">" & vbCrLf & "        " & vbCrLf & "            <table class=""HundredPerW""  style=""width:100%;"">" & vbCrLf & "                <tr>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
            Dim divhusCtrl As HtmlGenericControl = Me.__BuildControldivhus()
            ' The husband's block fills the first cell of the outer table.
            parser.AddParsedSubObject(divhusCtrl)
            ' Closes the husband's cell and opens the cell that holds the wife's block, in the
            ' same outer row.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                    </td>" & vbCrLf & "                    <td>" & vbCrLf & "                         "))
            Dim divwifeCtrl As HtmlGenericControl = Me.__BuildControldivwife()
            ' The wife's block fills the second cell.
            parser.AddParsedSubObject(divwifeCtrl)
            ' The text between the wife's block and the Primary radio comes from the chunk
            ' starting at 291, where the husband's chunk (0, 291) ends.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(291, 581, True))
            Dim rbprimaryCtrl As HtmlInputRadioButton = Me.__BuildControlrbprimary()
            ' rbprimary and rbsecondary are added with the Primary label literal between them, so
            ' each radio sits next to its own text.
            parser.AddParsedSubObject(rbprimaryCtrl)
            ' The Primary label is plain markup, so server code cannot reach it by ID.
            parser.AddParsedSubObject(New LiteralControl("<label id=""lblprimary"">Primary&nbsp;&nbsp;&nbsp;&nbsp;&nbsp; </label> " & vbCrLf & "                        "))
            Dim rbsecondaryCtrl As HtmlInputRadioButton = Me.__BuildControlrbsecondary()
            ' The Secondary button's label, if any, is in the resource chunk that follows.
            parser.AddParsedSubObject(rbsecondaryCtrl)
            ' The markup from the Secondary radio to the first duration field comes from the chunk
            ' starting at 872.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(872, 468, True))
            Dim txtmforyearCtrl As HtmlInputText = Me.__BuildControltxtmforyear()
            parser.AddParsedSubObject(txtmforyearCtrl)
            ' Closes the years cell, adds a Years label cell and opens the months cell.
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                <td>Years</td>" & vbCrLf & "                                <td>"))
            Dim txtmformonthCtrl As HtmlInputText = Me.__BuildControltxtmformonth()
            parser.AddParsedSubObject(txtmformonthCtrl)
            ' Closes the first duration row after the Months label, whose cell is fixed at 14%,
            ' and opens the "Trying for" row.
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                <td style=""width:14%"">Months</td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td>Trying for</td>" & vbCrLf & "                                <td>"))
            Dim txttforyearCtrl As HtmlInputText = Me.__BuildControltxttforyear()
            parser.AddParsedSubObject(txttforyearCtrl)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                <td>Years</td>" & vbCrLf & "                                <td>"))
            Dim txttformonthCtrl As HtmlInputText = Me.__BuildControltxttformonth()
            parser.AddParsedSubObject(txttformonthCtrl)
            ' Closes the "Trying for" row and opens the LMP row, whose input cell spans three
            ' columns.
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                <td style=""width:14%"">Months</td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td>L M P</td>" & vbCrLf & "                                <td colspan=""3"">"))
            Dim txtlmpCtrl As HtmlInputText = Me.__BuildControltxtlmp()
            ' The LMP field is the last control before the pregnancy table.
            parser.AddParsedSubObject(txtlmpCtrl)
            ' The markup before the first pregnancy row's fields comes from this resource chunk.
            ' For rows P2 to P6, the row's label cell is instead in the literal that closes the
            ' row before it. Moving or removing a row therefore means moving the literal that
            ' carries its label as well.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1340, 1399, True))

            ' Row P1
            Dim hdnp1spconceptionCtrl As HtmlInputHidden = Me.__BuildControlhdnp1spconception()
            ' In every cell of a pregnancy row the hidden field comes first and the visible field
            ' follows it. The columns run in this order: spontconception, treated, upt, selscan,
            ' dandc, livebirth, sex, age.
            parser.AddParsedSubObject(hdnp1spconceptionCtrl)
            ' Whitespace between the hidden field and the visible field of the same cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p1spontconceptionCtrl As HtmlInputText = Me.__BuildControlp1spontconception()
            parser.AddParsedSubObject(p1spontconceptionCtrl)
            ' Closes P1's first data cell and opens the next; each cell literal in the row has
            ' this same shape.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
            Dim hdnp1treatedCtrl As HtmlInputHidden = Me.__BuildControlhdnp1treated()
            parser.AddParsedSubObject(hdnp1treatedCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p1treatedCtrl As HtmlInputText = Me.__BuildControlp1treated()
            parser.AddParsedSubObject(p1treatedCtrl)
            ' Closes the treated cell and opens the upt cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp1uptCtrl As HtmlInputHidden = Me.__BuildControlhdnp1upt()
            parser.AddParsedSubObject(hdnp1uptCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p1uptCtrl As HtmlInputText = Me.__BuildControlp1upt()
            parser.AddParsedSubObject(p1uptCtrl)
            ' Closes the upt cell and opens the scan cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp1scanCtrl As HtmlInputHidden = Me.__BuildControlhdnp1scan()
            parser.AddParsedSubObject(hdnp1scanCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p1selscanCtrl As HtmlSelect = Me.__BuildControlp1selscan()
            parser.AddParsedSubObject(p1selscanCtrl)
            ' Closes the scan cell and opens the dandc cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp1dandcCtrl As HtmlInputHidden = Me.__BuildControlhdnp1dandc()
            parser.AddParsedSubObject(hdnp1dandcCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p1dandcCtrl As HtmlInputText = Me.__BuildControlp1dandc()
            parser.AddParsedSubObject(p1dandcCtrl)
            ' Closes the dandc cell and opens the live birth cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp1birthCtrl As HtmlInputHidden = Me.__BuildControlhdnp1birth()
            parser.AddParsedSubObject(hdnp1birthCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p1livebirthCtrl As HtmlInputText = Me.__BuildControlp1livebirth()
            parser.AddParsedSubObject(p1livebirthCtrl)
            ' Closes the live birth cell and opens the sex cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp1sexCtrl As HtmlInputHidden = Me.__BuildControlhdnp1sex()
            parser.AddParsedSubObject(hdnp1sexCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p1sexCtrl As HtmlInputText = Me.__BuildControlp1sex()
            parser.AddParsedSubObject(p1sexCtrl)
            ' Closes the sex cell and opens the age cell, the last in the row.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp1ageCtrl As HtmlInputHidden = Me.__BuildControlhdnp1age()
            parser.AddParsedSubObject(hdnp1ageCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim selp1ageCtrl As HtmlSelect = Me.__BuildControlselp1age()
            parser.AddParsedSubObject(selp1ageCtrl)
            ' This literal ends row P1 and opens row P2, including its "P2" label cell. The same
            ' pattern continues down to P6.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td class=""auto-style1"">P2</td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))

            ' Row P2
            Dim hdnp2spconceptionCtrl As HtmlInputHidden = Me.__BuildControlhdnp2spconception()
            ' Row P2 repeats P1's cell order with the p2 controls.
            parser.AddParsedSubObject(hdnp2spconceptionCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p2spontconceptionCtrl As HtmlInputText = Me.__BuildControlp2spontconception()
            parser.AddParsedSubObject(p2spontconceptionCtrl)
            ' Row P2's cell literals differ from P1's only in indentation, which does not change
            ' how the table renders.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                      "))
            Dim hdnp2treatedCtrl As HtmlInputHidden = Me.__BuildControlhdnp2treated()
            parser.AddParsedSubObject(hdnp2treatedCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p2treatedCtrl As HtmlInputText = Me.__BuildControlp2treated()
            parser.AddParsedSubObject(p2treatedCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
            Dim hdnp2uptCtrl As HtmlInputHidden = Me.__BuildControlhdnp2upt()
            parser.AddParsedSubObject(hdnp2uptCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p2uptCtrl As HtmlInputText = Me.__BuildControlp2upt()
            parser.AddParsedSubObject(p2uptCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp2scanCtrl As HtmlInputHidden = Me.__BuildControlhdnp2scan()
            parser.AddParsedSubObject(hdnp2scanCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p2selscanCtrl As HtmlSelect = Me.__BuildControlp2selscan()
            parser.AddParsedSubObject(p2selscanCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
            Dim hdnp2dandcCtrl As HtmlInputHidden = Me.__BuildControlhdnp2dandc()
            parser.AddParsedSubObject(hdnp2dandcCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p2dandcCtrl As HtmlInputText = Me.__BuildControlp2dandc()
            parser.AddParsedSubObject(p2dandcCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp2birthCtrl As HtmlInputHidden = Me.__BuildControlhdnp2birth()
            parser.AddParsedSubObject(hdnp2birthCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p2livebirthCtrl As HtmlInputText = Me.__BuildControlp2livebirth()
            parser.AddParsedSubObject(p2livebirthCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
            Dim hdnp2sexCtrl As HtmlInputHidden = Me.__BuildControlhdnp2sex()
            parser.AddParsedSubObject(hdnp2sexCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p2sexCtrl As HtmlInputText = Me.__BuildControlp2sex()
            parser.AddParsedSubObject(p2sexCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp2ageCtrl As HtmlInputHidden = Me.__BuildControlhdnp2age()
            parser.AddParsedSubObject(hdnp2ageCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim selp2ageCtrl As HtmlSelect = Me.__BuildControlselp2age()
            parser.AddParsedSubObject(selp2ageCtrl)
            ' Ends row P2 and opens row P3 with its "P3" label cell, styled by the class
            ' auto-style1 like the other row labels.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td class=""auto-style1"">P3</td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))

            ' Row P3
            Dim hdnp3spconceptionCtrl As HtmlInputHidden = Me.__BuildControlhdnp3spconception()
            ' Row P3 repeats P1's cell order with the p3 controls; its label cell was written by
            ' the literal just before.
            parser.AddParsedSubObject(hdnp3spconceptionCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p3spontconceptionCtrl As HtmlInputText = Me.__BuildControlp3spontconception()
            parser.AddParsedSubObject(p3spontconceptionCtrl)
            ' Closes P3's first data cell and opens the treated cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                      "))
            Dim hdnp3treatedCtrl As HtmlInputHidden = Me.__BuildControlhdnp3treated()
            parser.AddParsedSubObject(hdnp3treatedCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p3treatedCtrl As HtmlInputText = Me.__BuildControlp3treated()
            parser.AddParsedSubObject(p3treatedCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
            Dim hdnp3uptCtrl As HtmlInputHidden = Me.__BuildControlhdnp3upt()
            parser.AddParsedSubObject(hdnp3uptCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p3uptCtrl As HtmlInputText = Me.__BuildControlp3upt()
            parser.AddParsedSubObject(p3uptCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp3scanCtrl As HtmlInputHidden = Me.__BuildControlhdnp3scan()
            parser.AddParsedSubObject(hdnp3scanCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p3selscanCtrl As HtmlSelect = Me.__BuildControlp3selscan()
            parser.AddParsedSubObject(p3selscanCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
            Dim hdnp3dandcCtrl As HtmlInputHidden = Me.__BuildControlhdnp3dandc()
            parser.AddParsedSubObject(hdnp3dandcCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p3dandcCtrl As HtmlInputText = Me.__BuildControlp3dandc()
            parser.AddParsedSubObject(p3dandcCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp3birthCtrl As HtmlInputHidden = Me.__BuildControlhdnp3birth()
            parser.AddParsedSubObject(hdnp3birthCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p3livebirthCtrl As HtmlInputText = Me.__BuildControlp3livebirth()
            parser.AddParsedSubObject(p3livebirthCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp3sexCtrl As HtmlInputHidden = Me.__BuildControlhdnp3sex()
            parser.AddParsedSubObject(hdnp3sexCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p3sexCtrl As HtmlInputText = Me.__BuildControlp3sex()
            parser.AddParsedSubObject(p3sexCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp3ageCtrl As HtmlInputHidden = Me.__BuildControlhdnp3age()
            parser.AddParsedSubObject(hdnp3ageCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim selp3ageCtrl As HtmlSelect = Me.__BuildControlselp3age()
            parser.AddParsedSubObject(selp3ageCtrl)
            ' Ends row P3 and opens row P4 with its "P4" label cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td class=""auto-style1"">P4</td>" & vbCrLf & "                               <td>" & vbCrLf & "                                    "))

            ' Row P4
            Dim hdnp4spconceptionCtrl As HtmlInputHidden = Me.__BuildControlhdnp4spconception()
            ' Row P4 repeats P1's cell order with the p4 controls.
            parser.AddParsedSubObject(hdnp4spconceptionCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p4spontconceptionCtrl As HtmlInputText = Me.__BuildControlp4spontconception()
            parser.AddParsedSubObject(p4spontconceptionCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                      "))
            Dim hdnp4treatedCtrl As HtmlInputHidden = Me.__BuildControlhdnp4treated()
            parser.AddParsedSubObject(hdnp4treatedCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p4treatedCtrl As HtmlInputText = Me.__BuildControlp4treated()
            parser.AddParsedSubObject(p4treatedCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
            Dim hdnp4uptCtrl As HtmlInputHidden = Me.__BuildControlhdnp4upt()
            parser.AddParsedSubObject(hdnp4uptCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p4uptCtrl As HtmlInputText = Me.__BuildControlp4upt()
            parser.AddParsedSubObject(p4uptCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp4scanCtrl As HtmlInputHidden = Me.__BuildControlhdnp4scan()
            parser.AddParsedSubObject(hdnp4scanCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p4selscanCtrl As HtmlSelect = Me.__BuildControlp4selscan()
            parser.AddParsedSubObject(p4selscanCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
            Dim hdnp4dandcCtrl As HtmlInputHidden = Me.__BuildControlhdnp4dandc()
            parser.AddParsedSubObject(hdnp4dandcCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p4dandcCtrl As HtmlInputText = Me.__BuildControlp4dandc()
            parser.AddParsedSubObject(p4dandcCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp4birthCtrl As HtmlInputHidden = Me.__BuildControlhdnp4birth()
            parser.AddParsedSubObject(hdnp4birthCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p4livebirthCtrl As HtmlInputText = Me.__BuildControlp4livebirth()
            parser.AddParsedSubObject(p4livebirthCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp4sexCtrl As HtmlInputHidden = Me.__BuildControlhdnp4sex()
            parser.AddParsedSubObject(hdnp4sexCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p4sexCtrl As HtmlInputText = Me.__BuildControlp4sex()
            parser.AddParsedSubObject(p4sexCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp4ageCtrl As HtmlInputHidden = Me.__BuildControlhdnp4age()
            parser.AddParsedSubObject(hdnp4ageCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim selp4ageCtrl As HtmlSelect = Me.__BuildControlselp4age()
            parser.AddParsedSubObject(selp4ageCtrl)
            ' Ends row P4 and opens row P5 with its "P5" label cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td class=""auto-style1"">P5</td>" & vbCrLf & "                               <td>" & vbCrLf & "                                    "))

            ' Row P5
            Dim hdnp5spconceptionCtrl As HtmlInputHidden = Me.__BuildControlhdnp5spconception()
            ' Row P5 repeats P1's cell order with the p5 controls.
            parser.AddParsedSubObject(hdnp5spconceptionCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p5spontconceptionCtrl As HtmlInputText = Me.__BuildControlp5spontconception()
            parser.AddParsedSubObject(p5spontconceptionCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                      "))
            Dim hdnp5treatedCtrl As HtmlInputHidden = Me.__BuildControlhdnp5treated()
            parser.AddParsedSubObject(hdnp5treatedCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p5treatedCtrl As HtmlInputText = Me.__BuildControlp5treated()
            parser.AddParsedSubObject(p5treatedCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
            Dim hdnp5uptCtrl As HtmlInputHidden = Me.__BuildControlhdnp5upt()
            parser.AddParsedSubObject(hdnp5uptCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p5uptCtrl As HtmlInputText = Me.__BuildControlp5upt()
            parser.AddParsedSubObject(p5uptCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp5scanCtrl As HtmlInputHidden = Me.__BuildControlhdnp5scan()
            parser.AddParsedSubObject(hdnp5scanCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p5selscanCtrl As HtmlSelect = Me.__BuildControlp5selscan()
            parser.AddParsedSubObject(p5selscanCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
            Dim hdnp5dandcCtrl As HtmlInputHidden = Me.__BuildControlhdnp5dandc()
            parser.AddParsedSubObject(hdnp5dandcCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p5dandcCtrl As HtmlInputText = Me.__BuildControlp5dandc()
            parser.AddParsedSubObject(p5dandcCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp5birthCtrl As HtmlInputHidden = Me.__BuildControlhdnp5birth()
            parser.AddParsedSubObject(hdnp5birthCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p5livebirthCtrl As HtmlInputText = Me.__BuildControlp5livebirth()
            parser.AddParsedSubObject(p5livebirthCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp5sexCtrl As HtmlInputHidden = Me.__BuildControlhdnp5sex()
            parser.AddParsedSubObject(hdnp5sexCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p5sexCtrl As HtmlInputText = Me.__BuildControlp5sex()
            parser.AddParsedSubObject(p5sexCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp5ageCtrl As HtmlInputHidden = Me.__BuildControlhdnp5age()
            parser.AddParsedSubObject(hdnp5ageCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim selp5ageCtrl As HtmlSelect = Me.__BuildControlselp5age()
            parser.AddParsedSubObject(selp5ageCtrl)
            ' Ends row P5 and opens row P6, the last pregnancy row.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td class=""auto-style1"">P6</td>" & vbCrLf & "                             <td>" & vbCrLf & "                                    "))

            ' Row P6
            Dim hdnp6spconceptionCtrl As HtmlInputHidden = Me.__BuildControlhdnp6spconception()
            ' Row P6 repeats P1's cell order with the p6 controls, but no label literal follows
            ' it. The next text comes from the resource.
            parser.AddParsedSubObject(hdnp6spconceptionCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p6spontconceptionCtrl As HtmlInputText = Me.__BuildControlp6spontconception()
            parser.AddParsedSubObject(p6spontconceptionCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                      "))
            Dim hdnp6treatedCtrl As HtmlInputHidden = Me.__BuildControlhdnp6treated()
            parser.AddParsedSubObject(hdnp6treatedCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p6treatedCtrl As HtmlInputText = Me.__BuildControlp6treated()
            parser.AddParsedSubObject(p6treatedCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
            Dim hdnp6uptCtrl As HtmlInputHidden = Me.__BuildControlhdnp6upt()
            parser.AddParsedSubObject(hdnp6uptCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p6uptCtrl As HtmlInputText = Me.__BuildControlp6upt()
            parser.AddParsedSubObject(p6uptCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp6scanCtrl As HtmlInputHidden = Me.__BuildControlhdnp6scan()
            parser.AddParsedSubObject(hdnp6scanCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p6selscanCtrl As HtmlSelect = Me.__BuildControlp6selscan()
            parser.AddParsedSubObject(p6selscanCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                     "))
            Dim hdnp6dandcCtrl As HtmlInputHidden = Me.__BuildControlhdnp6dandc()
            parser.AddParsedSubObject(hdnp6dandcCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p6dandcCtrl As HtmlInputText = Me.__BuildControlp6dandc()
            parser.AddParsedSubObject(p6dandcCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp6birthCtrl As HtmlInputHidden = Me.__BuildControlhdnp6birth()
            parser.AddParsedSubObject(hdnp6birthCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p6livebirthCtrl As HtmlInputText = Me.__BuildControlp6livebirth()
            parser.AddParsedSubObject(p6livebirthCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp6sexCtrl As HtmlInputHidden = Me.__BuildControlhdnp6sex()
            parser.AddParsedSubObject(hdnp6sexCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim p6sexCtrl As HtmlInputText = Me.__BuildControlp6sex()
            parser.AddParsedSubObject(p6sexCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim hdnp6ageCtrl As HtmlInputHidden = Me.__BuildControlhdnp6age()
            parser.AddParsedSubObject(hdnp6ageCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim selp6ageCtrl As HtmlSelect = Me.__BuildControlselp6age()
            ' selp6age is the last control of the pregnancy table; the resource chunk added next
            ' must close its cell, row and table.
            parser.AddParsedSubObject(selp6ageCtrl)
            ' The markup between the last pregnancy field and the pressure label comes from this
            ' resource chunk.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2739, 687, True))

            ' Medical history
            Dim lblpressureCtrl As HtmlGenericControl = Me.__BuildControllblpressure()
            ' The pressure label opens the medical history rows, which run pressure, DM, TB and
            ' thyroid, each as label, checkbox, text field.
            parser.AddParsedSubObject(lblpressureCtrl)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                <td style=""width:10%;"">" & vbCrLf & "                                    "))
            Dim rbpressureCtrl As HtmlInputCheckBox = Me.__BuildControlrbpressure()
            parser.AddParsedSubObject(rbpressureCtrl)
            ' The pressure text cell carries the plain-markup ID tyu, which only client script can
            ' reach; server code has no field for it.
            parser.AddParsedSubObject(New LiteralControl(" </td>" & vbCrLf & "                                <td id=""tyu"">" & vbCrLf & "                                    "))
            Dim txtpressureCtrl As HtmlInputText = Me.__BuildControltxtpressure()
            parser.AddParsedSubObject(txtpressureCtrl)
            ' Closes the pressure row and opens the DM row's label cell.
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim lblDMCtrl As HtmlGenericControl = Me.__BuildControllblDM()
            parser.AddParsedSubObject(lblDMCtrl)
            parser.AddParsedSubObject(New LiteralControl(" </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim chkdmCtrl As HtmlInputCheckBox = Me.__BuildControlchkdm()
            parser.AddParsedSubObject(chkdmCtrl)
            parser.AddParsedSubObject(New LiteralControl(" </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim txtdmCtrl As HtmlInputText = Me.__BuildControltxtdm()
            parser.AddParsedSubObject(txtdmCtrl)
            ' Closes the DM row and opens the TB row's label cell.
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim lbltbCtrl As HtmlGenericControl = Me.__BuildControllbltb()
            parser.AddParsedSubObject(lbltbCtrl)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim chktbCtrl As HtmlInputCheckBox = Me.__BuildControlchktb()
            parser.AddParsedSubObject(chktbCtrl)
            parser.AddParsedSubObject(New LiteralControl(" </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim txttbCtrl As HtmlInputText = Me.__BuildControltxttb()
            parser.AddParsedSubObject(txttbCtrl)
            ' Closes the TB row and opens the Thyroid row's label cell.
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim lblthyroidCtrl As HtmlGenericControl = Me.__BuildControllblthyroid()
            parser.AddParsedSubObject(lblthyroidCtrl)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim chkthyroidCtrl As HtmlInputCheckBox = Me.__BuildControlchkthyroid()
            parser.AddParsedSubObject(chkthyroidCtrl)
            parser.AddParsedSubObject(New LiteralControl(" </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim txtthyroidCtrl As HtmlInputText = Me.__BuildControltxtthyroid()
            parser.AddParsedSubObject(txtthyroidCtrl)
            ' The markup between the thyroid text field and chkill comes from the chunk starting
            ' at 3426.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3426, 318, True))
            Dim chkillCtrl As HtmlInputCheckBox = Me.__BuildControlchkill()
            parser.AddParsedSubObject(chkillCtrl)
            ' Closes the chkill cell and row and opens the row for the text area.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                           " & vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td>"))
            Dim txtotherillnessCtrl As HtmlTextArea = Me.__BuildControltxtotherillness()
            parser.AddParsedSubObject(txtotherillnessCtrl)
            ' The markup from the text area to the first pain button comes from the chunk starting
            ' at 3744.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3744, 520, True))

            ' Pain
            Dim rbpain1Ctrl As HtmlInputRadioButton = Me.__BuildControlrbpain1()
            ' The pain buttons are added in rbpain1 to rbpain5 order, which is also their order on
            ' screen.
            parser.AddParsedSubObject(rbpain1Ctrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim lblpain1Ctrl As HtmlGenericControl = Me.__BuildControllblpain1()
            parser.AddParsedSubObject(lblpain1Ctrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim rbpain2Ctrl As HtmlInputRadioButton = Me.__BuildControlrbpain2()
            parser.AddParsedSubObject(rbpain2Ctrl)
            ' lblpain2 to lblpain4 are written as plain markup, not server controls, so server
            ' code cannot reach them by ID. Only lblpain1 can be reached.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <label id=""lblpain2"">" & vbCrLf & "                                    + +" & vbCrLf & "                                    </label>" & vbCrLf & "                                    "))
            Dim rbpain3Ctrl As HtmlInputRadioButton = Me.__BuildControlrbpain3()
            parser.AddParsedSubObject(rbpain3Ctrl)
            ' Label text for rbpain3. The tag is written as Label with capital letters, which the
            ' browser reads as an ordinary label element.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <Label ID=""lblpain3""> +++</Label>" & vbCrLf & "                                    "))
            Dim rbpain4Ctrl As HtmlInputRadioButton = Me.__BuildControlrbpain4()
            parser.AddParsedSubObject(rbpain4Ctrl)
            ' Label text for rbpain4.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <Label ID=""lblpain4""> Spasmodic</Label>" & vbCrLf & "                                    "))
            Dim rbpain5Ctrl As HtmlInputRadioButton = Me.__BuildControlrbpain5()
            parser.AddParsedSubObject(rbpain5Ctrl)
            ' The markup after the last pain button, including whatever labels it, comes from this
            ' resource chunk.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4264, 497, True))

            ' Clot
            Dim rbclot1Ctrl As HtmlInputRadioButton = Me.__BuildControlrbclot1()
            ' rbclot1 and its server label lblclot1 are added back to back, with no whitespace
            ' literal between them.
            parser.AddParsedSubObject(rbclot1Ctrl)
            Dim lblclot1Ctrl As HtmlGenericControl = Me.__BuildControllblclot1()
            parser.AddParsedSubObject(lblclot1Ctrl)
            Dim rbclot2Ctrl As HtmlInputRadioButton = Me.__BuildControlrbclot2()
            parser.AddParsedSubObject(rbclot2Ctrl)
            ' lblclot2 is a literal label, not a server control, so it has no field in this class.
            parser.AddParsedSubObject(New LiteralControl("<label id=""lblclot2"" > + </label>" & vbCrLf & "                                        "))
            Dim rbclot3Ctrl As HtmlInputRadioButton = Me.__BuildControlrbclot3()
            parser.AddParsedSubObject(rbclot3Ctrl)
            ' Label text for rbclot3, followed by whitespace before the last clot button.
            parser.AddParsedSubObject(New LiteralControl("<Label id=""lblclot3"" > ++</Label>" & vbCrLf & "                                    " & vbCrLf & "                                     "))
            Dim rbclot4Ctrl As HtmlInputRadioButton = Me.__BuildControlrbclot4()
            ' rbclot4 is the last control in the panel's content.
            parser.AddParsedSubObject(rbclot4Ctrl)
            ' The markup after the last clot button, up to the end of the panel's content, comes
            ' from this resource chunk.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4761, 358, True))
        End Sub

        ''' <summary>
        ''' Registers btSave's Click as an asynchronous post back for UpdatePanel1.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As AsyncPostBackTrigger
            ' The ID is resolved from the panel's naming container, which here is the page, so
            ' btSave can sit outside UpdatePanel1 in the same form and still be found.
            Dim trigger As New AsyncPostBackTrigger()
            ' The trigger finds its control by the ID string "btSave". If the button is renamed
            ' without this string, the trigger fails with an error that the control cannot be
            ' found.
            trigger.ControlID = "btSave"
            ' EventName must name an event the control exposes. Click is Button's click event; a
            ' name the control does not have raises an error when the trigger is resolved.
            trigger.EventName = "Click"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control46(ByVal triggers As UpdatePanelTriggerCollection)
            ' Only this one trigger is registered, so btSave is the only control outside the panel
            ' declared as an asynchronous trigger here.
            Dim trigger As AsyncPostBackTrigger = Me.__BuildControl__control47()
            ' The trigger is added to UpdatePanel1's own collection.
            triggers.Add(trigger)
        End Sub

        ''' <summary>
        ''' Builds UpdatePanel1, which holds the entire editable record. On an asynchronous post
        ''' back only this panel's content is re-rendered.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            ' The field is assigned before the template runs, so UpdatePanel1 is reachable as soon
            ' as this method returns, even before its content exists.
            UpdatePanel1 = ctrl
            ' The panel's content is a template. The controls inside it are built by
            ' __BuildControl__control3 when the template is instantiated, not while this method
            ' runs, so fields such as txthusname stay Nothing until then.
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
            ' UpdateMode is left at its default, Always, so the panel re-renders on every
            ' asynchronous post back from the page, not only on btSave's. ChildrenAsTriggers also
            ' stays True, so controls inside it post back asynchronously too.
            ctrl.ID = "UpdatePanel1"
            ' btSave is added to the form after the panel, outside it. Without this trigger its
            ' click would post back the whole page instead of doing a partial update of
            ' UpdatePanel1.
            Me.__BuildControl__control46(ctrl.Triggers)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnPrint() As HtmlButton
            ' HtmlButton renders a button element whose content is the literal added below, so the
            ' visible label is the word Print.
            Dim ctrl As New HtmlButton()
            btnPrint = ctrl
            ctrl.ID = "btnPrint"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ' The Print button starts hidden with display:none. A button element without a type
            ' attribute submits its form when clicked unless script cancels the click. It sits
            ' outside UpdatePanel1, so a partial update does not re-render it.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: normal;width:100px;display:none;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            Print"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtSave() As Button
            ' Builds the Save button, the last control in the form.
            Dim ctrl As New Button()
            btSave = ctrl
            ' The style-sheet skin is applied before the properties below, so the CssClass, Text
            ' and style set here take precedence over anything the skin sets.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btSave"
            ctrl.CssClass = "NewButton"
            ' Button text is attribute-encoded when rendered, so the ampersand shows as a plain
            ' "&". No AccessKey is set in this builder; the "[Alt+S]" wording is text only.
            ctrl.Text = "Save & Continue [Alt+S]"
            ' HTML attribute names are case-insensitive, so the browser reads "Style" as the style
            ' attribute and applies the 40-pixel right margin.
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-right: 40px")
            ' With UseSubmitBehavior off, the button renders as type "button" and posts back
            ' through client script. The browser does not treat it as the form's native submit
            ' button.
            ctrl.UseSubmitBehavior = False
            Return ctrl
        End Function

        ''' <summary>
        ''' The single server form of the page. The script manager and the update panel both need to
        ''' live inside it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlformparticulatereporting() As HtmlForm
            Dim ctrl As New HtmlForm()
            ' The form is stored in its field before any children are added, so server code can
            ' reach it once the tree is built.
            formparticulatereporting = ctrl
            ctrl.ID = "formparticulatereporting"
            Dim parser As IParserAccessor = ctrl
            ' divErrorMessage is also outside the panel and is not re-rendered by a partial
            ' update.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "   " & vbCrLf & "           <div id=""divErrorMessage"">" & vbCrLf & "        </div>" & vbCrLf & "      "))
            ' The ScriptManager is added before UpdateProgress and UpdatePanel1 because both need
            ' it earlier in the page. Moving it after them raises the error that a ScriptManager
            ' must appear before the controls that need it.
            Dim scriptManagerCtrl As ScriptManager = Me.__BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManagerCtrl)
            ' divSaveMessage is plain markup outside UpdatePanel1, so an asynchronous save leaves
            ' it as the browser already has it.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "          <div id=""divSaveMessage"" style=""width: 300px;"">" & vbCrLf & "            Data saved successfully</div>" & vbCrLf & "                 "))
            Dim loadMessageCtrl As UpdateProgress = Me.__BuildControldivLoadMessage()
            ' UpdateProgress comes after the ScriptManager and before UpdatePanel1 in the form.
            parser.AddParsedSubObject(loadMessageCtrl)
            ' The resource chunks used while building the tree are offset and length pairs that
            ' tile the string resource end to end: 0+291=291, 291+581=872, 872+468=1340,
            ' 1340+1399=2739, 2739+687=3426, 3426+318=3744, 3744+520=4264, 4264+497=4761,
            ' 4761+358=5119, 5119+522=5641, and 5641+453=6094, where the render chunks begin. If
            ' one chunk changes length without every later offset shifting with it, text is cut
            ' from the wrong place.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5119, 522, True))
            Dim updatePanelCtrl As UpdatePanel = Me.__BuildControlUpdatePanel1()
            parser.AddParsedSubObject(updatePanelCtrl)
            ' The chunk from 5641 to 6094 sits between the panel and the Print button.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5641, 453, True))
            Dim printButtonCtrl As HtmlButton = Me.__BuildControlbtnPrint()
            parser.AddParsedSubObject(printButtonCtrl)
            ' Whitespace between the Print and Save buttons.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "  "))
            Dim saveButtonCtrl As Button = Me.__BuildControlbtSave()
            parser.AddParsedSubObject(saveButtonCtrl)
            ' No literal in this method opens the div that this one closes, so its opening tag is
            ' in one of the two resource chunks added above.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                " & vbCrLf & "    </div>" & vbCrLf & "    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal pageCtrl As emr_infertilitymedical_aspx)
            ' Culture is initialized before any control is created, so a culture chosen in
            ' InitializeCulture is already current while the tree is built. The dates written
            ' during rendering use InvariantCulture and do not depend on it.
            Me.InitializeCulture()
            ' The whole control tree hangs from this one form, built in a single call.
            Dim form As HtmlForm = Me.__BuildControlformparticulatereporting()
            Dim parser As IParserAccessor = pageCtrl
            ' The form becomes the page's only parsed child, and __Render__control1 relies on that
            ' when it renders Controls(0).
            parser.AddParsedSubObject(form)
            ' From here on the page does not render its children directly. __Render__control1
            ' writes the head, the script and the body tags itself, and renders only Controls(0)
            ' between them. The form is the only child added above, so it is that Controls(0). Any
            ' other control added to the page directly would never be rendered.
            pageCtrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control1))
        End Sub

        ''' <summary>
        ''' Writes the whole response in order: the resource text and script around the request
        ''' values, then the form, then the closing tags. The script is split between resource
        ''' chunks and the literals here, so any edit on either side has to keep the quotes and
        ''' brackets of the other side balanced.
        ''' </summary>
        Private Sub __Render__control1(ByVal writer As HtmlTextWriter, ByVal parameterContainer As Control)
            ' The render chunks continue the same tiling after the tree chunks: 6094+3574=9668,
            ' 9668+17735=27403, and 27403+3196=30599. The text written first to the response
            ' therefore sits at the end of the resource, after every chunk the control tree uses,
            ' so resource order and output order are not the same.
            Me.WriteUTF8ResourceString(writer, 6094, 3574, True)
            ' The date uses InvariantCulture, so the "/" in "dd/MM/yyyy" stays a slash whatever
            ' the thread culture is. Day and month are zero-padded to two digits and the year has
            ' four.
            writer.Write(DateTime.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture))
            ' The largest chunk lies between the first date and the OPIP value. It must end inside
            ' an open single quote, because the literal written after OPIP begins with the quote
            ' that closes it.
            Me.WriteUTF8ResourceString(writer, 9668, 17735, True)
            ' Each request value passes through JavaScriptStringEncode before it lands inside a
            ' single-quoted script literal. Quotes, backslashes and line breaks in the value are
            ' escaped instead of ending the literal. A key missing from the request comes out as
            ' an empty string here.
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("OPIP")))
            ' The script compares the OPIP text with "OP". Only that exact value takes the VisitNo
            ' branch. Any other value, including the empty string from a missing key, falls
            ' through to the else branch and uses IpNo.
            writer.Write("' == ""OP"") {" & vbCrLf & "                        VstIpNo = '")
            ' VisitNo and IpNo are both written into the page on every request, because both
            ' branches of the script are emitted. The browser picks one at run time.
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("VisitNo")))
            ' Closes the VisitNo branch and opens the else branch, which sets VstIpNo from IpNo.
            writer.Write("';" & vbCrLf & "                    }" & vbCrLf & "                    else {" & vbCrLf & "                        VstIpNo = '")
            ' Request(...) looks in the query string first, then form fields, cookies and server
            ' variables, so a query-string IpNo wins over a posted one with the same name.
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("IpNo")))
            ' The chosen visit or IP number and the visit date are kept in script variables, so
            ' the print-preview URL below can be assembled from them in the browser.
            writer.Write("';" & vbCrLf & "                    }" & vbCrLf & "                    $(""#hdnChanged"").val(""N"");" & vbCrLf & "                    var visitdate = '")
            ' The visit date passes through as sent in the request, encoded only for the script
            ' string; the server does not parse it as a date.
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("VisitDate")))
            ' window.parent reaches the frame that hosts this page, and looks up jQuery and
            ' #divTreatmentprint there. When the page is opened on its own, window.parent is the
            ' page's own window, so the lookup runs against this document.
            writer.Write("';" & vbCrLf & "                    window.parent.$(""#divTreatmentprint"").attr(""src"", '../EMR/PrintPreview.aspx?Page=INFERTILITY&opnkey=' + opnkey + '&Pt_No=' + '")
            ' The patient number goes into the Pt_No parameter. The parameter names in this URL
            ' are fixed strings: Page, opnkey, Pt_No, VisitNo, Visitdate, From, DoCode and OPIP.
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("pt_no")))
            ' The VisitNo parameter takes VstIpNo, so the print URL carries whichever of VisitNo
            ' or IpNo the OPIP check chose in the browser.
            writer.Write("' + '&VisitNo=' + VstIpNo + '&Visitdate=' + visitdate + '&From=MED&DoCode=' + '")
            ' DoCode is written into the URL as the request sent it, after the fixed text
            ' From=MED.
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("DoCode")))
            writer.Write("' + '&OPIP=' + '")
            ' Request("OPIP") is read a second time here; both reads return the same text, so the
            ' compare and the URL agree.
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("OPIP")))
            ' The literal written after the date starts with the quote that closes it. The
            ' resource text here must therefore leave a single-quoted string open for the date to
            ' sit in.
            Me.WriteUTF8ResourceString(writer, 27403, 3196, True)
            ' DateTime.Now is read again here, separately from the first write. The two dates in
            ' the response come from two readings of the server's local clock.
            writer.Write(DateTime.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture))
            ' This closes the date string and its enclosing brackets, then ends the script block
            ' and the head and opens the body. The body is closed only after the form has
            ' rendered.
            writer.Write("'," & vbCrLf & "           });" & vbCrLf & "           " & vbCrLf & "       }" & vbCrLf & "    " & vbCrLf & "        </script>" & vbCrLf & "</head>" & vbCrLf & "<body>" & vbCrLf & "    ")
            ' Controls(0) is the form built in __BuildControlTree. Rendering it here places the
            ' whole form, including UpdatePanel1 and both buttons, between the body tags written
            ' around it.
            parameterContainer.Controls(0).RenderControl(writer)
            ' The body and html tags are closed only after the form has rendered, so the form's
            ' entire output falls inside the body.
            writer.Write(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
        End Sub

        ''' <summary>
        ''' The steps run in a fixed order: base setup, then the resource pointer, then the control
        ''' tree, then file dependencies, then request validation.
        ''' </summary>
        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            ' Base initialization runs before the resource pointer is set and before any control
            ' is built.
            MyBase.FrameworkInitialize()
            ' The resource pointer must be set before the tree is built, because every
            ' CreateResourceBasedLiteralControl call in the builders reads from it. Building first
            ' would read chunks through a pointer that is not yet set.
            Me.SetStringResourcePointer(__stringResource, 0)
            ' The tree is built on this instance, so the fields assigned by the builders belong to
            ' the current request's page.
            Me.__BuildControlTree(Me)
            ' The dependencies wrapped once in New are attached to each request here.
            Me.AddWrappedFileDependencies(__fileDependencies)
            ' This is the last initialization step. After it, reading a form, query string or
            ' cookie value that looks like markup throws HttpRequestValidationException. That also
            ' covers the Request(...) reads made while rendering the script.
            Me.Request.ValidateInput()
        End Sub

        ''' <summary>
        ''' This fixed number identifies the page type and is mixed into view-state validation. If
        ''' it changes, view state posted from a page rendered with the old value fails validation.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -622416849
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            ' The class implements IRequiresSessionState, so session state is loaded with read and
            ' write access before the request is processed. This override just hands the request
            ' to the base implementation.
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
