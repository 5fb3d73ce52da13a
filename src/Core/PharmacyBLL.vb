Namespace Cylaza.Sysatro.CAS.Core
    Public Class PharmacyBLL
        ' The parameter row of the signed-in hospital.
        Public Function GetHospitalParamSettingsPh() As DataTable
            ' When the session has no HoCode, GetTable binds DBNull, and MH_CODE = NULL matches no
            ' row, so the table comes back empty.
            Return DbHelper.GetTable("SELECT * FROM HOSPITALPARAM WHERE MH_CODE = @p0", HttpContext.Current.Session("HoCode"))
        End Function

        ' The pharmacy bills; the condition is appended to the WHERE as it is.
        Public Function PB_DashBoard(ByVal condition As String) As DataTable
            ' Because the text follows "WHERE 1 = 1 ", the condition must be empty or begin with "
            ' AND ". The left joins keep bills whose patient, doctor or user row is missing, with
            ' those columns NULL. The status column puts Cancelled ahead of Bill Not Settled, so a
            ' cancelled credit bill that was never collected shows "Cancelled". Rows come newest
            ' first, and ties on the date go to the higher bill number.
            Return DbHelper.GetTable("SELECT PBILLMAST.BMD_DATE, PBILLMAST.BM_NO, PBILLMAST.BMC_SLNO, PBILLMAST.OPC_SLNO, PBILLMAST.DMC_SLNO," &
                " PBILLMAST.BMC_CACR, PBILLMAST.BMC_IPOP, PBILLMAST.PT_NO, PATIENT.SAC_ALIAS, PATIENT.HOC_PTNAME, PATIENT.PATIENTPHOTO," &
                " PBILLMAST.DO_CODE, DOCTOR.DOC_NAME, PBILLMAST.OU_CODE, PBILLMAST.BMD_COLLDATE, PBILLMAST.BMC_COLLCNCODE," &
                " PBILLMAST.CLOSECOUNT, PBILLMAST.REFUNDAMT, USERS.USC_NAME AS USERNAME, PBILLMAST.BMN_NETAMT, PBILLMAST.BMN_CESSCH," &
                " PBILLMAST.BMN_SALETAXCH, PBILLMAST.BMN_CESSCR, PBILLMAST.BMN_SALETAXCR," &
                " CASE WHEN PBILLMAST.BMC_CANCELYN = 'Y' THEN 'Cancelled' WHEN PBILLMAST.BMC_CACR = 'C' AND PBILLMAST.BMD_COLLDATE IS NULL" &
                " THEN 'Bill Not Settled' ELSE ' ' END AS BMC_CANCEL" &
                " FROM PBILLMAST LEFT JOIN PATIENT ON PATIENT.PT_NO = PBILLMAST.PT_NO LEFT JOIN DOCTOR ON DOCTOR.DO_CODE = PBILLMAST.DO_CODE" &
                " LEFT JOIN USERS ON USERS.US_CODE = PBILLMAST.US_CODE WHERE 1 = 1 " & condition &
                " ORDER BY PBILLMAST.BMD_DATE DESC, PBILLMAST.BM_NO DESC")
        End Function

        ' The pharmacy of an outlet.
        Public Function GetPharmacyByOuCode(ByVal ouCode As String) As DataTable
            ' An outlet with no pharmacy row gives an empty table.
            Return DbHelper.GetTable("SELECT * FROM PHARMACY WHERE OU_CODE = @p0", ouCode)
        End Function

        ' The pending patient drug requests that match the condition; "all" takes every request type.
        Public Function GetPendingRequest(ByVal condition As String, ByVal type As String) As DataTable
            ' Only status 'P' rows are taken. The condition follows "AND " directly, so it must be
            ' a complete predicate and cannot be empty.
            Dim sql As String = "SELECT * FROM PATDRGREQMST WHERE PATDRGREQMST.DRC_STATUS = 'P' AND " & condition
            ' The comparison is case-sensitive, so "ALL" is not treated as "all"; it is bound as a
            ' request type and will match only that type.
            If type = "all" Then Return DbHelper.GetTable(sql)
            Return DbHelper.GetTable(sql & " AND PATDRGREQMST.DRC_TYPE = @p0", type)
        End Function
    End Class
End Namespace
