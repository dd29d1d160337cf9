Imports System.Data.SqlClient
' frmSEARCH on the online store's catalogue database (StoreCatalog, the server of frmAndroidImage).
Public Class frmSEARCH_ONLINE
    Inherits frmSEARCH

    Public Sub New()
        Text = "Search Online Store"
    End Sub

    ''' <summary>
    ''' Runs the same query on the StoreCatalog database of the server named in the
    ''' StoreCatalogServer setting. On any failure the message goes to Error_Update and an empty
    ''' table is returned, so the grid just shows no rows.
    ''' </summary>
    Protected Overrides Function Search_Table(ByVal Sql As String) As DataTable
        Dim Dt As New DataTable
        Try
            Using Da As New SqlDataAdapter(Sql, "Data Source=" & My.Settings.StoreCatalogServer & ";Initial Catalog=StoreCatalog;User ID=sa;Password=YOUR_PASSWORD")
                Da.Fill(Dt)
            End Using
        Catch ex As Exception
            General_Class.Error_Update(ex.Message)
        End Try
        Return Dt
    End Function
End Class
