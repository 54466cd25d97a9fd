Imports System.Configuration
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    Public Class SettingsBLL

        '' Get package rates; Filter is an SQL condition starting with AND, or empty
        Public Function GetPackageRate(ByVal Filter As String) As DataTable
            ' WHERE 1 = 1 lets Filter be appended unchanged: an empty Filter returns every
            ' package, while "AND PK_CODE = 'P01'" narrows the result to one package.
            Return Fill("SELECT PK_CODE, PKC_DESC, PKC_ALIAS, PKN_AMOUNT, PKC_REMARKS, PKN_DURATION, PKC_DURTYPE FROM PACKAGEMASTER WHERE 1 = 1 " & Filter & " ORDER BY PKC_DESC")
        End Function

        ''' <summary>
        ''' Reads the connection named ConnectionString on each call; the adapter opens and closes
        ''' the connection itself during Fill, and the Usings dispose both.
        ''' </summary>
        Friend Shared Function Fill(ByVal sql As String) As DataTable
            Dim dt As New DataTable
            Using con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("ConnectionString").ConnectionString)
                Using da As New NpgsqlDataAdapter(sql, con)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function
    End Class
End Namespace
