Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class pharmacystore_storeissuelistview_aspx
        Inherits Global.PharmacyStore_StoreIssueListView

        Private Shared __initialized As Boolean

        Private Shared __stringResource As Object

        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/PharmacyStore/StoreIssueListView.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(7) As String
                dependencies(0) = "~/PharmacyStore/StoreIssueListView.aspx"
                dependencies(1) = "~/PharmacyStore/PharmacyStore.master"
                dependencies(2) = "~/PharmacyStore/PharmacyStore.master.vb"
                dependencies(3) = "~/UIComponents/Alerts.ascx"
                dependencies(4) = "~/UIComponents/Alerts.ascx.vb"
                dependencies(5) = "~/UIComponents/ToolBar.ascx"
                dependencies(6) = "~/UIComponents/ToolBar.ascx.vb"
                dependencies(7) = "~/PharmacyStore/StoreIssueListView.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ByVal __ctrl As Control)
            __ctrl.SetRenderMethodDelegate(AddressOf Me.__RenderContent1)
        End Sub

        Private Sub __RenderContent1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            Me.WriteUTF8ResourceString(__w, 0, 5952, True)
            __w.Write(Date.Today.ToString("dd MMM yyyy"))
            __w.Write("');" & vbCrLf & vbCrLf & "            $('#txtSelectedDate').val('")
            __w.Write(Date.Today.ToString("dd/MM/yyyy"))
            Me.WriteUTF8ResourceString(__w, 5952, 7612, True)
            __w.Write(Me.Session("StoreCounter"))
            Me.WriteUTF8ResourceString(__w, 13564, 14937, True)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div style=""top: 30px;"" class=""divNormalMessage"">" & vbCrLf &
                "                Processing.. Please Wait..." & vbCrLf &
                "            </div>" & vbCrLf &
                "        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdateProgress1() As UpdateProgress
            Dim __ctrl As UpdateProgress = New UpdateProgress()
            Me.UpdateProgress1 = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ProgressTemplate = New CompiledTemplateBuilder(AddressOf Me.__BuildControl__control2)
            __ctrl.ID = "UpdateProgress1"
            __ctrl.AssociatedUpdatePanelID = "UpdatePanel2"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnCounterChange() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.btnCounterChange = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "btnCounterChange"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSpan1() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.Span1 = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "Span1"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "UserName")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default; margin-left: 10px;" & vbCrLf & "                    padding-right: 25px;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl("From"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtFrmDate() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtFrmDate = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onclick", "javascript:NewCal('DoctorContentPlaceHolder_txtFrmDate','ddmmyyyy')")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 70px;")
            __ctrl.ID = "txtFrmDate"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSpan2() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.Span2 = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "Span2"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "UserName")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default; margin-left: 10px;" & vbCrLf & "                    padding-right: 25px;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl("To"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtToDate() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtToDate = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onclick", "javascript:NewCal('DoctorContentPlaceHolder_txtToDate','ddmmyyyy')")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 70px;")
            __ctrl.ID = "txtToDate"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnShow() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnShow = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "btnShow"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "R")
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Click to view store issue list")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px; margin-left: 6px;height: 26px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.Value = "Search [Alt+R]"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtItemSearch() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtItemSearch = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtItemSearch"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Search Item")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 5px; margin-left: 96px;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnItemcode() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnItemcode = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnItemcode"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    <table style=""padding:0px;margin-top:0px;"" width=""100%"" border=""0"" cellspacing=""0"" " & vbCrLf &
                "                                        cellpadding=""0"" id=""tblPurchaseList""  class="" CommonTable"">" & vbCrLf &
                "                                        <thead>" & vbCrLf &
                "                                            <tr>" & vbCrLf &
                "                                                <th>Sl#" & vbCrLf &
                "                                                </th>" & vbCrLf &
                "                                                <th>Issue#" & vbCrLf &
                "                                                </th>" & vbCrLf &
                "                                                <th>Request#" & vbCrLf &
                "                                                </th>" & vbCrLf &
                "                                                <th id=""hospitalCodeHead"" class='")
            __ctrl.SetStaticString(1, "' "">Hospital" & vbCrLf &
                "                                                </th>" & vbCrLf &
                "                                                <th>Outlet/<span style=""color: #037EEA;"">Store</span>" & vbCrLf &
                "                                                </th>" & vbCrLf &
                "                                                <th>Date" & vbCrLf &
                "                                                </th>" & vbCrLf &
                "                                                <th>Issued By" & vbCrLf &
                "                                                </th>" & vbCrLf &
                "                                                <th>Received By" & vbCrLf &
                "                                                </th>" & vbCrLf &
                "                                                <th style="" text-align: right;"">Amount" & vbCrLf &
                "                                                </th>" & vbCrLf &
                "                                                <th>" & vbCrLf &
                "                                                &nbsp;" & vbCrLf &
                "                                                </th>" & vbCrLf &
                "                                                <th>Type" & vbCrLf &
                "                                                </th>" & vbCrLf &
                "                                                <th>User" & vbCrLf &
                "                                                </th>" & vbCrLf &
                "                                                <th>Status" & vbCrLf &
                "                                                </th>" & vbCrLf &
                "                                                <th style="" text-align:center;"">&nbsp;</th>" & vbCrLf &
                "                                            </tr>" & vbCrLf &
                "                                        </thead><tbody>" & vbCrLf &
                "                                ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control5
            Return __ctrl
        End Function

        Public Sub __DataBind__control5(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            target.SetDataBoundString(0, If(hdnCenteralHospital.Value = "Y", "", "HIDEHOS"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ByVal __ctrl As Control)
            Dim headerLiteral As DataBoundLiteralControl = Me.__BuildControl__control5()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(headerLiteral)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    <tr>" & vbCrLf &
                "                                        <td>" & vbCrLf &
                "                                         ")
            __ctrl.SetStaticString(1, vbCrLf & "                                            ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control7
            Return __ctrl
        End Function

        Public Sub __DataBind__control7(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.ItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidSicSlno"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control8
            Return __ctrl
        End Function

        Public Sub __DataBinding__control8(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("SIC_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidTransType"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control9
            Return __ctrl
        End Function

        Public Sub __DataBinding__control9(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Container.DataItem("TRANSFROM"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(21, 20)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf &
                "                                        <td>" & vbCrLf &
                "                                            ")
            __ctrl.SetStaticString(1, vbCrLf & "                                        </td>" & vbCrLf &
                "                                        <td>" & vbCrLf &
                "                                        ")
            __ctrl.SetStaticString(2, vbCrLf & "                                        </td>" & vbCrLf &
                "                                        <td id=""hospitalCodeData"" class='")
            __ctrl.SetStaticString(3, "'" & vbCrLf & "                                            title='")
            __ctrl.SetStaticString(4, "'>" & vbCrLf & "                                       ")
            __ctrl.SetStaticString(5, vbCrLf & "                                        </td>" & vbCrLf &
                "                                        <td title=""")
            __ctrl.SetStaticString(6, """>" & vbCrLf &
                "                                            " & vbCrLf &
                "                                           <span class=""spnPatientName"" style=""max-width:80px!important""> ")
            __ctrl.SetStaticString(7, "</span>" & vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                        <td>" & vbCrLf &
                "                                         ")
            __ctrl.SetStaticString(8, vbCrLf & "                                        </td>" & vbCrLf &
                "                                        <td title='")
            __ctrl.SetStaticString(9, "'>" & vbCrLf & "                                           ")
            __ctrl.SetStaticString(10, vbCrLf & "                                        </td>" & vbCrLf &
                "                                        <td style="""" title=""")
            __ctrl.SetStaticString(11, """>" & vbCrLf & "                                            ")
            __ctrl.SetStaticString(12, vbCrLf & "                                        </td>" & vbCrLf &
                "                                        <td style="" text-align: right;"">" & vbCrLf &
                "                                           ")
            __ctrl.SetStaticString(13, vbCrLf & "                                        </td>" & vbCrLf &
                "                                        <td>" & vbCrLf &
                "                                        &nbsp;</td>" & vbCrLf &
                "                                        <td>" & vbCrLf &
                "                                           ")
            __ctrl.SetStaticString(14, vbCrLf & "                                        </td>" & vbCrLf &
                "                                        <td>" & vbCrLf &
                "                                            ")
            __ctrl.SetStaticString(15, vbCrLf & "                                        </td>" & vbCrLf &
                "                                        <td>" & vbCrLf &
                "                                            <div title='Cancelled Store Issue' ")
            __ctrl.SetStaticString(16, vbCrLf & "                                                class="" Cancel Legend LGShadow "" >" & vbCrLf &
                "                                                CN" & vbCrLf &
                "                                            </div>" & vbCrLf &
                vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                        <td style="" text-align: center;"" class=""view"">" & vbCrLf &
                "                                            <input type=""button"" value="" View "" data-sicslno='")
            __ctrl.SetStaticString(17, "' data-cancel='")
            __ctrl.SetStaticString(18, "'" & vbCrLf & "                                                data-sino='")
            __ctrl.SetStaticString(19, "' data-type='")
            __ctrl.SetStaticString(20, "' class=""NewButton ViewButton"" style=""display: inline; margin-top: 1px; margin-bottom: 1px; padding: 1px;""" & vbCrLf &
                "                                                id=""btnViewstoreIssue"" autocomplete=""off""" & vbCrLf &
                "                                                title=""View"">" & vbCrLf &
                "                                            " & vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                    </tr>" & vbCrLf &
                "                                ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control10
            Return __ctrl
        End Function

        Public Sub __DataBind__control10(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, HtmlText(Container.DataItem("SI_NO")))
            target.SetDataBoundString(1, HtmlText(Container.DataItem("ReqNo")))
            target.SetDataBoundString(2, If(hdnCenteralHospital.Value = "Y", "", "HIDEHOS"))
            target.SetDataBoundString(3, HtmlText(Container.DataItem("HOSPITAL")))
            target.SetDataBoundString(4, HtmlText(Container.DataItem("HOSPITAL")))
            target.SetDataBoundString(5, HtmlText(Container.DataItem("OUTLET")))
            target.SetDataBoundString(6, If(Container.DataItem("TRANSFROM") = "STO", HtmlText(Me.TrimString(Container.DataItem("OUTLET"), 15)), "<span style='color: #037EEA;'>" & HtmlText(Me.TrimString(Container.DataItem("OUTLET"), 15)) & "</span>"))
            target.SetDataBoundString(7, New GenFunction().GetDateString(CDate(Container.DataItem("SID_DATE")), "dd/MM/yyyy"))
            target.SetDataBoundString(8, HtmlText(Container.DataItem("SIC_ISSUEDBY")))
            target.SetDataBoundString(9, HtmlText(Me.TrimString(Container.DataItem("SIC_ISSUEDBY"), 15)))
            target.SetDataBoundString(10, HtmlText(Container.DataItem("SIC_RECVDBY")))
            target.SetDataBoundString(11, HtmlText(Me.TrimString(Container.DataItem("SIC_RECVDBY"), 15)))
            target.SetDataBoundString(12, Me.RoundAmount(Container.DataItem("SIN_AMOUNT")))
            target.SetDataBoundString(13, If(Container.DataItem("TYP") = "R", "Request", "Direct"))
            target.SetDataBoundString(14, HtmlText(Container.DataItem("USC_NAME")))
            target.SetDataBoundString(15, If(Container.DataItem("SIC_CANCEL") = "Y", "", "style='display:none;'"))
            target.SetDataBoundString(16, HtmlText(Container.DataItem("SIC_SLNO")))
            target.SetDataBoundString(17, HtmlText(Container.DataItem("SIC_CANCEL")))
            target.SetDataBoundString(18, HtmlText(Container.DataItem("SI_NO")))
            target.SetDataBoundString(19, HtmlText(Container.DataItem("TYP")))
        End Sub

        Private Shared Function HtmlText(ByVal value As Object) As String
            Return System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(value, CultureInfo.CurrentCulture))
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As Control)
            Dim rowStartLiteral As DataBoundLiteralControl = Me.__BuildControl__control7()
            Dim sicSlnoField As HtmlInputHidden
            Dim transTypeField As HtmlInputHidden
            Dim rowLiteral As DataBoundLiteralControl
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(rowStartLiteral)
            sicSlnoField = Me.__BuildControl__control8()
            __parser.AddParsedSubObject(sicSlnoField)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            transTypeField = Me.__BuildControl__control9()
            __parser.AddParsedSubObject(transTypeField)
            rowLiteral = Me.__BuildControl__control10()
            __parser.AddParsedSubObject(rowLiteral)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </tbody></table>" & vbCrLf & "                                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrptPurchaseList() As Repeater
            Dim __ctrl As Repeater = New Repeater()
            Me.rptPurchaseList = __ctrl
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(AddressOf Me.__BuildControl__control4)
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(AddressOf Me.__BuildControl__control6)
            __ctrl.FooterTemplate = New CompiledTemplateBuilder(AddressOf Me.__BuildControl__control11)
            __ctrl.ID = "rptPurchaseList"
            __ctrl.Visible = True
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivRpt() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divRpt = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divRpt"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: auto;display: flex; box-sizing: border-box;")
            Dim purchaseList As Repeater
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            purchaseList = Me.__BuildControlrptPurchaseList()
            __parser.AddParsedSubObject(purchaseList)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivDirect() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divDirect = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount DirectSub")
            __ctrl.ID = "divDirect"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlradDirect() As RadioButton
            Dim __ctrl As RadioButton = New RadioButton()
            Me.radDirect = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.GroupName = "Summery"
            __ctrl.ID = "radDirect"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivRequest() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divRequest = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount RequestSub")
            __ctrl.ID = "divRequest"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlradRequest() As RadioButton
            Dim __ctrl As RadioButton = New RadioButton()
            Me.radRequest = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.GroupName = "Summery"
            __ctrl.ID = "radRequest"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivCancelled() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divCancelled = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount CancelSub")
            __ctrl.ID = "divCancelled"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlradCancelled() As RadioButton
            Dim __ctrl As RadioButton = New RadioButton()
            Me.radCancelled = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.GroupName = "Summery"
            __ctrl.ID = "radCancelled"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivtotReq() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divtotReq = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount tot")
            __ctrl.ID = "divtotReq"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrdbTotal() As RadioButton
            Dim __ctrl As RadioButton = New RadioButton()
            Me.rdbTotal = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.GroupName = "Summery"
            __ctrl.ID = "rdbTotal"
            __ctrl.Checked = True
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnTotTxt() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnTotTxt = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnTotTxt"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnNew() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnNew = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-right: 4%; display: none;")
            __ctrl.ID = "btnNew"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            __ctrl.Value = "Add New"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnCenteralHospital() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnCenteralHospital = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnCenteralHospital"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As Control)
            Dim counterChangeBox As HtmlInputText
            Dim directDiv As HtmlGenericControl
            Dim directRadio As RadioButton
            Dim requestDiv As HtmlGenericControl
            Dim requestRadio As RadioButton
            Dim cancelledDiv As HtmlGenericControl
            Dim cancelledRadio As RadioButton
            Dim totalDiv As HtmlGenericControl
            Dim totalRadio As RadioButton
            Dim totalTextField As HtmlInputHidden
            Dim newButton As HtmlInputButton
            Dim fromLabel As HtmlGenericControl
            Dim centralHospitalField As HtmlInputHidden
            Dim fromDateBox As HtmlInputText
            Dim toLabel As HtmlGenericControl
            Dim toDateBox As HtmlInputText
            Dim showButton As HtmlInputButton
            Dim itemSearchBox As HtmlInputText
            Dim itemCodeField As HtmlInputHidden
            Dim reportDiv As HtmlGenericControl
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            counterChangeBox = Me.__BuildControlbtnCounterChange()
            __parser.AddParsedSubObject(counterChangeBox)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div id=""DivSerach"" style=""position: absolute;margin-left: 274px;margin-top: -37px;width: auto;"">" & vbCrLf & "                "))
            fromLabel = Me.__BuildControlSpan1()
            __parser.AddParsedSubObject(fromLabel)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            fromDateBox = Me.__BuildControltxtFrmDate()
            __parser.AddParsedSubObject(fromDateBox)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            toLabel = Me.__BuildControlSpan2()
            __parser.AddParsedSubObject(toLabel)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            toDateBox = Me.__BuildControltxtToDate()
            __parser.AddParsedSubObject(toDateBox)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            showButton = Me.__BuildControlbtnShow()
            __parser.AddParsedSubObject(showButton)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28501, 709, True))
            itemSearchBox = Me.__BuildControltxtItemSearch()
            __parser.AddParsedSubObject(itemSearchBox)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29210, 1279, True))
            itemCodeField = Me.__BuildControlhdnItemcode()
            __parser.AddParsedSubObject(itemCodeField)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf &
                vbCrLf &
                "                        " & vbCrLf &
                "                        " & vbCrLf &
                "                        "))
            reportDiv = Me.__BuildControldivRpt()
            __parser.AddParsedSubObject(reportDiv)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30489, 977, True))
            directDiv = Me.__BuildControldivDirect()
            __parser.AddParsedSubObject(directDiv)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote DirectSub'>" & vbCrLf &
                "                        Direct Issue</div>" & vbCrLf &
                "                    "))
            directRadio = Me.__BuildControlradDirect()
            __parser.AddParsedSubObject(directRadio)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf &
                "                <div class='SummaryMain RequestSUM Type'>" & vbCrLf &
                "                    "))
            requestDiv = Me.__BuildControldivRequest()
            __parser.AddParsedSubObject(requestDiv)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote RequestSub Type'>" & vbCrLf &
                "                        Issue against Request</div>" & vbCrLf &
                "                    "))
            requestRadio = Me.__BuildControlradRequest()
            __parser.AddParsedSubObject(requestRadio)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf &
                "                 <div class='SummaryMain CancelSUM Type'>" & vbCrLf &
                "                    "))
            cancelledDiv = Me.__BuildControldivCancelled()
            __parser.AddParsedSubObject(cancelledDiv)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote CancelSub Type'>" & vbCrLf &
                "                        Cancelled issue</div>" & vbCrLf &
                "                    "))
            cancelledRadio = Me.__BuildControlradCancelled()
            __parser.AddParsedSubObject(cancelledRadio)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf &
                "                <div onclick=""tellClickedDivTot();"" id=""DivTot"" class='SummaryMain'>" & vbCrLf &
                "                    "))
            totalDiv = Me.__BuildControldivtotReq()
            __parser.AddParsedSubObject(totalDiv)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote tot'>" & vbCrLf &
                "                        <b class='DocName'>Total</b></div>" & vbCrLf &
                "                    "))
            totalRadio = Me.__BuildControlrdbTotal()
            __parser.AddParsedSubObject(totalRadio)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            totalTextField = Me.__BuildControlhdnTotTxt()
            __parser.AddParsedSubObject(totalTextField)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf &
                "               " & vbCrLf &
                "            </div>" & vbCrLf &
                "            "))
            newButton = Me.__BuildControlbtnNew()
            __parser.AddParsedSubObject(newButton)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  "))
            centralHospitalField = Me.__BuildControlhdnCenteralHospital()
            __parser.AddParsedSubObject(centralHospitalField)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31466, 337, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel2() As UpdatePanel
            Dim __ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel2 = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(AddressOf Me.__BuildControl__control3)
            __ctrl.ID = "UpdatePanel2"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlContent2(ByVal __ctrl As Control)
            Dim progress As UpdateProgress
            Dim panel As UpdatePanel
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div id=""divLoadStatus"" class=""divLoadStatus"" style=""display: none;"">" & vbCrLf &
                "        Refreshing....</div>" & vbCrLf &
                "     "))
            progress = Me.__BuildControlUpdateProgress1()
            __parser.AddParsedSubObject(progress)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            panel = Me.__BuildControlUpdatePanel2()
            __parser.AddParsedSubObject(panel)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As pharmacystore_storeissuelistview_aspx)
            __ctrl.Title = ""
            __ctrl.MasterPageFile = "~/PharmacyStore/PharmacyStore.master"
            __ctrl.EnableEventValidation = False
            Me.InitializeCulture()
            Me.AddContentTemplate("Masterhead", New CompiledTemplateBuilder(AddressOf Me.__BuildControlContent1))
            Me.AddContentTemplate("DoctorContentPlaceHolder", New CompiledTemplateBuilder(AddressOf Me.__BuildControlContent2))
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf))
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf))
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
            Return -990890296
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
