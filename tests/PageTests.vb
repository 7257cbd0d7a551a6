''' <summary>
''' The Bed Sores Entry Form worked over HTTP, signed in through the sign-in stand-in. Each test
''' uses an admission of its own.
''' </summary>
Public Class PageTests
    ''' <summary>
    ''' Each pair maps a checkbox's form name to the NS_BEDSORES column that stores it. Index i is
    ''' the number Entry passes to its ticked function.
    ''' </summary>
    Private Shared ReadOnly Ticks As String(,) = {
        {"chksacrumRT", "BSC_SACRUMRT"}, {"ChksacrumLT", "BSC_SACRUMLT"}, {"chktrochanterRT", "BSC_TROCHANTERRT"},
        {"chktrochanterLT", "BSC_TROCHANTERLT"}, {"chklatermallRT", "BSC_LATERALMALLEOLUSRT"}, {"chklatermallLT", "BSC_LATERALMALLEOLUSLT"},
        {"chkischiumRT", "BSC_ISCHIUMRT"}, {"chkischiumLT", "BSC_ISCHIUMLT"}, {"chkelbowRT", "BSC_ELBOWRT"}, {"chkelbowLT", "BSC_ELBOWLT"},
        {"chkstage1", "BSC_STAGE1"}, {"chkstage2", "BSC_STAGE2"}, {"chkstage3", "BSC_STAGE3"}, {"chkstage4", "BSC_STAGE4"},
        {"chkdark", "BSC_DARK"}, {"chkdiscolored", "BSC_DISCOLORED"}, {"chkerythematous", "BSC_ERYTHEMATOUS"}, {"chkintact", "BSC_INTACT"},
        {"chkswollen", "BSC_SWOLLEN"}, {"chkother", "BSC_CHKSKINOTHER"}, {"chkbedridden", "BSC_BEDRIDDEN"},
        {"chkmovementRestricted", "BSC_MOVMENTRESTRICTED"}, {"chkurinary", "BSC_URINARYINCONTINENCE"}, {"chknutrition", "BSC_NUTRITION"},
        {"chkpronounce", "BSC_PRONOUNCEBONY"}, {"chkanyother", "BSC_CHKCONTFACTSOTHER"}}
    ''' <summary>
    ''' Each pair maps a text field to its column. Index 0 must stay txtDiagnosis, index 1
    ''' txtHistory and index 11 txtpatientoutcome, because later tests expect "txtDiagnosis text 0",
    ''' "txtHistory text 1" and "txtpatientoutcome text 11".
    ''' </summary>
    Private Shared ReadOnly Texts As String(,) = {
        {"txtDiagnosis", "BSC_DIAGNOSIS"}, {"txtHistory", "BSC_HISTORYOFPATIENT"}, {"txtBradenScore", "BSN_BRADENSCALESCORE"},
        {"txtulcer", "BSN_PRESSUREULCER"}, {"txtlength", "BSN_LENGTH"}, {"txtwidth", "BSN_WIDTH"}, {"txtskinother", "BSC_SKINOTHER"},
        {"txtchkanyother", "BSC_CONTFACTSOTHER"}, {"txtpositionchanging", "BSC_POSITIONCHANGING"}, {"txtPRD", "BSC_PRESSUREREDUCTION"},
        {"txtAnyOther", "BSC_ANYOTHER"}, {"txtpatientoutcome", "BSC_PATIENTOUTCOME"}}

    Private Shared Function NewId(ByVal prefix As String) As String
        ' Adds the first ten hex digits of a new GUID, so each test gets an admission of its own
        ' and never matches another test's rows.
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    ''' <summary>A filled-in form: every text set, the radio on "No", box i ticked where ticked(i).</summary>
    Private Shared Function Entry(ByVal ticked As Func(Of Integer, Boolean)) As Dictionary(Of String, String)
        ' The radio is posted as "1", which the save stores in BSC_DAILYSKININSPECTION as "1".
        Dim fields As New Dictionary(Of String, String) From {{"RBtn_DailyskinInspec", "1"}}
        For i As Integer = 0 To Texts.GetLength(0) - 1
            ' Each text gets a distinct value; index 1, for example, gives "txtHistory text 1".
            fields(Texts(i, 0)) = Texts(i, 0) & " text " & i
        Next
        ' These replace the generated texts with number-like values, and width is left empty.
        fields("txtBradenScore") = "14"
        fields("txtulcer") = "3"
        fields("txtlength") = "2.5"
        fields("txtwidth") = ""
        For i As Integer = 0 To Ticks.GetLength(0) - 1
            ' A ticked box is posted with the value "0", yet the stored tick is 1. So the saved
            ' value comes from the box's checked state, not from the posted value.
            fields(Ticks(i, 0)) = If(ticked(i), "0", Nothing)
        Next
        Return fields
    End Function

    Private Shared Function Rows(ByVal ptNo As String, ByVal ipNo As String) As DataTable
        ' Reads straight from the database file, ordered by BSN_SLNO so that Rows(0) is the first
        ' entry saved.
        Return TestDatabase.Query("SELECT * FROM NS_BEDSORES WHERE PT_NO = @p0 AND IP_NO = @p1 ORDER BY BSN_SLNO", ptNo, ipNo)
    End Function

    ''' <summary>Saves an entry for a new admission, then reopens it from View Previous in a fresh page.</summary>
    Private Shared Function SaveAndReopen(ByVal saved As Dictionary(Of String, String), ByRef ptNo As String, ByRef ipNo As String) As PageClient
        ' The ids are returned through ByRef so the caller can query the rows that were saved.
        ptNo = NewId("P") : ipNo = NewId("IP")
        Dim client As PageClient = PageClient.SignedIn()
        client.Open(ptNo, ipNo)
        client.PostBack("btnSave", saved)
        ' Opening again gives a fresh page in the "S" state. View Previous then lists the saved
        ' entry, and ViewRow(0) loads it.
        client.Open(ptNo, ipNo)
        client.PostBack("btnviewprev")
        client.ViewRow(0)
        Return client
    End Function

    <Fact>
    Public Sub OpeningWithoutSigningInGoesToSignIn()
        Dim client As New PageClient
        ' There is no sign-in first, so the empty cookie container carries no session.
        client.Open("P1", "IP1")
        Assert.Equal(HttpStatusCode.Found, client.Status)
        ' The redirect carries the page's own URL, escaped, as the ReturnUrl.
        Assert.StartsWith("/Login.aspx?ReturnUrl=", client.Location)
        Assert.Contains("NSBedSoresentryform.aspx", Uri.UnescapeDataString(client.Location))
    End Sub

    <Fact>
    Public Sub FirstOpenRendersLabelledFormScriptsAndReportUrl()
        Dim client As PageClient = PageClient.SignedIn()
        Dim html As String = client.Open("P7", "IP7", "D7")
        Assert.Equal(HttpStatusCode.OK, client.Status)
        Dim order As String() = {
            "Diagnosis", "id=""txtDiagnosis""", "History of the Patient", "id=""txtHistory""", "Braden Scale Score", "id=""txtBradenScore""",
            "Daily Skin Inspection", "id=""RBtn_DailyskinInspec""", "Sacrum", "id=""chksacrumRT""", "id=""ChksacrumLT""",
            "Trochanter", "id=""chktrochanterRT""", "id=""chktrochanterLT""", "Lateral Malleolus", "id=""chklatermallRT""", "id=""chklatermallLT""",
            "Ischium", "id=""chkischiumRT""", "id=""chkischiumLT""", "Elbow", "id=""chkelbowRT""", "id=""chkelbowLT""",
            "Pressure Ulcer", "id=""txtulcer""", "Length", "id=""txtlength""", "Width", "id=""txtwidth""",
            "id=""chkstage1""", "Stage1", "id=""chkstage2""", "Stage2", "id=""chkstage3""", "Stage3", "id=""chkstage4""", "Stage4",
            "Dark", "id=""chkdark""", "Discoloured", "id=""chkdiscolored""", "Erythematous", "id=""chkerythematous""",
            "Intact", "id=""chkintact""", "Swollen", "id=""chkswollen""", "Other", "id=""chkother""", "id=""txtskinother""",
            "Bedridden", "id=""chkbedridden""", "Movement Restricted", "id=""chkmovementRestricted""",
            "Urinary Incontinence", "id=""chkurinary""", "Nutrition", "id=""chknutrition""",
            "Pronounced Bony Prominence", "id=""chkpronounce""", "Any Other", "id=""chkanyother""", "id=""txtchkanyother""",
            "Position Changing", "id=""txtpositionchanging""", "Pressure Reducing Devices", "id=""txtPRD""",
            "Any Other", "id=""txtAnyOther""", "Patient Outcome", "id=""txtpatientoutcome"""}
        ' The search starts after <body, so script text in the head cannot stand in for a label.
        ' Each part must appear after the one before it, which checks both presence and order:
        ' "Sacrum", then chksacrumRT, then ChksacrumLT.
        Dim at As Integer = html.IndexOf("<body")
        For Each part As String In order
            Dim found As Integer = html.IndexOf(part, at)
            Assert.True(found > at, part & " is missing or out of order")
            at = found + part.Length
        Next
        ' A first open is in the new-entry state "S", with the radio's second option chosen.
        Assert.Equal("S", client.Value("hdnedit"))
        Assert.Equal("checked", client.Value("RBtn_DailyskinInspec_2"))
        Assert.Contains("$('#btnclose').hide();", html)
        Assert.Contains("$('#btnPrint').hide();", html)
        Dim head As String = html.Substring(0, html.IndexOf("</head>"))
        For Each name As String In {"Setwindow()", "CheckOther()", "numOnly(", "CheckDecimalValues(", "ShowError(", "ShowDialogforprint()", "SetPagination()"}
            Assert.Contains("function " & name, head)
        Next
        ' A head script builds the report URL from the page's Pt_No, DoCode and IpNo query values.
        Assert.Contains("BedSoresReport.aspx?PT_NO=P7' + ""&DoCode="" + 'D7' + ""&IP_NO="" + 'IP7'", head)
        ' Collects the distinct script and style links into node_modules or jqueryui. Exactly four
        ' are expected, and each of them, plus the edit image, must be served with status 200.
        Dim links As String() = Regex.Matches(head, "(?:src|href)=""([^""]*(?:node_modules|jqueryui)/[^""]*)""").Cast(Of Match)().
            Select(Function(link) link.Groups(1).Value).Distinct().ToArray()
        Assert.Equal(4, links.Length)
        For Each link As String In links.Concat({"../Img/Edit.png"})
            ' Relative links are resolved against the page's /NS/ folder, as a browser would
            ' resolve them.
            client.Send(New Uri(New Uri(PageClient.BaseUrl & "/NS/"), link).ToString(), Nothing)
            Assert.True(client.Status = HttpStatusCode.OK, link & " is not served")
        Next
    End Sub

    <Fact>
    Public Sub DiagnosisShowsEachCodedDiagnosisOfTheAdmission()
        Dim ptNo As String = NewId("P"), ipNo As String = NewId("IP")
        ' ptNo is @p0 and ipNo is @p1. This admission gets two complete rows, one row with no code
        ' and one with no description. A fifth row is for another patient on the same ipNo.
        TestDatabase.Query("INSERT INTO IP_DIAGNOSIS VALUES (@p1, @p0, 'I10', 'Essential hypertension', NULL), " &
            "(@p1, @p0, 'E11.9', 'Type 2 diabetes', 'E11'), (@p1, @p0, NULL, 'Uncoded', NULL), (@p1, @p0, 'R00', NULL, NULL), " &
            "(@p1, 'OTHER', 'J18', 'Pneumonia', NULL)", ptNo, ipNo)
        Dim client As PageClient = PageClient.SignedIn()
        client.Open(ptNo, ipNo)
        ' The expected text shows the page's rule. A row needs both a code and a description, and
        ' a set last value replaces the code, so E11.9 shows as E11. Rows are joined by line
        ' breaks.
        Assert.Equal({"Essential hypertension(I10)", "Type 2 diabetes(E11)"}, client.Value("txtDiagnosis").Split({vbCrLf, vbLf}, StringSplitOptions.None))
        ' Same ipNo but another patient, so neither this patient's rows nor the 'OTHER' row match.
        client.Open(NewId("P"), ipNo)
        Assert.Equal("", client.Value("txtDiagnosis"))
    End Sub

    <Fact>
    Public Sub SaveStoresEveryFieldOfANewEntry()
        Dim ptNo As String = NewId("P"), ipNo As String = NewId("IP")
        Dim client As PageClient = PageClient.SignedIn()
        client.Open(ptNo, ipNo)
        ' Boxes with an even index are ticked, and odd ones are left out.
        Dim saved As Dictionary(Of String, String) = Entry(Function(i) i Mod 2 = 0)
        Dim html As String = client.PostBack("btnSave", saved)
        ' The save answers with an info message and opens the print prompt.
        Assert.Contains("ShowError('Info','Data saved ')", html)
        Assert.Contains("ShowDialogforprint();", html)
        Dim table As DataTable = Rows(ptNo, ipNo)
        Assert.Equal(1, table.Rows.Count)
        Dim row As DataRow = table.Rows(0)
        For i As Integer = 0 To Texts.GetLength(0) - 1
            Assert.Equal(saved(Texts(i, 0)), row(Texts(i, 1)))
        Next
        For i As Integer = 0 To Ticks.GetLength(0) - 1
            ' A tick reads back as a 64-bit integer, hence CLng. Even indexes must read 1 and odd
            ' ones 0, so an unticked box is stored as 0 rather than left empty.
            Assert.True(CLng(If(i Mod 2 = 0, 1, 0)) = row(Ticks(i, 1)), Ticks(i, 1))
        Next
        Assert.Equal("1", row("BSC_DAILYSKININSPECTION"))
        Assert.Equal({"NURSE1", "H1", "D1"}, {row("BSC_USERCODE"), row("BSC_HOCODE"), row("BSC_DOCODE")})
        ' The server sets EDITDATE, so only its presence is checked.
        Assert.NotEqual("", row("EDITDATE"))
    End Sub

    <Fact>
    Public Sub ViewPreviousListsThisAdmissionsEntriesOnly()
        Dim ptNo As String = NewId("P"), ipNo As String = NewId("IP")
        Dim client As PageClient = PageClient.SignedIn()
        ' One entry is saved under another ipNo of the same patient, and the list must not show
        ' it.
        client.Open(ptNo, NewId("IP"))
        client.PostBack("btnSave", Entry(Function(i) False))
        client.Open(ptNo, ipNo)
        client.PostBack("btnSave", Entry(Function(i) False))
        client.Open(ptNo, ipNo)
        Dim html As String = client.PostBack("btnviewprev")
        Dim items As MatchCollection = Regex.Matches(html, "<tr class=""PrevRow"">(.*?)</tr>", RegexOptions.Singleline)
        Assert.Equal(1, items.Count)
        Dim cells As String() = Regex.Matches(items(0).Value, "<td[^>]*>\s*([^<]*)").Cast(Of Match).Select(Function(m) m.Groups(1).Value.Trim()).ToArray()
        ' The first four cells are the serial, diagnosis, Braden score and edit date. The serial
        ' is "1" even though another of the patient's entries was saved first.
        Assert.Equal({"1", "txtDiagnosis text 0", "14", Rows(ptNo, ipNo).Rows(0)("EDITDATE")}, cells.Take(4))
        Assert.Contains(">Braden Score</th>", html)
    End Sub

    <Fact>
    Public Sub ViewRowReopensTheEntryAsSaved()
        Dim ptNo As String = Nothing, ipNo As String = Nothing
        ' Odd boxes are ticked except chkanyother, and chkother is set ticked as well. So the
        ' skin-other text has its tick and the any-other text does not.
        Dim saved As Dictionary(Of String, String) = Entry(Function(i) i Mod 2 = 1 AndAlso Ticks(i, 0) <> "chkanyother")
        saved("chkother") = "0"
        Dim client As PageClient = SaveAndReopen(saved, ptNo, ipNo)
        For i As Integer = 0 To Texts.GetLength(0) - 1
            ' txtchkanyother comes back empty because its box was not ticked; every other text
            ' returns as saved.
            Dim expected As String = If(Texts(i, 0) = "txtchkanyother", "", saved(Texts(i, 0)))
            Assert.True(expected = client.Value(Texts(i, 0)), Texts(i, 0))
        Next
        For i As Integer = 0 To Ticks.GetLength(0) - 1
            Assert.True(If(saved(Ticks(i, 0)) Is Nothing, "", "checked") = client.Value(Ticks(i, 0)), Ticks(i, 0))
        Next
        Assert.Equal("checked", client.Value("RBtn_DailyskinInspec_1"))
        Assert.Equal("E", client.Value("hdnedit"))
        ' Reopening puts the entry's BSN_SLNO in hdnslno and switches hdnedit to "E", so the next
        ' save updates that row.
        Assert.Equal(Rows(ptNo, ipNo).Rows(0)("BSN_SLNO").ToString(), client.Value("hdnslno"))
        Assert.Contains("$('#btnPrint').show();", client.Html)
        ' Reopened after typing into the form: the unflagged "any other" text is not kept, nor saved.
        client.Open(ptNo, ipNo)
        ' ViewRow replaces what was posted here with the saved row, whose chkanyother is unticked.
        client.PostBack("btnviewprev", Entry(Function(i) True))
        client.ViewRow(0)
        Assert.Equal("", client.Value("txtchkanyother"))
        client.PostBack("btnSave")
        Assert.Equal("", Rows(ptNo, ipNo).Rows(0)("BSC_CONTFACTSOTHER"))
    End Sub

    <Fact>
    Public Sub SaveAfterReopeningUpdatesThatEntry()
        Dim ptNo As String = Nothing, ipNo As String = Nothing
        Dim client As PageClient = SaveAndReopen(Entry(Function(i) True), ptNo, ipNo)
        ' Only txtHistory changes and chkdark is unticked; every other field goes back as it was
        ' reloaded.
        client.PostBack("btnSave", New Dictionary(Of String, String) From {{"txtHistory", "edited"}, {"chkdark", Nothing}})
        Dim table As DataTable = Rows(ptNo, ipNo)
        ' There is still one row, because the save in state "E" updated it rather than adding
        ' another.
        Assert.Equal(1, table.Rows.Count)
        Assert.Equal("edited", table.Rows(0)("BSC_HISTORYOFPATIENT"))
        ' An unticked box updates its column to 0.
        Assert.Equal(0L, table.Rows(0)("BSC_DARK"))
        Assert.Equal("txtpatientoutcome text 11", table.Rows(0)("BSC_PATIENTOUTCOME"))
    End Sub

    <Fact>
    Public Sub NewEntryClearsTheFormButDiagnosisAndSavesAnotherEntry()
        Dim ptNo As String = Nothing, ipNo As String = Nothing
        Dim client As PageClient = SaveAndReopen(Entry(Function(i) True), ptNo, ipNo)
        ' New Entry clears every text except the diagnosis, clears every box, and returns the
        ' radio and the hidden fields to the new-entry state.
        client.PostBack("btnshow")
        For i As Integer = 0 To Texts.GetLength(0) - 1
            Assert.True(If(i = 0, "txtDiagnosis text 0", "") = client.Value(Texts(i, 0)), Texts(i, 0))
        Next
        For i As Integer = 0 To Ticks.GetLength(0) - 1
            Assert.True("" = client.Value(Ticks(i, 0)), Ticks(i, 0))
        Next
        Assert.Equal("checked", client.Value("RBtn_DailyskinInspec_2"))
        Assert.Equal({"S", ""}, {client.Value("hdnedit"), client.Value("hdnslno")})
        client.PostBack("btnSave", New Dictionary(Of String, String) From {{"txtHistory", "second"}})
        ' Two rows in BSN_SLNO order: the first entry unchanged, then the new one.
        Assert.Equal({"txtHistory text 1", "second"}, Rows(ptNo, ipNo).Rows.Cast(Of DataRow).Select(Function(r) r("BSC_HISTORYOFPATIENT")))
    End Sub

    <Fact>
    Public Sub BackReturnsFromTheListToTheForm()
        Dim client As PageClient = PageClient.SignedIn()
        client.Open(NewId("P"), NewId("IP"))
        ' View Previous swaps the form for the list panel, and Back brings back the tabs.
        Assert.Contains("id=""divprevious""", client.PostBack("btnviewprev"))
        Dim html As String = client.PostBack("btnclose")
        Assert.Contains("id=""tabs""", html)
        Assert.DoesNotContain("id=""divprevious""", html)
    End Sub

    <Fact>
    Public Sub AFailedLoadIsLoggedAndThePageStillShown()
        ' ErrorLog.txt sits beside the database in App_Data, where AddToLogFile writes.
        Dim log As String = Path.Combine(Path.GetDirectoryName(TestDatabase.File), "ErrorLog.txt")
        Dim database As Byte() = File.ReadAllBytes(TestDatabase.File)
        Dim client As PageClient = PageClient.SignedIn()
        Try
            ' Overwriting the file with 4096 'x' bytes makes it unreadable as a database, so the
            ' diagnosis load fails. The Finally writes the kept bytes back even if the request
            ' throws.
            File.WriteAllText(TestDatabase.File, New String("x"c, 4096))
            client.Open(NewId("P"), NewId("IP"))
        Finally
            File.WriteAllBytes(TestDatabase.File, database)
        End Try
        Assert.Equal(HttpStatusCode.OK, client.Status)
        Assert.Contains("id=""txtDiagnosis""", client.Html)
        ' The page still renders, and the failure is logged under the LoadDiagnosis method name.
        Assert.Contains("Method : LoadDiagnosis", File.ReadAllText(log))
    End Sub

    <Fact>
    Public Sub SaveFailsAndStoresNothingOnceTheSessionLostUserCode()
        Dim ptNo As String = NewId("P"), ipNo As String = NewId("IP")
        Dim client As PageClient = PageClient.SignedIn()
        client.Open(ptNo, ipNo)
        ' A new cookie container drops the session cookie, so the post arrives with no UserCode in
        ' the session.
        client.Cookies = New CookieContainer
        client.PostBack("btnSave", Entry(Function(i) True))
        ' The post gets a server error rather than a sign-in redirect, and no row is written.
        Assert.Equal(HttpStatusCode.InternalServerError, client.Status)
        Assert.Equal(0, Rows(ptNo, ipNo).Rows.Count)
    End Sub
End Class
