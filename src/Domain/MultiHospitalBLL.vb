Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain

    Public Class MultiHospitalBLL

        ''' <summary>The hospitals (MH_Code, MH_Name, MHC_GST) that the criteria select.</summary>
        Public Function RetrieveAsDt(ByVal Filter As Criteria) As DataTable
            Return Query("SELECT MH_Code, MH_Name, MHC_GST FROM MultiHospital", Nothing, Filter)
        End Function

    End Class

End Namespace
