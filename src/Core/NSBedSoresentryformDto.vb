Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>
    ''' One bed sores entry as the form sends it to NSBedSoresentryformBLL.SaveBedSoresDetails.
    ''' Ticks are "1" or "0".
    ''' </summary>
    Public Class NSBedSoresentryformDto
        ''' <summary>
        ''' PT_NO and IP_NO are written to their own columns on every save, and in mode "E" they
        ''' also pick the row to update, together with slno.
        ''' </summary>
        Public Property PT_NO As String
        Public Property IP_NO As String
        ''' <summary>
        ''' UserCode, MultiHospitalCode and DoCode are written to BSC_USERCODE, BSC_HOCODE and
        ''' BSC_DOCODE on both insert and update.
        ''' </summary>
        Public Property UserCode As String
        Public Property MultiHospitalCode As String
        Public Property DoCode As String
        Public Property Diagnosis As String
        Public Property HistoryofPatient As String
        ''' <summary>
        ''' Every value is stored as the string given, with no parsing here; BradenScore, Length,
        ''' Width and Pressureulcer go to the BSN_ columns.
        ''' </summary>
        Public Property BradenScore As String
        Public Property DailySkinInspect As String
        Public Property SacrumRT As String
        Public Property SacrumLT As String
        Public Property TrochanterRT As String
        Public Property TrochanterLT As String
        Public Property LateralMalleolusRT As String
        Public Property LateralMalleolusLT As String
        Public Property IschiumRT As String
        Public Property IschiumLT As String
        Public Property ElbowRT As String
        Public Property ElbowLT As String
        Public Property Length As String
        Public Property Width As String
        Public Property Pressureulcer As String
        Public Property Stage1 As String
        Public Property Stage2 As String
        Public Property Stage3 As String
        Public Property Stage4 As String
        Public Property Dark As String
        Public Property Discolored As String
        Public Property Erythematous As String
        Public Property Intact As String
        Public Property Swollen As String
        ''' <summary>
        ''' chkskinother is the tick for another skin finding and skinother is its text;
        ''' ChkContFactOther and ContFactOther form the same kind of pair.
        ''' </summary>
        Public Property chkskinother As String
        Public Property skinother As String
        Public Property Bedridden As String
        Public Property MovmentRestriced As String
        Public Property UrinaryIncontinence As String
        Public Property Nutrition As String
        Public Property PronounceBony As String
        Public Property ChkContFactOther As String
        Public Property ContFactOther As String
        Public Property PositionChanging As String
        ''' <summary>
        ''' Saved to BSC_PRESSUREREDUCTION.
        ''' </summary>
        Public Property PRD As String
        Public Property PatientOutcome As String
        Public Property anyother As String
        ''' <summary>
        ''' Only an update (mode "E") reads this, to match BSN_SLNO; an insert leaves it out.
        ''' </summary>
        Public Property slno As String
    End Class
End Namespace
