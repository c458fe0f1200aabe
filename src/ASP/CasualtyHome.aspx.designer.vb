Namespace ASP
    Public Class casualty_casualtyhome_aspx
        Inherits Global.Casualty_CasualtyHome

        Private Shared __initialized As Boolean

        Private Shared __stringResource As Object

        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/Casualty/CasualtyHome.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(7) As String
                dependencies(0) = "~/Casualty/CasualtyHome.aspx"
                dependencies(1) = "~/Casualty/CasualtyHome.master"
                dependencies(2) = "~/Casualty/CasualtyHome.master.vb"
                dependencies(3) = "~/UIComponents/Alerts.ascx"
                dependencies(4) = "~/UIComponents/Alerts.ascx.vb"
                dependencies(5) = "~/UIComponents/ToolBar.ascx"
                dependencies(6) = "~/UIComponents/ToolBar.ascx.vb"
                dependencies(7) = "~/Casualty/CasualtyHome.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ByVal __ctrl As System.Web.UI.Control)
            __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__RenderContent1))
        End Sub

        Private Sub __RenderContent1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
            Me.WriteUTF8ResourceString(__w, 0, 1801, True)
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("callTo")))
            Me.WriteUTF8ResourceString(__w, 1801, 888, True)
            __w.Write(System.DateTime.Today.ToString("dd MMM yyyy"))
            __w.Write("');" & vbCrLf & vbCrLf & "            $('#txtSelectedDate').val('")
            __w.Write(System.DateTime.Today.ToString("dd-MM-yyyy"))
            Me.WriteUTF8ResourceString(__w, 2689, 8208, True)
            __w.Write(Session("UserCode"))
            Me.WriteUTF8ResourceString(__w, 10897, 2517, True)
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("DModule")))
            Me.WriteUTF8ResourceString(__w, 13414, 11554, True)
            __w.Write(Session("HoCode"))
            Me.WriteUTF8ResourceString(__w, 24968, 2686, True)
            __w.Write(Session("HoCode"))
            Me.WriteUTF8ResourceString(__w, 27654, 944, True)
            __w.Write(Session("HoCode"))
            Me.WriteUTF8ResourceString(__w, 28598, 944, True)
            __w.Write(Session("UserCode"))
            __w.Write("';" & vbCrLf & "                var Hospcode = '")
            __w.Write(Session("HoCode"))
            Me.WriteUTF8ResourceString(__w, 29542, 14739, True)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtniP() As System.Web.UI.WebControls.Button
            Dim __ctrl As System.Web.UI.WebControls.Button = New System.Web.UI.WebControls.Button()
            Me.btniP = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btniP"
            __ctrl.Text = "Dummy"
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "display: none")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivAll() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.divAll = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divAll"
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Legend LGShadow radclass")
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "Triage-Immediate")
            Dim __parser As System.Web.UI.IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "            ALL"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivTriageI() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.divTriageI = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divTriageI"
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Legend LGShadow radclass ")
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "Triage-Immediate")
            __ctrl.Visible = False
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-transform: uppercase;")
            Dim __parser As System.Web.UI.IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "            IMD"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivTriageO() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.divTriageO = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divTriageO"
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Legend LGShadow radclass")
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "Triage-Observation")
            __ctrl.Visible = False
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-transform: uppercase;")
            Dim __parser As System.Web.UI.IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "            OBS"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivTriageW() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.divTriageW = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divTriageW"
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Legend LGShadow radclass")
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "Triage-Wait")
            __ctrl.Visible = False
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-transform: uppercase;")
            Dim __parser As System.Web.UI.IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "            WAIT"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivTriageD() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.divTriageD = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divTriageD"
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Legend LGShadow radclass")
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "Triage-Dismiss")
            __ctrl.Visible = False
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-transform: uppercase;")
            Dim __parser As System.Web.UI.IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "            DIS" & vbCrLf & "        "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivTriageE() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.divTriageE = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divTriageE"
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Legend LGShadow radclass")
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "Triage-Expectant")
            __ctrl.Visible = False
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-transform: uppercase;")
            Dim __parser As System.Web.UI.IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "            EXPT"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDivExternAdm() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.DivExternAdm = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "DivExternAdm"
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("name", "DivExternAdm")
            CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "position: absolute;height:30% !important;" & vbCrLf & "        display: none; height: auto;min-width:350px; width: auto; box-shadow: 0px 0px 2px 0px rgb(74, 74, 74) , 3px 3px 7px 0px rgba(74, 74, 74, 0.62);" & vbCrLf & "        background-color: White")
            Dim __parser As System.Web.UI.IParserAccessor = __ctrl
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44281, 1299, True))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlContent2(ByVal __ctrl As System.Web.UI.Control)
            Dim __ctrl1 As System.Web.UI.WebControls.Button = Me.__BuildControlbtniP()
            Dim __ctrl2, __ctrl3, __ctrl4, __ctrl5, __ctrl6, __ctrl7, __ctrl8 As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __parser As System.Web.UI.IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            __ctrl2 = Me.__BuildControldivAll()
            __parser.AddParsedSubObject(__ctrl2)
            __ctrl3 = Me.__BuildControldivTriageI()
            __parser.AddParsedSubObject(__ctrl3)
            __ctrl4 = Me.__BuildControldivTriageO()
            __parser.AddParsedSubObject(__ctrl4)
            __ctrl5 = Me.__BuildControldivTriageW()
            __parser.AddParsedSubObject(__ctrl5)
            __ctrl6 = Me.__BuildControldivTriageD()
            __parser.AddParsedSubObject(__ctrl6)
            __ctrl7 = Me.__BuildControldivTriageE()
            __parser.AddParsedSubObject(__ctrl7)
            __ctrl8 = Me.__BuildControlDivExternAdm()
            __parser.AddParsedSubObject(__ctrl8)
            __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__RenderContent2))
        End Sub

        Private Sub __RenderContent2(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
            __w.Write(vbCrLf & "    <div id=""divLoadStatus"" class=""divLoadStatus"" style=""display: none;"">" & vbCrLf & "        Refreshing....</div>" & vbCrLf & "    <input type=""hidden"" id=""txtDocScreen"" />" & vbCrLf & "    <input type=""hidden"" id=""hidRoomNo"" />" & vbCrLf & "    <input id=""txtSelectedDate"" type=""hidden"" value=""")
            __w.Write(System.DateTime.Today.ToString("dd-MM-yyyy"))
            __w.Write(""" />" & vbCrLf & "    <input type=""hidden"" id=""hidReqType"" />" & vbCrLf & "    ")
            parameterContainer.Controls(0).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 45580, 826, True)
            __w.Write(System.DateTime.Today.ToString("dd/MM/yyyy"))
            Me.WriteUTF8ResourceString(__w, 46406, 1145, True)
            parameterContainer.Controls(1).RenderControl(__w)
            __w.Write(vbCrLf & "        ")
            parameterContainer.Controls(2).RenderControl(__w)
            __w.Write(vbCrLf & "        ")
            parameterContainer.Controls(3).RenderControl(__w)
            __w.Write(vbCrLf & "        ")
            parameterContainer.Controls(4).RenderControl(__w)
            __w.Write(vbCrLf & "        ")
            parameterContainer.Controls(5).RenderControl(__w)
            __w.Write(vbCrLf & "        ")
            parameterContainer.Controls(6).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 47551, 3109, True)
            parameterContainer.Controls(7).RenderControl(__w)
            __w.Write(vbCrLf)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As casualty_casualtyhome_aspx)
            __ctrl.Title = ""
            __ctrl.EnableEventValidation = False
            __ctrl.MasterPageFile = "~/Casualty/CasualtyHome.master"
            Me.InitializeCulture()
            Me.AddContentTemplate("MasterHead", New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
            Me.AddContentTemplate("DoctorContentPlaceHolder", New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControlContent2)))
            Dim __parser As System.Web.UI.IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf))
            __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -2045250434
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class
End Namespace

Namespace __ASP
    Friend Class FastObjectFactory_app_web_casualtyhome_aspx_1eb57743

        Private Sub New()
        End Sub

        Public Shared Function Create_ASP_casualty_casualtyhome_aspx() As Object
            Return New Global.ASP.casualty_casualtyhome_aspx()
        End Function

    End Class
End Namespace
