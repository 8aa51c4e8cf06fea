Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class collection_refundrequest_aspx
        Inherits Global.Billing_RefundRequest
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/Collection/RefundRequest.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/Collection/RefundRequest.aspx"
                dependencies(1) = "~/Collection/RefundRequest.aspx.vb"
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

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As ScriptManager = New ScriptManager()
            Me.ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divLoadStatus"" style=""top: 40px"">" & vbCrLf & "                Working...Please Wait...</div>" & vbCrLf & "        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlupdateProgress1() As UpdateProgress
            Dim ctrl As UpdateProgress = New UpdateProgress()
            Me.updateProgress1 = ctrl
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            ctrl.ID = "updateProgress1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlDivRightCloseButton() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.DivRightCloseButton = ctrl
            ctrl.ID = "DivRightCloseButton"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "position: absolute; top: 2px; right: 3px; width: 15px; height: 20px; border-bottom-color: white; border-bottom-width: 1px; background-color: rgb(211, 71, 27); display:none;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <img src=""../Img/whiteclose.png"" id=""btnDialogClose"" style=""margin-left: -3px;"" title=""Close"">" & vbCrLf & "        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientID() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPatientID = ctrl
            ctrl.Name = "txtPatientID"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtPatientID"
            ctrl.MaxLength = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 60%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient ID")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtBillNo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtBillNo = ctrl
            ctrl.Name = "txtBillNo"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtBillNo"
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 60%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Bill#")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFrom() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtFrom = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtFrom"
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
            ctrl.MaxLength = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 60%;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtTo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtTo = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtTo"
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
            ctrl.MaxLength = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 60%;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnPatientDetails() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnPatientDetails = ctrl
            ctrl.ID = "btnPatientDetails"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.Value = "button"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientName() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPatientName = ctrl
            ctrl.Name = "txtPatientName"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtPatientName"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 71%;" & vbCrLf & "                                                       ")
            ctrl.MaxLength = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient Name")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidFrom() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidFrom = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFrom"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhfbmcslno() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hfbmcslno = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hfbmcslno"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhfbmno() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hfbmno = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hfbmno"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearch() As HtmlButton
            Dim ctrl As HtmlButton = New HtmlButton()
            Me.btnSearch = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "r")
            ctrl.ID = "btnSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90px; font-size: 12px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        Search[Alt+R]"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnClear() As HtmlButton
            Dim ctrl As HtmlButton = New HtmlButton()
            Me.btnClear = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "c")
            ctrl.ID = "btnClear"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90px; margin-right:3px;" & vbCrLf & "                                                        font-size: 12px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        Clear[Alt+C]"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivPatSearch() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divPatSearch = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "divPatSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: block; box-sizing:border-box;")
            Dim patientIdBox As HtmlInputText
            Dim searchButton As HtmlButton
            Dim clearButton As HtmlButton
            Dim billNoBox As HtmlInputText
            Dim fromBox As HtmlInputText
            Dim toBox As HtmlInputText
            Dim patientDetailsButton As HtmlInputButton
            Dim patientNameBox As HtmlInputText
            Dim fromHidden As HtmlInputHidden
            Dim bmcslnoHidden As HtmlInputHidden
            Dim bmnoHidden As HtmlInputHidden
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 641, True))
            patientIdBox = Me.__BuildControltxtPatientID()
            parser.AddParsedSubObject(patientIdBox)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(641, 294, True))
            billNoBox = Me.__BuildControltxtBillNo()
            parser.AddParsedSubObject(billNoBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</td>" & vbCrLf & "                                               <td style =""width:18%;"">" & vbCrLf & " <label for=""txtFrom"">" & vbCrLf & "                                                        Bill From</label>" & vbCrLf & "                                                    "))
            fromBox = Me.__BuildControltxtFrom()
            parser.AddParsedSubObject(fromBox)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(935, 331, True))
            toBox = Me.__BuildControltxtTo()
            parser.AddParsedSubObject(toBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                       "))
            patientDetailsButton = Me.__BuildControlbtnPatientDetails()
            parser.AddParsedSubObject(patientDetailsButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1266, 490, True))
            patientNameBox = Me.__BuildControltxtPatientName()
            parser.AddParsedSubObject(patientNameBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
            fromHidden = Me.__BuildControlhidFrom()
            parser.AddParsedSubObject(fromHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
            bmcslnoHidden = Me.__BuildControlhfbmcslno()
            parser.AddParsedSubObject(bmcslnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
            bmnoHidden = Me.__BuildControlhfbmno()
            parser.AddParsedSubObject(bmnoHidden)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1756, 303, True))
            searchButton = Me.__BuildControlbtnSearch()
            parser.AddParsedSubObject(searchButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2059, 256, True))
            clearButton = Me.__BuildControlbtnClear()
            parser.AddParsedSubObject(clearButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                              </td>" & vbCrLf & "                                            </tr>" & vbCrLf & "                                        </table>" & vbCrLf & "                                    </div>" & vbCrLf & "                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As Control)
            Dim searchPanel As HtmlGenericControl
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            searchPanel = Me.__BuildControldivPatSearch()
            parser.AddParsedSubObject(searchPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "btSearch"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "btprocSearch"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim searchTrigger As AsyncPostBackTrigger = Me.__BuildControl__control5()
            __ctrl.Add(searchTrigger)
            Dim procSearchTrigger As AsyncPostBackTrigger = Me.__BuildControl__control6()
            __ctrl.Add(procSearchTrigger)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
            ctrl.ID = "UpdatePanel1"
            Me.__BuildControl__control4(ctrl.Triggers)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2315, 2524, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(12, 11)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                            <body>" & vbCrLf & "                                                <tr>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        ")
            ctrl.SetStaticString(2, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td title="" ")
            ctrl.SetStaticString(3, """>" & vbCrLf & "                                                      <span class=""spnPatientName"" style=""max-width:100px !important"">  ")
            ctrl.SetStaticString(4, "</span>" & vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        ")
            ctrl.SetStaticString(5, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        ")
            ctrl.SetStaticString(6, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        ")
            ctrl.SetStaticString(7, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                   " & vbCrLf & "                                                        ")
            ctrl.SetStaticString(8, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        ")
            ctrl.SetStaticString(9, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        ")
            ctrl.SetStaticString(10, vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td style=""text-align: right;"">" & vbCrLf & "                                                      " & vbCrLf & "                                                        ")
            ctrl.SetStaticString(11, vbCrLf & "                                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control10
            Return ctrl
        End Function

        Public Sub __DataBind__control10(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Container.ItemIndex + 1, CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("PT_NO"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(2, HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("ptc_ptname"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(3, HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("ptc_ptname"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(4, HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("BillType"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(5, HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("bm_no"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(6, HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("bmd_date"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(7, HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("D_NAME"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(8, HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("OUC_DESC"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(9, HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("CACRDesc"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(10, Convert.ToString(FormatNumber(CDbl(If(IsDBNull(Container.DataItem("bmn_netamt")), 0, Container.DataItem("bmn_netamt"))), Convert.ToInt32(decimalCount), TriState.UseDefault, TriState.UseDefault, TriState.False), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnPatientNo"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control11
            Return ctrl
        End Function

        Public Sub __DataBinding__control11(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            target.Value = Convert.ToString(Me.Eval("PT_NO"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnPatName"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control12
            Return ctrl
        End Function

        Public Sub __DataBinding__control12(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            target.Value = Convert.ToString(Me.Eval("ptc_ptname"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnAge"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control13
            Return ctrl
        End Function

        Public Sub __DataBinding__control13(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            target.Value = Convert.ToString(Me.Eval("ptn_yearage"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnGender"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control14
            Return ctrl
        End Function

        Public Sub __DataBinding__control14(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            target.Value = Convert.ToString(Me.Eval("ptc_sex"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnbmcslno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control15
            Return ctrl
        End Function

        Public Sub __DataBinding__control15(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            target.Value = Convert.ToString(Me.Eval("bmc_slno"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnbmno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control16
            Return ctrl
        End Function

        Public Sub __DataBinding__control16(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            target.Value = Convert.ToString(Me.Eval("bm_no"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hddocode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control17
            Return ctrl
        End Function

        Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            target.Value = Convert.ToString(Me.Eval("do_code"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdcacr"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control18
            Return ctrl
        End Function

        Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            target.Value = Convert.ToString(Me.Eval("BMC_CACR"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdoucode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control19
            Return ctrl
        End Function

        Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            target.Value = Convert.ToString(Me.Eval("OU_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdbilltype"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control20
            Return ctrl
        End Function

        Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            target.Value = Convert.ToString(Me.Eval("BillType"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidcacr"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control21
            Return ctrl
        End Function

        Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            target.Value = Convert.ToString(Me.Eval("BMC_CACR"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As HiddenField
            Dim ctrl As HiddenField = New HiddenField()
            ctrl.TemplateControl = Me
            ctrl.ID = "hidipno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control22
            Return ctrl
        End Function

        Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HiddenField = CType(sender, HiddenField)
            target.Value = Convert.ToString(Me.Eval("IP_NO"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As HiddenField
            Dim ctrl As HiddenField = New HiddenField()
            ctrl.TemplateControl = Me
            ctrl.ID = "hidBillDate"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control23
            Return ctrl
        End Function

        Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HiddenField = CType(sender, HiddenField)
            target.Value = Convert.ToString(Me.Eval("bmd_date"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As HiddenField
            Dim ctrl As HiddenField = New HiddenField()
            ctrl.TemplateControl = Me
            ctrl.ID = "hidtotrate"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control24
            Return ctrl
        End Function

        Public Sub __DataBinding__control24(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HiddenField = CType(sender, HiddenField)
            target.Value = Convert.ToString(Me.Eval("bmn_netamt"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As HiddenField
            Dim ctrl As HiddenField = New HiddenField()
            ctrl.TemplateControl = Me
            ctrl.ID = "hidpatientCollected"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control25
            Return ctrl
        End Function

        Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HiddenField = CType(sender, HiddenField)
            target.Value = Convert.ToString(Me.Eval("PatientCollected"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Control)
            Dim rowLiteral As DataBoundLiteralControl = Me.__BuildControl__control10()
            Dim ouCodeHidden As HtmlInputHidden
            Dim billTypeHidden As HtmlInputHidden
            Dim cacrHidden As HtmlInputHidden
            Dim ipNoField As HiddenField
            Dim billDateField As HiddenField
            Dim totalRateField As HiddenField
            Dim patientCollectedField As HiddenField
            Dim patientNoHidden As HtmlInputHidden
            Dim patientNameHidden As HtmlInputHidden
            Dim ageHidden As HtmlInputHidden
            Dim genderHidden As HtmlInputHidden
            Dim bmcslnoHidden As HtmlInputHidden
            Dim bmnoHidden As HtmlInputHidden
            Dim doctorCodeHidden As HtmlInputHidden
            Dim cacrCodeHidden As HtmlInputHidden
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(rowLiteral)
            patientNoHidden = Me.__BuildControl__control11()
            parser.AddParsedSubObject(patientNoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            patientNameHidden = Me.__BuildControl__control12()
            parser.AddParsedSubObject(patientNameHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            ageHidden = Me.__BuildControl__control13()
            parser.AddParsedSubObject(ageHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            genderHidden = Me.__BuildControl__control14()
            parser.AddParsedSubObject(genderHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            bmcslnoHidden = Me.__BuildControl__control15()
            parser.AddParsedSubObject(bmcslnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            bmnoHidden = Me.__BuildControl__control16()
            parser.AddParsedSubObject(bmnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            doctorCodeHidden = Me.__BuildControl__control17()
            parser.AddParsedSubObject(doctorCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            cacrCodeHidden = Me.__BuildControl__control18()
            parser.AddParsedSubObject(cacrCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            ouCodeHidden = Me.__BuildControl__control19()
            parser.AddParsedSubObject(ouCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            billTypeHidden = Me.__BuildControl__control20()
            parser.AddParsedSubObject(billTypeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            cacrHidden = Me.__BuildControl__control21()
            parser.AddParsedSubObject(cacrHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            ipNoField = Me.__BuildControl__control22()
            parser.AddParsedSubObject(ipNoField)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            billDateField = Me.__BuildControl__control23()
            parser.AddParsedSubObject(billDateField)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            totalRateField = Me.__BuildControl__control24()
            parser.AddParsedSubObject(totalRateField)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            patientCollectedField = Me.__BuildControl__control25()
            parser.AddParsedSubObject(patientCollectedField)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </body>" & vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control26(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </table>" & vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlrptProcedure() As Repeater
            Dim ctrl As Repeater = New Repeater()
            Me.rptProcedure = ctrl
            ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control8))
            ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control9))
            ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control26))
            ctrl.ID = "rptProcedure"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivItemSelection() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divItemSelection = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "divItemSelection"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: -2px;padding:2px; height: 215px;box-sizing:border-box;" & vbCrLf & "                                    overflow: hidden; width:100%;")
            Dim procedureRepeater As Repeater
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            procedureRepeater = Me.__BuildControlrptProcedure()
            parser.AddParsedSubObject(procedureRepeater)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(ByVal __ctrl As Control)
            Dim selectionPanel As HtmlGenericControl
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            selectionPanel = Me.__BuildControldivItemSelection()
            parser.AddParsedSubObject(selectionPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "btSearch"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "btprocSearch"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control27(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim searchTrigger As AsyncPostBackTrigger = Me.__BuildControl__control28()
            __ctrl.Add(searchTrigger)
            Dim procSearchTrigger As AsyncPostBackTrigger = Me.__BuildControl__control29()
            __ctrl.Add(procSearchTrigger)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlupdPanel1() As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            Me.updPanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control7))
            ctrl.ID = "updPanel1"
            Me.__BuildControl__control27(ctrl.Triggers)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblBillNo() As Label
            Dim ctrl As Label = New Label()
            Me.lblBillNo = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblBillNo"
            ctrl.Text = "NIL"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-weight:bold;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblid() As Label
            Dim ctrl As Label = New Label()
            Me.lblid = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblid"
            ctrl.Text = "NIL"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-weight:bold;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblPatient() As Label
            Dim ctrl As Label = New Label()
            Me.lblPatient = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblPatient"
            ctrl.Text = "NIL"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-weight:bold;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivDrugScheduleResult() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("iframe")
            Me.divDrugScheduleResult = ctrl
            ctrl.ID = "divDrugScheduleResult"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 258px; left:2px; width: 100%; position:fixed;padding:3px; box-sizing :border-box;" & vbCrLf & "                                border: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnadvsav() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnadvsav = ctrl
            ctrl.ID = "btnadvsav"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.Value = "button"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtMessage() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btMessage = ctrl
            ctrl.ID = "btMessage"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.Value = "button"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtSearch() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btSearch = ctrl
            ctrl.ID = "btSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.Value = "button"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtprocSearch() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btprocSearch = ctrl
            ctrl.ID = "btprocSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.Value = "button"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As HtmlForm = New HtmlForm()
            Me.form1 = ctrl
            ctrl.ID = "form1"
            Dim scriptManager As ScriptManager
            Dim advanceSaveButton As HtmlInputButton
            Dim messageButton As HtmlInputButton
            Dim searchButton As HtmlInputButton
            Dim procSearchButton As HtmlInputButton
            Dim progress As UpdateProgress
            Dim closeButtonPanel As HtmlGenericControl
            Dim searchUpdatePanel As UpdatePanel
            Dim resultUpdatePanel As UpdatePanel
            Dim billNoLabel As Label
            Dim patientIdLabel As Label
            Dim patientLabel As Label
            Dim resultFrame As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            scriptManager = Me.__BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            progress = Me.__BuildControlupdateProgress1()
            parser.AddParsedSubObject(progress)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "      " & vbCrLf & "        "))
            closeButtonPanel = Me.__BuildControlDivRightCloseButton()
            parser.AddParsedSubObject(closeButtonPanel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4839, 423, True))
            searchUpdatePanel = Me.__BuildControlUpdatePanel1()
            parser.AddParsedSubObject(searchUpdatePanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </td>" & vbCrLf & "                </tr>" & vbCrLf & "                " & vbCrLf & "                <tr>" & vbCrLf & "                    <td style=""width: 100%;"">" & vbCrLf & "                        "))
            resultUpdatePanel = Me.__BuildControlupdPanel1()
            parser.AddParsedSubObject(resultUpdatePanel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5262, 1116, True))
            billNoLabel = Me.__BuildControllblBillNo()
            parser.AddParsedSubObject(billNoLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                &nbsp; &nbsp; Patient ID &nbsp;" & vbCrLf & "                                                "))
            patientIdLabel = Me.__BuildControllblid()
            parser.AddParsedSubObject(patientIdLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                &nbsp; &nbsp; Patient Name &nbsp;" & vbCrLf & "                                                "))
            patientLabel = Me.__BuildControllblPatient()
            parser.AddParsedSubObject(patientLabel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6378, 717, True))
            resultFrame = Me.__BuildControldivDrugScheduleResult()
            parser.AddParsedSubObject(resultFrame)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    </td>" & vbCrLf & "                </tr>" & vbCrLf & "            </table>" & vbCrLf & "            "))
            advanceSaveButton = Me.__BuildControlbtnadvsav()
            parser.AddParsedSubObject(advanceSaveButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            messageButton = Me.__BuildControlbtMessage()
            parser.AddParsedSubObject(messageButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            searchButton = Me.__BuildControlbtSearch()
            parser.AddParsedSubObject(searchButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            procSearchButton = Me.__BuildControlbtprocSearch()
            parser.AddParsedSubObject(procSearchButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "                   </div>" & vbCrLf & vbCrLf & vbCrLf & "    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As collection_refundrequest_aspx)
            Me.InitializeCulture()
            Dim form As HtmlForm = Me.__BuildControlform1()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(form)
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control1))
        End Sub

        Private Sub __Render__control1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            Me.WriteUTF8ResourceString(__w, 7095, 2090, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Me.Request("Module")))
            __w.Write("' == ""RD"")) {" & vbCrLf & vbCrLf & "                $('#DivRightCloseButton').css('display', 'block');" & vbCrLf & "            }" & vbCrLf & "            else {" & vbCrLf & "                $('#DivRightCloseButton').css('display', 'none');" & vbCrLf & "            }" & vbCrLf & "            if (('")
            __w.Write(HttpUtility.JavaScriptStringEncode(Me.Request("Module")))
            Me.WriteUTF8ResourceString(__w, 9185, 479, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Me.Request("From")))
            Me.WriteUTF8ResourceString(__w, 9664, 350, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Me.Request("From")))
            Me.WriteUTF8ResourceString(__w, 10014, 21700, True)
            parameterContainer.Controls(0).RenderControl(__w)
            __w.Write(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -694407451
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
