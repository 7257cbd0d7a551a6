Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>
    ''' Reads and writes NS_BEDSORES rows through DataAccess. An admission is the pair PT_NO and
    ''' IP_NO, and BSN_SLNO numbers its entries; the insert supplies no BSN_SLNO, so the database
    ''' fills it in.
    ''' </summary>
    Public Class NSBedSoresentryformBLL

        ''' <summary>
        ''' With an empty slno, the list of an admission's entries; with an slno, that entry whole.
        ''' </summary>
        Public Function LoadBedSoresDetails(ByVal ptNo As String, ByVal ipNo As String, ByVal slno As String) As DataTable
            ' Nothing and "" both take the list branch. That branch returns only the four columns
            ' a list shows, sorted by BSN_SLNO.
            If String.IsNullOrEmpty(slno) Then
                Return DataAccess.GetTable("SELECT BSN_SLNO, BSC_DIAGNOSIS, BSN_BRADENSCALESCORE, EDITDATE FROM NS_BEDSORES " &
                    "WHERE PT_NO = @ptno AND IP_NO = @ipno ORDER BY BSN_SLNO", "@ptno", ptNo, "@ipno", ipNo)
            End If
            ' All three keys must match, so the result has one row, or no rows when that slno
            ' belongs to another admission.
            Return DataAccess.GetTable("SELECT * FROM NS_BEDSORES WHERE PT_NO = @ptno AND IP_NO = @ipno AND BSN_SLNO = @slno",
                "@ptno", ptNo, "@ipno", ipNo, "@slno", slno)
        End Function

        ''' <summary>
        ''' Mode "S" adds a new entry; mode "E" updates entry dto.slno of the admission.
        ''' Returns whether an entry was written.
        ''' </summary>
        Public Function SaveBedSoresDetails(ByVal dto As Core.NSBedSoresentryformDto, ByVal mode As String) As Boolean
            ' Pairs of column name and value. The same list drives both the INSERT and the UPDATE,
            ' so a column added here is written in both modes. EDITDATE is the server's current
            ' time as text in dd/MM/yyyy HH:mm. PT_NO and IP_NO are also in the update's SET list,
            ' set to the same values they match.
            Dim values As Object() = {
                "BSC_DIAGNOSIS", dto.Diagnosis, "BSC_HISTORYOFPATIENT", dto.HistoryofPatient,
                "BSN_BRADENSCALESCORE", dto.BradenScore, "BSC_DAILYSKININSPECTION", dto.DailySkinInspect,
                "BSC_SACRUMRT", dto.SacrumRT, "BSC_SACRUMLT", dto.SacrumLT,
                "BSC_TROCHANTERRT", dto.TrochanterRT, "BSC_TROCHANTERLT", dto.TrochanterLT,
                "BSC_LATERALMALLEOLUSRT", dto.LateralMalleolusRT, "BSC_LATERALMALLEOLUSLT", dto.LateralMalleolusLT,
                "BSC_ISCHIUMRT", dto.IschiumRT, "BSC_ISCHIUMLT", dto.IschiumLT,
                "BSC_ELBOWRT", dto.ElbowRT, "BSC_ELBOWLT", dto.ElbowLT,
                "BSN_LENGTH", dto.Length, "BSN_WIDTH", dto.Width, "BSN_PRESSUREULCER", dto.Pressureulcer,
                "BSC_STAGE1", dto.Stage1, "BSC_STAGE2", dto.Stage2, "BSC_STAGE3", dto.Stage3, "BSC_STAGE4", dto.Stage4,
                "BSC_DARK", dto.Dark, "BSC_DISCOLORED", dto.Discolored, "BSC_ERYTHEMATOUS", dto.Erythematous,
                "BSC_INTACT", dto.Intact, "BSC_SWOLLEN", dto.Swollen,
                "BSC_CHKSKINOTHER", dto.chkskinother, "BSC_SKINOTHER", dto.skinother,
                "BSC_BEDRIDDEN", dto.Bedridden, "BSC_MOVMENTRESTRICTED", dto.MovmentRestriced,
                "BSC_URINARYINCONTINENCE", dto.UrinaryIncontinence, "BSC_NUTRITION", dto.Nutrition,
                "BSC_PRONOUNCEBONY", dto.PronounceBony,
                "BSC_CHKCONTFACTSOTHER", dto.ChkContFactOther, "BSC_CONTFACTSOTHER", dto.ContFactOther,
                "BSC_POSITIONCHANGING", dto.PositionChanging, "BSC_PRESSUREREDUCTION", dto.PRD,
                "BSC_ANYOTHER", dto.anyother, "BSC_PATIENTOUTCOME", dto.PatientOutcome,
                "BSC_USERCODE", dto.UserCode, "BSC_HOCODE", dto.MultiHospitalCode, "BSC_DOCODE", dto.DoCode,
                "EDITDATE", DateTime.Now.ToString("dd/MM/yyyy HH:mm"), "PT_NO", dto.PT_NO, "IP_NO", dto.IP_NO}
            ' Each column becomes a parameter named "@" plus the column name, so BSC_DIAGNOSIS is
            ' sent as @BSC_DIAGNOSIS. The SQL can then be built by joining the names, while the
            ' values travel only as parameters.
            Dim columns As New List(Of String), parameters As New List(Of Object)
            For i As Integer = 0 To values.Length - 1 Step 2
                columns.Add(values(i))
                parameters.Add("@" & values(i))
                parameters.Add(values(i + 1))
            Next
            Select Case mode
                Case "S"
                    ' With columns A and B this gives INSERT INTO NS_BEDSORES (A, B) VALUES (@A,
                    ' @B); the "@" before the join supplies the sign for the first name.
                    Return DataAccess.Execute("INSERT INTO NS_BEDSORES (" & String.Join(", ", columns) & ") VALUES (@" &
                        String.Join(", @", columns) & ")", parameters.ToArray()) > 0
                Case "E"
                    ' @slno is added last, and the WHERE reuses the @PT_NO and @IP_NO parameters
                    ' already made for the SET list.
                    parameters.AddRange({"@slno", dto.slno})
                    Return DataAccess.Execute("UPDATE NS_BEDSORES SET " & String.Join(", ", columns.Select(Function(c) c & " = @" & c)) &
                        " WHERE PT_NO = @PT_NO AND IP_NO = @IP_NO AND BSN_SLNO = @slno", parameters.ToArray()) > 0
            End Select
            ' Any other mode, Nothing included, writes nothing.
            Return False
        End Function
    End Class
End Namespace
