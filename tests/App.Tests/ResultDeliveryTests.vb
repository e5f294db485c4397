<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the Radiology Result Delivery page does and the rules it rests on, driven over HTTP
''' as the page's own client drives them, on the sample records. Deliveries that a test records
''' go to "Test ..." and are removed after it.
''' </summary>
Public Class ResultDeliveryTests
    Implements IDisposable

    ' U001's pending rows in the default range (groups XR, US, CT; 7 back days), as bill-line/film.
    Private Shared ReadOnly Pending As String() = {"B1001-1/F1417", "B1001-2/F1417", "B1002-1/CD", "B1002-1/F1417", "B1003-1/F1012"}
    ' Tiles VVIP, VIP, IP, OP, Emergency, Total; then badges VVIP, VIP, IP, OP, Emergency.
    Private Const PendingCounts As String = "2 2 3 2 1 5 2 2 3 2 1"

    ''' <summary>
    ''' Formats today plus offset days as dd/MM/yyyy in the invariant culture, the form the date
    ''' boxes hold, so separators never follow the machine's locale; Day(-7) is the date seven days
    ''' back, which the page puts in txtFdate when it opens.
    ''' </summary>
    Private Shared Function Day(ByVal offset As Integer) As String
        Return DateTime.Today.AddDays(offset).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Rebuilds the script call the page writes to show a message, so a test can look for it in the
    ''' answer; kind and text go in as they are, so each expected text keeps the page's trailing
    ''' space.
    ''' </summary>
    Private Shared Function Message(ByVal kind As String, ByVal text As String) As String
        Return "ShowError('" & kind & "','" & text & "');"
    End Function

    ' The delivery dialog's fields for a row, as its Delivery button fills them.
    Private Shared Function Delivery(ByVal slno As String, ByVal cnt As String, ByVal pdCode As String, ByVal ptNo As String, ByVal film As String, ByVal deliveredTo As String,
                                     Optional ByVal allOfBill As Boolean = False, Optional ByVal allFilms As Boolean = False) As Dictionary(Of String, String)
        ' A Nothing value makes Post remove that field, so an unset flag is left out of the form
        ' as a browser leaves out an unchecked box; "on" is what ReadInputs takes a checkbox
        ' without a value attribute to post.
        Return New Dictionary(Of String, String) From {
            {"hidBmcSlno", slno}, {"hidBmcCnt", cnt}, {"hidpdCode", pdCode}, {"hidPtNo", ptNo}, {"hidFilimCode", film}, {"txtDeliveredTo", deliveredTo},
            {"chkApplayToAllResutlSameBill", If(allOfBill, "on", Nothing)}, {"chkAllFilimDetails", If(allFilms, "on", Nothing)}}
    End Function

    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it afterwards, and the assembly runs
    ''' tests one at a time, so every test starts again from the sample pending rows. The connection
    ''' string falls back to a local default when DATABASE_CONNECTION is unset.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Using connection As New Npgsql.NpgsqlConnection(If(Environment.GetEnvironmentVariable("DATABASE_CONNECTION"), "Host=127.0.0.1;Database=radiology;Username=radiology;Password=radiology"))
            connection.Open()
            ' Only names that begin with "Test " match, so the sample delivery to "Husband"
            ' survives every cleanup.
            Using command As New Npgsql.NpgsqlCommand("DELETE FROM RESULTDELIVERY WHERE DELIVEREDTO LIKE 'Test %'", connection)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Open_ListsThePendingResultsOfTheUsersGroups()
        ' With no query, the page opens on the range Day(-7) to Day(0) and on all of the user's
        ' groups.
        Dim page = PageSession.SignIn()
        Assert.Equal(Pending, page.Rows())
        Assert.Equal(PendingCounts, page.Counts())
        Assert.Equal(Day(-7), page.Fields(PageSession.Prefix & "txtFdate"))
        Assert.Equal(Day(0), page.Fields(PageSession.Prefix & "txtTdate"))
        ' The page marks each of U001's groups as checked, in the order CT, US, XR.
        Assert.Equal({"CT", "US", "XR"}, Regex.Matches(page.Html, "<li data-Nscode=(\w+)><a href='#'  class='Active' ><input type='checkbox'  checked='checked' ").Cast(Of Match).Select(Function(group) group.Groups(1).Value))
        Assert.Contains("Test User U001", page.Html)
        ' The bill number box takes the focus by default; the script appears only because
        ' PageSession sends a browser User-Agent.
        Assert.Contains("WebForm_AutoFocus('ctl00_ContentPlaceHolder1_txtBillNo')", page.Html)
        Assert.DoesNotContain("$('.OrdrActnce').css('display','none');", page.Html)
    End Sub

    <Fact>
    Public Sub Open_FocusFollowsSearchSelectionAndTheSettingHidesTheOrderColumn()
        ' The query is appended to ReturnUrl, so SearchSelection reaches the page on its first
        ' load; head office HO2 adds the script that hides the order column, which HO1 never gets.
        Dim page = PageSession.SignIn(hoCode:="HO2", query:="&SearchSelection=PW")
        Assert.Contains("WebForm_AutoFocus('ctl00_ContentPlaceHolder1_txtPatientNo')", page.Html)
        Assert.Contains("$('.OrdrActnce').css('display','none');", page.Html)
        Assert.Contains("WebForm_AutoFocus('ctl00_ContentPlaceHolder1_txtPatientName')", PageSession.SignIn(query:="&SearchSelection=PNW").Html)
    End Sub

    <Fact>
    Public Sub Show_ReloadsForTheTypedRange()
        ' The tiles follow the new range, not the opening one: three rows give a Total of 3.
        Dim page = PageSession.SignIn().Show(Day(-30), Day(-2))
        Assert.Equal({"B1002-1/CD", "B1002-1/F1417", "B1005-1/F1417"}, page.Rows())
        Assert.Equal("0 2 2 1 0 3 0 2 2 1 0", page.Counts())
    End Sub

    <Fact>
    Public Sub Show_BadDateOrFromAfterToShowsTheErrorAndChangesNothing()
        Dim page = PageSession.SignIn()
        ' One range holds a date that does not exist and the other has From after To; each one
        ' must leave the list and the counts as they were.
        For Each range In {({"31/02/2026", Day(0)}), ({Day(1), Day(0)})}
            page.Show(range(0), range(1))
            Assert.Contains(Message("Error", "Something Wrong Happens "), page.Html)
            Assert.Equal(Pending, page.Rows())
            Assert.Equal(PendingCounts, page.Counts())
        Next
    End Sub

    <Fact>
    Public Sub Filter_NarrowsTheListAndTheBadgesButNotTheTiles()
        Dim page = PageSession.SignIn()
        ' The two filters apply together, leaving only B1001-2. The tiles stay at 2 2 3 2 1 5
        ' while the badges fall to 1 0 0 1 0, so the badges count the listed rows and the tiles
        ' count the whole range.
        page.Post("btnshow", New Dictionary(Of String, String) From {{"txtPatientName", "kumar"}, {"txtSubProcedure", "knee"}})
        Assert.Equal({"B1001-2/F1417"}, page.Rows())
        Assert.Equal("2 2 3 2 1 5 1 0 0 1 0", page.Counts())
        ' An empty string keeps a box posted but blank, whereas Nothing would drop it. "B100"
        ' lists nothing even though B1001 to B1003 exist, so the bill number is not matched as a
        ' prefix.
        page.Post("btnshow", New Dictionary(Of String, String) From {{"txtPatientName", ""}, {"txtSubProcedure", ""}, {"txtBillNo", "B100"}})
        Assert.Empty(page.Rows())
        ' The patient and procedure boxes stay blank from the previous post, because Fields
        ' carries over between posts.
        page.Post("btnshow", New Dictionary(Of String, String) From {{"txtBillNo", "B1003"}})
        Assert.Equal({"B1003-1/F1012"}, page.Rows())
        Assert.Equal("2 2 3 2 1 5 0 0 1 0 1", page.Counts())
    End Sub

    <Fact>
    Public Sub Filter_PatientIdIsConvertedAndWrittenBack()
        Dim page = PageSession.SignIn()
        ' The page pads "102" to "RD000102" and writes it back into the box; Fields picks it up
        ' from the panel markup that ReadDelta reads.
        page.Post("btnshow", New Dictionary(Of String, String) From {{"txtPatientNo", "102"}})
        Assert.Equal("RD000102", page.Fields(PageSession.Prefix & "txtPatientNo"))
        Assert.Equal({"B1002-1/CD", "B1002-1/F1417"}, page.Rows())
        ' Surrounding spaces are trimmed and the lower case is raised before the lookup.
        page.Post("btnshow", New Dictionary(Of String, String) From {{"txtPatientNo", " rd000101 "}})
        Assert.Equal("RD000101", page.Fields(PageSession.Prefix & "txtPatientNo"))
        Assert.Equal({"B1001-1/F1417", "B1001-2/F1417"}, page.Rows())
    End Sub

    <Fact>
    Public Sub Category_ATileShowsItsCategoryAndTotalShowsAll()
        ' "Summery" has no "$", so Post adds the page prefix; the radio's value picks the
        ' category.
        Dim page = PageSession.SignIn().Post("btnshow", New Dictionary(Of String, String) From {{"Summery", "radOp"}})
        Assert.Equal({"B1001-1/F1417", "B1001-2/F1417"}, page.Rows())
        Assert.Contains("$('.OPSUB').addClass('SummaryActive');", page.Html)
        ' radTotal clears the category and highlights no tile.
        page.Post("btnshow", New Dictionary(Of String, String) From {{"Summery", "radTotal"}})
        Assert.Equal(Pending, page.Rows())
        Assert.DoesNotContain("addClass('SummaryActive')", page.Html)
    End Sub

    <Theory>
    <InlineData("radIp", ".IPSUB", "B1002-1/CD B1002-1/F1417 B1003-1/F1012")>
    <InlineData("radEmergency", ".emrgSUB", "B1003-1/F1012")>
    <InlineData("radVip", ".vipSub", "B1002-1/CD B1002-1/F1417")>
    <InlineData("radVvip", ".vvipsub", "B1001-1/F1417 B1001-2/F1417")>
    Public Sub Category_EachTileSelectsItsOwnRows(ByVal radio As String, ByVal tile As String, ByVal rows As String)
        Dim page = PageSession.SignIn().Post("btnshow", New Dictionary(Of String, String) From {{"Summery", radio}})
        Assert.Equal(rows.Split(" "c), page.Rows())
        Assert.Contains("$('" & tile & "').addClass('SummaryActive');", page.Html)
    End Sub

    <Fact>
    Public Sub Delivered_TheViewListsDeliveredResultsAndSwitchesBack()
        ' Rdelivery switches the list to delivered results; each row then offers Re Delivery and
        ' shows whom it went to.
        Dim page = PageSession.SignIn().Post("btnshow", New Dictionary(Of String, String) From {{"Rdelivery", "radDelivered"}})
        Assert.Equal({"B1004-1/F0810"}, page.Rows())
        Assert.Contains("Husband", page.Html)
        Assert.Contains("value=""Re Delivery""", page.Html)
        page.Post("btnshow", New Dictionary(Of String, String) From {{"Rdelivery", "radNotDelivered"}})
        Assert.Equal(Pending, page.Rows())
    End Sub

    <Fact>
    Public Sub Groups_TheChosenGroupsReloadTheirResults()
        ' hdnNSCode carries the chosen group codes, comma-separated, and replaces the user's
        ' default groups.
        Dim page = PageSession.SignIn().Post("btnshow", New Dictionary(Of String, String) From {{"hdnNSCode", "CT"}})
        Assert.Equal({"B1002-1/CD", "B1002-1/F1417"}, page.Rows())
        page.Post("btnshow", New Dictionary(Of String, String) From {{"hdnNSCode", "XR,US"}})
        Assert.Equal({"B1001-1/F1417", "B1001-2/F1417", "B1003-1/F1012"}, page.Rows())
    End Sub

    <Fact>
    Public Sub Groups_EachUserSeesTheirOwnGroupsAndNoGroupsWarns()
        ' U002 sees only its own group's row. U999 has no groups, so the list is empty and a
        ' warning is shown.
        Assert.Equal({"B1006-1/F1417"}, PageSession.SignIn("U002").Rows())
        Dim page = PageSession.SignIn("U999")
        Assert.Empty(page.Rows())
        Assert.Contains(Message("Warning", "Procedure Proup Not Found "), page.Html)
    End Sub

    <Fact>
    Public Sub Save_ADeliveryRemovesTheRowFromPending()
        ' The serial is posted without the "B". Delivering B1003's only film removes an IP and
        ' Emergency row, taking IP from 3 to 2, Emergency from 1 to 0 and Total from 5 to 4, in
        ' both tiles and badges.
        Dim page = PageSession.SignIn().Post("btnSaveResultDelivery", Delivery("1003", "1", "XR02", "RD000103", "F1012", "Test Nurse"))
        Assert.Contains(Message("Info", "Data Saved Successfully "), page.Html)
        Assert.Equal(Pending.Where(Function(row) row <> "B1003-1/F1012"), page.Rows())
        Assert.Equal("2 2 2 2 0 4 2 2 2 2 0", page.Counts())
    End Sub

    <Fact>
    Public Sub Save_AnEmptyDeliveredToWarnsAndSavesNothing()
        ' A Delivered To of spaces counts as empty; Show reloads the list to prove nothing was
        ' saved.
        Dim page = PageSession.SignIn().Post("btnSaveResultDelivery", Delivery("1003", "1", "XR02", "RD000103", "F1012", "   "))
        Assert.Contains(Message("Warning", "Must Enter Delivered To "), page.Html)
        Assert.Equal(Pending, page.Show(Day(-7), Day(0)).Rows())
    End Sub

    <Fact>
    Public Sub Save_TheFlagsWidenTheDeliveryToTheBillAndItsFilms()
        ' Without flags, only film CD of B1002-1 is delivered. allFilms then also takes its F1417,
        ' and allOfBill delivers both lines of B1001.
        Dim page = PageSession.SignIn().Post("btnSaveResultDelivery", Delivery("1002", "1", "CT01", "RD000102", "CD", "Test Self"))
        Assert.Equal(Pending.Where(Function(row) row <> "B1002-1/CD"), page.Rows())
        page.Post("btnSaveResultDelivery", Delivery("1002", "1", "CT01", "RD000102", "CD", "Test Self", allFilms:=True))
        Assert.Equal({"B1001-1/F1417", "B1001-2/F1417", "B1003-1/F1012"}, page.Rows())
        page.Post("btnSaveResultDelivery", Delivery("1001", "1", "XR01", "RD000101", "F1417", "Test Wife", allOfBill:=True))
        Assert.Equal({"B1003-1/F1012"}, page.Rows())
    End Sub

    <Fact>
    Public Sub Save_NothingMatchingOrARefusalSavesNothingAndSaysSo()
        ' A film code that the row does not have matches nothing. A serial of "B1003" fails the
        ' database's integer conversion, and the page passes on the PostgreSQL error with its
        ' 22P02 code.
        Dim page = PageSession.SignIn().Post("btnSaveResultDelivery", Delivery("1003", "1", "XR02", "RD000103", "F1417", "Test Nurse"))
        Assert.Contains(Message("Error", "Error On Save "), page.Html)
        page.Post("btnSaveResultDelivery", Delivery("B1003", "1", "XR02", "RD000103", "F1012", "Test Nurse"))
        Assert.Contains("ShowError('Error','22P02: invalid input syntax for type integer", page.Html)
        Assert.Equal(Pending, page.Show(Day(-7), Day(0)).Rows())
    End Sub

    <Fact>
    Public Sub Save_ReDeliveryRecordsANewDeliveryOfADeliveredResult()
        Dim page = PageSession.SignIn().Post("btnshow", New Dictionary(Of String, String) From {{"Rdelivery", "radDelivered"}})
        ' Re-delivering a delivered row records a new Delivered To, which replaces the old one in
        ' the delivered list.
        page.Post("btnSaveResultDelivery", Delivery("1004", "1", "US01", "RD000104", "F0810", "Test Daughter"))
        Assert.Contains(Message("Info", "Data Saved Successfully "), page.Html)
        Assert.Equal({"B1004-1/F0810"}, page.Rows())
        Assert.Contains("Test Daughter", page.Html)
        Assert.DoesNotContain("Husband", page.Html)
    End Sub

    <Fact>
    Public Sub SignIn_WithoutASessionTheStandInLeadsBackToThePage()
        ' Redirects are not followed, so the 302 and its Location stay visible; ASP.NET escapes
        ' ReturnUrl with lower-case hex digits.
        Dim response = New PageSession(followRedirects:=False).Get(PageSession.PagePath)
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/Login.aspx?ReturnUrl=%2fRadiology%2fRadiologyResultDelivery.aspx%3fModule%3dRAD", response.Headers.Location.OriginalString)
        ' Once signed in, the same path renders the page itself.
        Assert.Contains("id=""ctl00_ContentPlaceHolder1_txtFdate""", PageSession.SignIn().Html)
    End Sub
End Class
