''' <summary>
''' Seeds HSCategoryList with rows for two hospitals and two screens, posts the parameters the page
''' sends to LoadHSCATEGORYLIST, and expects only the names stored for H1 and CAS0001, Trauma before
''' Medical. The JSON answer is deserialized as an ArrayList, hence the cast.
''' </summary>
Public Class CategoryListTests
    <Fact>
    Public Sub ListsTheCategoriesStoredForTheHospitalAndScreenOnly()
        Sql("DELETE FROM HSCategoryList; INSERT INTO HSCategoryList (Category, LoadType, ScreenID, HospCode, CategoryName) VALUES" &
            " ('HSCATEGORYLIST', 'MODULECATEGORY', 'CAS0001', 'H1', 'Trauma')," &
            " ('HSCATEGORYLIST', 'MODULECATEGORY', 'CAS0001', 'H2', 'Other hospital')," &
            " ('HSCATEGORYLIST', 'MODULECATEGORY', 'CAS0002', 'H1', 'Other screen')," &
            " ('HSCATEGORYLIST', 'MODULECATEGORY', 'CAS0001', 'H1', 'Medical')")
        Dim paramData As New Dictionary(Of String, String) From {
            {"Category", "HSCATEGORYLIST"}, {"HoCode", "H1"}, {"LoadType", "MODULECATEGORY"}, {"ScreenID", "CAS0001"},
            {"UserCode", "U1"}, {"Hospcode", "H1"}}
        Dim result = PostParamData("Casualty/CasualtyService.asmx/LoadHSCATEGORYLIST", paramData)
        Assert.Equal(New Object() {"Trauma", "Medical"}, CType(result, ArrayList).ToArray())
    End Sub
End Class
