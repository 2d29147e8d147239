Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain

    Public Class SalutationBLL

        ''' <summary>
        ''' Every salutation's code and alias, ordered by code.
        ''' </summary>
        Public Function RetrieveAsDt() As DataTable
            Return Query("SELECT SaCode, SaAlias FROM Salutation ORDER BY SaCode")
        End Function

    End Class

End Namespace
