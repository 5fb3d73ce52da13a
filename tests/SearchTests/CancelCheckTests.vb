' The cancel check, GetFAPostvalidation, called as the browser calls it.
Public Class CancelCheckTests
    Public Sub New()
        Db.Reset()
    End Sub

    ''' <summary>
    ''' Adds an H1 posting row with the flag and the posted-up-to date, given as dd/MM/yyyy.
    ''' </summary>
    Private Shared Sub Posted(flag As String, upTo As String)
        Db.Execute("INSERT INTO ACCOUNTPOST VALUES ('H1', @p0, TO_DATE(@p1, 'DD/MM/YYYY'))", flag, upTo)
    End Sub

    <Fact>
    Public Sub NoPostingRowsAllowTheCancel()
        ' The arguments are bill number, bill date, consolidated bill number, bill mode and bill
        ' type. The literal BLANK is passed when there is no consolidated bill.
        Assert.Equal("Y", Site.FAPost("", "10/12/2026 10:00:00", "BLANK", "OP", "C"))
    End Sub

    <Fact>
    Public Sub CashAndCreditBillsFollowThePharmacyPostingDate()
        Posted("PBP", "10/12/2026")
        ' A bill at 23:00 on the posted-up-to day still counts as posted, because the comparison
        ' works by day. A bill on 11/12 comes after the posting and may be cancelled.
        Assert.Equal("N", Site.FAPost("", "10/12/2026 23:00:00", "BLANK", "OP", "C"))
        Assert.Equal("N", Site.FAPost("", "09/12/2026 10:00:00", "BLANK", "IP", "R"))
        Assert.Equal("Y", Site.FAPost("", "11/12/2026 10:00:00", "BLANK", "OP", "R"))
        ' An IP bill of another type is checked against the same date only when IP credit bills are posted.
        Assert.Equal("Y", Site.FAPost("", "09/12/2026 10:00:00", "BLANK", "IP", "M"))
        Db.Execute("UPDATE HOSPITALPARAM SET HOC_IPCREDITPOST = 'Y'")
        Assert.Equal("N", Site.FAPost("", "09/12/2026 10:00:00", "BLANK", "IP", "M"))
    End Sub

    <Fact>
    Public Sub OPCreditBillsFollowTheirConsolidatedBill()
        Posted("OPP", "10/12/2026")
        Db.Execute("INSERT INTO OPCONBILL VALUES ('OC1', 'OU1', 'H1', TO_DATE('10/12/2026', 'DD/MM/YYYY')), ('OC2', 'OU1', 'H1', TO_DATE('11/12/2026', 'DD/MM/YYYY'))")
        ' OC1 is dated 10/12, inside the posted period, so it gives N. OC2 on 11/12 gives Y. With
        ' BLANK the answer is Y, even though the bill's own date of 01/12 is before the posting.
        Assert.Equal("N", Site.FAPost("", "01/12/2026 10:00:00", "OC1", "OP", "O"))
        Assert.Equal("Y", Site.FAPost("", "01/12/2026 10:00:00", "OC2", "OP", "O"))
        Assert.Equal("Y", Site.FAPost("", "01/12/2026 10:00:00", "BLANK", "OP", "O"))
    End Sub

    <Fact>
    Public Sub InpatientBillsFollowTheirDischargeBillElseThePharmacyDate()
        Posted("IPP", "10/12/2026")
        Posted("PBP", "05/12/2026")
        Db.Execute("INSERT INTO DISCHARGEBILL VALUES ('DB1', 'OU1', 'H1', TO_DATE('10/12/2026', 'DD/MM/YYYY')), ('DB2', 'OU1', 'H1', TO_DATE('11/12/2026', 'DD/MM/YYYY'))")
        ' DB1 on 10/12 is posted and DB2 on 11/12 is not. With no discharge bill number the PBP
        ' date of 05/12 decides, so 05/12 gives N and 06/12 gives Y.
        Assert.Equal("N", Site.FAPost("DB1", "01/12/2026 10:00:00", "BLANK", "IP", "I"))
        Assert.Equal("Y", Site.FAPost("DB2", "01/12/2026 10:00:00", "BLANK", "IP", "I"))
        Assert.Equal("N", Site.FAPost("", "05/12/2026 10:00:00", "BLANK", "IP", "I"))
        Assert.Equal("Y", Site.FAPost("", "06/12/2026 10:00:00", "BLANK", "IP", "I"))
        ' Any other bill mode checks the discharge bill.
        Assert.Equal("N", Site.FAPost("DB1", "20/12/2026 10:00:00", "BLANK", "", "C"))
    End Sub

    <Fact>
    Public Sub UnreadableBillDateRefusesTheCancel()
        Posted("PBP", "10/12/2026")
        ' The date does not match dd/MM/yyyy, so the answer is N.
        Assert.Equal("N", Site.FAPost("", "2026-13-45", "BLANK", "OP", "C"))
    End Sub
End Class
