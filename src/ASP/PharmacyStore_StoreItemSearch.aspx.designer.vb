Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class pharmacystore_storeitemsearch_aspx
        Inherits Global.PharmacyStore_StoreItemSearch
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/PharmacyStore/StoreItemSearch.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies() As String = New String(1) {}
                dependencies(0) = "~/PharmacyStore/StoreItemSearch.aspx"
                dependencies(1) = "~/PharmacyStore/StoreItemSearch.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlTitle
            Dim ctrl As HtmlTitle = New HtmlTitle()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("Stock Verification"))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../css/EMRStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../css/EMRPatientRecord.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../css/NSStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../CSS/jquery-DT-pagination.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../CSS/Store.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            Dim ctrl As HtmlHead = New HtmlHead("head")
            Head1 = ctrl
            ctrl.ID = "Head1"
            Dim titleCtrl As HtmlTitle = __BuildControl__control2()
            Dim link1, link2, link3, link4, link5, link6 As HtmlLink
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(titleCtrl)
            link1 = __BuildControl__control3()
            parser.AddParsedSubObject(link1)
            link2 = __BuildControl__control4()
            parser.AddParsedSubObject(link2)
            link3 = __BuildControl__control5()
            parser.AddParsedSubObject(link3)
            link4 = __BuildControl__control6()
            parser.AddParsedSubObject(link4)
            link5 = __BuildControl__control7()
            parser.AddParsedSubObject(link5)
            link6 = __BuildControl__control8()
            parser.AddParsedSubObject(link6)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 15671, True))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As ScriptManager = New ScriptManager()
            ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <div class=""divLoadStatus"">" & vbCrLf & "                            Processing.. Please Wait...</div>" & vbCrLf & "                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim ctrl As UpdateProgress = New UpdateProgress()
            divLoadMessage = ctrl
            ctrl.TemplateControl = Me
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control10))
            ctrl.ID = "divLoadMessage"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnExcel() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hdnExcel = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnExcel"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDivRightCloseButton() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            DivRightCloseButton = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "DivRightCloseButton"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "position: absolute; top: -2px; right: 3px; width: 15px;" & vbCrLf & "                    height: 20px; border-bottom-color: white; border-bottom-width: 1px; background-color: rgb(211, 71, 27);")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <img src=""../Img/whiteclose.png"" id=""btnDialogClose"" style=""margin-left: -3px;"" title=""Close"">" & vbCrLf & "                "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtItemName() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtItemName = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtItemName"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Item Name / Code")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidItemCode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidItemCode = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidItemCode"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtCategory() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtCategory = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtCategory"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Category")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidCateory() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidCateory = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidCateory"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtGroup() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtGroup = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtGroup"
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Group")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidGroup() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidGroup = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidGroup"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtRackName() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRackName = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtRackName"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Rack")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidRack() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidRack = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidRack"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtRecCount() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRecCount = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            ctrl.ID = "txtRecCount"
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Item Count")
            ctrl.Value = "50"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")
            ctrl.MaxLength = 3
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtPageNo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtPageNo = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtPageNo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Page No")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivheader() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            divheader = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "divheader"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; box-sizing: border-box; padding: 2px; background-color: rgb(240,240,240);" & vbCrLf & "                    color: black;")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder")
            Dim itemName, pageNo As HtmlInputText
            Dim itemCode As HtmlInputHidden
            Dim category As HtmlInputText
            Dim categoryCode As HtmlInputHidden
            Dim groupText As HtmlInputText
            Dim groupCode As HtmlInputHidden
            Dim rackName As HtmlInputText
            Dim rackCode As HtmlInputHidden
            Dim recCount As HtmlInputText
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15671, 270, True))
            itemName = __BuildControltxtItemName()
            parser.AddParsedSubObject(itemName)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            itemCode = __BuildControlhidItemCode()
            parser.AddParsedSubObject(itemCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                Category" & vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
            category = __BuildControltxtCategory()
            parser.AddParsedSubObject(category)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            categoryCode = __BuildControlhidCateory()
            parser.AddParsedSubObject(categoryCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                Group" & vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
            groupText = __BuildControltxtGroup()
            parser.AddParsedSubObject(groupText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            groupCode = __BuildControlhidGroup()
            parser.AddParsedSubObject(groupCode)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15941, 271, True))
            rackName = __BuildControltxtRackName()
            parser.AddParsedSubObject(rackName)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            rackCode = __BuildControlhidRack()
            parser.AddParsedSubObject(rackCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                No of Items" & vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
            recCount = __BuildControltxtRecCount()
            parser.AddParsedSubObject(recCount)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                Page No. To be Displayed" & vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
            pageNo = __BuildControltxtPageNo()
            parser.AddParsedSubObject(pageNo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                    </table>" & vbCrLf & "                "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtAdjDays() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtAdjDays = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtAdjDays"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 15%;")
            ctrl.MaxLength = 3
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv3() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Div3 = ctrl
            ctrl.ID = "Div3"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "border: none; white-space: nowrap;")
            Dim adjDays As HtmlInputText
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        Stock Adjusted With in" & vbCrLf & "                                        "))
            adjDays = __BuildControltxtAdjDays()
            parser.AddParsedSubObject(adjDays)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        Days" & vbCrLf & "                                    "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearch() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnSearch = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btnSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px;" & vbCrLf & "                                            width: 100px")
            CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "R")
            ctrl.Value = "Search [Alt+R]"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv1() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Div1 = ctrl
            ctrl.ID = "Div1"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "border: none;")
            Dim searchButton As HtmlInputButton
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            searchButton = __BuildControlbtnSearch()
            parser.AddParsedSubObject(searchButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnClear() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnClear = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btnClear"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px;" & vbCrLf & "                                            width: 100px")
            CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "C")
            ctrl.Value = "Clear [Alt+C]"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv2() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Div2 = ctrl
            ctrl.ID = "Div2"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "border: none;")
            Dim clearButton As HtmlInputButton
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            clearButton = __BuildControlbtnClear()
            parser.AddParsedSubObject(clearButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivStock() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            divStock = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "divStock"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; color: #000; padding: 5px; margin-top: 5px; box-sizing: border-box;")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder")
            Dim adjustDiv, searchDiv, clearDiv As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16212, 265, True))
            adjustDiv = __BuildControlDiv3()
            parser.AddParsedSubObject(adjustDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </div>" & vbCrLf & "                                <div class=""bedshift_popup_lft"" style=""width: 10%;"">" & vbCrLf & "                                    "))
            searchDiv = __BuildControlDiv1()
            parser.AddParsedSubObject(searchDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </div>" & vbCrLf & "                                <div class=""bedshift_popup_lft"" style=""width: 10%;"">" & vbCrLf & "                                    "))
            clearDiv = __BuildControlDiv2()
            parser.AddParsedSubObject(clearDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </div>" & vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                    </table>" & vbCrLf & "                "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control16
            Return ctrl
        End Function

        Public Sub __DataBind__control16(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As IDataItemContainer
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, System.Convert.ToString(container.DataItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            ctrl.ID = "hidSlno"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control17
            Return ctrl
        End Function

        Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As IDataItemContainer
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, IDataItemContainer)
            target.Value = System.Convert.ToString(container.DataItemIndex + 1, CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidItemCode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control18
            Return ctrl
        End Function

        Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As IDataItemContainer
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, IDataItemContainer)
            target.Value = System.Convert.ToString(container.DataItem("IT_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidItname"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control19
            Return ctrl
        End Function

        Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As IDataItemContainer
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, IDataItemContainer)
            target.Value = System.Convert.ToString(container.DataItem("ITC_DESC"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(ByVal __ctrl As Control)
            Dim rowNumber As DataBoundLiteralControl = __BuildControl__control16()
            Dim slNo, itemCode, itemName As HtmlInputHidden
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(rowNumber)
            slNo = __BuildControl__control17()
            parser.AddParsedSubObject(slNo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            itemCode = __BuildControl__control18()
            parser.AddParsedSubObject(itemCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            itemName = __BuildControl__control19()
            parser.AddParsedSubObject(itemName)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control20(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(3.0, UnitType.Percentage)
            __ctrl.Font.Names = New String() {"Arial"}
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control21(ByVal __ctrl As TableItemStyle)
            __ctrl.Font.Names = New String() {"Arial"}
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As TemplateField
            Dim ctrl As TemplateField = New TemplateField()
            ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control15), Nothing)
            ctrl.HeaderText = "Sl#"
            __BuildControl__control20(ctrl.HeaderStyle)
            __BuildControl__control21(ctrl.ItemStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control23(ByVal __ctrl As Control)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                                    ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control29
            Return ctrl
        End Function

        Public Sub __DataBind__control29(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As IDataItemContainer
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, System.Convert.ToString(container.DataItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control28(ByVal __ctrl As Control)
            Dim rowNumber As DataBoundLiteralControl = __BuildControl__control29()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(rowNumber)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control30(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(2.0, UnitType.Percentage)
            __ctrl.Font.Names = New String() {"Arial"}
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control31(ByVal __ctrl As TableItemStyle)
            __ctrl.Font.Names = New String() {"Arial"}
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As TemplateField
            Dim ctrl As TemplateField = New TemplateField()
            ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control28), Nothing)
            ctrl.HeaderText = "Sl#"
            __BuildControl__control30(ctrl.HeaderStyle)
            __BuildControl__control31(ctrl.ItemStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control33(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(30.0, UnitType.Percentage)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control34(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As BoundField
            Dim ctrl As BoundField = New BoundField()
            ctrl.DataField = "ITC_DESC"
            ctrl.HeaderText = "Item Name"
            __BuildControl__control33(ctrl.HeaderStyle)
            __BuildControl__control34(ctrl.ItemStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control36(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(18.0, UnitType.Percentage)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control37(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As BoundField
            Dim ctrl As BoundField = New BoundField()
            ctrl.DataField = "ITC_BATCHNO"
            ctrl.HeaderText = "Batch"
            __BuildControl__control36(ctrl.HeaderStyle)
            __BuildControl__control37(ctrl.ItemStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.SetStaticString(0, vbCrLf & "                                                            ")
            ctrl.SetStaticString(1, vbCrLf & "                                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control41
            Return ctrl
        End Function

        Public Sub __DataBind__control41(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As IDataItemContainer
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, System.Convert.ToString(If(Not IsDBNull(container.DataItem("ITD_EXPDATE")), New GenFunction().GetDateString(CDate(container.DataItem("ITD_EXPDATE")), "dd/MM/yyyy"), ""), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
            ctrl.TemplateControl = Me
            ctrl.ID = "lblExpDate"
            Dim expDate As DataBoundLiteralControl = __BuildControl__control41()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(expDate)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control39(ByVal __ctrl As Control)
            Dim expDateLabel As HtmlGenericControl
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            expDateLabel = __BuildControl__control40()
            parser.AddParsedSubObject(expDateLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control42(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(12.0, UnitType.Percentage)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As TemplateField
            Dim ctrl As TemplateField = New TemplateField()
            ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control39), Nothing)
            ctrl.HeaderText = "Exp. Date"
            __BuildControl__control42(ctrl.HeaderStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control44(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(10.0, UnitType.Percentage)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control45(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As BoundField
            Dim ctrl As BoundField = New BoundField()
            ctrl.DataField = "ITN_MRP"
            ctrl.HeaderText = "MRP"
            __BuildControl__control44(ctrl.HeaderStyle)
            __BuildControl__control45(ctrl.ItemStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control47(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(10.0, UnitType.Percentage)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control48(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As BoundField
            Dim ctrl As BoundField = New BoundField()
            ctrl.DataField = "ITN_QTY"
            ctrl.HeaderText = "Qty"
            __BuildControl__control47(ctrl.HeaderStyle)
            __BuildControl__control48(ctrl.ItemStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control50(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        " & vbCrLf & "                                                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control51(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(8.0, UnitType.Percentage)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As TemplateField
            Dim ctrl As TemplateField = New TemplateField()
            ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control50), Nothing)
            ctrl.HeaderText = "Ph.Qty"
            __BuildControl__control51(ctrl.HeaderStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control53(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(10.0, UnitType.Percentage)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control54(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As BoundField
            Dim ctrl As BoundField = New BoundField()
            ctrl.DataField = "ITN_PRATE"
            ctrl.HeaderText = "P.Rate"
            __BuildControl__control53(ctrl.HeaderStyle)
            __BuildControl__control54(ctrl.ItemStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control26(ByVal __ctrl As DataControlFieldCollection)
            Dim slNoField As TemplateField = __BuildControl__control27()
            __ctrl.Add(slNoField)
            Dim itemNameField As BoundField = __BuildControl__control32()
            __ctrl.Add(itemNameField)
            Dim batchField As BoundField = __BuildControl__control35()
            __ctrl.Add(batchField)
            Dim expDateField As TemplateField = __BuildControl__control38()
            __ctrl.Add(expDateField)
            Dim mrpField As BoundField = __BuildControl__control43()
            __ctrl.Add(mrpField)
            Dim qtyField As BoundField = __BuildControl__control46()
            __ctrl.Add(qtyField)
            Dim physicalQtyField As TemplateField = __BuildControl__control49()
            __ctrl.Add(physicalQtyField)
            Dim purchaseRateField As BoundField = __BuildControl__control52()
            __ctrl.Add(purchaseRateField)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As GridView
            Dim ctrl As GridView = New GridView()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "grdBatch"
            ctrl.AutoGenerateColumns = False
            ctrl.BorderStyle = BorderStyle.None
            ctrl.CellPadding = 4
            ctrl.ShowHeaderWhenEmpty = True
            ctrl.GridLines = GridLines.None
            ctrl.Width = New Unit(100.0, UnitType.Percentage)
            __BuildControl__control26(ctrl.Columns)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control24(ByVal __ctrl As Control)
            Dim batchGrid As GridView
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            batchGrid = __BuildControl__control25()
            parser.AddParsedSubObject(batchGrid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As TemplateField
            Dim ctrl As TemplateField = New TemplateField()
            ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control23))
            ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control24), Nothing)
            ctrl.Visible = False
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control56(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(10.0, UnitType.Percentage)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control57(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As BoundField
            Dim ctrl As BoundField = New BoundField()
            ctrl.DataField = "ITC_ALIAS"
            ctrl.HeaderText = "Item Code"
            __BuildControl__control56(ctrl.HeaderStyle)
            __BuildControl__control57(ctrl.ItemStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control59(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(32.0, UnitType.Percentage)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control60(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As BoundField
            Dim ctrl As BoundField = New BoundField()
            ctrl.DataField = "ITC_DESC"
            ctrl.HeaderText = "Description"
            __BuildControl__control59(ctrl.HeaderStyle)
            __BuildControl__control60(ctrl.ItemStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control62(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(15.0, UnitType.Percentage)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control63(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control61() As BoundField
            Dim ctrl As BoundField = New BoundField()
            ctrl.DataField = "MCC_DESC"
            ctrl.HeaderText = "Category"
            __BuildControl__control62(ctrl.HeaderStyle)
            __BuildControl__control63(ctrl.ItemStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control65(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(10.0, UnitType.Percentage)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control66(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As BoundField
            Dim ctrl As BoundField = New BoundField()
            ctrl.DataField = "MGC_DESC"
            ctrl.HeaderText = "Group"
            __BuildControl__control65(ctrl.HeaderStyle)
            __BuildControl__control66(ctrl.ItemStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control68(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(10.0, UnitType.Percentage)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control69(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control67() As BoundField
            Dim ctrl As BoundField = New BoundField()
            ctrl.DataField = "CMC_DESC"
            ctrl.HeaderText = "Generic"
            __BuildControl__control68(ctrl.HeaderStyle)
            __BuildControl__control69(ctrl.ItemStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control71(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(10.0, UnitType.Percentage)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control72(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control70() As BoundField
            Dim ctrl As BoundField = New BoundField()
            ctrl.DataField = "MFC_DESC"
            ctrl.HeaderText = "Manufacturer"
            __BuildControl__control71(ctrl.HeaderStyle)
            __BuildControl__control72(ctrl.ItemStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control74(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(10.0, UnitType.Percentage)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control75(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control73() As BoundField
            Dim ctrl As BoundField = New BoundField()
            ctrl.DataField = "RKC_DESC"
            ctrl.HeaderText = "Rack"
            __BuildControl__control74(ctrl.HeaderStyle)
            __BuildControl__control75(ctrl.ItemStyle)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As DataControlFieldCollection)
            Dim slNoField As TemplateField = __BuildControl__control14()
            __ctrl.Add(slNoField)
            Dim batchField As TemplateField = __BuildControl__control22()
            __ctrl.Add(batchField)
            Dim itemCodeField As BoundField = __BuildControl__control55()
            __ctrl.Add(itemCodeField)
            Dim descriptionField As BoundField = __BuildControl__control58()
            __ctrl.Add(descriptionField)
            Dim categoryField As BoundField = __BuildControl__control61()
            __ctrl.Add(categoryField)
            Dim groupField As BoundField = __BuildControl__control64()
            __ctrl.Add(groupField)
            Dim genericField As BoundField = __BuildControl__control67()
            __ctrl.Add(genericField)
            Dim manufacturerField As BoundField = __BuildControl__control70()
            __ctrl.Add(manufacturerField)
            Dim rackField As BoundField = __BuildControl__control73()
            __ctrl.Add(rackField)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlgrdItemwiseSearch() As GridView
            Dim ctrl As GridView = New GridView()
            grdItemwiseSearch = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "grdItemwiseSearch"
            ctrl.ClientIDMode = ClientIDMode.Static
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-top: 0px;")
            ctrl.CssClass = "CommonTable"
            ctrl.AllowSorting = True
            ctrl.AutoGenerateColumns = False
            ctrl.BorderStyle = BorderStyle.None
            ctrl.CellPadding = 4
            ctrl.AllowPaging = True
            ctrl.ShowHeaderWhenEmpty = True
            ctrl.GridLines = GridLines.None
            ctrl.Width = New Unit(100.0, UnitType.Percentage)
            ctrl.PageSize = 15
            __BuildControl__control11(ctrl.PagerSettings)
            __BuildControl__control12(ctrl.PagerStyle)
            __BuildControl__control13(ctrl.Columns)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Control)
            Dim loadMessage As UpdateProgress
            Dim excelHidden As HtmlInputHidden
            Dim closeButtonDiv, headerDiv, stockDiv As HtmlGenericControl
            Dim itemGrid As GridView
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div id=""SummaryDiv"" style=""height: 500px; width: 100% !important; box-sizing: border-box;" & vbCrLf & "                margin-top: 36px; padding: 5px;"">" & vbCrLf & "                "))
            loadMessage = __BuildControldivLoadMessage()
            parser.AddParsedSubObject(loadMessage)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16477, 257, True))
            excelHidden = __BuildControlhdnExcel()
            parser.AddParsedSubObject(excelHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            closeButtonDiv = __BuildControlDivRightCloseButton()
            parser.AddParsedSubObject(closeButtonDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            headerDiv = __BuildControldivheader()
            parser.AddParsedSubObject(headerDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            stockDiv = __BuildControldivStock()
            parser.AddParsedSubObject(stockDiv)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16734, 298, True))
            itemGrid = __BuildControlgrdItemwiseSearch()
            parser.AddParsedSubObject(itemGrid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "                <div id=""divErrorMessage"" style="""">" & vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            UpdatePanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control9))
            ctrl.ID = "UpdatePanel1"
            TryCast(CObj(ctrl), IAttributeAccessor)?.SetAttribute("style", "height: 100%;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivStatus() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            divStatus = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: rgba(92, 165, 47, 0.34); width: auto; bottom: 2%; position: fixed;" & vbCrLf & "            color: black;")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Legend LGBorder")
            ctrl.ID = "divStatus"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            Stock Adjusted within XXX Days" & vbCrLf & "        "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnClose() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnClose = ctrl
            ctrl.Name = "CloseButton"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ctrl.ID = "btnClose"
            ctrl.Value = " Close [Alt+O] "
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnExcel() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnExcel = ctrl
            ctrl.Name = "ExcelButton"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ctrl.ID = "btnExcel"
            ctrl.Value = " Export to Excel "
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As HtmlForm = New HtmlForm()
            form1 = ctrl
            ctrl.ID = "form1"
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Dim scriptManagerCtrl As ScriptManager
            Dim updatePanelCtrl As UpdatePanel
            Dim statusDiv As HtmlGenericControl
            Dim closeButton, excelButton As HtmlInputButton
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            scriptManagerCtrl = __BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManagerCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            updatePanelCtrl = __BuildControlUpdatePanel1()
            parser.AddParsedSubObject(updatePanelCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div style=""position: fixed; bottom: 0px; width: 100%; padding: 10px; box-sizing: border-box;" & vbCrLf & "        background-color: rgb(240,240,240); color: black; height: 8%;"" class=""LGShadow LGBorder"">" & vbCrLf & "        "))
            statusDiv = __BuildControldivStatus()
            parser.AddParsedSubObject(statusDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <table style=""float: right;"">" & vbCrLf & "            <tr>" & vbCrLf & "                <td>" & vbCrLf & "                    "))
            closeButton = __BuildControlbtnClose()
            parser.AddParsedSubObject(closeButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            excelButton = __BuildControlbtnExcel()
            parser.AddParsedSubObject(excelButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "        </table>" & vbCrLf & "    </div>" & vbCrLf & "    <div style=""display: none;"">" & vbCrLf & "        <iframe style=""width: 100%; box-sizing: border-box;"" id=""iframeCallingDiv""></iframe>" & vbCrLf & "    </div>" & vbCrLf & "    "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As pharmacystore_storeitemsearch_aspx)
            __ctrl.EnableEventValidation = False
            Me.InitializeCulture()
            Dim headCtrl As HtmlHead
            Dim formCtrl As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html>" & vbCrLf))
            headCtrl = __BuildControlHead1()
            parser.AddParsedSubObject(headCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            formCtrl = __BuildControlform1()
            parser.AddParsedSubObject(formCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1348103230
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
