Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' One delivery of a radiology result: the bill line, patient, procedure and film it is for,
    ''' to whom it was handed and by which user. The flags widen it to the whole bill and to every
    ''' film.
    ''' </summary>
    Public Class RadiologyResultDeliveryDTO
        Public Property BmcSlno As String
        Public Property BmcCnt As String
        Public Property PtNo As String
        Public Property PdCode As String
        Public Property FilmCode As String
        Public Property DeliverdTo As String
        Public Property UsCode As String
        Public Property ApplayAllBills As String
        Public Property AllFilimDetails As String
    End Class
End Namespace
