Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' The procedure groups that users work on.
    ''' </summary>
    Public Class LabResultBLL
        ''' <summary>PG_CODE and PGC_DESC of the user's procedure groups for the module.</summary>
        Public Function GetProcedureGroups(ByVal moduleCode As String, ByVal userCode As String) As DataTable
            Return Fill("SELECT pg.PG_CODE, pg.PGC_DESC FROM USERPROCEDUREGROUP ug JOIN PROCEDUREGROUP pg ON pg.PG_CODE = ug.PG_CODE" &
                        " WHERE ug.MODULE = @p0 AND ug.US_CODE = @p1 ORDER BY pg.PGC_DESC", moduleCode, userCode)
        End Function
    End Class
End Namespace
