' Puts rows into the site's database, with parameters.
Public Class Db
    ''' <summary>
    ''' Setting PHARMACY_DB overrides the default. It must name the same database as the site's
    ''' "Pharmacy" connection string.
    ''' </summary>
    Public Shared ReadOnly ConnectionString As String = If(Environment.GetEnvironmentVariable("PHARMACY_DB"), "Host=127.0.0.1;Database=pharmacy;Username=pharmacy;Password=pharmacy")

    Public Shared Sub Execute(sql As String, ParamArray values() As Object)
        Using con As New Npgsql.NpgsqlConnection(ConnectionString)
            con.Open()
            Using cmd As New Npgsql.NpgsqlCommand(sql, con)
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' Empties all but the menu master, then puts hospital H1 (outlet OU1 with pharmacy PH1), its users, doctors and patients.
    Public Shared Sub Reset(Optional listAllOutlets As String = "N")
        ' Detail rows are deleted before their bills, and rights before users. MENUMASTER is kept
        ' because Grant reads it.
        Execute("DELETE FROM PBILLDETL; DELETE FROM PBILLMAST; DELETE FROM PATDRGREQMST; DELETE FROM USERRIGHTS; DELETE FROM USERS; DELETE FROM DOCTOR;" &
                " DELETE FROM PATIENT; DELETE FROM PHARMACY; DELETE FROM HOSPITALPARAM; DELETE FROM HOSPITALSETTINGS; DELETE FROM ACCOUNTPOST;" &
                " DELETE FROM OPCONBILL; DELETE FROM DISCHARGEBILL;" &
                " INSERT INTO USERS VALUES ('U1', 'ANNE'), ('U2', 'BOB'), ('U3', 'SUPERVISOR'); INSERT INTO DOCTOR VALUES ('D1', 'DR HOUSE'), ('D2', 'DR WHO');" &
                " INSERT INTO PATIENT VALUES ('PT001', 'Mr.', 'JOHN SMITH', '9876543210', NULL), ('PT002', 'Mrs.', 'MARY JONES', '9123456780', NULL);" &
                " INSERT INTO PHARMACY VALUES ('PH1', 'OU1'), ('PH2', 'OU2'); INSERT INTO HOSPITALSETTINGS VALUES ('H1', 2, '');")
        ' listAllOutlets is bound into the second column, and the third column starts as 'N'.
        Execute("INSERT INTO HOSPITALPARAM VALUES ('H1', @p0, 'N')", listAllOutlets)
    End Sub

    ' Gives the user the rights with these menu unique ids.
    Public Shared Sub Grant(userCode As String, ParamArray uniqueIds() As String)
        For Each uniqueId In uniqueIds
            ' A unique id with no MENUMASTER row inserts nothing and raises no error.
            Execute("INSERT INTO USERRIGHTS SELECT 'H1', @p0, CMENU_CODE FROM MENUMASTER WHERE CMENU_UNIQUEID = @p1", userCode, uniqueId)
        Next
    End Sub

    ' A bill of hospital H1, collected unless told; its item, when given, in PBILLDETL.
    Public Shared Sub Bill(slno As String, billDate As Date, Optional cacr As String = "C", Optional patient As String = "PT001", Optional doctor As String = "D1",
                           Optional user As String = "U1", Optional ouCode As String = "OU1", Optional counter As String = "C1", Optional billNo As String = "000100",
                           Optional cancelled As String = "N", Optional collected As Boolean = True, Optional item As String = Nothing)
        ' BMC_IPOP becomes "IP" only for type "I". CObj makes both branches of If Object, so
        ' Nothing is bound as NULL; without it, Nothing would become Date.MinValue. Every bill has
        ' net 100 and sale tax 12.5.
        Execute("INSERT INTO PBILLMAST (BMC_SLNO, BM_NO, BMD_DATE, MH_CODE, OU_CODE, PC_CNTRCODE, PT_NO, DO_CODE, US_CODE, BMC_CACR, BMC_IPOP, BMC_CANCELYN, BMD_COLLDATE, BMN_NETAMT, BMN_SALETAXCH)" &
                " VALUES (@p0, @p1, @p2, 'H1', @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, 100, 12.5)",
                slno, billNo, billDate, ouCode, counter, patient, doctor, user, cacr, If(cacr = "I", "IP", "OP"), cancelled, If(collected, CObj(billDate), Nothing))
        ' PBILLDETL gets a row only when an item is given, so the item filter can find only those
        ' bills.
        If item IsNot Nothing Then Execute("INSERT INTO PBILLDETL VALUES (@p0, @p1)", slno, item)
    End Sub

    ' A pending patient drug request of hospital H1 unless another status is given.
    Public Shared Sub Request(slno As String, phCode As String, requestDate As Date, Optional status As String = "P")
        ' The fourth column is always 'IP'.
        Execute("INSERT INTO PATDRGREQMST VALUES (@p0, 'H1', @p1, @p2, 'IP', @p3)", slno, phCode, requestDate, status)
    End Sub
End Class
