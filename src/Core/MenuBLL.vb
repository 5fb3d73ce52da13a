Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>
    ''' Both queries wrap CMENU_PARENT in COALESCE, so a menu stored with a NULL parent is found by
    ''' passing "" as parent, just like one stored with an empty string.
    ''' </summary>
    Public Class MenuBLL
        ' The menu rights that the user holds in the hospital, for the module, menu type and parent menu.
        Public Function GetUserMenuData(ByVal hoCode As String, ByVal userCode As String, ByVal userName As String, ByVal moduleCode As String, ByVal menuType As String, ByVal parent As String) As DataTable
            ' Rights are joined on CMENU_CODE, and hoCode is matched against USERRIGHTS.MH_CODE. A
            ' menu is returned only when the user holds a right for it and its module, type and
            ' parent all match.
            Return DbHelper.GetTable("SELECT MENUMASTER.* FROM MENUMASTER JOIN USERRIGHTS ON USERRIGHTS.CMENU_CODE = MENUMASTER.CMENU_CODE" &
                " WHERE USERRIGHTS.MH_CODE = @p0 AND USERRIGHTS.US_CODE = @p1 AND MENUMASTER.CMENU_MODULE = @p2 AND MENUMASTER.CMENU_TYPE = @p3" &
                " AND COALESCE(MENUMASTER.CMENU_PARENT, '') = @p4", hoCode, userCode, moduleCode, menuType, parent)
        End Function

        ''' <summary>
        ''' The unique id is the key that Db.Grant uses in the tests, for example "ALLOW_VIEW_BILL".
        ''' Pass "" as parent for a top-level menu.
        ''' </summary>
        Public Function GetMenuFromUniqId(ByVal uniqueId As String, ByVal parent As String) As DataTable
            Return DbHelper.GetTable("SELECT * FROM MENUMASTER WHERE CMENU_UNIQUEID = @p0 AND COALESCE(CMENU_PARENT, '') = @p1", uniqueId, parent)
        End Function
    End Class
End Namespace
