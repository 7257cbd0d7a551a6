Option Explicit On

Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Public Class ns_nsbedsoresentryform_aspx
    Inherits Global.NS_NSBedSoresentryform

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/NS/NSBedSoresentryform.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/NS/NSBedSoresentryform.aspx"
            dependencies(1) = "~/NS/NSBedSoresentryform.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control2() As HtmlTitle
        Dim ctrl As New HtmlTitle()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Bed Sores Entry Form"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control3() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control4() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control5() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../css/EMRStyle.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control6() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../css/EMRPatientRecord.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control7() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../CSS/jquery.datetimepicker.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control8() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../CSS/jquery-DT-pagination.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control9() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlHead1() As HtmlHead
        Dim ctrl As New HtmlHead("head")
        Head1 = ctrl
        ctrl.ID = "Head1"
        Dim title As HtmlTitle = __BuildControl__control2()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(title)
        parser.AddParsedSubObject(__BuildControl__control3())
        parser.AddParsedSubObject(__BuildControl__control4())
        parser.AddParsedSubObject(__BuildControl__control5())
        parser.AddParsedSubObject(__BuildControl__control6())
        parser.AddParsedSubObject(__BuildControl__control7())
        parser.AddParsedSubObject(__BuildControl__control8())
        parser.AddParsedSubObject(__BuildControl__control9())
        ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderHead1))
        Return ctrl
    End Function

    Private Sub __RenderHead1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        parameterContainer.Controls(0).RenderControl(__w)
        parameterContainer.Controls(1).RenderControl(__w)
        parameterContainer.Controls(2).RenderControl(__w)
        parameterContainer.Controls(3).RenderControl(__w)
        parameterContainer.Controls(4).RenderControl(__w)
        parameterContainer.Controls(5).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 0, 903, True)
        parameterContainer.Controls(6).RenderControl(__w)
        parameterContainer.Controls(7).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 903, 2466, True)
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("Pt_NO")))
        __w.Write("' + ""&DoCode="" + '")
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("DoCode")))
        __w.Write("' + ""&IP_NO="" + '")
        __w.Write(HttpUtility.JavaScriptStringEncode(Request("IpNo")))
        Me.WriteUTF8ResourceString(__w, 3369, 6080, True)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim ctrl As New ScriptManager()
        ScriptManager1 = ctrl
        ctrl.ID = "ScriptManager1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control10(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"" style=""top: 40px"">" & vbCrLf & "                    Working...Please Wait..." & vbCrLf & "                </div>" & vbCrLf & "            "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlupdateProgress1() As UpdateProgress
        Dim ctrl As New UpdateProgress()
        updateProgress1 = ctrl
        ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control10))
        ctrl.ID = "updateProgress1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhdnedit() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnedit = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnedit"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhdnslno() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnslno = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnslno"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtDiagnosis() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtDiagnosis = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtDiagnosis"
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "4000")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%; resize: none; overflow-y: auto;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtHistory() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtHistory = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtHistory"
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "4000")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%; resize: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtBradenScore() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtBradenScore = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtBradenScore"
        ctrl.MaxLength = 4
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 15%;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control13() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "Yes"
        Return item
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control14() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "No"
        Return item
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control15() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Selected = True
        item.Text = "None"
        Return item
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control12(ByVal __ctrl As ListItemCollection)
        Dim yesItem As ListItem = __BuildControl__control13()
        __ctrl.Add(yesItem)
        Dim noItem As ListItem = __BuildControl__control14()
        __ctrl.Add(noItem)
        Dim noneItem As ListItem = __BuildControl__control15()
        __ctrl.Add(noneItem)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlRBtn_DailyskinInspec() As RadioButtonList
        Dim ctrl As New RadioButtonList()
        RBtn_DailyskinInspec = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RBtn_DailyskinInspec"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        __BuildControl__control12(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchksacrumRT() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chksacrumRT = ctrl
        ctrl.ID = "chksacrumRT"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center; vertical-align: middle;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlChksacrumLT() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        ChksacrumLT = ctrl
        ctrl.ID = "ChksacrumLT"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center; vertical-align: middle;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchktrochanterRT() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chktrochanterRT = ctrl
        ctrl.ID = "chktrochanterRT"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center; vertical-align: middle;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchktrochanterLT() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chktrochanterLT = ctrl
        ctrl.ID = "chktrochanterLT"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center; vertical-align: middle;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchklatermallRT() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chklatermallRT = ctrl
        ctrl.ID = "chklatermallRT"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center; vertical-align: middle;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchklatermallLT() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chklatermallLT = ctrl
        ctrl.ID = "chklatermallLT"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center; vertical-align: middle;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkischiumRT() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkischiumRT = ctrl
        ctrl.ID = "chkischiumRT"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center; vertical-align: middle;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkischiumLT() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkischiumLT = ctrl
        ctrl.ID = "chkischiumLT"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center; vertical-align: middle;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkelbowRT() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkelbowRT = ctrl
        ctrl.ID = "chkelbowRT"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center; vertical-align: middle;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkelbowLT() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkelbowLT = ctrl
        ctrl.ID = "chkelbowLT"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center; vertical-align: middle;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtulcer() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtulcer = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtulcer"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75%; margin-left: 7%;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtlength() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtlength = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtlength"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%; margin-left: -20%;")
        ctrl.MaxLength = 6
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "000.00")
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return CheckDecimalValues(event);numOnly(event);")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtwidth() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtwidth = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtwidth"
        ctrl.MaxLength = 6
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "000.00")
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return CheckDecimalValues(event);numOnly(event);")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkstage1() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkstage1 = ctrl
        ctrl.ID = "chkstage1"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkstage2() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkstage2 = ctrl
        ctrl.ID = "chkstage2"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkstage3() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkstage3 = ctrl
        ctrl.ID = "chkstage3"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkstage4() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkstage4 = ctrl
        ctrl.ID = "chkstage4"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkdark() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkdark = ctrl
        ctrl.ID = "chkdark"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkdiscolored() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkdiscolored = ctrl
        ctrl.ID = "chkdiscolored"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkerythematous() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkerythematous = ctrl
        ctrl.ID = "chkerythematous"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkintact() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkintact = ctrl
        ctrl.ID = "chkintact"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkswollen() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkswollen = ctrl
        ctrl.ID = "chkswollen"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkother() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkother = ctrl
        ctrl.ID = "chkother"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtskinother() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtskinother = ctrl
        ctrl.Disabled = True
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtskinother"
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "800")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; resize: none; height: 15px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkbedridden() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkbedridden = ctrl
        ctrl.ID = "chkbedridden"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkmovementRestricted() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkmovementRestricted = ctrl
        ctrl.ID = "chkmovementRestricted"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkurinary() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkurinary = ctrl
        ctrl.ID = "chkurinary"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchknutrition() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chknutrition = ctrl
        ctrl.ID = "chknutrition"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkpronounce() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkpronounce = ctrl
        ctrl.ID = "chkpronounce"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkanyother() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkanyother = ctrl
        ctrl.ID = "chkanyother"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.Value = "0"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtchkanyother() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtchkanyother = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtchkanyother"
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "800")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; resize: none; height: 15px;")
        ctrl.Disabled = True
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtpositionchanging() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtpositionchanging = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtpositionchanging"
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "4000")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%; resize: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtPRD() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtPRD = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPRD"
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "4000")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%; resize: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtAnyOther() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtAnyOther = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtAnyOther"
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "4000")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%; resize: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtpatientoutcome() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtpatientoutcome = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtpatientoutcome"
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "4000")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70%; resize: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltabs() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        tabs = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "tabs"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 3%; width: 99%; height: 100%; overflow-y: scroll;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9449, 429, True))
        parser.AddParsedSubObject(__BuildControlhdnedit())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        parser.AddParsedSubObject(__BuildControlhdnslno())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9878, 286, True))
        parser.AddParsedSubObject(__BuildControltxtDiagnosis())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10164, 342, True))
        parser.AddParsedSubObject(__BuildControltxtHistory())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10506, 599, True))
        parser.AddParsedSubObject(__BuildControltxtBradenScore())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11105, 301, True))
        parser.AddParsedSubObject(__BuildControlRBtn_DailyskinInspec())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11406, 1362, True))
        parser.AddParsedSubObject(__BuildControlchksacrumRT())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""text-align: left;"">" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControlChksacrumLT())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12768, 400, True))
        parser.AddParsedSubObject(__BuildControlchktrochanterRT())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""text-align: left;"">" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControlchktrochanterLT())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13168, 409, True))
        parser.AddParsedSubObject(__BuildControlchklatermallRT())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""text-align: left;"">" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControlchklatermallLT())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13577, 397, True))
        parser.AddParsedSubObject(__BuildControlchkischiumRT())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""text-align: left;"">" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControlchkischiumLT())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13974, 395, True))
        parser.AddParsedSubObject(__BuildControlchkelbowRT())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""text-align: left;"">" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControlchkelbowLT())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14369, 681, True))
        parser.AddParsedSubObject(__BuildControltxtulcer())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15050, 697, True))
        parser.AddParsedSubObject(__BuildControltxtlength())
        parser.AddParsedSubObject(New LiteralControl("&nbsp;&nbsp;cm</td>" & vbCrLf & "                                            <td class="""" style=""width: 15%; font-weight: bold; color: black;"">Width</td>" & vbCrLf & "                                            <td class="""">" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControltxtwidth())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15747, 446, True))
        parser.AddParsedSubObject(__BuildControlchkstage1())
        parser.AddParsedSubObject(New LiteralControl("&nbsp;&nbsp;<label style=""font-weight: bold; color: black;"" for=""chkstage1"">Stage1</label></td>" & vbCrLf & "                                            <td class="""">" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControlchkstage2())
        parser.AddParsedSubObject(New LiteralControl("&nbsp;&nbsp;<label style=""font-weight: bold; color: black;"" for=""chkstage2"">Stage2</label></td>" & vbCrLf & "                                            <td class="""">" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControlchkstage3())
        parser.AddParsedSubObject(New LiteralControl("&nbsp;&nbsp;<label style=""font-weight: bold; color: black;"" for=""chkstage3"">Stage3</label></td>" & vbCrLf & "                                            <td class="""">" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControlchkstage4())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16193, 1223, True))
        parser.AddParsedSubObject(__BuildControlchkdark())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17416, 306, True))
        parser.AddParsedSubObject(__BuildControlchkdiscolored())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17722, 502, True))
        parser.AddParsedSubObject(__BuildControlchkerythematous())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18224, 302, True))
        parser.AddParsedSubObject(__BuildControlchkintact())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18526, 477, True))
        parser.AddParsedSubObject(__BuildControlchkswollen())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19003, 301, True))
        parser.AddParsedSubObject(__BuildControlchkother())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""text-align: left;"">" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControltxtskinother())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19304, 1016, True))
        parser.AddParsedSubObject(__BuildControlchkbedridden())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20320, 315, True))
        parser.AddParsedSubObject(__BuildControlchkmovementRestricted())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20635, 516, True))
        parser.AddParsedSubObject(__BuildControlchkurinary())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21151, 305, True))
        parser.AddParsedSubObject(__BuildControlchknutrition())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21456, 496, True))
        parser.AddParsedSubObject(__BuildControlchkpronounce())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21952, 305, True))
        parser.AddParsedSubObject(__BuildControlchkanyother())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""text-align: left;"">" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControltxtchkanyother())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22257, 857, True))
        parser.AddParsedSubObject(__BuildControltxtpositionchanging())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23114, 372, True))
        parser.AddParsedSubObject(__BuildControltxtPRD())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23486, 352, True))
        parser.AddParsedSubObject(__BuildControltxtAnyOther())
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23838, 360, True))
        parser.AddParsedSubObject(__BuildControltxtpatientoutcome())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                        </table>" & vbCrLf & "                    </div>" & vbCrLf & vbCrLf & vbCrLf & "                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control16(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24198, 1324, True))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control18() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                            <tr class=""PrevRow"">" & vbCrLf & "                                <td style=""width: 1%;"">" & vbCrLf & "                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                    ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control18
        Return ctrl
    End Function

    Public Sub __DataBind__control18(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control19() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hidReqNo"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control19
        Return ctrl
    End Function

    Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        Dim dataItem As Object = container.DataItem
        target.Value = Convert.ToString(dataItem("BSN_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control20() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(4, 3)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                </td>" & vbCrLf & "                                " & vbCrLf & "                                <td style=""width: 24%;"">" & vbCrLf & "                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                    " & vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 24%;"">" & vbCrLf & "                                    ")
        ctrl.SetStaticString(2, vbCrLf & "                                    " & vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 24%;"">" & vbCrLf & "                                    ")
        ctrl.SetStaticString(3, vbCrLf & "                                    ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control20
        Return ctrl
    End Function

    Public Sub __DataBind__control20(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        Dim diagnosisItem As Object = container.DataItem
        target.SetDataBoundString(0, HttpUtility.HtmlEncode(Convert.ToString(diagnosisItem("BSC_DIAGNOSIS"), CultureInfo.CurrentCulture)))
        Dim scoreItem As Object = container.DataItem
        target.SetDataBoundString(1, HttpUtility.HtmlEncode(Convert.ToString(scoreItem("BSN_BRADENSCALESCORE"), CultureInfo.CurrentCulture)))
        Dim dateItem As Object = container.DataItem
        target.SetDataBoundString(2, HttpUtility.HtmlEncode(Convert.ToString(dateItem("EDITDATE"), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control21() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hidReqDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control21
        Return ctrl
    End Function

    Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        Dim dataItem As Object = container.DataItem
        target.Value = Convert.ToString(dataItem("EDITDATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control22() As ImageButton
        Dim ctrl As New ImageButton()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ImageUrl = "../Img/Edit.png"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 2px")
        ctrl.CommandName = "ViewRow"
        ctrl.CssClass = "NewButton"
        ctrl.ID = "imgView"
        ctrl.ToolTip = "View Items"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control22
        Return ctrl
    End Function

    Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As ImageButton = CType(sender, ImageButton)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        Dim dataItem As Object = container.DataItem
        target.CommandArgument = Convert.ToString(dataItem("BSN_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control17(ByVal __ctrl As Control)
        Dim rowStart As DataBoundLiteralControl = __BuildControl__control18()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(rowStart)
        parser.AddParsedSubObject(__BuildControl__control19())
        parser.AddParsedSubObject(__BuildControl__control20())
        parser.AddParsedSubObject(__BuildControl__control21())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 3%;"">" & vbCrLf & "                                    "))
        parser.AddParsedSubObject(__BuildControl__control22())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                    " & vbCrLf & "                                </td>" & vbCrLf & "                                " & vbCrLf & "                            </tr>" & vbCrLf & vbCrLf & "                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control23(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </table>" & vbCrLf & "                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlRptBedsoreDetails() As Repeater
        Dim ctrl As New Repeater()
        RptBedsoreDetails = ctrl
        ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control16))
        ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control17))
        ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control23))
        ctrl.ID = "RptBedsoreDetails"
        ctrl.Visible = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControldivprevious() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        divprevious = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "divprevious"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        parser.AddParsedSubObject(__BuildControlRptBedsoreDetails())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnviewprev() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        btnviewprev = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnviewprev"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton btnStl")
        ctrl.Value = "View Previous"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnclose() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        btnclose = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnclose"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton btnStl")
        ctrl.Value = "Back"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: right; margin-top: 0%;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnSave() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        btnSave = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnSave"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton btnStl")
        ctrl.Value = "Save"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnshow() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        btnshow = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnshow"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton btnStl")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnPILoad() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        btnPILoad = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnPILoad"
        ctrl.Value = "Save [Alt+S]"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhidArSlno() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidArSlno = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidArSlno"
        ctrl.Value = ""
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control11(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                "))
        parser.AddParsedSubObject(__BuildControltabs())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div id=""divconfirmation"" title=""Confirmation"" class=""confirmation "" style=""display: none;"">" & vbCrLf & "                </div>" & vbCrLf & "                "))
        parser.AddParsedSubObject(__BuildControldivprevious())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div id=""divFooterTools"" class=""LGBorder LGShadow"" style=""position: fixed; left: 0px; background-color: #F1F1F1; width: 98.2%; padding: 10px; text-align: right; height: 4%; margin-top: 0%;"">" & vbCrLf & "                    " & vbCrLf & "                    "))
        parser.AddParsedSubObject(__BuildControlbtnviewprev())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        parser.AddParsedSubObject(__BuildControlbtnclose())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <input type=""button"" id=""btnPrint"" class=""NewButton btnStl"" value=""Preview"" />" & vbCrLf & "                    "))
        parser.AddParsedSubObject(__BuildControlbtnSave())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        parser.AddParsedSubObject(__BuildControlbtnshow())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        parser.AddParsedSubObject(__BuildControlbtnPILoad())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        parser.AddParsedSubObject(__BuildControlhidArSlno())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "            "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control25() As AsyncPostBackTrigger
        Dim trigger As New AsyncPostBackTrigger()
        trigger.ControlID = "btnSave"
        trigger.EventName = "ServerClick"
        Return trigger
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control24(ByVal __ctrl As UpdatePanelTriggerCollection)
        Dim trigger As AsyncPostBackTrigger = __BuildControl__control25()
        __ctrl.Add(trigger)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim ctrl As New UpdatePanel()
        UpdatePanel1 = ctrl
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control11))
        ctrl.ID = "UpdatePanel1"
        __BuildControl__control24(ctrl.Triggers)
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlform1() As HtmlForm
        Dim ctrl As New HtmlForm()
        form1 = ctrl
        ctrl.ID = "form1"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        parser.AddParsedSubObject(__BuildControlScriptManager1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div id=""divErrorMessage"">" & vbCrLf & "        </div>" & vbCrLf & "        "))
        parser.AddParsedSubObject(__BuildControlupdateProgress1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div class=""TitleDisplay"" style=""float: left;"">" & vbCrLf & "            Bed Sores Entry Form" & vbCrLf & "        </div>" & vbCrLf & "        "))
        parser.AddParsedSubObject(__BuildControlUpdatePanel1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As ns_nsbedsoresentryform_aspx)
        InitializeCulture()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        parser.AddParsedSubObject(__BuildControlHead1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        parser.AddParsedSubObject(__BuildControlform1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1827264040
    End Function

    <DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
