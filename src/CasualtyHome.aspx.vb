Imports System.Web.Services.WebService
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Web.UI.WebControls
Imports Cylaza.Mediware.CAS.Domain
Partial Class Casualty_CasualtyHome
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Page-level helper used only by the first-load session check; the shared web method below
    ''' cannot reach it, so it creates its own.
    ''' </summary>
    Dim objGenFun As New GenFunction
    Protected Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The session check and triage legend setup run on the first request only, not on
        ' postbacks.
        If Not IsPostBack Then
            objGenFun.CheckSession()
            LoadTriage()
        End If

    End Sub
    ''' <summary>
    ''' Shared page method called from client script; it has no page instance, so it cannot touch
    ''' the page's controls or fields.
    ''' </summary>
    <System.Web.Services.WebMethod()>
    Public Shared Function CA_ObservationMarkingSave(ByVal paramData As Dictionary(Of String, String)) As String
        Dim dtdate As DateTime
        Dim objVisitBLL As New VisitBLL
        Dim objGenFun As New GenFunction
        Dim strResult As String
        Try
            ' The visit date must arrive day-first, so "05/03/..." is read as 5 March and written
            ' into dtdate by reference.
            objGenFun.ConvertToDate(paramData("Visitdate"), dtdate, "dd/MM/yyyy")

            ' Both bed keys must be present in the dictionary, or the lookup throws and the catch
            ' returns "Failed". The save runs when at least one bed code is non-empty; if both are
            ' empty it returns "NoData".
            If (paramData("BedCode") <> "" Or paramData("BedCodeIP") <> "") Then
                strResult = objVisitBLL.CAObservationMarkingSave(paramData("VisitNo"), paramData("DocCode"), paramData("PtNo"), dtdate, paramData("BedCode"), paramData("BedCodeIP"), paramData("RoomCode"), paramData("HospCode"), paramData("UserCode"))
                Return strResult
            Else
                Return "NoData"
            End If


        Catch ex As Exception
            ' Any exception, from a missing key, the date conversion or the save, collapses to
            ' "Failed". The caller can therefore see three outcomes: the save's own result string,
            ' "NoData" or "Failed".
            Return "Failed"
        End Try


    End Function
    ''' <summary>
    ''' Styles the five triage legend divs from the triage master rows, using each row's
    ''' TriageDefault code to pick the div.
    ''' </summary>
    Private Sub LoadTriage()
        Dim objCASettingsBLL As New CASettingsBLL
        Dim dtGetTriage As New DataTable
        dtGetTriage = objCASettingsBLL.LoadTriageMaster("")
        If dtGetTriage.Rows.Count > 0 Then
            For Each drw As DataRow In dtGetTriage.Rows
                ' Rows with any other code are skipped. If two rows share a code, the later row's
                ' color and label overwrite the earlier one.
                If drw("TriageDefault") = "I" Then
                    divTriageI.Visible = True
                    divTriageI.Style.Item("background-color") = drw("color")
                    divTriageI.Style.Item("font-weight") = "bold"
                    divTriageI.InnerText = drw("LegendName")
                    divTriageI.Attributes("title") = "Triage-" & drw("TriageName") & ""
                ElseIf drw("TriageDefault") = "O" Then
                    divTriageO.Visible = True
                    divTriageO.Style.Item("background-color") = drw("color")
                    divTriageO.Style.Item("font-weight") = "bold"
                    divTriageO.InnerText = drw("LegendName")
                    divTriageO.Attributes("title") = "Triage-" & drw("TriageName") & ""
                ElseIf drw("TriageDefault") = "W" Then
                    divTriageW.Visible = True
                    divTriageW.Style.Item("background-color") = drw("color")
                    divTriageW.Style.Item("font-weight") = "bold"
                    divTriageW.InnerText = drw("LegendName")
                    divTriageW.Attributes("title") = "Triage-" & drw("TriageName") & ""
                ElseIf drw("TriageDefault") = "D" Then
                    divTriageD.Visible = True
                    divTriageD.Style.Item("background-color") = drw("color")
                    divTriageD.Style.Item("font-weight") = "bold"
                    divTriageD.InnerText = drw("LegendName")
                    divTriageD.Attributes("title") = "Triage-" & drw("TriageName") & ""
                ElseIf drw("TriageDefault") = "E" Then
                    divTriageE.Visible = True
                    divTriageE.Style.Item("background-color") = drw("color")
                    ' Only the E legend also gets white text.
                    divTriageE.Style.Item("color") = "white"
                    divTriageE.Style.Item("font-weight") = "bold"
                    divTriageE.InnerText = drw("LegendName")
                    divTriageE.Attributes("title") = "Triage-" & drw("TriageName") & ""
                End If
            Next

        Else
            ' With no master rows, all five legends are shown with an extra CSS class appended
            ' after a space, so their colors come from the stylesheet.
            divTriageI.Visible = True
            divTriageI.Attributes("class") &= " divTriageI"
            divTriageO.Visible = True
            divTriageO.Attributes("class") &= " divTriageO"
            divTriageW.Visible = True
            divTriageW.Attributes("class") &= " divTriageW"
            divTriageD.Visible = True
            divTriageD.Attributes("class") &= " divTriageD"
            divTriageE.Visible = True
            divTriageE.Attributes("class") &= " divTriageE"

        End If
    End Sub

End Class
