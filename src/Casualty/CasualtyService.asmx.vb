''' <summary>The script web service of the pages that use CasualtyHome.master.</summary>
<System.Web.Script.Services.ScriptService()>
Public Class CasualtyService
    Inherits WebService

    <WebMethod()>
    Public Function LoadHSCATEGORYLIST(ByVal paramData As Dictionary(Of String, String)) As List(Of String)
        Dim objCASettingsBLL As New CASettingsBLL
        Dim lstCategory As New List(Of String)
        ' Uses only the keys Category, LoadType, ScreenID and Hospcode (spelled so); a missing one
        ' throws KeyNotFoundException, and extra keys such as HoCode are ignored.
        Dim dtCategory As DataTable = objCASettingsBLL.LoadHSCategoryList(paramData("Category"), paramData("LoadType"), paramData("ScreenID"), paramData("Hospcode"))
        For Each drw As DataRow In dtCategory.Rows
            ' The names keep the SlNo order of the query.
            lstCategory.Add(drw("CategoryName"))
        Next
        Return lstCategory
    End Function
End Class
