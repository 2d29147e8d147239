Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>A booking of the appointment part of the hospital program.</summary>
    Public Class AppointmentDto
        ''' <summary>
        ''' Each property holds the booking column of the same name as text.
        ''' </summary>
        Public Property ApBk_PtName As String
        Public Property ApBk_PtMobile As String
        Public Property ApBk_PtEmail As String
        Public Property ApBk_PtSalutationCode As String
        Public Property ApBk_PtAddress As String
    End Class

    Public Class AppointmentBLL

        ''' <summary>The bookings that the criteria select.</summary>
        Public Function Retrieve(ByVal Filter As Criteria) As List(Of AppointmentDto)
            Dim Bookings As New List(Of AppointmentDto)
            ' With a Nothing filter every booking is returned; each column is read by name and
            ' ToString, so a NULL column comes back as "".
            For Each Row As DataRow In Query("SELECT * FROM AppointmentBooking", Nothing, Filter).Rows
                Bookings.Add(New AppointmentDto With {
                    .ApBk_PtName = Row("ApBk_PtName").ToString,
                    .ApBk_PtMobile = Row("ApBk_PtMobile").ToString,
                    .ApBk_PtEmail = Row("ApBk_PtEmail").ToString,
                    .ApBk_PtSalutationCode = Row("ApBk_PtSalutationCode").ToString,
                    .ApBk_PtAddress = Row("ApBk_PtAddress").ToString})
            Next
            ' An empty list when no booking matches.
            Return Bookings
        End Function

    End Class

End Namespace
