Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>
    ''' Medicine requests of an admission. The bed sores form creates one and calls nothing of it.
    ''' </summary>
    Public Class IPMedicineRequestBLL
    End Class
End Namespace
