Imports Cylaza.Mediware.CAS.Domain

Namespace Cylaza.Mediware.CAS.Core
    Public Class HospitalBLL

        '' Get the hospital settings rows
        Public Function Retrieve(ByVal ct As Criteria) As List(Of HospitalDto)
            Dim lst As New List(Of HospitalDto)
            ' Goes through SettingsBLL's shared Fill, which opens its own connection; each
            ' HOSPITALMASTER row becomes one DTO.
            For Each dr As DataRow In SettingsBLL.Fill("SELECT HON_DECIMAL FROM HOSPITALMASTER").Rows
                ' CInt converts the column value, so a NULL HON_DECIMAL throws here.
                lst.Add(New HospitalDto With {.HospitalDecimal = CInt(dr("HON_DECIMAL"))})
            Next
            Return lst
        End Function
    End Class
End Namespace
