// Loads the categories stored for a category, load type, screen and hospital, and lists them in #ulHSCategoryList.
function LoadHSCATEGORYLIST(Category, HoCode, LoadType, ScreenID, UserCode, Hospcode) {
    var paramData = { Category: Category, HoCode: HoCode, LoadType: LoadType, ScreenID: ScreenID, UserCode: UserCode, Hospcode: Hospcode };
    $.ajax({
        type: "POST",
        url: "/Casualty/CasualtyService.asmx/LoadHSCATEGORYLIST",
        data: JSON.stringify({ paramData: paramData }),
        contentType: "application/json; charset=utf-8",
        dataType: "json",
        success: function (result) {
            var ulList = $("#ulHSCategoryList").empty();
            $.each(result.d, function (i, strName) {
                ulList.append($("<li/>").text(strName));
            });
        }
    });
}
