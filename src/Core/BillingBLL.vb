Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>
    ''' Each method runs one parameterised query through DbHelper.GetTable and returns the raw rows,
    ''' so an empty table means nothing matched.
    ''' </summary>
    Public Class BillingBLL
        ' The hospital's account posting rows: POC_FLAG (PBP, OPP or IPP) and POD_DATE, the date posted up to.
        Public Function GetAccountPostDetails(ByVal mhCode As String) As DataTable
            Return DbHelper.GetTable("SELECT POC_FLAG, POD_DATE FROM ACCOUNTPOST WHERE MH_CODE = @p0", mhCode)
        End Function

        ''' <summary>
        ''' Only an exact "Y" in the first row gives "Y". A missing hospital row, a NULL (which
        ''' prints as "") or a lowercase "y" all give "N".
        ''' </summary>
        Public Function GetIPCreditPostingParam(ByVal mhCode As String) As String
            Dim tbl As DataTable = DbHelper.GetTable("SELECT HOC_IPCREDITPOST FROM HOSPITALPARAM WHERE MH_CODE = @p0", mhCode)
            If tbl.Rows.Count > 0 AndAlso tbl.Rows(0)(0).ToString() = "Y" Then Return "Y"
            Return "N"
        End Function

        ''' <summary>
        ''' SELECT * returns every column, so callers read them by name. The three keys are matched
        ''' together, and an unknown serial number gives an empty table.
        ''' </summary>
        Public Function GetConBillDetlsForAccountPost(ByVal ouCode As String, ByVal mhCode As String, ByVal opcSlno As String) As DataTable
            Return DbHelper.GetTable("SELECT * FROM OPCONBILL WHERE OU_CODE = @p0 AND MH_CODE = @p1 AND OPC_SLNO = @p2", ouCode, mhCode, opcSlno)
        End Function

        ''' <summary>
        ''' The discharge bill number is matched against DMC_SLNO, alongside the outlet and
        ''' hospital.
        ''' </summary>
        Public Function GetDischargeBilldetlsForAccountPost(ByVal ouCode As String, ByVal mhCode As String, ByVal dischargeBillNo As String) As DataTable
            Return DbHelper.GetTable("SELECT * FROM DISCHARGEBILL WHERE OU_CODE = @p0 AND MH_CODE = @p1 AND DMC_SLNO = @p2", ouCode, mhCode, dischargeBillNo)
        End Function
    End Class
End Namespace
