Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Radiology outlets, their settings, the result lists and the recording of deliveries.
    ''' </summary>
    Public Class RadiologyBLL
        ' One list row is one film of one bill line, with its patient, procedure and film.
        Private Const ResultRowsSql As String =
            "SELECT bl.BMC_SLNO, bl.BMC_CNT, bl.BM_NO, bl.BMD_DATE, bl.PT_NO, bl.PD_CODE, bl.BMC_IPOPIND, bl.BMC_ER, bl.SRC_RADORDERNO," &
            " pt.PTC_NAME, pt.PTC_PTTYPE, date_part('year', age(pt.PTD_DOB))::integer AS PtAge, pt.PTC_SEX AS Sex," &
            " pd.PDC_DESC, bf.FL_CODE, fl.FLC_DESC, bf.FLN_USED{0}" &
            " FROM BILLLINE bl" &
            " JOIN BILLLINEFILM bf ON bf.BMC_SLNO = bl.BMC_SLNO AND bf.BMC_CNT = bl.BMC_CNT" &
            " JOIN PATIENT pt ON pt.PT_NO = bl.PT_NO" &
            " JOIN RADPROCEDURE pd ON pd.PD_CODE = bl.PD_CODE" &
            " JOIN FILM fl ON fl.FL_CODE = bf.FL_CODE{1}" &
            " WHERE bl.OUTLET_CODE = @p0 AND bl.BMD_DATE >= @p1 AND bl.BMD_DATE < @p2 AND pd.PG_CODE IN ({2}){3}" &
            " ORDER BY bl.BMD_DATE, bl.BMC_SLNO, bl.BMC_CNT, bf.FL_CODE"

        Public Function GetRadiooutlet(ByVal hoCode As String) As String
            Return Convert.ToString(Scalar("SELECT OUTLET_CODE FROM RADIOLOGYPARAMETER WHERE HO_CODE = @p0", hoCode))
        End Function

        Public Function GetRADBackdaysParameter(ByVal hoCode As String) As Integer
            Dim backDays As Object = Scalar("SELECT BACKDAYS FROM RADIOLOGYPARAMETER WHERE HO_CODE = @p0", hoCode)
            Return If(IsNothing(backDays), 0, CInt(backDays))
        End Function

        Public Function GetRadiologyParaMeterSettings(ByVal hoCode As String, ByVal outletCode As String) As RadiologyParameterDTO
            Dim settings As New RadiologyParameterDTO
            settings.orderAcceptenceRequResultEntry = Convert.ToString(Scalar("SELECT ORDERACCEPTANCE FROM RADIOLOGYPARAMETER WHERE HO_CODE = @p0 AND OUTLET_CODE = @p1", hoCode, outletCode))
            Return settings
        End Function

        ''' <summary>
        ''' The rows of the outlet that have no delivery yet, whose procedure is in one of the
        ''' quoted groups in codes ('A','B') and whose bill date lies in fromDate..toDate.
        ''' </summary>
        Public Function GetDeliveryDetails(ByVal outletCode As String, ByVal codes As String, ByVal fromDate As DateTime, ByVal toDate As DateTime) As DataTable
            Return GetResultRows(outletCode, codes, fromDate, toDate, "", "",
                " AND NOT EXISTS (SELECT 1 FROM RESULTDELIVERY rd WHERE rd.BMC_SLNO = bf.BMC_SLNO AND rd.BMC_CNT = bf.BMC_CNT AND rd.FL_CODE = bf.FL_CODE)")
        End Function

        ''' <summary>
        ''' The delivered rows, as GetDeliveryDetails selects them, with the latest delivery's time
        ''' and recipient.
        ''' </summary>
        Public Function GetReDeliveryDetails(ByVal outletCode As String, ByVal codes As String, ByVal fromDate As DateTime, ByVal toDate As DateTime) As DataTable
            Return GetResultRows(outletCode, codes, fromDate, toDate, ", rd.DELIVERYTIME, rd.DELIVEREDTO",
                " JOIN LATERAL (SELECT DELIVERYTIME, DELIVEREDTO FROM RESULTDELIVERY d WHERE d.BMC_SLNO = bf.BMC_SLNO AND d.BMC_CNT = bf.BMC_CNT AND d.FL_CODE = bf.FL_CODE ORDER BY d.DELIVERYTIME DESC, d.RD_ID DESC LIMIT 1) rd ON TRUE", "")
        End Function

        Private Function GetResultRows(ByVal outletCode As String, ByVal codes As String, ByVal fromDate As DateTime, ByVal toDate As DateTime,
                                       ByVal deliveryColumns As String, ByVal deliveryJoin As String, ByVal pendingCondition As String) As DataTable
            Dim values As New List(Of Object) From {outletCode, fromDate.Date, toDate.Date.AddDays(1)}
            Dim placeholders As New List(Of String)
            For Each code As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(codes, "'((?:[^']|'')*)'")
                placeholders.Add("@p" & values.Count)
                values.Add(code.Groups(1).Value.Replace("''", "'"))
            Next
            If placeholders.Count = 0 Then placeholders.Add("NULL")
            Return Fill(String.Format(ResultRowsSql, deliveryColumns, deliveryJoin, String.Join(", ", placeholders), pendingCondition), values.ToArray())
        End Function

        ''' <summary>
        ''' Records a delivery of the film FilmCode of the bill line BmcSlno/BmcCnt (patient PtNo,
        ''' procedure PdCode); ApplayAllBills Y widens it to every line of that bill, AllFilimDetails
        ''' Y to every film of those lines. True when at least one was recorded, False when nothing
        ''' matched, the error's text when the database refuses.
        ''' </summary>
        Public Function SaveDelivery(ByVal delivery As RadiologyResultDeliveryDTO) As Object
            Try
                With delivery
                    Return Execute("INSERT INTO RESULTDELIVERY (BMC_SLNO, BMC_CNT, FL_CODE, PT_NO, PD_CODE, DELIVEREDTO, DELIVERYTIME, US_CODE)" &
                        " SELECT bf.BMC_SLNO, bf.BMC_CNT, bf.FL_CODE, bl.PT_NO, bl.PD_CODE, @p5, now(), @p6" &
                        " FROM BILLLINE bl JOIN BILLLINEFILM bf ON bf.BMC_SLNO = bl.BMC_SLNO AND bf.BMC_CNT = bl.BMC_CNT" &
                        " WHERE bl.BMC_SLNO = @p0::integer" &
                        " AND (@p7 = 'Y' OR (bl.BMC_CNT = @p1::integer AND bl.PT_NO = @p2 AND bl.PD_CODE = @p3))" &
                        " AND (@p8 = 'Y' OR bf.FL_CODE = @p4)",
                        .BmcSlno, .BmcCnt, .PtNo, .PdCode, .FilmCode, .DeliverdTo, Convert.ToString(.UsCode), .ApplayAllBills, .AllFilimDetails) > 0
                End With
            Catch ex As NpgsqlException
                Return ex.Message
            End Try
        End Function
    End Class
End Namespace
