Partial Public Class Casualty_CasualtyHome

    '''<summary>
    '''btniP control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btniP As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''divAll control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divAll As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''divTriageI control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divTriageI As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''divTriageO control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divTriageO As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''divTriageW control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divTriageW As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''divTriageD control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divTriageD As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''divTriageE control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divTriageE As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''DivExternAdm control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DivExternAdm As Global.System.Web.UI.HtmlControls.HtmlGenericControl
End Class
