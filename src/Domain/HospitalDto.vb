Namespace Cylaza.Mediware.CAS.Domain
    Public Class HospitalDto
        ' Number of decimals that amounts are shown with
        Public Property HospitalDecimal As Integer
    End Class
End Namespace
