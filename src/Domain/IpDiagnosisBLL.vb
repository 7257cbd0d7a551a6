Namespace Cylaza.Sysatro.CAS.Domain
    Public Class IpDiagnosisBLL
        ''' <summary>
        ''' The diagnoses recorded for an admission, in the order they were written.
        ''' </summary>
        Public Function GetAllDiagnosis(ByVal ipNo As String, ByVal ptNo As String) As DataTable
            Return DataAccess.GetTable("SELECT ICD_CODE, ICD_DESC, ICC_ORGICDCODE FROM IP_DIAGNOSIS " &
                "WHERE IPD_IPNO = @ipno AND IPD_PTNO = @ptno ORDER BY rowid", "@ipno", ipNo, "@ptno", ptNo)
        End Function
    End Class
End Namespace
