' Serves a nursing form that records bed sore assessments for an admitted patient, identified by
' the Pt_No and IpNo query values. On the first request the form is reset and the diagnosis box is
' filled from the patient's diagnosis records. Saving copies the form's controls into a DTO and
' passes it to the bed sores business object together with hdnedit. Previous entries are bound to
' a repeater; choosing a row reloads that entry, stores its slno in hdnslno and sets hdnedit to
' "E", and the new-entry button resets it to "S". Client behaviour such as showing or hiding
' buttons and tabs is driven by script strings handed to the shared GenFunction helper.
Imports System.Web.UI.WebControls
Imports Cylaza
Imports System.Web.UI
Imports System.Data
Imports System.Web
Imports System.Text


Partial Class NS_NSBedSoresentryform
    Inherits System.Web.UI.Page
    Implements IRequiresSessionState
    ''' <summary>
    ''' Every handler uses this one instance for client scripts, error logging and the first-request
    ''' session check; the page creates it afresh for each request.
    ''' </summary>
    Dim _genFun As New GenFunction

    ''' <summary>
    ''' Builds the diagnosis text as one line per diagnosis row, in the form description(code), and
    ''' puts it in txtDiagnosis. A failure is only logged, so the page still renders, just without a
    ''' diagnosis.
    ''' </summary>
    Private Sub LoadDiagnosis()
        Dim objDiagnosis As New Cylaza.Sysatro.CAS.Domain.IpDiagnosisBLL
        Dim dtdiagno As New DataTable
        Dim _sb As New StringBuilder


        Try
            dtdiagno = objDiagnosis.GetAllDiagnosis(Request("IpNo"), Request("Pt_No"))
            If dtdiagno.Rows.Count > 0 Then
                For Each dr As DataRow In dtdiagno.Rows
                    ' A row missing either its description or ICD_CODE is skipped entirely, even
                    ' when ICC_ORGICDCODE holds a value.
                    If Not IsDBNull(dr("ICD_CODE")) And Not IsDBNull(dr("ICD_DESC")) Then
                        ' ICC_ORGICDCODE is preferred over ICD_CODE. For example, description
                        ' Cough with ICC_ORGICDCODE null and ICD_CODE " A1 " gives the line
                        ' Cough(A1); only the code is trimmed, not the description.
                        If Not IsDBNull(dr("ICC_ORGICDCODE")) Then
                            _sb.AppendLine(dr("ICD_DESC") & "(" & dr("ICC_ORGICDCODE").ToString.Trim & ")")
                        Else
                            _sb.AppendLine(dr("ICD_DESC") & "(" & dr("ICD_CODE").ToString.Trim & ")")
                        End If

                    End If
                Next
                ' Trimming the whole text drops the line break AppendLine left after the last row.
                ' When no rows come back, txtDiagnosis keeps whatever it already held.
                txtDiagnosis.Value = _sb.ToString.Trim


            End If
            ' This sits inside the Try, so Setwindow is not requested when loading fails.
            _genFun.RunScript(Me, "Setwindow();", True)
        Catch Ex As Exception
            ' Logs the method name, message and raw URL. The exception is not rethrown, so the
            ' caller carries on as if loading had finished.
            _genFun.AddToLogFile("Method : " & Reflection.MethodBase.GetCurrentMethod.Name & " , Exception: " & Ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, Ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the previous-entries repeater for this patient and admission. It passes an empty slno
    ''' where LoadBedSoresDetails passes the chosen entry's slno.
    ''' </summary>
    Private Sub LoadDetails()
        Dim objBedSores As New Cylaza.Sysatro.CAS.Domain.NSBedSoresentryformBLL
        Dim dt As New DataTable
        Try
            ' Pt_No comes before IpNo here, the reverse of the order used by GetAllDiagnosis.
            dt = objBedSores.LoadBedSoresDetails(Request("Pt_No"), Request("IpNo"), "")
            ' Both the repeater and its container are made visible before binding, because the
            ' ViewRow handler hides them.
            RptBedsoreDetails.Visible = True
            divprevious.Visible = True
            RptBedsoreDetails.DataSource = dt
            RptBedsoreDetails.DataBind()

            _genFun.RunScript(Me, "Setwindow();", True)
            RunScript("Setwindow();")
        Catch Ex As Exception
            _genFun.AddToLogFile("Method : " & Reflection.MethodBase.GetCurrentMethod.Name & " , Exception: " & Ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, Ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Loads one stored entry, identified by slno, into the form. Only the first returned row is
    ''' read, and any field whose column is null keeps the value ClearControls gave it.
    ''' </summary>
    Private Sub LoadBedSoresDetails(ByVal slno As String)
        Dim objBedSores As New Cylaza.Sysatro.CAS.Domain.NSBedSoresentryformBLL
        Dim dt As New DataTable
        Try
            dt = objBedSores.LoadBedSoresDetails(Request("Pt_No"), Request("IpNo"), slno)
            If dt.Rows.Count > 0 Then
                ' A stored diagnosis replaces the text LoadDiagnosis built on the first request;
                ' when the column is null, the current text stays.
                If Not IsDBNull(dt.Rows(0)("BSC_DIAGNOSIS")) Then
                    txtDiagnosis.Value = dt.Rows(0)("BSC_DIAGNOSIS").ToString.Trim
                End If

                If Not IsDBNull(dt.Rows(0)("BSC_HISTORYOFPATIENT")) Then
                    txtHistory.Value = dt.Rows(0)("BSC_HISTORYOFPATIENT").ToString
                End If
                If Not IsDBNull(dt.Rows(0)("BSN_BRADENSCALESCORE")) Then
                    txtBradenScore.Value = dt.Rows(0)("BSN_BRADENSCALESCORE").ToString
                End If
                If Not IsDBNull(dt.Rows(0)("BSC_DAILYSKININSPECTION")) Then
                    RBtn_DailyskinInspec.SelectedValue = dt.Rows(0)("BSC_DAILYSKININSPECTION").ToString
                End If

                ' Each flag column is compared with 1. The box is checked for 1 and unchecked for
                ' any other value, matching the "1"/"0" strings that SaveBedSoresDetails sends.
                If dt.Rows(0)("BSC_SACRUMRT") = 1 Then
                    chksacrumRT.Checked = True
                Else
                    chksacrumRT.Checked = False
                End If
                If dt.Rows(0)("BSC_SACRUMLT") = 1 Then
                    ChksacrumLT.Checked = True
                Else
                    ChksacrumLT.Checked = False
                End If
                If dt.Rows(0)("BSC_TROCHANTERRT") = 1 Then
                    chktrochanterRT.Checked = True
                Else
                    chktrochanterRT.Checked = False
                End If
                If dt.Rows(0)("BSC_TROCHANTERLT") = 1 Then
                    chktrochanterLT.Checked = True
                Else
                    chktrochanterLT.Checked = False
                End If
                If dt.Rows(0)("BSC_LATERALMALLEOLUSRT") = 1 Then
                    chklatermallRT.Checked = True
                Else
                    chklatermallRT.Checked = False
                End If
                If dt.Rows(0)("BSC_LATERALMALLEOLUSLT") = 1 Then
                    chklatermallLT.Checked = True
                Else
                    chklatermallLT.Checked = False
                End If
                If dt.Rows(0)("BSC_ISCHIUMRT") = 1 Then
                    chkischiumRT.Checked = True
                Else
                    chkischiumRT.Checked = False
                End If
                If dt.Rows(0)("BSC_ISCHIUMLT") = 1 Then
                    chkischiumLT.Checked = True
                Else
                    chkischiumLT.Checked = False
                End If
                If dt.Rows(0)("BSC_ELBOWRT") = 1 Then
                    chkelbowRT.Checked = True
                Else
                    chkelbowRT.Checked = False
                End If
                If dt.Rows(0)("BSC_ELBOWLT") = 1 Then
                    chkelbowLT.Checked = True
                Else
                    chkelbowLT.Checked = False
                End If
                If Not IsDBNull(dt.Rows(0)("BSN_LENGTH")) Then
                    txtlength.Value = dt.Rows(0)("BSN_LENGTH").ToString
                End If
                If Not IsDBNull(dt.Rows(0)("BSN_WIDTH")) Then
                    txtwidth.Value = dt.Rows(0)("BSN_WIDTH").ToString
                End If
                If Not IsDBNull(dt.Rows(0)("BSN_PRESSUREULCER")) Then
                    txtulcer.Value = dt.Rows(0)("BSN_PRESSUREULCER").ToString
                End If
                If dt.Rows(0)("BSC_STAGE1") = 1 Then
                    chkstage1.Checked = True
                Else
                    chkstage1.Checked = False
                End If
                If dt.Rows(0)("BSC_STAGE2") = 1 Then
                    chkstage2.Checked = True
                Else
                    chkstage2.Checked = False
                End If
                If dt.Rows(0)("BSC_STAGE3") = 1 Then
                    chkstage3.Checked = True
                Else
                    chkstage3.Checked = False
                End If
                If dt.Rows(0)("BSC_STAGE4") = 1 Then
                    chkstage4.Checked = True
                Else
                    chkstage4.Checked = False
                End If
                If dt.Rows(0)("BSC_DARK") = 1 Then
                    chkdark.Checked = True
                Else
                    chkdark.Checked = False
                End If
                If dt.Rows(0)("BSC_DISCOLORED") = 1 Then
                    chkdiscolored.Checked = True
                Else
                    chkdiscolored.Checked = False
                End If
                If dt.Rows(0)("BSC_ERYTHEMATOUS") = 1 Then
                    chkerythematous.Checked = True
                Else
                    chkerythematous.Checked = False
                End If
                If dt.Rows(0)("BSC_INTACT") = 1 Then
                    chkintact.Checked = True
                Else
                    chkintact.Checked = False
                End If
                If dt.Rows(0)("BSC_SWOLLEN") = 1 Then
                    chkswollen.Checked = True
                Else
                    chkswollen.Checked = False
                End If
                ' The free text for other skin findings is filled only when its flag is 1, so text
                ' stored with the flag off is not shown. The contributing-factors text below
                ' follows the same rule.
                If dt.Rows(0)("BSC_CHKSKINOTHER") = 1 Then
                    chkother.Checked = True
                    If Not IsDBNull(dt.Rows(0)("BSC_SKINOTHER")) Then
                        txtskinother.Value = dt.Rows(0)("BSC_SKINOTHER")
                    End If
                Else
                    chkother.Checked = False
                End If
                If dt.Rows(0)("BSC_BEDRIDDEN") = 1 Then
                    chkbedridden.Checked = True
                Else
                    chkbedridden.Checked = False
                End If
                If dt.Rows(0)("BSC_URINARYINCONTINENCE") = 1 Then
                    chkurinary.Checked = True
                Else
                    chkurinary.Checked = False
                End If
                If dt.Rows(0)("BSC_MOVMENTRESTRICTED") = 1 Then
                    chkmovementRestricted.Checked = True
                Else
                    chkmovementRestricted.Checked = False
                End If
                If dt.Rows(0)("BSC_NUTRITION") = 1 Then
                    chknutrition.Checked = True
                Else
                    chknutrition.Checked = False
                End If
                If dt.Rows(0)("BSC_PRONOUNCEBONY") = 1 Then
                    chkpronounce.Checked = True
                Else
                    chkpronounce.Checked = False
                End If
                If dt.Rows(0)("BSC_CHKCONTFACTSOTHER") = 1 Then
                    chkanyother.Checked = True
                    If Not IsDBNull(dt.Rows(0)("BSC_CONTFACTSOTHER")) Then
                        txtchkanyother.Value = dt.Rows(0)("BSC_CONTFACTSOTHER")
                    End If
                Else
                    chkanyother.Checked = False
                End If
                If Not IsDBNull(dt.Rows(0)("BSC_POSITIONCHANGING")) Then
                    txtpositionchanging.Value = dt.Rows(0)("BSC_POSITIONCHANGING")
                End If
                If Not IsDBNull(dt.Rows(0)("BSC_PRESSUREREDUCTION")) Then
                    txtPRD.Value = dt.Rows(0)("BSC_PRESSUREREDUCTION")
                End If
                If Not IsDBNull(dt.Rows(0)("BSC_ANYOTHER")) Then
                    txtAnyOther.Value = dt.Rows(0)("BSC_ANYOTHER")
                End If
                If Not IsDBNull(dt.Rows(0)("BSC_PATIENTOUTCOME")) Then
                    txtpatientoutcome.Value = dt.Rows(0)("BSC_PATIENTOUTCOME")
                End If

                ' Marks the form as holding an existing entry, and SaveBedSoresDetails passes this
                ' mark on with the save. The print button is offered only when an entry was found.
                hdnedit.Value = "E"

                RunScript("$('#btnPrint').show();")
                RunScript("$('#btnclose').hide();")
            Else
                ' With no matching row, the form stays as ClearControls left it and hdnedit is not
                ' changed here.
                RunScript("$('#btnPrint').hide();")
            End If
        Catch Ex As Exception
            _genFun.AddToLogFile("Method : " & Reflection.MethodBase.GetCurrentMethod.Name & " , Exception: " & Ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, Ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the request, session and form values into a DTO and returns the business object's
    ''' result. There is no Try, so a missing PT_NO, IpNo or DoCode query value, a missing UserCode
    ''' or hocode in the session, or no selected daily skin inspection item throws to the caller
    ''' before the save call is reached.
    ''' </summary>
    Private Function SaveBedSoresDetails() As Boolean
        Dim objBedSores As New Cylaza.Sysatro.CAS.Domain.NSBedSoresentryformBLL
        Dim objBedSoresDto As New Cylaza.Sysatro.CAS.Core.NSBedSoresentryformDto
        objBedSoresDto.PT_NO = Request("PT_NO").Trim
        objBedSoresDto.IP_NO = Request("IpNo").Trim
        objBedSoresDto.UserCode = Session("UserCode").ToString.Trim
        objBedSoresDto.MultiHospitalCode = Session("hocode").ToString
        objBedSoresDto.DoCode = Request("DoCode").Trim
        objBedSoresDto.Diagnosis = txtDiagnosis.Value.Trim
        objBedSoresDto.HistoryofPatient = txtHistory.Value.Trim
        objBedSoresDto.BradenScore = txtBradenScore.Value.Trim
        objBedSoresDto.DailySkinInspect = RBtn_DailyskinInspec.SelectedItem.Value
        ' Each checkbox becomes the string "1" when checked and "0" otherwise, which are the
        ' values LoadBedSoresDetails later tests against 1.
        objBedSoresDto.SacrumRT = IIf(chksacrumRT.Checked = True, "1", "0")
        objBedSoresDto.SacrumLT = IIf(ChksacrumLT.Checked = True, "1", "0")
        objBedSoresDto.TrochanterRT = IIf(chktrochanterRT.Checked = True, "1", "0")
        objBedSoresDto.TrochanterLT = IIf(chktrochanterLT.Checked = True, "1", "0")
        objBedSoresDto.LateralMalleolusRT = IIf(chklatermallRT.Checked = True, "1", "0")
        objBedSoresDto.LateralMalleolusLT = IIf(chklatermallLT.Checked = True, "1", "0")
        objBedSoresDto.IschiumRT = IIf(chkischiumRT.Checked = True, "1", "0")
        objBedSoresDto.IschiumLT = IIf(chkischiumLT.Checked = True, "1", "0")
        objBedSoresDto.ElbowRT = IIf(chkelbowRT.Checked = True, "1", "0")
        objBedSoresDto.ElbowLT = IIf(chkelbowLT.Checked = True, "1", "0")
        objBedSoresDto.Length = txtlength.Value.Trim
        objBedSoresDto.Width = txtwidth.Value.Trim
        objBedSoresDto.Pressureulcer = txtulcer.Value.Trim
        objBedSoresDto.Stage1 = IIf(chkstage1.Checked = True, "1", "0")
        objBedSoresDto.Stage2 = IIf(chkstage2.Checked = True, "1", "0")
        objBedSoresDto.Stage3 = IIf(chkstage3.Checked = True, "1", "0")
        objBedSoresDto.Stage4 = IIf(chkstage4.Checked = True, "1", "0")
        objBedSoresDto.Dark = IIf(chkdark.Checked = True, "1", "0")
        objBedSoresDto.Discolored = IIf(chkdiscolored.Checked = True, "1", "0")
        objBedSoresDto.Erythematous = IIf(chkerythematous.Checked = True, "1", "0")
        objBedSoresDto.Intact = IIf(chkintact.Checked = True, "1", "0")
        objBedSoresDto.Swollen = IIf(chkswollen.Checked = True, "1", "0")
        objBedSoresDto.chkskinother = IIf(chkother.Checked = True, "1", "0")
        ' The other-skin text is sent even when its checkbox is clear; the same holds for
        ' ContFactOther below.
        objBedSoresDto.skinother = txtskinother.Value.Trim
        objBedSoresDto.Bedridden = IIf(chkbedridden.Checked = True, "1", "0")
        objBedSoresDto.MovmentRestriced = IIf(chkmovementRestricted.Checked = True, "1", "0")
        objBedSoresDto.UrinaryIncontinence = IIf(chkurinary.Checked = True, "1", "0")
        objBedSoresDto.Nutrition = IIf(chknutrition.Checked = True, "1", "0")
        objBedSoresDto.PronounceBony = IIf(chkpronounce.Checked = True, "1", "0")
        objBedSoresDto.ChkContFactOther = IIf(chkanyother.Checked = True, "1", "0")
        objBedSoresDto.ContFactOther = txtchkanyother.Value.Trim
        objBedSoresDto.PositionChanging = txtpositionchanging.Value.Trim
        objBedSoresDto.PRD = txtPRD.Value.Trim
        objBedSoresDto.PatientOutcome = txtpatientoutcome.Value.Trim
        objBedSoresDto.anyother = txtAnyOther.Value.Trim
        ' hdnslno is empty for a new entry and holds the chosen row's slno after ViewRow, and it
        ' travels with hdnedit to the business object.
        objBedSoresDto.slno = hdnslno.Value.Trim
        Return objBedSores.SaveBedSoresDetails(objBedSoresDto, hdnedit.Value)
    End Function

    ''' <summary>
    ''' Resets the form for a new entry, and before an earlier entry is opened. txtDiagnosis is not
    ''' cleared, so the diagnosis loaded on the first request stays. hdnslno is emptied, so no earlier
    ''' entry is referenced.
    ''' </summary>
    Private Sub ClearControls()
        txtHistory.Value = ""
        txtBradenScore.Value = ""
        ' Setting SelectedValue leaves an item selected, which SaveBedSoresDetails reads through
        ' SelectedItem without a null check.
        RBtn_DailyskinInspec.SelectedValue = "2"
        chksacrumRT.Checked = False
        ChksacrumLT.Checked = False
        chktrochanterRT.Checked = False
        chktrochanterLT.Checked = False
        chklatermallRT.Checked = False
        chklatermallLT.Checked = False
        chkischiumRT.Checked = False
        chkischiumLT.Checked = False
        chkelbowRT.Checked = False
        chkelbowLT.Checked = False
        txtlength.Value = ""
        txtwidth.Value = ""
        txtulcer.Value = ""
        chkstage1.Checked = False
        chkstage2.Checked = False
        chkstage3.Checked = False
        chkstage4.Checked = False
        chkdark.Checked = False
        chkdiscolored.Checked = False
        chkerythematous.Checked = False
        chkintact.Checked = False
        chkswollen.Checked = False
        chkother.Checked = False
        txtskinother.Value = ""
        chkbedridden.Checked = False
        chkmovementRestricted.Checked = False
        chkurinary.Checked = False
        chknutrition.Checked = False
        chkpronounce.Checked = False
        chkanyother.Checked = False
        txtchkanyother.Value = ""
        txtpositionchanging.Value = ""
        txtPRD.Value = ""
        txtpatientoutcome.Value = ""
        txtAnyOther.Value = ""
        hdnslno.Value = ""
    End Sub

    ''' <summary>
    ''' On the first request the mode is set to "S", the form is reset and the diagnosis is loaded.
    ''' The scripts after the If run on every request, postbacks included, so tabs, window layout
    ''' and pagination are set up again after each round trip.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            hdnedit.Value = "S"
            _genFun.CheckSession()
            ClearControls()
            LoadDiagnosis()

            _genFun.RunScript(Me, "CheckOther();", False)
            RunScript("$('#btnclose').hide();", True)
            RunScript("$('#btnPrint').hide();", True)
            hdnedit.Value = "S"
        End If
        _genFun.RunScript(Me, "Setwindow();", True)
        RunScript("$('#tabs').tabs();Setwindow();", True)
        _genFun.RunScript(Me, "SetPagination();", False)
    End Sub

    ''' <summary>
    ''' Shorthand for the helper call with this page; addScriptTag defaults to False when the caller
    ''' leaves it out.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        _genFun.RunScript(Me, Script, addScriptTag)
    End Sub

    ''' <summary>
    ''' On success, shows the saved message and offers the print dialog; on a False result, no
    ''' message is shown. The close and print buttons are hidden either way, and an exception from
    ''' SaveBedSoresDetails is not caught here.
    ''' </summary>
    Protected Sub btnSave_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.ServerClick
        If SaveBedSoresDetails() = True Then
            RunScript("ShowError('Info','Data saved ')")
            RunScript("$('#tabs').tabs();Setwindow();", True)
            _genFun.RunScript(Me, "ShowDialogforprint();", False)
        End If
        RunScript("$('#btnclose').hide();", True)
        RunScript("$('#btnPrint').hide();", True)
    End Sub

    ''' <summary>
    ''' Switches to the previous-entries view. It binds the list on the server, then uses client
    ''' script to hide the tabs and the view, print and save buttons, and to show the close button.
    ''' </summary>
    Protected Sub btnviewprev_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnviewprev.ServerClick
        divprevious.Visible = True
        LoadDetails()
        RunScript("$('#tabs').attr('style','display:none;');")
        RunScript("$('#btnclose').show();")
        RunScript("$('#divprevious').attr('Style','margin-top:4%;');")
        RunScript("$('#btnviewprev').attr('Style','visibility:hidden;');")
        RunScript("$('#btnPrint').attr('Style','visibility:hidden;');", True)
        RunScript("$('#btnSave').attr('Style','visibility:hidden;');")
        RunScript("Setwindow();")
    End Sub

    ''' <summary>
    ''' Starts a new entry by clearing the form and setting hdnedit back to "S". The next save is
    ''' then sent in new-entry mode with an empty hdnslno rather than the previously loaded slno.
    ''' </summary>
    Protected Sub btnshow_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnshow.ServerClick
        ClearControls()
        RunScript("$('#tabs').tabs();Setwindow();", True)
        RunScript("$('#btnclose').hide();", True)
        RunScript("$('#btnPrint').hide();", True)
        hdnedit.Value = "S"
    End Sub

    ''' <summary>
    ''' The item's CommandArgument carries the entry's slno. The form is cleared first, as for a new
    ''' entry, so a field other than txtDiagnosis that the entry leaves null or unflagged keeps no
    ''' earlier value. Storing the slno in hdnslno lets a later save target that entry.
    ''' </summary>
    Protected Sub RptBedsoreDetails_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.RepeaterCommandEventArgs) Handles RptBedsoreDetails.ItemCommand
        Select Case e.CommandName
            Case "ViewRow"
                Dim slno As String = e.CommandArgument.ToString
                ' The list is hidden on the server and the tabs control made visible, so the
                ' loaded form renders in place of the list.
                divprevious.Visible = False
                tabs.Visible = True
                RptBedsoreDetails.Visible = False
                ClearControls()
                hdnslno.Value = slno.Trim
                LoadBedSoresDetails(slno)
                RunScript("$('#btnclose').hide();", True)
                ' hdnedit is set to "E" here even when LoadBedSoresDetails finds no row, so a
                ' later save still goes out with this slno and "E".
                hdnedit.Value = "E"
                _genFun.RunScript(Me, "Setwindow();", True)
        End Select
    End Sub


    ''' <summary>
    ''' Returns from the list to the form without clearing it or changing hdnedit or hdnslno. The
    ''' next save therefore uses whatever mode and entry were set before the list was opened.
    ''' </summary>
    Protected Sub btnclose_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnclose.ServerClick
        tabs.Visible = True
        divprevious.Visible = False
        RunScript("$('#btnclose').hide();")
        RunScript("$('#btnPrint').hide();", True)
        _genFun.RunScript(Me, "Setwindow();", True)
    End Sub
End Class
