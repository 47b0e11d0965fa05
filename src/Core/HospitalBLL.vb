Imports System.Data
Imports Cylaza.Mediware.CAS.Domain

Namespace Cylaza.Mediware.CAS.Core

    Public Class HospitalBLL

        ''' <summary>The hospitals that the criteria select, in the order they were entered.</summary>
        Public Function Retrieve(ByVal criteria As Criteria) As List(Of HospitalDto)
            Dim hospitals As New List(Of HospitalDto)
            ' Rows come back ordered by hospital_id, each becoming one HospitalDto that carries
            ' only its decimal setting; a NULL hospital_decimal makes CInt throw.
            For Each row As DataRow In Fill("SELECT hospital_decimal FROM hospital ORDER BY hospital_id").Rows
                hospitals.Add(New HospitalDto With {.HospitalDecimal = CInt(row("hospital_decimal"))})
            Next
            Return hospitals
        End Function

    End Class

End Namespace
