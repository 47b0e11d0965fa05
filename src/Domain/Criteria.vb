Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>What a Retrieve call selects by; a new Criteria, with nothing set, selects all rows.</summary>
    Public Class Criteria
    End Class

End Namespace
