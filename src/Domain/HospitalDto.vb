Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>A hospital's settings, as the billing pages read them.</summary>
    Public Class HospitalDto
        ''' <summary>How many decimal places amounts are shown with.</summary>
        Public Property HospitalDecimal As Integer
    End Class

End Namespace
