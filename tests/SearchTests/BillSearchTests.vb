' The bill search: filters, grid, rights, paging, Clear and the day's summary.
Public Class BillSearchTests
    ''' <summary>
    ''' Nine o'clock today. Offsets of a few hours stay within today, so these bills fall inside the
    ''' default from and to dates, which are both today.
    ''' </summary>
    Private ReadOnly Morning As Date = Date.Today.AddHours(9)
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test starts with a fresh cookie jar and
    ''' therefore a fresh session.
    ''' </summary>
    Private ReadOnly Site As New Site

    Public Sub New()
        ' Runs before every test, so bills, rights and requests from earlier tests never carry
        ' over.
        Db.Reset()
    End Sub

    <Fact>
    Public Sub SearchWithSeveralFiltersListsTheMatchingBills()
        ' S1 and S2 meet every filter. Each X bill breaks exactly one: doctor D2, patient PT002,
        ' user U2, type R, outlet OU2, or a date three days back.
        Db.Bill("S1", Morning)
        Db.Bill("S2", Morning.AddHours(1))
        Db.Bill("X1", Morning, doctor:="D2")
        Db.Bill("X2", Morning, patient:="PT002")
        Db.Bill("X3", Morning, user:="U2")
        Db.Bill("X4", Morning, cacr:="R")
        Db.Bill("X5", Morning, ouCode:="OU2")
        Db.Bill("X6", Morning.AddDays(-3))
        Site.SignIn("U1", "ANNE")
        ' "hou" matches DR HOUSE, "3210" is part of JOHN SMITH's phone number 9876543210, and
        ' "anne" matches user ANNE in lower case.
        Site.Search(New With {.txtPatientName = "john_smi", .ddlBill = "C", .txtDoctor = "hou", .txtPhNo = "3210", .txtUser = "anne"})
        ' Newest first: S2 at 10:00 comes ahead of S1 at 09:00.
        Assert.Equal({"S2", "S1"}, Site.Bills())
        Assert.Contains("$(function () { $('#divNoItemFound').hide(); });", Site.Page)
        Assert.Matches("<span title=""\d\d/\d\d/\d{4} 10:00:00"" class=""spnPatientName ""[^>]*>\d\d/\d\d/\d{4} 10:00:00 AM</span>", Site.Page)
        Assert.Contains("Mr. JOHN SMITH</span>", Site.Page)
        ' The fixture bill has net 100 and sale tax 12.5, and Reset gives hospital H1 two
        ' decimals, which together account for 112.50.
        Assert.Contains(">112.50</span>", Site.Page)
        ' Reset inserts patients with a NULL photo, so the grid shows the no-photo image.
        Assert.Contains("src='../img/nophoto.png'", Site.Page)
    End Sub

    <Fact>
    Public Sub BillNumberPatientItemAndDoctorCodeFilters()
        ' Only S1 matches all four filters. X1 has the wrong bill number, X2 the wrong patient, X3
        ' the wrong item and X4 doctor D1. X4 stays out even though "house" matches D1's name, DR
        ' HOUSE.
        Db.Bill("S1", Morning, patient:="PT002", doctor:="D2", billNo:="000012", item:="IT9")
        Db.Bill("X1", Morning, patient:="PT002", doctor:="D2", billNo:="000013", item:="IT9")
        Db.Bill("X2", Morning, patient:="PT001", doctor:="D2", billNo:="000012", item:="IT9")
        Db.Bill("X3", Morning, patient:="PT002", doctor:="D2", billNo:="000012", item:="IT1")
        Db.Bill("X4", Morning, patient:="PT002", doctor:="D1", billNo:="000012", item:="IT9")
        Site.SignIn("U1", "ANNE")
        ' Letters are dropped from the bill number, which is padded to 6 digits; the doctor's code outweighs the name.
        Site.Search(New With {.txtBillno = "B 12", .txtPatientNo = " pt002", .HidItemCode = "IT9", .hiddocode = "D2", .txtDoctor = "house"})
        Assert.Equal({"S1"}, Site.Bills())
        Assert.Equal("000012", Site.Value("txtBillno"))
        ' " pt002" comes back trimmed and in capitals.
        Assert.Equal("PT002", Site.Value("txtPatientNo"))
    End Sub

    <Fact>
    Public Sub FromAfterToWarnsWithoutSearching()
        Db.Bill("S1", Morning)
        Site.SignIn("U1", "ANNE")
        ' The from date is tomorrow and the to date is today.
        Site.Search(New With {.txtFDate = Date.Today.AddDays(1).ToString("dd/MM/yyyy"), .txtTDate = Site.Today})
        Assert.Contains("ShowError('Warning','From Date Cannot be Greater than To Date');", Site.Page)
        ' Even today's S1 is missing, which shows the query never ran.
        Assert.Empty(Site.Bills())
    End Sub

    <Fact>
    Public Sub NoBillFoundShowsTheNotice()
        Db.Bill("S1", Morning)
        Site.SignIn("U1", "ANNE")
        Site.Search(New With {.txtPatientName = "nobody"})
        Assert.Empty(Site.Bills())
        Assert.Contains("$(function () { $('#divNoItemFound').show(); });", Site.Page)
    End Sub

    <Fact>
    Public Sub RightsOnRowsAndTheAmountColumn()
        ' Grant looks up rights in MENUMASTER by unique id, and Reset leaves MENUMASTER in place,
        ' so these ids must already exist there.
        Db.Bill("S1", Morning)
        Db.Grant("U1", "ALLOW_VIEW_BILL", "ALLOW_BILL_CANCEL")
        Db.Grant("U2", "HIDE_AMOUNT_SEARCH")
        Db.Grant("U3", "HIDE_AMOUNT_SEARCH")
        Site.SignIn("U1", "ANNE")
        Site.Search()
        ' U1's view right sets the row's hidden input to Y, and the cancel right adds the remove
        ' image.
        Assert.Contains("<input type='hidden' class='hidViewRight' value='Y'/>", Site.Page)
        Assert.Contains("<img id='btnremove'", Site.Page)
        Assert.Contains(">Net Amount</th>", Site.Page)
        Dim hidden As New Site
        hidden.SignIn("U2", "BOB")
        hidden.Search()
        Assert.Contains("<input type='hidden' class='hidViewRight' value='N'/>", hidden.Page)
        Assert.DoesNotContain("<img id='btnremove'", hidden.Page)
        ' U2 holds only HIDE_AMOUNT_SEARCH, so both the column header and each row's amount
        ' disappear.
        Assert.DoesNotContain(">Net Amount</th>", hidden.Page)
        Assert.DoesNotContain(">112.50</span>", hidden.Page)
        Dim supervisor As New Site
        ' U3 holds the same hide right as U2, yet still sees the amount column, so this user name
        ' overrides the right.
        supervisor.SignIn("U3", "SUPERVISOR")
        supervisor.Search()
        Assert.Contains(">Net Amount</th>", supervisor.Page)
    End Sub

    <Fact>
    Public Sub PagerMovesThroughTheSameSearch()
        ' S1, S2 and S3 are at 10:00, 11:00 and 12:00. X1 is type R, so the C filter keeps it out.
        For i = 1 To 3
            Db.Bill("S" & i, Morning.AddHours(i))
        Next
        Db.Bill("X1", Morning, cacr:="R")
        Site.SignIn("U1", "ANNE")
        ' A hidHeight of "2" limits the grid to two rows here, so the first page shows S3 and S2.
        Site.Search(New With {.ddlBill = "C", .hidHeight = "2"})
        Assert.Equal({"S3", "S2"}, Site.Bills())
        ' PostBack collects only input elements, and ddlBill is not one, so it would fall back to
        ' "ALL" unless it is sent again. Page$2 is the grid's paging argument.
        Site.PostBack("grdpharmacy", "Page$2", New With {.ddlBill = "C"})
        Assert.Equal({"S1"}, Site.Bills())
    End Sub

    <Fact>
    Public Sub ClearSearchesAgainWithEmptyFilters()
        Db.Bill("S1", Morning)
        Db.Bill("S2", Morning, patient:="PT002")
        Db.Bill("X1", Morning.AddDays(-1))
        Site.SignIn("U1", "ANNE")
        ' From yesterday, patient "mary": only S2 is MARY JONES. S1 and X1 are JOHN SMITH.
        Site.Search(New With {.txtFDate = Date.Today.AddDays(-1).ToString("dd/MM/yyyy"), .txtPatientName = "mary"})
        Assert.Equal({"S2"}, Site.Bills())
        ' Clear posts empty filters. The empty from date becomes today, so yesterday's X1 stays
        ' out and both of today's bills return.
        Site.PostBack("btnClearData", values:=New With {.txtFDate = "", .txtTDate = "", .txtPatientName = ""})
        ' Both bills share the same time and bill number 000100, so their order is not fixed, and
        ' the test sorts before comparing.
        Assert.Equal({"S2", "S1"}, Site.Bills().OrderByDescending(Function(s) s).ToArray())
        Assert.Equal(Site.Today, Site.Value("txtFDate"))
    End Sub

    <Fact>
    Public Sub SummaryCountsTheToDayOfTheCounter()
        ' C counts twice, as the 2 Cash Bills. R, I, O and M each add one under one of the other
        ' four notes, which makes six of Today's Bills.
        Dim types = {"C", "C", "R", "I", "O", "M"}
        For i = 0 To types.Length - 1
            Db.Bill("S" & i, Morning, cacr:=types(i))
        Next
        ' N1 is uncollected, N2 cancelled, N3 on counter C2 rather than the signed-in C1, and N4
        ' from yesterday. None of them is among the six.
        Db.Bill("N1", Morning, collected:=False)
        Db.Bill("N2", Morning, cancelled:="Y")
        Db.Bill("N3", Morning, counter:="C2")
        Db.Bill("N4", Morning.AddDays(-1))
        ' Only R1 and R2 count as pending. R3 belongs to pharmacy PH2, R4 is from yesterday and R5
        ' has status D.
        Db.Request("R1", "PH1", Morning)
        Db.Request("R2", "PH1", Morning)
        Db.Request("R3", "PH2", Morning)
        Db.Request("R4", "PH1", Morning.AddDays(-1))
        Db.Request("R5", "PH1", Morning, status:="D")
        Site.SignIn("U1", "ANNE")
        Site.Search()
        Assert.Equal(New Dictionary(Of String, Integer) From {{"Today's Bills", 6}, {"OP Bills", 1}, {"IP Bills", 1}, {"Credit Bills", 1},
                     {"Cash Bills", 2}, {"Pending Request", 2}, {"Complimentary Bills", 1}}, Site.Summary())
        ' N1 and N2 are still listed in the grid, carrying their status notes.
        Assert.Contains("Not Settled</div>", Site.Page)
        Assert.Contains("Cancelled</div>", Site.Page)
    End Sub

    <Fact>
    Public Sub ListingAllOutletsTakesTheWholeHospital()
        ' "Y" goes into the second column of H1's HOSPITALPARAM row.
        Db.Reset(listAllOutlets:="Y")
        Db.Bill("S1", Morning)
        ' This bill sits in outlet OU2 on counter C9, yet it is still listed because the whole
        ' hospital is taken.
        Db.Bill("S2", Morning, ouCode:="OU2", counter:="C9")
        Db.Request("R1", "PH1", Morning)
        Db.Request("R2", "PH2", Morning)
        ' H2's row holds 'N' in that column.
        Db.Execute("INSERT INTO HOSPITALPARAM VALUES ('H2', 'N', 'N')")
        Site.SignIn("U1", "ANNE")
        ' The setting is the signed-in user's hospital's: another hospital's user opening the screen meanwhile keeps it.
        Call New Site().SignIn("U2", "BOB", hoCode:="H2")
        Site.Search()
        ' Both outlets' bills are listed, and R2 at PH2 raises Pending Request to 2.
        Assert.Equal(2, Site.Bills().Length)
        Assert.Equal(2, Site.Summary()("Today's Bills"))
        Assert.Equal(2, Site.Summary()("Pending Request"))
    End Sub
End Class
