Option Explicit On

Imports System.Collections.Specialized
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class ns_pendingprocedures_aspx
        Inherits Global.NS_PendingProcedures

        Private Shared __initialized As Boolean

        Private Shared __stringResource As Object

        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/NS/PendingProcedures.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies() As String = New String(1) {}
                dependencies(0) = "~/NS/PendingProcedures.aspx"
                dependencies(1) = "~/NS/PendingProcedures.aspx.vb"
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
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As ScriptManager = New ScriptManager()
            Me.ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divNormalMessage"">" & vbCrLf & "                    Processing.. Please Wait..." & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim ctrl As UpdateProgress = New UpdateProgress()
            Me.divLoadMessage = ctrl
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            ctrl.ID = "divLoadMessage"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidOpnKey() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidOpnKey = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidOpnKey"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidMode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidMode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidMode"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSpan3() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.Span3 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Span3"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl("Request From"))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtFDate() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.txtFDate = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtFDate"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "TextMask")
            ctrl.Text = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "")
            ctrl.TabIndex = CType(1, Short)
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSpan4() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.Span4 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Span4"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-right: 20px; cursor: default;")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl("To"))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtTDate() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.txtTDate = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtTDate"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "TextMask")
            ctrl.Text = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "")
            ctrl.TabIndex = CType(2, Short)
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlradip() As HtmlInputRadioButton
            Dim ctrl As HtmlInputRadioButton = New HtmlInputRadioButton()
            Me.radip = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "radio"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            ctrl.ID = "radip"
            ctrl.Value = "IP"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlradop() As HtmlInputRadioButton
            Dim ctrl As HtmlInputRadioButton = New HtmlInputRadioButton()
            Me.radop = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "radio"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            ctrl.ID = "radop"
            ctrl.Value = "OP"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlradall() As HtmlInputRadioButton
            Dim ctrl As HtmlInputRadioButton = New HtmlInputRadioButton()
            Me.radall = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "radio"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
            ctrl.ID = "radall"
            ctrl.Value = "ALL"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSpan5() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.Span5 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Span5"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; cursor: default;")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl("Search with"))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "PatientNo"
            item.Text = "Patient ID"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "PatientName"
            item.Text = "Patient Name"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "DoctorName"
            item.Text = "Doctor Name"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "RequestedClinic"
            item.Text = "Requested Clinic"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As ListItemCollection)
            Dim patientNoItem As ListItem = Me.__BuildControl__control6()
            __ctrl.Add(patientNoItem)
            Dim patientNameItem As ListItem = Me.__BuildControl__control7()
            __ctrl.Add(patientNameItem)
            Dim doctorNameItem As ListItem = Me.__BuildControl__control8()
            __ctrl.Add(doctorNameItem)
            Dim clinicItem As ListItem = Me.__BuildControl__control9()
            __ctrl.Add(clinicItem)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlddlSearch() As DropDownList
            Dim ctrl As DropDownList = New DropDownList()
            Me.ddlSearch = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ddlSearch"
            ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            ctrl.TabIndex = CType(3, Short)
            Me.__BuildControl__control5(ctrl.Items)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtSearch() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Me.txtSearch = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtSearch"
            ctrl.Width = New Unit(94.0R, UnitType.Percentage)
            ctrl.TabIndex = CType(4, Short)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearch() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnSearch = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "btnSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "5")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.Value = "Search [Alt+R]"
            CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "R")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px;height:30px")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnClear() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnClear = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "btnClear"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "6")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "c")
            ctrl.Value = "Clear [Alt+C]"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px;height:30px")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnSearchMode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnSearchMode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnSearchMode"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 260, True))
            Dim span3Ctrl As HtmlGenericControl = Me.__BuildControlSpan3()
            parser.AddParsedSubObject(span3Ctrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td>" & vbCrLf & "                                                            "))
            Dim fromDateCtrl As TextBox = Me.__BuildControltxtFDate()
            parser.AddParsedSubObject(fromDateCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td>" & vbCrLf & "                                                            "))
            Dim span4Ctrl As HtmlGenericControl = Me.__BuildControlSpan4()
            parser.AddParsedSubObject(span4Ctrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td>" & vbCrLf & "                                                            "))
            Dim toDateCtrl As TextBox = Me.__BuildControltxtTDate()
            parser.AddParsedSubObject(toDateCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""display: none;"">" & vbCrLf & "                                                            "))
            Dim ipRadio As HtmlInputRadioButton = Me.__BuildControlradip()
            parser.AddParsedSubObject(ipRadio)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            <label for=""rdoip"">" & vbCrLf & "                                                                IP</label>&nbsp&nbsp&nbsp&nbsp" & vbCrLf & "                                                        "))
            Dim opRadio As HtmlInputRadioButton = Me.__BuildControlradop()
            parser.AddParsedSubObject(opRadio)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            <label for=""rdoop"">" & vbCrLf & "                                                                OP</label>&nbsp&nbsp&nbsp&nbsp" & vbCrLf & "                                                        "))
            Dim allRadio As HtmlInputRadioButton = Me.__BuildControlradall()
            parser.AddParsedSubObject(allRadio)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(260, 678, True))
            Dim span5Ctrl As HtmlGenericControl = Me.__BuildControlSpan5()
            parser.AddParsedSubObject(span5Ctrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    </td>" & vbCrLf & "                                                                    <td>" & vbCrLf & "                                                                        "))
            Dim searchList As DropDownList = Me.__BuildControlddlSearch()
            parser.AddParsedSubObject(searchList)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(938, 293, True))
            Dim searchText As TextBox = Me.__BuildControltxtSearch()
            parser.AddParsedSubObject(searchText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1231, 447, True))
            Dim searchButton As HtmlInputButton = Me.__BuildControlbtnSearch()
            parser.AddParsedSubObject(searchButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td>" & vbCrLf & "                                                            "))
            Dim clearButton As HtmlInputButton = Me.__BuildControlbtnClear()
            parser.AddParsedSubObject(clearButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim searchModeHidden As HtmlInputHidden = Me.__BuildControlhdnSearchMode()
            parser.AddParsedSubObject(searchModeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                    </tr>" & vbCrLf & "                                                </table>" & vbCrLf & "                                            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel2() As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel2 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control4))
            ctrl.ID = "UpdatePanel2"
            TryCast(CObj(ctrl), IAttributeAccessor)?.SetAttribute("style", "margin-top: 4px; height: 100%") ' through CObj: Mono aborts on a TryCast from UpdatePanel itself
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(5.0R, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(10.0R, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "ou_CODE"
            Me.__BuildControl__control14(field.HeaderStyle)
            Me.__BuildControl__control15(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control17(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(5.0R, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(5.0R, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "PRC_PRIORITY"
            Me.__BuildControl__control17(field.HeaderStyle)
            Me.__BuildControl__control18(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control20(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control21(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(5.0R, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control22(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(5.0R, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control20), Nothing)
            Me.__BuildControl__control21(field.HeaderStyle)
            Me.__BuildControl__control22(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                                                    ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control25
            Return ctrl
        End Function

        Public Sub __DataBind__control25(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, System.Convert.ToString(container.DataItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control24(ByVal __ctrl As Control)
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control25()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control26(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(10.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control27(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(10.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control24), Nothing)
            field.HeaderText = "Sl#"
            Me.__BuildControl__control26(field.HeaderStyle)
            Me.__BuildControl__control27(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control29(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(15.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control30(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(15.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "PRD_DATE"
            field.HeaderText = "Procedure Date"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            field.DataFormatString = "{0:dd/MM/yyyy}"
            Me.__BuildControl__control29(field.HeaderStyle)
            Me.__BuildControl__control30(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                                                    <input id=""slno"" type=""hidden"" data-slno='")
            ctrl.SetStaticString(1, "' class=""noclass"" />" & vbCrLf & "                                                                    ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control33
            Return ctrl
        End Function

        Public Sub __DataBind__control33(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("pR_SLNO"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lbltype"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control34
            Return ctrl
        End Function

        Public Sub __DataBinding__control34(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            If Me.Page.GetDataItem() IsNot Nothing Then
                target.Text = System.Convert.ToString(Me.Eval("ptc_type"), CultureInfo.CurrentCulture)
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control32(ByVal __ctrl As Control)
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control33()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
            Dim typeLabel As Label = Me.__BuildControl__control34()
            parser.AddParsedSubObject(typeLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    " & vbCrLf & "                                                                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Function __ExtractValues__control32(ByVal __container As Control) As IOrderedDictionary
            Dim typeLabel As Label = CType(__container.FindControl("lbltype"), Label)
            Dim values As OrderedDictionary = New OrderedDictionary()
            If typeLabel IsNot Nothing Then
                values("ptc_type") = typeLabel.Text
            End If
            Return values
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control35(ByVal __ctrl As TableItemStyle)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(10.0R, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control36(ByVal __ctrl As TableItemStyle)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(10.0R, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control32), New ExtractTemplateValuesMethod(AddressOf Me.__ExtractValues__control32))
            field.HeaderText = "Type"
            Me.__BuildControl__control35(field.HeaderStyle)
            Me.__BuildControl__control36(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control38(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(15.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control39(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(15.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "PT_NO"
            field.HeaderText = "Patient ID"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control38(field.HeaderStyle)
            Me.__BuildControl__control39(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(4, 3)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                                                    <img id=""imgPatient"" class=""PLink"" style=""width: 20px;"" src='")
            ctrl.SetStaticString(1, "'" & vbCrLf & "                                                                        data-ptno='")
            ctrl.SetStaticString(2, "' data-pkcode='")
            ctrl.SetStaticString(3, "' alt="""" />" & vbCrLf & "                                                                    ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control42
            Return ctrl
        End Function

        Public Sub __DataBind__control42(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, System.Convert.ToString(IIf(Me.Eval("PtPhoto").ToString() = "", "../Img/nophoto.png", Me.Eval("Photo") & Me.Eval("PtPhoto")), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Convert.ToString(Me.Eval("PT_NO"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, System.Convert.ToString(Me.Eval("PK_CODE"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblPatientName"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control43
            Return ctrl
        End Function

        Public Sub __DataBinding__control43(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Text = System.Convert.ToString(Me.Eval("SAC_ALIAS").ToString().Replace(".", "") & ". " & Me.Eval("PTC_PTNAME"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control41(ByVal __ctrl As Control)
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control42()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
            Dim patientNameLabel As Label = Me.__BuildControl__control43()
            parser.AddParsedSubObject(patientNameLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control44(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(30.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control45(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control41), Nothing)
            field.HeaderText = "Patient Name"
            Me.__BuildControl__control44(field.HeaderStyle)
            Me.__BuildControl__control45(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control47(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(20.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control48(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(20.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "DOC_NAME"
            field.HeaderText = "Doctor Name"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control47(field.HeaderStyle)
            Me.__BuildControl__control48(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control50(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(20.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control51(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(20.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "OUC_DESC"
            field.HeaderText = "Request From"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control50(field.HeaderStyle)
            Me.__BuildControl__control51(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control53(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(20.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control54(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(20.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "outlets"
            field.HeaderText = "Outlet"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control53(field.HeaderStyle)
            Me.__BuildControl__control54(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control56(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(20.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control57(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(20.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "PaymentMOde"
            field.HeaderText = "Payment Mode"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control56(field.HeaderStyle)
            Me.__BuildControl__control57(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control59(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(20.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control60(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(20.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "PRD_ORDERED_DATE"
            field.HeaderText = "Order Date"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            field.DataFormatString = "{0:dd/MM/yyyy}"
            Me.__BuildControl__control59(field.HeaderStyle)
            Me.__BuildControl__control60(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            ctrl.ID = "lblslno"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "sln")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control63
            Return ctrl
        End Function

        Public Sub __DataBinding__control63(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            If Me.Page.GetDataItem() IsNot Nothing Then
                target.Value = System.Convert.ToString(Me.Eval("pR_SLNO"), CultureInfo.CurrentCulture)
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As HiddenField
            Dim ctrl As HiddenField = New HiddenField()
            ctrl.TemplateControl = Me
            ctrl.ID = "hidlbcode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control64
            Return ctrl
        End Function

        Public Sub __DataBinding__control64(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HiddenField = CType(sender, HiddenField)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = System.Convert.ToString(Me.Eval("lb_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control62(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    " & vbCrLf & "                                                                    "))
            Dim slnoHidden As HtmlInputHidden = Me.__BuildControl__control63()
            parser.AddParsedSubObject(slnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    <img id=""btnremove"" src=""../Img/Clear.png"" style=""margin-left: 1%;"" alt="""" title=""Cancel Pending Request"" />" & vbCrLf & "                                                                    "))
            Dim codeHidden As HiddenField = Me.__BuildControl__control64()
            parser.AddParsedSubObject(codeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Function __ExtractValues__control62(ByVal __container As Control) As IOrderedDictionary
            Dim slnoHidden As HtmlInputHidden = CType(__container.FindControl("lblslno"), HtmlInputHidden)
            Dim values As OrderedDictionary = New OrderedDictionary()
            If slnoHidden IsNot Nothing Then
                values("pR_SLNO") = slnoHidden.Value
            End If
            Return values
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control65(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(8.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control66(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(10.0R, UnitType.Pixel)
            __ctrl.CssClass = "btnclass"
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control61() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control62), New ExtractTemplateValuesMethod(AddressOf Me.__ExtractValues__control62))
            Me.__BuildControl__control65(field.HeaderStyle)
            Me.__BuildControl__control66(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control68(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(5.0R, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control69(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(10.0R, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control67() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "DO_CODE"
            Me.__BuildControl__control68(field.HeaderStyle)
            Me.__BuildControl__control69(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & vbCrLf & "                                                                    ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control72
            Return ctrl
        End Function

        Public Sub __DataBind__control72(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, System.Convert.ToString(IIf(Me.Eval("PRC_PRIORITY").ToString() = "H", "<span id='lbCan' class='Legend LGShadow Priority' style='float: center; background-color: #D02118; color: rgb(252, 252, 252);' runat='server' visible='false' title='High Priority'><b>HP<b></span>", ""), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control71(ByVal __ctrl As Control)
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control72()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control73(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(8.0R, UnitType.Pixel)
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control74(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Width = New Unit(10.0R, UnitType.Pixel)
            __ctrl.CssClass = "btnclass"
            Dim fontNames() As String = New String(0) {}
            fontNames(0) = "Arial"
            __ctrl.Font.Names = fontNames
            __ctrl.Height = New Unit(2.8299999237060547R, UnitType.Ex)
            __ctrl.Font.Size = New FontUnit(New Unit(11.0R, UnitType.Pixel))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control70() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control71), Nothing)
            Me.__BuildControl__control73(field.HeaderStyle)
            Me.__BuildControl__control74(field.ItemStyle)
            Return field
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As DataControlFieldCollection)
            Dim requestFromCodeField As BoundField = Me.__BuildControl__control13()
            __ctrl.Add(requestFromCodeField)
            Dim priorityField As BoundField = Me.__BuildControl__control16()
            __ctrl.Add(priorityField)
            Dim emptyField As TemplateField = Me.__BuildControl__control19()
            __ctrl.Add(emptyField)
            Dim serialField As TemplateField = Me.__BuildControl__control23()
            __ctrl.Add(serialField)
            Dim procedureDateField As BoundField = Me.__BuildControl__control28()
            __ctrl.Add(procedureDateField)
            Dim typeField As TemplateField = Me.__BuildControl__control31()
            __ctrl.Add(typeField)
            Dim patientIdField As BoundField = Me.__BuildControl__control37()
            __ctrl.Add(patientIdField)
            Dim patientNameField As TemplateField = Me.__BuildControl__control40()
            __ctrl.Add(patientNameField)
            Dim doctorNameField As BoundField = Me.__BuildControl__control46()
            __ctrl.Add(doctorNameField)
            Dim requestFromField As BoundField = Me.__BuildControl__control49()
            __ctrl.Add(requestFromField)
            Dim outletField As BoundField = Me.__BuildControl__control52()
            __ctrl.Add(outletField)
            Dim paymentModeField As BoundField = Me.__BuildControl__control55()
            __ctrl.Add(paymentModeField)
            Dim orderDateField As BoundField = Me.__BuildControl__control58()
            __ctrl.Add(orderDateField)
            Dim cancelField As TemplateField = Me.__BuildControl__control61()
            __ctrl.Add(cancelField)
            Dim doctorCodeField As BoundField = Me.__BuildControl__control67()
            __ctrl.Add(doctorCodeField)
            Dim highPriorityField As TemplateField = Me.__BuildControl__control70()
            __ctrl.Add(highPriorityField)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlgrdPatients() As GridView
            Dim ctrl As GridView = New GridView()
            Me.grdPatients = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "grdPatients"
            ctrl.CssClass = "CommonTable dataTable"
            ctrl.AllowSorting = True
            ctrl.AutoGenerateColumns = False
            ctrl.BorderStyle = BorderStyle.None
            ctrl.CellPadding = 4
            ctrl.PageSize = 10
            ctrl.AllowPaging = True
            ctrl.GridLines = GridLines.None
            ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            CType(ctrl, IAttributeAccessor).SetAttribute("margin-top", "0px")
            Me.__BuildControl__control10(ctrl.PagerSettings)
            Me.__BuildControl__control11(ctrl.PagerStyle)
            Me.__BuildControl__control12(ctrl.Columns)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlname() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.name = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppStatus")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "background: rgb(210, 205, 200); color: black")
            ctrl.ID = "name"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlptno() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.ptno = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("nowrap", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
            ctrl.ID = "ptno"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltype() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.[type] = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
            ctrl.ID = "type"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldname() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.dname = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
            ctrl.ID = "dname"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRfrom() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.Rfrom = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
            ctrl.ID = "Rfrom"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtCancelRemarks() As HtmlTextArea
            Dim ctrl As HtmlTextArea = New HtmlTextArea()
            Me.txtCancelRemarks = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtCancelRemarks"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText Mandatory")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "")
            ctrl.Rows = 7
            CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "500")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 10px; width: 90%; margin-bottom: 10px;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhddname() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hddname = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hddname"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.Value = ""
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidoutCode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidoutCode = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hidoutCode"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdhocod() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdhocod = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdhocod"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdoutlet() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdoutlet = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdoutlet"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdcounter() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdcounter = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hdcounter"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnClose() As Button
            Dim ctrl As Button = New Button()
            Me.btnClose = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnClose"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton nd")
            ctrl.Text = "Close [Alt+O]"
            ctrl.AccessKey = "o"
            ctrl.ToolTip = "Close [Alt+O]"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "height: 35px; width: 100px; margin-left: 79%")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim opnKeyHidden As HtmlInputHidden = Me.__BuildControlhidOpnKey()
            parser.AddParsedSubObject(opnKeyHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim modeHidden As HtmlInputHidden = Me.__BuildControlhidMode()
            parser.AddParsedSubObject(modeHidden)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1678, 682, True))
            Dim searchPanel As UpdatePanel = Me.__BuildControlUpdatePanel2()
            parser.AddParsedSubObject(searchPanel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2360, 466, True))
            Dim patientsGrid As GridView = Me.__BuildControlgrdPatients()
            parser.AddParsedSubObject(patientsGrid)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2826, 1087, True))
            Dim nameHeading As HtmlGenericControl = Me.__BuildControlname()
            parser.AddParsedSubObject(nameHeading)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <h1 nowrap class=""Label"">Patient Id</h1>" & vbCrLf & "                    "))
            Dim patientNoHeading As HtmlGenericControl = Me.__BuildControlptno()
            parser.AddParsedSubObject(patientNoHeading)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <h1 nowrap class=""Label"">Type</h1>" & vbCrLf & "                    "))
            Dim typeHeading As HtmlGenericControl = Me.__BuildControltype()
            parser.AddParsedSubObject(typeHeading)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <h1 nowrap class=""Label"">Doctor Name</h1>" & vbCrLf & "                    "))
            Dim doctorHeading As HtmlGenericControl = Me.__BuildControldname()
            parser.AddParsedSubObject(doctorHeading)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <h1 nowrap class=""Label"">Request From</h1>" & vbCrLf & "                    "))
            Dim requestFromHeading As HtmlGenericControl = Me.__BuildControlRfrom()
            parser.AddParsedSubObject(requestFromHeading)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <h1 nowrap class=""Label"">Reason of Cancellation</h1>" & vbCrLf & "                    "))
            Dim cancelRemarks As HtmlTextArea = Me.__BuildControltxtCancelRemarks()
            parser.AddParsedSubObject(cancelRemarks)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim doctorNameHidden As HtmlInputHidden = Me.__BuildControlhddname()
            parser.AddParsedSubObject(doctorNameHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                "))
            Dim outCodeHidden As HtmlInputHidden = Me.__BuildControlhidoutCode()
            parser.AddParsedSubObject(outCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div id=""divShorcuts"" style=""display: none"">" & vbCrLf & "                    "))
            Dim hocodHidden As HtmlInputHidden = Me.__BuildControlhdhocod()
            parser.AddParsedSubObject(hocodHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim outletHidden As HtmlInputHidden = Me.__BuildControlhdoutlet()
            parser.AddParsedSubObject(outletHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim counterHidden As HtmlInputHidden = Me.__BuildControlhdcounter()
            parser.AddParsedSubObject(counterHidden)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3913, 881, True))
            Dim closeButton As Button = Me.__BuildControlbtnClose()
            parser.AddParsedSubObject(closeButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4794, 1056, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
            ctrl.ID = "UpdatePanel1"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As HtmlForm = New HtmlForm()
            Me.form1 = ctrl
            ctrl.ID = "form1"
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim scriptManagerCtrl As ScriptManager = Me.__BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManagerCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim progressCtrl As UpdateProgress = Me.__BuildControldivLoadMessage()
            parser.AddParsedSubObject(progressCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div id=""divErrorMessage"">" & vbCrLf & "        </div>" & vbCrLf & "        <div id=""divMessage"" class=""divNormalMessage"" style=""display: none"">" & vbCrLf & "        </div>" & vbCrLf & "        "))
            Dim mainPanel As UpdatePanel = Me.__BuildControlUpdatePanel1()
            parser.AddParsedSubObject(mainPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <div id=""CallingPage"" style=""display: none"">" & vbCrLf & "                    <iframe id=""CallingPageDiv"" style=""width: 700px; height: 600px; border: 0px; display: none""></iframe>" & vbCrLf & "                </div>" & vbCrLf & "    "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As ns_pendingprocedures_aspx)
            Me.InitializeCulture()
            Dim formCtrl As HtmlForm = Me.__BuildControlform1()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(formCtrl)
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control1))
        End Sub

        Private Sub __Render__control1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            Me.WriteUTF8ResourceString(__w, 5850, 13407, True)
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Me.Request("DoCode")))
            Me.WriteUTF8ResourceString(__w, 19257, 9223, True)
            __w.Write(Me.Session("UserCode"))
            Me.WriteUTF8ResourceString(__w, 28480, 10066, True)
            parameterContainer.Controls(0).RenderControl(__w)
            __w.Write(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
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
            Return -164006417
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
