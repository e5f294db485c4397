Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' The radiology settings of a head office and its outlet.
    ''' </summary>
    Public Class RadiologyParameterDTO
        ''' <summary>Y when a result entry needs the order to be accepted first, else N.</summary>
        Public Property orderAcceptenceRequResultEntry As String
    End Class
End Namespace
